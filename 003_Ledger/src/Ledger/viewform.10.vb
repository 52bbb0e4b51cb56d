' Prints a multi-page profit and loss report, one page per call of ProfitLoss, picking up where
' the previous page stopped. The shared fields J (report step) and I (category index) carry the
' position between calls. Each business section lists its income categories 101 to 150, then its
' expense categories 1 to 100, then any unpaid amounts, then a headline total. tot holds the
' figure for the current headline and is cleared after each one, while Gtot builds up across the
' whole report. When a row would run too low, pageNum is raised and control jumps to L0, which
' closes the page; after the last step pageNum is set to 0.
Imports RareFind.DigitalDocumentCreation

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Public Sub ProfitLoss(ByVal e As Object)
        ' Any runtime error jumps to L1, which reports it and clears pageNum, so the page being
        ' drawn ends there.
        On Error GoTo L1
        ' Rub is rebuilt on every call, so each page of a report repeats the same title.
        Rub = "Profit and Loss for all "

        ' A monyearselect of 1 gives a quarter-based title. Any other value titles the report with
        ' the month, separator and year fields joined with no spaces between them.
        If monyearselect = 1 Then
            ' With all four quarters ticked, the title names only the tax year. Otherwise each
            ' ticked quarter is listed; for example, ticking the first and third gives "Profit and
            ' Loss for all 1st 3rd Quarters in " followed by taxyear.
            If Not (abkform.firstQck.Checked = True And abkform.secondQck.Checked = True And abkform.thirdQck.Checked = True And abkform.ForthQck.Checked = True) Then
                If abkform.firstQck.Checked = True Then Rub += "1st "
                ' Only the second quarter's text has a trailing comma, so ticking the first and
                ' second quarters gives "1st 2nd, Quarters in " followed by taxyear.
                If abkform.secondQck.Checked = True Then Rub += "2nd, "
                If abkform.thirdQck.Checked = True Then Rub += "3rd "
                If abkform.ForthQck.Checked = True Then Rub += "4th "
                Rub += "Quarters in " + taxyear
            Else
                Rub += taxyear
            End If
        Else
            Rub += datemonth0 + datedash0 + dateyear0
        End If

        ' The title box is drawn on every page before the table, and the table always starts at a
        ' lineY of 65.
        PrintTopBox(e, Rub, 0)

        ' tabR + 20 gives x 25, where the dotted filler for a category named "XXX" is placed.
        Dim tabR As Integer = 5
        ' lineY is the running vertical position. Every printed row advances it, and the
        ' page-break tests compare it with 1000, 1020 or 1050.
        Dim lineY As Integer = 65
        Dim Gg As String

        Printing.PFontName = "times new roman"
        Printing.PFontBold = True
        Printing.PFontItalic = True

        Printing.PFontSize = 8
        ' This note prints in 8-point bold italic at y 65. Each later heading changes the size but
        ' leaves the font name as set here until the switch to Arial.
        Gg = "All totals are Ex-Tax and Personal "
        Printing.PrintText(e, Gg, 5, lineY, True)
        Printing.PFontSize = 11
        lineY = lineY + 15
        ' The heading row sits at y 80. Each heading's x lies just to the right of a divider drawn
        ' at L0: 40 after 0, 245 after 215, 365 after 360, 455 after 450, 550 after 540 and 685
        ' after 640.
        Gg$ = "Category "
        Printing.PrintText(e, Gg$, 40, lineY, True)
        Gg$ = "Code"
        Printing.PrintText(e, Gg$, 245, lineY, True)
        Gg$ = "Debit / Exp."
        Printing.PrintText(e, Gg$, 365, lineY, True)
        Gg$ = "Credit / Inc."
        Printing.PrintText(e, Gg$, 455, lineY, True)
        Gg$ = "Sub Total"
        Printing.PrintText(e, Gg$, 550, lineY, True)
        Gg$ = "Total"
        Printing.PrintText(e, Gg$, 685, lineY, True)
        ' 80 + 17 = 97, so the heavy rule below lies at y 97, which is where the vertical dividers
        ' drawn at L0 begin.
        lineY = lineY + 17
        Printing.PDrawWidth = 1.5
        Printing.PrintLine(e, 0, lineY, 765, lineY)
        ' Width goes back to 0.5, so section rules stay thin unless a step sets 1.5 again.
        Printing.PDrawWidth = 0.5
        lineY = lineY + 3


        Printing.PFontItalic = False
        Printing.PFontBold = False

        ' Rows use Arial from here on. Each step sets its own size, bold and italic, so only the
        ' font name carries over from the headings.
        Printing.PFontName = "Arial"


        If J = 0 Then
            Printing.PFontSize = 11
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Gg$ = "** SALES **"
            Printing.PrintText(e, Gg$, 5, lineY, True)
            Printing.PFontSize = 8
            lineY = lineY + 18
            Printing.PFontItalic = False
            Printing.PFontBold = False
            subtot = Decimal.Zero
            tot = Decimal.Zero
            J = 1 : I = 101
        End If

        ' Sales income covers categories 101 to 150 with catgroup0 "2" and a nonzero value in
        ' column 13 of catXtot. Each such category gets one 12-point row, and categories with a
        ' zero value print nothing.
        If J = 1 Then
            Do While I <= 150
                Printing.PFontSize = 8
                Printing.PFontBold = False

                If cat0(I).catgroup0 = "2" And catXtot(I, 13) <> 0 Then
                    Gg$ = Trim(Str(I))
                    Printing.PrintText(e, Gg$, 5, lineY, True)

                    ' A category whose trimmed name is "XXX" is shown as a dotted filler instead
                    ' of its name.
                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        Printing.PrintText(e, cat0(I).catnam0, 29, lineY, True)
                    Else
                        Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                        Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                    End If

                    ' The code column joins the four trimmed Field values with commas and appends
                    ' catper0. For example, fields "A", "B", "C", "D" and catper0 "E" give
                    ' "Sales-A,B,C,D-E".
                    Gg$ = "Sales-" + Trim(cat0(I).Field10) + "," + Trim(cat0(I).Field20) + "," + Trim(cat0(I).Field30) + "," + Trim(cat0(I).Field40) + "-" + Trim(cat0(I).catper0)
                    Printing.PrintText(e, Gg$, 220, lineY, True)

                    ' subtot keeps the signed sum for the section total, while temptot is only the
                    ' figure shown on this row.
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    ' A row shows only the size of its value. For an income row, a positive value
                    ' goes under Credit / Inc. at 540 and a negative value under Debit / Exp. at
                    ' 450.
                    If temptot < 0 Then
                        ' temptot - temptot * 2 negates the value, so for -25 it gives -25 - (-50)
                        ' = 25.
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    End If
                    lineY = lineY + 12
                End If

                I = I + 1
                If lineY > 1050 Then
                    pageNum += 1
                    GoTo L0
                End If
            Loop

            Printing.PFontSize = 8
            Printing.PFontBold = False
            Gg = "TOTAL SALES INCOME "
            Printing.PrintText(e, Gg, 5, lineY, True)
            ' The section total at 640 keeps its sign. Income of 300 with one refund row of -50
            ' shows 250.
            Gg$ = Format(subtot, "currency")
            Printing.PrintText(e, Gg$, 640, lineY, False)
            ' The income total raises both tot, the figure for the next headline, and Gtot, the
            ' figure for the whole report.
            Gtot = Gtot + subtot
            tot = tot + subtot
            ' subtot is cleared only after a total is printed. A page break in the middle of a
            ' list leaves it untouched, so a section total can span pages.
            subtot = Decimal.Zero

            lineY = lineY + 15
            Printing.PrintLine(e, 0, lineY, 640, lineY)
            lineY = lineY + 5
            ' Expense categories follow, starting again from index 1.
            I = 1 : J = 2
        End If

        ' Sales expenses cover categories 1 to 100 with catgroup0 "2". They are laid out like
        ' income rows but with the debit and credit columns swapped.
        If J = 2 Then
            Do While I <= 100
                Printing.PFontSize = 8
                Printing.PFontBold = False
                If cat0(I).catgroup0 = "2" And catXtot(I, 13) <> 0 Then
                    Gg$ = Trim(Str(I))
                    Printing.PrintText(e, Gg$, 5, lineY, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        ' Expense rows place the name at x 25, while income rows place it at 29.
                        Printing.PrintText(e, cat0(I).catnam0, 25, lineY, True)
                    Else
                        Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                        Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                    End If

                    Gg$ = "Sales-" + Trim(cat0(I).Field10) + "," + Trim(cat0(I).Field20) + "," + Trim(cat0(I).Field30) + "," + Trim(cat0(I).Field40) + "-" + Trim(cat0(I).catper0)
                    Printing.PrintText(e, Gg$, 220, lineY, True)

                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    ' For expense rows a positive amount goes under Debit / Exp. at 450 and a
                    ' negative one under Credit / Inc. at 540.
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    End If
                    lineY = lineY + 12
                End If

                I = I + 1
                If lineY > 1050 Then
                    pageNum += 1
                    GoTo L0
                End If
            Loop

            Printing.PFontSize = 8
            Printing.PFontBold = False
            Gg = "TOTAL SALES EXPENSES "
            Printing.PrintText(e, Gg, 5, lineY, True)
            ' The expense total prints as 0 - subtot, so expenses summing to 500 show as -500, and
            ' 500 is subtracted from tot and Gtot.
            Gg$ = Format((0 - subtot), "currency")
            Printing.PrintText(e, Gg$, 640, lineY, False)
            Gtot = Gtot - subtot
            tot = tot - subtot
            subtot = Decimal.Zero

            lineY = lineY + 15
            Printing.PrintLine(e, 0, lineY, 640, lineY)

            I = 1 : J = 3
        End If

        ' J = 3 adds unpaid sales amounts. Its page test uses 1020 and comes before anything is
        ' printed or added, so a break leaves J at 3 and the whole block reruns on the next page
        ' without counting anything twice.
        If J = 3 Then
            If lineY > 1020 Then
                pageNum += 1
                GoTo L0
            End If
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False

            ' subtot here holds only this block's unpaid amounts, starting from zero.
            subtot = Decimal.Zero
            ' Unpaid amounts appear only when debcredYes equals 6. Otherwise the step simply moves
            ' on to J = 4.
            If debcredYes = 6 Then
                ' One 5-point gap is added if either unpaid amount is present.
                If debXSALES <> 0 Or credXSALES <> 0 Then lineY = lineY + 5
                If debXSALES <> 0 Then
                    Gg$ = "SALES INCOME NOT RECIEVED"
                    Printing.PrintText(e, Gg$, 5, lineY, True)
                    ' subtot is assigned rather than added to, since it was just cleared. The
                    ' unpaid income raises both tot and Gtot.
                    subtot = debXSALES
                    tot = tot + debXSALES
                    Gtot = Gtot + subtot
                    temptot = debXSALES

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    End If
                    lineY = lineY + 15
                End If

                ' The unpaid expense is subtracted. For example, debXSALES 200 and credXSALES 50
                ' leave subtot at 150, which is printed at 640 on this line.
                If credXSALES <> 0 Then
                    Gg$ = "SALES EXPENSES NOT PAID"
                    Printing.PrintText(e, Gg$, 5, lineY, True)
                    subtot = subtot - credXSALES
                    Gtot = Gtot - credXSALES
                    tot = tot - credXSALES
                    temptot = credXSALES

                    ' Columns are swapped as for expense rows: a positive unpaid expense goes to
                    ' 450 and a negative one to 540.
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    End If

                    ' The Sub Total appears only on the unpaid-expense line, so when credXSALES is
                    ' 0 the block prints no figure at 640.
                    Gg$ = Format(subtot, "currency")
                    Printing.PrintText(e, Gg$, 640, lineY, False)
                    lineY = lineY + 15
                End If

            End If

            J = 4
        End If

        ' The stock step adds the change in stock value to the gross figure when stockYes equals
        ' 6. In either case the step ends with a thin rule and moves to J = 5.
        If J = 4 Then

            If stockYes = 6 Then
                ' The page test comes before the rule and heading, so a break reruns the whole
                ' stock block on the next page.
                If lineY > 1020 Then
                    pageNum += 1
                    GoTo L0
                End If
                Printing.PrintLine(e, 0, lineY, 640, lineY)

                Printing.PFontBold = True
                Printing.PFontItalic = True
                lineY = lineY + 5
                Printing.PFontSize = 11
                Gg$ = "** STOCK INVENTORY **"
                Printing.PrintText(e, Gg$, 5, lineY, True)
                lineY = lineY + 18
                Printing.PFontSize = 8
                Printing.PFontItalic = False
                Printing.PFontBold = False
                Gg$ = "Stock year start total"
                Printing.PrintText(e, Gg$, 5, lineY, True)
                ' start0(41) is text. Val turns it into a number and gives 0 when it does not
                ' begin with a numeral.
                Gg$ = Format(Val(start0(41)), "currency")
                Printing.PrintText(e, Gg$, 360, lineY, False)
                lineY = lineY + 12
                Gg$ = "Stock current inventory"
                Printing.PrintText(e, Gg$, 5, lineY, True)
                Gg$ = Format(totstock, "currency")
                Printing.PrintText(e, Gg$, 360, lineY, False)
                lineY = lineY + 12
                Gg$ = "TOTAL STOCK VARIATION"
                Printing.PrintText(e, Gg$, 5, lineY, True)
                ' The variation is current stock minus start stock. A start of 1000 and current of
                ' 1300 give 300, which is added to tot and Gtot and shown under Credit / Inc.
                subtot = totstock - CDec(Val(start0(41)))
                Gtot = Gtot + subtot
                tot = tot + subtot

                temptot = totstock - CDec(Val(start0(41)))

                ' A current stock of 800 against 1000 gives -200. That shows as 200 under Debit /
                ' Exp., with -200 in the Sub Total column.
                If temptot < 0 Then
                    temptot = temptot - (temptot * 2)
                    Gg$ = Format(temptot, "currency")
                    Printing.PrintText(e, Gg$, 450, lineY, False)
                Else
                    Gg$ = Format(temptot, "currency")
                    Printing.PrintText(e, Gg$, 540, lineY, False)
                End If

                Gg$ = Format(subtot, "currency")
                Printing.PrintText(e, Gg$, 640, lineY, False)
                lineY = lineY + 15

            End If

            ' This closing rule is drawn whether or not the stock lines were printed.
            Printing.PrintLine(e, 0, lineY, 640, lineY)

            J = 5
        End If

        ' GROSS SALES PROFIT shows tot at 640, which is the sum of the sales, unpaid and stock
        ' lines, and shows Gtot at 760.
        If J = 5 Then
            Printing.PFontSize = 10
            Printing.PFontBold = True
            lineY = lineY + 5
            Gg$ = "GROSS SALES PROFIT"
            Printing.PrintText(e, Gg$, 5, lineY, True)
            Printing.PFontSize = 8
            Gg$ = Format(tot, "currency")
            Printing.PrintText(e, Gg$, 640, lineY, False)
            ' tot is cleared here so the next headline covers only the sections printed after this
            ' one.
            tot = Decimal.Zero
            Gg$ = Format(Gtot, "currency")
            Printing.PrintText(e, Gg$, 760, lineY, False)

            lineY = lineY + 20
            Printing.PDrawWidth = 1.5
            Printing.PrintLine(e, 0, lineY, 765, lineY)
            Printing.PDrawWidth = 0.5
            ' J is advanced before the page test, so a break here does not print this headline
            ' again on the next page.
            J = 6
            If lineY > 1050 Then
                pageNum += 1
                GoTo L0
            End If
        End If

        If J = 6 Then

            ' Section headings test against 1000, the strictest of the limits, so a heading needs
            ' more space left than a list row. A break leaves J at 6, and the heading is printed
            ' on the next page.
            lineY = lineY + 5
            If lineY > 1000 Then
                pageNum += 1
                GoTo L0
            End If
            Printing.PFontSize = 11
            Printing.PFontBold = True
            Printing.PFontItalic = True
            Gg$ = "**GENERAL BUSINESS**"
            Printing.PrintText(e, Gg$, 5, lineY, True)
            Printing.PFontSize = 8
            Printing.PFontItalic = False
            Printing.PFontBold = False
            lineY = lineY + 18
            subtot = Decimal.Zero
            ' J = 7 lists general income starting from index 101.
            J = 7 : I = 101
        End If

        ' General business income covers categories 101 to 150 with catgroup0 "1", laid out and
        ' paged like the sales income rows.
        If J = 7 Then
            Do While I <= 150
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                If cat0(I).catgroup0 = "1" And catXtot(I, 13) <> 0 Then
                    Gg$ = Trim(Str(I))
                    Printing.PrintText(e, Gg$, 5, lineY, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        Printing.PrintText(e, cat0(I).catnam0, 29, lineY, True)
                    Else
                        Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                        Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                    End If

                    ' The prefix changes to "General-", and the rest of the code column is built
                    ' as for sales rows.
                    Gg$ = "General-" + Trim(cat0(I).Field10) + "," + Trim(cat0(I).Field20) + "," + Trim(cat0(I).Field30) + "," + Trim(cat0(I).Field40) + "-" + Trim(cat0(I).catper0)
                    Printing.PrintText(e, Gg$, 220, lineY, True)

                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    End If
                    lineY = lineY + 12
                End If

                I = I + 1
                If lineY > 1050 Then
                    pageNum += 1
                    GoTo L0
                End If
            Loop

            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False
            Gg = "TOTAL GENERAL INCOME "
            Printing.PrintText(e, Gg, 5, lineY, True)
            Gg$ = Format((subtot), "currency")
            Printing.PrintText(e, Gg$, 640, lineY, False)
            ' tot was cleared at GROSS SALES PROFIT, so here it starts building the operating
            ' figure, while Gtot continues from the gross total.
            Gtot = Gtot + subtot
            tot = tot + subtot
            subtot = Decimal.Zero

            lineY = lineY + 15
            Printing.PrintLine(e, 0, lineY, 640, lineY)
            lineY = lineY + 5
            Printing.PFontItalic = False
            Printing.PFontBold = False
            I = 1 : J = 8
        End If

        ' General expenses cover categories 1 to 100 with catgroup0 "1" and are subtracted like
        ' sales expenses.
        If J = 8 Then
            Do While I <= 100
                If cat0(I).catgroup0 = "1" And catXtot(I, 13) <> 0 Then
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    Printing.PFontItalic = False
                    Gg$ = Trim(Str(I))
                    Printing.PrintText(e, Gg$, 5, lineY, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        Printing.PrintText(e, cat0(I).catnam0, 25, lineY, True)
                    Else
                        Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                        Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                    End If

                    Gg$ = "General-" + Trim(cat0(I).Field10) + "," + Trim(cat0(I).Field20) + "," + Trim(cat0(I).Field30) + "," + Trim(cat0(I).Field40) + "-" + Trim(cat0(I).catper0)
                    Printing.PrintText(e, Gg$, 220, lineY, True)

                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    End If
                    lineY = lineY + 12
                End If

                I = I + 1
                If lineY > 1050 Then
                    pageNum += 1
                    GoTo L0
                End If
            Loop

            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False
            Gg = "TOTAL GENERAL EXPENSES "
            Printing.PrintText(e, Gg, 5, lineY, True)
            ' The general expense total prints negated, so 800 of expenses shows as -800 and
            ' lowers both tot and Gtot by 800.
            Gg$ = Format((0 - subtot), "currency")
            Printing.PrintText(e, Gg$, 640, lineY, False)
            Gtot = Gtot - subtot
            tot = tot - subtot
            subtot = Decimal.Zero

            lineY = lineY + 15
            Printing.PrintLine(e, 0, lineY, 640, lineY)

            I = 1 : J = 9
        End If

        ' Unpaid general amounts come from debXGENAL and credXGENAL and follow the same rules as J
        ' = 3, including the page test placed before any change.
        If J = 9 Then
            If lineY > 1020 Then
                pageNum += 1
                GoTo L0
            End If
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False

            subtot = Decimal.Zero
            If debcredYes = 6 Then
                If debXGENAL <> 0 Or credXGENAL <> 0 Then lineY = lineY + 5
                If debXGENAL <> 0 Then
                    Gg$ = "GENERAL INCOME NOT RECIEVED"
                    Printing.PrintText(e, Gg$, 5, lineY, True)
                    ' Decimal.Zero + debXGENAL has the same value as assigning debXGENAL directly.
                    subtot = Decimal.Zero + debXGENAL
                    tot = tot + subtot
                    Gtot = Gtot + subtot
                    temptot = debXGENAL

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    End If
                    lineY = lineY + 15
                End If

                If credXGENAL <> 0 Then
                    Gg$ = "GENERAL EXPENSES NOT PAID"
                    Printing.PrintText(e, Gg$, 5, lineY, True)
                    ' With debXGENAL 120 and credXGENAL 70, subtot ends at 50, and that figure is
                    ' printed at 640.
                    subtot = subtot - credXGENAL
                    tot = tot - credXGENAL
                    Gtot = Gtot - credXGENAL
                    temptot = credXGENAL

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    End If

                    Gg$ = Format(subtot, "currency")
                    Printing.PrintText(e, Gg$, 640, lineY, False)
                    lineY = lineY + 15

                End If
            End If
            J = 10
        End If

        ' OPERATING PROFIT shows tot at 640, covering only the general lines since GROSS SALES
        ' PROFIT, and shows Gtot at 760, which includes the gross figure.
        If J = 10 Then
            Printing.PrintLine(e, 0, lineY, 640, lineY)
            Printing.PFontSize = 10
            Printing.PFontBold = True
            lineY = lineY + 5
            Gg$ = "OPERATING PROFIT"
            Printing.PrintText(e, Gg$, 5, lineY, True)
            Printing.PFontSize = 8
            Gg$ = Format(tot, "currency")
            Printing.PrintText(e, Gg$, 640, lineY, False)
            Gg$ = Format(Gtot, "currency")
            Printing.PrintText(e, Gg$, 760, lineY, False)
            tot = Decimal.Zero
            ' J is advanced before the page test, so a break after this line starts the next page
            ' at the rule before MISCELLANEOUS.
            J = 11
            If lineY > 1050 Then
                pageNum += 1
                GoTo L0
            End If
        End If

        ' J = 11 draws a heavy rule and the MISCELLANEOUS heading. A break at its 1000 test leaves
        ' J at 11, so the rule is drawn again at the top of the next page.
        If J = 11 Then
            lineY = lineY + 18
            Printing.PDrawWidth = 1.5
            Printing.PrintLine(e, 0, lineY, 765, lineY)
            Printing.PDrawWidth = 0.5
            lineY = lineY + 5
            If lineY > 1000 Then
                pageNum += 1
                GoTo L0
            End If

            Printing.PFontSize = 11
            Printing.PFontBold = True
            Printing.PFontItalic = True
            Gg$ = "** MISCELLANEOUS **"
            Printing.PrintText(e, Gg$, 5, lineY, True)

            Printing.PFontSize = 8
            Printing.PFontItalic = False
            Printing.PFontBold = False

            lineY = lineY + 18
            subtot = Decimal.Zero
            J = 12 : I = 101
        End If

        ' Miscellaneous income covers categories 101 to 150 with catgroup0 "4".
        If J = 12 Then
            Do While I <= 150
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False

                If cat0(I).catgroup0 = "4" And catXtot(I, 13) <> 0 Then
                    Gg$ = Trim(Str(I))
                    Printing.PrintText(e, Gg$, 5, lineY, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        Printing.PrintText(e, cat0(I).catnam0, 29, lineY, True)
                    Else
                        Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                        Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                    End If

                    ' The prefix for miscellaneous rows is "Miscs-".
                    Gg$ = "Miscs-" + Trim(cat0(I).Field10) + "," + Trim(cat0(I).Field20) + "," + Trim(cat0(I).Field30) + "," + Trim(cat0(I).Field40) + "-" + Trim(cat0(I).catper0)
                    Printing.PrintText(e, Gg$, 220, lineY, True)

                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    End If
                    lineY = lineY + 12
                End If

                I = I + 1
                If lineY > 1050 Then
                    pageNum += 1
                    GoTo L0
                End If
            Loop

            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False

            Gg = "TOTAL MISCELLANEOUS INCOME "
            Printing.PrintText(e, Gg, 5, lineY, True)
            Gg$ = Format(subtot, "currency")
            Printing.PrintText(e, Gg$, 640, lineY, False)
            ' Miscellaneous income is added to tot, which was cleared at OPERATING PROFIT, and to
            ' Gtot.
            tot = tot + subtot
            Gtot = Gtot + subtot
            subtot = Decimal.Zero

            lineY = lineY + 15
            Printing.PrintLine(e, 0, lineY, 640, lineY)
            lineY = lineY + 5
            Printing.PFontItalic = False
            Printing.PFontBold = False
            I = 1 : J = 13
        End If

        ' Miscellaneous expenses cover categories 1 to 100 with catgroup0 "4" and are subtracted.
        If J = 13 Then
            Do While I <= 100
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                If cat0(I).catgroup0 = "4" And catXtot(I, 13) <> 0 Then
                    Gg$ = Trim(Str(I))
                    Printing.PrintText(e, Gg$, 5, lineY, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        Printing.PrintText(e, cat0(I).catnam0, 25, lineY, True)
                    Else
                        Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                        Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                    End If

                    Gg$ = "Miscs-" + Trim(cat0(I).Field10) + "," + Trim(cat0(I).Field20) + "," + Trim(cat0(I).Field30) + "," + Trim(cat0(I).Field40) + "-" + Trim(cat0(I).catper0)
                    Printing.PrintText(e, Gg$, 220, lineY, True)

                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    End If
                    lineY = lineY + 12
                End If

                I = I + 1
                If lineY > 1050 Then
                    pageNum += 1
                    GoTo L0
                End If
            Loop

            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False
            Gg = "TOTAL MISCELLANEOUS EXPENSES "
            Printing.PrintText(e, Gg, 5, lineY, True)
            ' The total prints negated, as in the other expense sections.
            Gg$ = Format((0 - subtot), "currency")
            Printing.PrintText(e, Gg$, 640, lineY, False)
            tot = tot - subtot
            Gtot = Gtot - subtot
            subtot = Decimal.Zero

            lineY = lineY + 15
            Printing.PrintLine(e, 0, lineY, 640, lineY)
            I = 1 : J = 14
        End If

        ' Unpaid miscellaneous amounts come from debXMISCS and credXMISCS. The font settings sit
        ' inside the debcredYes test here, but the result is the same 8-point plain text.
        If J = 14 Then
            If lineY > 1020 Then
                pageNum += 1
                GoTo L0
            End If
            subtot = Decimal.Zero

            If debcredYes = 6 Then
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False

                ' The 5-point gap is added once if either miscellaneous unpaid amount is nonzero.
                If (debXMISCS <> 0 Or credXMISCS <> 0) Then lineY = lineY + 5
                If debXMISCS <> 0 Then
                    Gg$ = "MISCS. INCOME NOT RECIEVED"
                    Printing.PrintText(e, Gg$, 5, lineY, True)
                    subtot = debXMISCS
                    tot = tot + subtot
                    Gtot = Gtot + subtot
                    temptot = debXMISCS

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    End If
                    lineY = lineY + 15
                End If
                If credXMISCS <> 0 Then
                    Gg$ = "MISCS. EXPENSES NOT PAID"
                    Printing.PrintText(e, Gg$, 5, lineY, True)
                    subtot = subtot - credXMISCS
                    tot = tot - credXMISCS
                    Gtot = Gtot - credXMISCS
                    temptot = credXMISCS

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 540, lineY, False)
                    Else
                        Gg$ = Format(temptot, "currency")
                        Printing.PrintText(e, Gg$, 450, lineY, False)
                    End If

                    Gg$ = Format(subtot, "currency")
                    Printing.PrintText(e, Gg$, 640, lineY, False)
                    lineY = lineY + 15
                End If
            End If

            J = 15
        End If

        ' NET PROFIT shows tot, which holds only the miscellaneous lines since OPERATING PROFIT,
        ' and shows Gtot at 760, the running total of every section so far.
        If J = 15 Then
            Printing.PrintLine(e, 0, lineY, 640, lineY)
            Printing.PFontSize = 10
            Printing.PFontBold = True
            lineY = lineY + 5
            Gg$ = "NET PROFIT"
            Printing.PrintText(e, Gg$, 5, lineY, True)
            Printing.PFontSize = 8
            Gg$ = Format(tot, "currency")
            Printing.PrintText(e, Gg$, 640, lineY, False)
            Gg$ = Format(Gtot, "currency")
            Printing.PrintText(e, Gg$, 760, lineY, False)
            tot = Decimal.Zero
            J = 16
            If lineY > 1050 Then
                pageNum += 1
                GoTo L0
            End If
        End If

        If J = 16 Then
            lineY = lineY + 18
            Printing.PDrawWidth = 1.5
            Printing.PrintLine(e, 0, lineY, 765, lineY)
            lineY = lineY + 6
            Printing.PrintLine(e, 0, lineY, 765, lineY)
            Printing.PDrawWidth = 0.5
            J = 17
        End If
        ' Capital and personal sections appear only when captPerYes equals 6. Otherwise J stops at
        ' 17, control falls through to pageNum = 0, and this page is the last.
        If captPerYes = 6 Then

            If J = 17 Then
                ' The 5-point gap is added before the test, so a break here adds it again on the
                ' next page before the heading.
                lineY = lineY + 5
                If lineY > 1000 Then
                    pageNum += 1
                    GoTo L0
                End If
                Printing.PFontSize = 11
                Printing.PFontBold = True
                Printing.PFontItalic = True
                Gg$ = "**CAPITAL ASSETS**"
                Printing.PrintText(e, Gg$, 5, lineY, True)
                Printing.PFontSize = 8
                Printing.PFontItalic = False
                Printing.PFontBold = False
                lineY = lineY + 18
                subtot = Decimal.Zero
                J = 18 : I = 101
            End If

            ' Capital sales cover categories 101 to 150 with catgroup0 "3" and are added to tot
            ' and Gtot.
            If J = 18 Then
                Do While I <= 150
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    Printing.PFontItalic = False
                    If cat0(I).catgroup0 = "3" And catXtot(I, 13) <> 0 Then
                        Gg$ = Trim(Str(I))
                        Printing.PrintText(e, Gg$, 5, lineY, True)

                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 29, lineY, True)
                        Else
                            Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                        End If

                        ' The prefix for capital rows is "Capital-", and the rest of the code
                        ' column is built as in the other sections.
                        Gg$ = "Capital-" + Trim(cat0(I).Field10) + "," + Trim(cat0(I).Field20) + "," + Trim(cat0(I).Field30) + "," + Trim(cat0(I).Field40) + "-" + Trim(cat0(I).catper0)
                        Printing.PrintText(e, Gg$, 220, lineY, True)

                        subtot = subtot + catXtot(I, 13)
                        temptot = catXtot(I, 13)

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 450, lineY, False)
                        Else
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 540, lineY, False)
                        End If
                        lineY = lineY + 12
                    End If

                    I = I + 1
                    If lineY > 1050 Then
                        pageNum += 1
                        GoTo L0
                    End If
                Loop

                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                Gg = "TOTAL SALES OF CAPITAL"
                Printing.PrintText(e, Gg, 5, lineY, True)
                Gg$ = Format((subtot), "currency")
                Printing.PrintText(e, Gg$, 640, lineY, False)
                tot = tot + subtot
                Gtot = Gtot + subtot
                subtot = Decimal.Zero

                lineY = lineY + 15
                Printing.PrintLine(e, 0, lineY, 640, lineY)

                lineY = lineY + 5
                Printing.PFontItalic = False
                Printing.PFontBold = False
                I = 1 : J = 19
            End If

            ' Capital purchases cover categories 1 to 100 with catgroup0 "3" and are subtracted.
            If J = 19 Then
                Do While I <= 100
                    If cat0(I).catgroup0 = "3" And catXtot(I, 13) <> 0 Then
                        Printing.PFontSize = 8
                        Printing.PFontBold = False
                        Printing.PFontItalic = False
                        Gg$ = Trim(Str(I))
                        Printing.PrintText(e, Gg$, 5, lineY, True)

                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 25, lineY, True)
                        Else
                            Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                        End If

                        Gg$ = "Capital-" + Trim(cat0(I).Field10) + "," + Trim(cat0(I).Field20) + "," + Trim(cat0(I).Field30) + "," + Trim(cat0(I).Field40) + "-" + Trim(cat0(I).catper0)
                        Printing.PrintText(e, Gg$, 220, lineY, True)

                        subtot = subtot + catXtot(I, 13)
                        temptot = catXtot(I, 13)

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 540, lineY, False)
                        Else
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 450, lineY, False)
                        End If
                        lineY = lineY + 12
                    End If

                    I = I + 1
                    If lineY > 1050 Then
                        pageNum += 1
                        GoTo L0
                    End If
                Loop

                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                Gg = "TOTAL CAPITAL PURCHASES "
                Printing.PrintText(e, Gg, 5, lineY, True)
                ' Purchases summing to 2000 print as -2000 and lower tot and Gtot by that amount.
                Gg$ = Format((0 - subtot), "currency")
                Printing.PrintText(e, Gg$, 640, lineY, False)
                tot = tot - subtot
                Gtot = Gtot - subtot
                subtot = Decimal.Zero

                lineY = lineY + 15
                Printing.PrintLine(e, 0, lineY, 640, lineY)
                I = 1 : J = 20
            End If

            ' Unpaid capital amounts come from debXCAPAL and credXCAPAL. The page test again comes
            ' before any total changes.
            If J = 20 Then
                If lineY > 1020 Then
                    pageNum += 1
                    GoTo L0
                End If
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False

                subtot = Decimal.Zero
                If debcredYes = 6 Then
                    Printing.PFontSize = 8
                    Printing.PFontItalic = False
                    If (debXCAPAL <> 0 Or credXCAPAL <> 0) Then lineY = lineY + 5
                    If debXCAPAL <> 0 Then
                        Gg$ = "CAPITAL SALES NOT RECIEVED"
                        Printing.PrintText(e, Gg$, 5, lineY, True)
                        subtot = debXCAPAL
                        tot = tot + subtot
                        Gtot = Gtot + subtot
                        temptot = debXCAPAL

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 450, lineY, False)
                        Else
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 540, lineY, False)
                        End If
                        lineY = lineY + 15
                    End If
                    If credXCAPAL <> 0 Then
                        Gg$ = "CAPITAL PURCHASES NOT PAID"
                        Printing.PrintText(e, Gg$, 5, lineY, True)
                        subtot = subtot - credXCAPAL
                        tot = tot - credXCAPAL
                        Gtot = Gtot - credXCAPAL
                        temptot = credXCAPAL

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 540, lineY, False)
                        Else
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 450, lineY, False)
                        End If

                        Gg$ = Format(subtot, "currency")
                        Printing.PrintText(e, Gg$, 640, lineY, False)
                        lineY = lineY + 15
                    End If
                End If

                J = 21
            End If

            ' TOTAL AFTER CAPITAL shows tot, which holds only the capital lines since NET PROFIT,
            ' and shows Gtot at 760, which carries every earlier section as well.
            If J = 21 Then
                Printing.PrintLine(e, 0, lineY, 640, lineY)
                Printing.PFontSize = 10
                Printing.PFontBold = True
                lineY = lineY + 5
                Gg$ = "TOTAL AFTER CAPITAL"
                Printing.PrintText(e, Gg$, 5, lineY, True)
                Printing.PFontSize = 8
                Gg$ = Format(tot, "currency")
                Printing.PrintText(e, Gg$, 640, lineY, False)
                Gg$ = Format(Gtot, "currency")
                Printing.PrintText(e, Gg$, 760, lineY, False)
                tot = Decimal.Zero
                J = 22
                ' J is advanced before the page test, so a break leaves the next page to start
                ' with the rule and PERSONAL USE heading.
                If lineY > 1050 Then
                    pageNum += 1
                    GoTo L0
                End If
            End If

            If J = 22 Then
                lineY = lineY + 18
                Printing.PDrawWidth = 1.5
                Printing.PrintLine(e, 0, lineY, 765, lineY)
                Printing.PDrawWidth = 0.5
                lineY = lineY + 5
                If lineY > 1000 Then
                    pageNum += 1
                    GoTo L0
                End If

                Printing.PFontSize = 11
                Printing.PFontBold = True
                Printing.PFontItalic = True
                Gg$ = "** PERSONAL USE **"
                Printing.PrintText(e, Gg$, 5, lineY, True)
                Printing.PFontSize = 8
                Printing.PFontItalic = False
                Printing.PFontBold = False
                lineY = lineY + 18
                subtot = Decimal.Zero
                J = 23 : I = 101
            End If

            ' Personal injections list every category from 101 to 150 with a nonzero value in
            ' column 13 of catper. No catgroup0 test is made, so categories from any group can
            ' appear.
            If J = 23 Then
                Do While I <= 150
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    Printing.PFontItalic = False
                    If catper(I, 13) <> 0 Then
                        Gg$ = Trim(Str(I))
                        Printing.PrintText(e, Gg$, 5, lineY, True)

                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 29, lineY, True)
                        Else
                            Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                        End If

                        ' Only catper0 follows the prefix, and the Field values are not shown on
                        ' personal rows.
                        Gg$ = "Personal-" + Trim(cat0(I).catper0)
                        Printing.PrintText(e, Gg$, 220, lineY, True)

                        ' The sum uses catper, not catXtot, so these rows have their own figures
                        ' even for categories already listed in a business section.
                        subtot = subtot + catper(I, 13)
                        temptot = catper(I, 13)

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 450, lineY, False)
                        Else
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 540, lineY, False)
                        End If
                        lineY = lineY + 12
                    End If

                    I = I + 1
                    If lineY > 1050 Then
                        pageNum += 1
                        GoTo L0
                    End If
                Loop

                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                Gg = "PERSONAL INJECTION (INCOME)"
                Printing.PrintText(e, Gg, 5, lineY, True)
                Gg$ = Format((subtot), "currency")
                Printing.PrintText(e, Gg$, 640, lineY, False)
                tot = tot + subtot
                Gtot = Gtot + subtot
                subtot = Decimal.Zero

                lineY = lineY + 15
                Printing.PrintLine(e, 0, lineY, 640, lineY)
                lineY = lineY + 5
                Printing.PFontItalic = False
                Printing.PFontBold = False
                I = 1 : J = 24
            End If

            ' Personal expenses cover categories 1 to 100 with a nonzero catper value and are
            ' subtracted from tot and Gtot.
            If J = 24 Then
                Do While I <= 100
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    Printing.PFontItalic = False
                    If catper(I, 13) <> 0 Then
                        Gg$ = Trim(Str(I))
                        Printing.PrintText(e, Gg$, 5, lineY, True)

                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 25, lineY, True)
                        Else
                            Gg$ = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            Printing.PrintText(e, Gg$, tabR + 20, lineY, True)
                        End If

                        Gg$ = "Personal-" + Trim(cat0(I).catper0)
                        Printing.PrintText(e, Gg$, 220, lineY, True)

                        subtot = subtot + catper(I, 13)
                        temptot = catper(I, 13)

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 540, lineY, False)
                        Else
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 450, lineY, False)
                        End If
                        lineY = lineY + 12
                    End If

                    I = I + 1
                    If lineY > 1050 Then
                        pageNum += 1
                        GoTo L0
                    End If
                Loop

                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                Gg = "PERSONAL EXPENSES"
                Printing.PrintText(e, Gg, 5, lineY, True)
                ' The personal expense total prints negated, like the other expense totals.
                Gg$ = Format((0 - subtot), "currency")
                Printing.PrintText(e, Gg$, 640, lineY, False)
                tot = tot - subtot
                Gtot = Gtot - subtot
                subtot = Decimal.Zero

                lineY = lineY + 15
                Printing.PrintLine(e, 0, lineY, 640, lineY)
                I = 1 : J = 25
            End If

            ' Unpaid personal amounts come from debPer and credPer and follow the same rules as J
            ' = 3.
            If J = 25 Then
                If lineY > 1020 Then
                    pageNum += 1
                    GoTo L0
                End If
                subtot = Decimal.Zero

                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                If debcredYes = 6 Then
                    If (debPer <> 0 Or credPer <> 0) Then lineY = lineY + 5
                    If debPer <> 0 Then
                        Gg$ = "PERSONAL INCOME NOT RECIEVED"
                        Printing.PrintText(e, Gg$, 5, lineY, True)
                        ' With debPer 90 and credPer 40, subtot ends at 50, and that figure is
                        ' printed on the unpaid-expense line.
                        subtot = debPer
                        tot = tot + subtot
                        Gtot = Gtot + subtot
                        temptot = debPer

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 450, lineY, False)
                        Else
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 540, lineY, False)
                        End If
                        lineY = lineY + 15
                    End If
                    If credPer <> 0 Then
                        Gg$ = "PERSONAL EXPENSES NOT PAID"
                        Printing.PrintText(e, Gg$, 5, lineY, True)
                        subtot = subtot - credPer
                        Gtot = Gtot - credPer
                        tot = tot - credPer
                        temptot = credPer

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 540, lineY, False)
                        Else
                            Gg$ = Format(temptot, "currency")
                            Printing.PrintText(e, Gg$, 450, lineY, False)
                        End If

                        Gg$ = Format(subtot, "currency")
                        Printing.PrintText(e, Gg$, 640, lineY, False)
                        lineY = lineY + 15
                    End If
                End If

                J = 26
            End If

            ' TOTAL AFTER PERSONAL shows tot for the personal lines and Gtot for the whole report.
            ' Unlike the other headlines, there is no page test, so the closing rule follows on
            ' the same page.
            If J = 26 Then
                Printing.PrintLine(e, 0, lineY, 640, lineY)
                Printing.PFontSize = 10
                Printing.PFontBold = True
                lineY = lineY + 5
                Gg$ = "TOTAL AFTER PERSONAL"
                Printing.PrintText(e, Gg$, 5, lineY, True)
                Printing.PFontSize = 8
                Gg$ = Format(tot, "currency")
                Printing.PrintText(e, Gg$, 640, lineY, False)
                Gg$ = Format(Gtot, "currency")
                Printing.PrintText(e, Gg$, 760, lineY, False)
                tot = Decimal.Zero
                J = 27
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
            End If

            ' J is left at 27 after the final double rule.
            If J = 27 Then
                lineY = lineY + 18
                Printing.PDrawWidth = 1.5
                Printing.PrintLine(e, 0, lineY, 765, lineY)
                lineY = lineY + 6
                Printing.PrintLine(e, 0, lineY, 765, lineY)
                Printing.PDrawWidth = 0.5
            End If
        End If

        ' This line is reached only when every step has run without a page break. A pageNum of 0
        ' marks the report as finished and stops L0 from printing the continuation notice.
        pageNum = 0

' L0 runs on every page, finished or not. It draws the column dividers from the heading rule at y
' 97 down to the last lineY, heavier at the left and right edges.
L0:
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 0, 97, 0, lineY)
        Printing.PDrawWidth = 0.5
        ' The thin dividers at 215, 360, 450, 540 and 640 separate Category, Code, Debit / Exp.,
        ' Credit / Inc., Sub Total and Total.
        Printing.PrintLine(e, 215, 97, 215, lineY)
        Printing.PrintLine(e, 360, 97, 360, lineY)
        Printing.PrintLine(e, 450, 97, 450, lineY)
        Printing.PrintLine(e, 540, 97, 540, lineY)
        Printing.PrintLine(e, 640, 97, 640, lineY)
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 765, 97, 765, lineY)

        ' A pageNum greater than 0 means a step jumped here to continue on another page, so the
        ' table gets a closing rule and the continuation notice 10 points below it.
        If pageNum > 0 Then
            Printing.PrintLine(e, 0, lineY, 765, lineY)
            lineY = lineY + 10
            Gg$ = "*** MORE ON NEXT PAGE ***"
            Printing.PrintText(e, Gg$, 5, lineY, True)

        End If

        ' Exit Sub keeps the normal path from running into the error handler.
        Exit Sub

' Any runtime error in the method lands here. The message joins Err.Number and Err.Description,
' and pageNum is set to 0, the same value left after a finished report.
L1:
        MsgBox(" Error in document " & Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub

End Class
End Namespace
