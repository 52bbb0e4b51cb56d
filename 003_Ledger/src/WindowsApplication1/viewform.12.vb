Option Strict Off
Option Explicit On
Imports RareFind.DigitalDocumentCreation
Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Public Sub ProfitLoss(ByVal e As Object)
        On Error GoTo err_Renamed
        ' Rub is rebuilt from scratch on every call, so each page repeats the same heading.
        Rub = "Profit and Loss for "
        ' A MonYearselect of 1 gives a quarter or tax-year heading. Any other value uses the
        ' chosen month and year.
        If MonYearselect = 1 Then
            ' If any quarter is unchecked, only the checked quarters are named. With all four
            ' checked, the heading names just the tax year.
            If abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False Then
                ' Each checked quarter adds its label in order. For example, with only the second
                ' and fourth checked, the heading becomes "Profit and Loss for 2nd, 4th Quarters
                ' in " followed by taxyear.
                If abkform.firstQck.Checked = True Then Rub = Rub & "1st "
                If abkform.secondQck.Checked = True Then Rub = Rub & "2nd, "
                If abkform.thirdQck.Checked = True Then Rub = Rub & "3th "
                If abkform.ForthQck.Checked = True Then Rub = Rub & "4th "
                ' If none of the four boxes is checked, no quarter label is added and the heading
                ' reads "Profit and Loss for Quarters in " followed by taxyear.
                Rub = Rub & "Quarters in " & taxyear
            Else
                ' With all four quarters checked, the tax year follows the fixed prefix directly.
                Rub = Rub & taxyear
            End If
        Else
            ' The three date parts are joined with no extra spaces, so any separator between month
            ' and year has to come from datedash0 itself.
            Rub = Rub & datemonth0 & datedash0 & dateyear0
        End If
        ' The heading box and column titles print on every page, before the saved stage resumes
        ' below them.
        PrintTopBox(e, Rub, 0)
        ' diffspace is used only to place the dotted filler for "XXX" categories, at x 25 (5 +
        ' 20).
        Dim diffspace As Integer = 5
        ' linenum is the vertical print position. It starts at 65, below the top box, and grows
        ' with every line.
        Dim linenum As Integer = 65
        ' Font settings are properties on Printing and stay in force until changed. That is why
        ' each block below sets the size, weight and slant it needs rather than relying on what
        ' the previous block or page left behind.
        Printing.PFontName = "times new roman"
        Printing.PFontBold = True
        Printing.PFontItalic = True
        Printing.PFontSize = 8
        ' In this method the last argument of PrintText is True for labels, which start at the
        ' given x. It is False for amounts, which are placed against the column border named by
        ' their x, as the column comments below describe.
        Printing.PrintText(e, "All totals are Ex-Tax and Personal ", 5, linenum, True)
        Printing.PFontSize = 11
        ' 65 + 15 gives 80, the baseline of the column titles.
        linenum = linenum + 15
        Printing.PrintText(e, "Category ", 40, linenum, True)
        Printing.PrintText(e, "Code", 245, linenum, True)
        Printing.PrintText(e, "Debit", 380, linenum, True)
        Printing.PrintText(e, "Credit", 470, linenum, True)
        Printing.PrintText(e, "Sub Total", 550, linenum, True)
        Printing.PrintText(e, "Total", 685, linenum, True)
        ' 80 + 17 gives 97, the y where the header underline and all vertical column rules at
        ' endpage begin.
        linenum = linenum + 17
        Printing.PDrawWidth = 1.5
        ' This heavier rule underlines the column titles at y 97, where the column rules start.
        Printing.PrintLine(e, 0, linenum, 765, linenum)
        Printing.PDrawWidth = 0.5
        ' Body text on every page therefore starts at y 100, because linenum is a local and
        ' restarts at 65 on each call.
        linenum = linenum + 3
        Printing.PFontItalic = False
        Printing.PFontBold = False
        Printing.PFontName = "Arial"
        ' Stage 0 runs only on the first page of the report. Later pages go straight to the stage
        ' saved in J.
        If J = 0 Then 'sales
            ' The sales heading prints only in stage 0. If the sales rows overflow, the next page
            ' continues the rows directly under the column titles without repeating this heading.
            Printing.PFontSize = 11
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Printing.PrintText(e, "** SALES **", 5, linenum, True)
            Printing.PFontSize = 8
            linenum = linenum + 18
            Printing.PFontItalic = False
            Printing.PFontBold = False
            'start totals
            subtot = 0
            ' subtot and tot are cleared here, but Gtot is never cleared in this method. It has to
            ' be zero before the first page, or every running total printed in the right column is
            ' shifted by its old value.
            tot = 0
            ' Income categories 101 to 150 are listed first. The expense categories 1 to 100
            ' follow in the next stage.
            J = 1
            I = 101
        End If
        If J = 1 Then
            ' The loop covers indexes 101 to 150 inclusive, which is 50 categories. The page limit
            ' is tested after every index, including indexes that print nothing.
            While (I <= 150)
                Printing.PFontSize = 8
                Printing.PFontBold = False
                ' Only group "2" categories with a non-zero amount in column 13 of catXtot are
                ' listed. Zero rows are skipped and take no space.
                If cat0(I).catgroup0 = "2" And catXtot(I, 13) <> 0 Then
                    ' Str puts a leading space before a positive number, and Trim removes it, so
                    ' the category number starts flush at x 5.
                    Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                    ' A category whose name is "XXX" prints a dotted filler instead of its name.
                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        ' Income names start at x 29, while the expense stages start their names
                        ' at x 25.
                        Printing.PrintText(e, cat0(I).catnam0, 29, linenum, True)
                    Else
                        Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                    End If
                    ' The Code column joins the group label, the four fields and catper0 with
                    ' commas and a dash.
                    Printing.PrintText(e, "Sales-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, linenum, True)
                    ' subtot is not cleared when a later page resumes this loop. The section total
                    ' printed after the loop therefore includes rows from earlier pages as well.
                    subtot = subtot + catXtot(I, 13)
                    ' temptot is a display copy. The sign change below does not touch subtot or
                    ' the value in catXtot.
                    temptot = catXtot(I, 13)
                    If temptot < 0 Then
                        ' Subtracting twice the value gives the absolute value, e.g. -25 - (-50) =
                        ' 25. In income stages a positive amount goes in the Credit column (right
                        ' border 540). A negative amount is shown without its sign in the Debit
                        ' column (right border 450). subtot keeps the signed value.
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    End If
                    ' Each category row takes 12 points of height.
                    linenum = linenum + 12
                End If
                I = I + 1
                ' A break leaves J at 1, so the next call skips stage 0, including its heading and
                ' the clearing of subtot and tot, and goes straight back into this loop at index
                ' I.
                If linenum > 1050 Then pageNum += 1 : GoTo endpage
            End While
            Printing.PFontSize = 8
            Printing.PFontBold = False
            ' The total line is reached only after the loop has run through 150 on the current
            ' page. It therefore always follows the last income row, even when earlier rows were
            ' printed on a previous page.
            Printing.PrintText(e, "TOTAL SALES INCOME ", 5, linenum, True)
            ' Income subtotals print as they stand in the Sub Total column.
            Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
            ' The income total goes into tot, the total for the current part of the report, and
            ' into Gtot, the total for the whole report. subtot is then cleared so the expense
            ' stage sums from zero.
            Gtot = Gtot + subtot
            tot = tot + subtot
            subtot = 0
            linenum = linenum + 15
            ' This single rule stops at x 640 and leaves the Total column open, unlike the heavy
            ' full-width rules.
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            linenum = linenum + 5
            ' The index restarts at 1 for the expense categories of the same group.
            I = 1
            J = 2
        End If
        If J = 2 Then
            ' The expense loop covers indexes 1 to 100 inclusive. A break here leaves J at 2, so
            ' the next page resumes these rows without revisiting the income stage.
            While (I <= 100)
                Printing.PFontSize = 8
                Printing.PFontBold = False
                ' Same group as the income stage, but these are the expense categories 1 to 100.
                If cat0(I).catgroup0 = "2" And catXtot(I, 13) <> 0 Then
                    Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        ' Expense names start at x 25, four points left of the income names.
                        Printing.PrintText(e, cat0(I).catnam0, 25, linenum, True)
                    Else
                        Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                    End If
                    Printing.PrintText(e, "Sales-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, linenum, True)
                    ' Expense amounts are summed as they are stored. Their sign is turned around
                    ' only when the section total is applied after the loop.
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        ' Expense stages use the opposite columns to income: a positive amount
                        ' goes in Debit (450) and a negative one, unsigned, in Credit (540).
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    End If
                    linenum = linenum + 12
                End If
                I = I + 1
                If linenum > 1050 Then pageNum += 1 : GoTo endpage
            End While
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PrintText(e, "TOTAL SALES EXPENSES ", 5, linenum, True)
            ' The expense total prints negated. For example, expenses of 300 print as -300 and
            ' take 300 off tot and Gtot.
            Printing.PrintText(e, Format(0 - subtot, "currency"), 640, linenum, False)
            ' Subtracting moves the result toward a loss. For example, sales income of 1,000 and
            ' sales expenses of 300 leave tot at 700.
            Gtot = Gtot - subtot
            tot = tot - subtot
            subtot = 0
            linenum = linenum + 15
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            I = 1
            J = 3
        End If
        '''Gtot & tot
        If J = 3 Then
            ' The unpaid block can take a 5-point gap and two 15-point lines. It therefore moves
            ' to a new page at 1020, earlier than the 1050 limit for category rows.
            If linenum > 1020 Then pageNum += 1 : GoTo endpage
            ' The fonts are reset here because a page that resumes at this stage arrives with what
            ' the header left, which is regular Arial still at size 11.
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False
            ' subtot is cleared so the net figure on the not-paid line covers only the two unpaid
            ' amounts and none of the expense total above.
            subtot = 0
            ' Any value other than vbYes skips both unpaid lines, but J still moves on to 4 below.
            If debcredYes = vbYes Then 'sales
                ' The 5-point gap is added only when at least one unpaid line will follow.
                If debXSALES <> 0 Or credXSALES <> 0 Then linenum = linenum + 5
                ' An unreceived amount is treated like income. A positive value goes in the Credit
                ' column, and a negative one goes unsigned into Debit.
                If debXSALES <> 0 Then
                    Printing.PrintText(e, "SALES INCOME NOT RECIEVED", 5, linenum, True)
                    ' subtot starts as the unreceived amount, so the figure printed on the
                    ' not-paid line is the net of both. For example, 200 not received and 50 not
                    ' paid prints 150, and adds 150 to tot and Gtot. When only the unreceived
                    ' amount is non-zero, no net figure is printed, but the amount still goes into
                    ' tot and Gtot.
                    subtot = debXSALES
                    tot = tot + debXSALES
                    Gtot = Gtot + subtot
                    temptot = debXSALES
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    End If
                    linenum = linenum + 15
                End If
                ' An unpaid amount is treated like an expense. A positive value goes in Debit and
                ' a negative one unsigned in Credit, and the amount is subtracted from subtot, tot
                ' and Gtot.
                If credXSALES <> 0 Then
                    Printing.PrintText(e, "SALES EXPENSES NOT PAID", 5, linenum, True)
                    subtot = subtot - credXSALES
                    Gtot = Gtot - credXSALES
                    tot = tot - credXSALES
                    temptot = credXSALES
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    End If
                    ' The net figure is the unreceived amount less the unpaid one. When nothing
                    ' was unreceived, subtot was 0, so this prints the unpaid amount negated, for
                    ' example -50.
                    Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
                    linenum = linenum + 15
                End If
            End If
            ' J moves on even when nothing was printed, so once this stage has run it never
            ' repeats on a later page.
            J = 4
        End If
        If J = 4 Then
            ' When stock is not included, the jump to pappy only draws the closing rule and moves
            ' on. Nothing from stock enters tot or Gtot.
            If stockYes <> vbYes Then GoTo pappy
            ' This uses the same 1020 limit as the unpaid blocks, leaving room for the rule,
            ' heading and three stock lines.
            If linenum > 1020 Then pageNum += 1 : GoTo endpage
            ' This rule separates the stock block from the unpaid lines or the expense total rule
            ' above it.
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            Printing.PFontBold = True
            Printing.PFontItalic = True
            linenum = linenum + 5
            Printing.PFontSize = 11
            Printing.PrintText(e, "** STOCK INVENTORY **", 5, linenum, True)
            linenum = linenum + 18
            Printing.PFontSize = 8
            Printing.PFontItalic = False
            Printing.PFontBold = False
            Printing.PrintText(e, "Stock year start total", 5, linenum, True)
            ' The year-start value is read from start0(21) as text and converted with Val. Both
            ' stock figures sit against x 360, the border between Code and Debit, and neither
            ' enters a total by itself.
            Printing.PrintText(e, Format(Val(start0(21)), "currency"), 360, linenum, False)
            linenum = linenum + 12
            Printing.PrintText(e, "Stock current inventory", 5, linenum, True)
            ' totstock is printed as it stands. Only the difference computed below changes the
            ' totals.
            Printing.PrintText(e, Format(totstock, "currency"), 360, linenum, False)
            linenum = linenum + 12
            Printing.PrintText(e, "TOTAL STOCK VARIATION", 5, linenum, True)
            ' Stock variation is the current inventory less the year-start value. For example,
            ' 1,200 - 1,000 = 200 raises the profit, while a fall lowers it and prints in the
            ' Debit column. Val returns 0 for text that does not start with a number, so in that
            ' case the whole current inventory counts as the variation.
            subtot = totstock - CDec(Val(start0(21)))
            ' The signed variation goes into both running totals, so a fall of 150 takes 150 off
            ' tot and Gtot.
            Gtot = Gtot + subtot
            tot = tot + subtot
            temptot = totstock - CDec(Val(start0(21)))
            If temptot < 0 Then
                temptot = temptot - (temptot * 2)
                Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
            Else
                Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
            End If
            ' The signed variation is also shown in the Sub Total column, so a fall prints there
            ' as a negative amount.
            Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
            linenum = linenum + 15
' pappy is reached by the jump when stock is excluded and by falling through from the stock lines.
' Either way, the closing rule prints before stage 5.
pappy:
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            ' J is set after the label, so the path without stock also leaves this stage.
            J = 5
        End If
        If J = 5 Then
            Printing.PFontSize = 10
            Printing.PFontBold = True
            ' This leaves 5 points of space under the rule before the profit line.
            linenum = linenum + 5
            Printing.PrintText(e, "GROSS SALES PROFIT", 5, linenum, True)
            Printing.PFontSize = 8
            ' tot is the total since the last profit line and is cleared once printed. Gtot,
            ' printed at 760, keeps running through the whole report.
            Printing.PrintText(e, Format(tot, "currency"), 640, linenum, False)
            ' Clearing tot here means the operating profit line later shows only the general
            ' section's result. For example, general income 500 less general expenses 200 prints
            ' 300, while Gtot carries on from the gross profit.
            tot = 0
            Printing.PrintText(e, Format(Gtot, "currency"), 760, linenum, False)
            ' A heavy full-width rule 20 points below the profit line closes the sales part.
            linenum = linenum + 20
            Printing.PDrawWidth = 1.5
            Printing.PrintLine(e, 0, linenum, 765, linenum)
            Printing.PDrawWidth = 0.5
            ' J is advanced before the page check, so the profit line already printed on this page
            ' is not repeated on the next one.
            J = 6
            ' If the page is already past 1050, the next page starts at stage 6 with the general
            ' heading.
            If linenum > 1050 Then pageNum = pageNum + 1 : GoTo endpage
        End If
        If J = 6 Then '' general
            ' The 5-point gap is added before the page check. A page that breaks here starts the
            ' next page at 105 rather than 100, because stage 6 runs again and adds the gap a
            ' second time.
            linenum = linenum + 5
            ' A section heading needs 18 points plus room for at least one row, so a new section
            ' starts no lower than 1000.
            If linenum > 1000 Then pageNum = pageNum + 1 : GoTo endpage
            Printing.PFontSize = 11
            Printing.PFontBold = True
            Printing.PFontItalic = True
            Printing.PrintText(e, "**GENERAL BUSINESS**", 5, linenum, True)
            Printing.PFontSize = 8
            Printing.PFontItalic = False
            Printing.PFontBold = False
            linenum = linenum + 18
            ' subtot is cleared for the general income loop. tot is already zero from the gross
            ' profit line.
            subtot = 0
            J = 7
            I = 101
        End If
        If J = 7 Then
            While (I <= 150)
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                ' General business uses group "1", with the same income-then-expense order as
                ' sales.
                If cat0(I).catgroup0 = "1" And catXtot(I, 13) <> 0 Then
                    Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        Printing.PrintText(e, cat0(I).catnam0, 29, linenum, True)
                    Else
                        Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                    End If
                    ' The Code column uses the prefix "General-" but is otherwise built the same
                    ' way as the sales rows.
                    Printing.PrintText(e, "General-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, linenum, True)
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        ' Positive general income goes to Credit and negative income unsigned to
                        ' Debit, the same as sales income.
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    End If
                    linenum = linenum + 12
                End If
                I = I + 1
                If linenum > 1050 Then pageNum += 1 : GoTo endpage
            End While
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False
            Printing.PrintText(e, "TOTAL GENERAL INCOME ", 5, linenum, True)
            Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
            ' As with sales, the income total is added to tot and Gtot before the expense stage
            ' starts.
            Gtot = Gtot + subtot
            tot = tot + subtot
            subtot = 0
            linenum = linenum + 15
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            linenum = linenum + 5
            Printing.PFontItalic = False
            Printing.PFontBold = False
            I = 1
            ' Stage 8 is the general expense loop over indexes 1 to 100.
            J = 8
        End If
        If J = 8 Then
            While (I <= 100)
                ' Here the fonts are set inside the If. That is enough, because only printed rows
                ' use them and the total line below sets its own.
                If cat0(I).catgroup0 = "1" And catXtot(I, 13) <> 0 Then
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    Printing.PFontItalic = False
                    Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        Printing.PrintText(e, cat0(I).catnam0, 25, linenum, True)
                    Else
                        Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                    End If
                    Printing.PrintText(e, "General-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, linenum, True)
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    Else
                        ' Positive general expenses go in Debit and negative ones unsigned in
                        ' Credit.
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    End If
                    linenum = linenum + 12
                End If
                I = I + 1
                If linenum > 1050 Then pageNum += 1 : GoTo endpage
            End While
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False
            Printing.PrintText(e, "TOTAL GENERAL EXPENSES ", 5, linenum, True)
            ' The expense total is printed negated and then subtracted from tot and Gtot, as in
            ' the sales expense stage.
            Printing.PrintText(e, Format(0 - subtot, "currency"), 640, linenum, False)
            Gtot = Gtot - subtot
            tot = tot - subtot
            subtot = 0
            linenum = linenum + 15
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            I = 1
            J = 9
        End If
        If J = 9 Then
            ' This uses the same 1020 limit as the sales unpaid block, leaving room for the gap
            ' and both 15-point lines.
            If linenum > 1020 Then pageNum += 1 : GoTo endpage
            'general
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False
            subtot = 0
            If debcredYes = vbYes Then
                ' The 5-point gap is added only when at least one general unpaid line will print.
                If debXGENAL <> 0 Or credXGENAL <> 0 Then linenum = linenum + 5
                If debXGENAL <> 0 Then
                    Printing.PrintText(e, "GENERAL INCOME NOT RECIEVED", 5, linenum, True)
                    ' The unreceived general amount seeds subtot, so the net printed on the
                    ' not-paid line below combines both figures. For example, 120 not received and
                    ' 40 not paid prints 80.
                    subtot = debXGENAL
                    tot = tot + subtot
                    Gtot = Gtot + subtot
                    temptot = debXGENAL
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    End If
                    linenum = linenum + 15
                End If
                If credXGENAL <> 0 Then
                    Printing.PrintText(e, "GENERAL EXPENSES NOT PAID", 5, linenum, True)
                    ' The unpaid amount is taken off the seeded subtot and off both running
                    ' totals.
                    subtot = subtot - credXGENAL
                    tot = tot - credXGENAL
                    Gtot = Gtot - credXGENAL
                    temptot = credXGENAL
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    End If
                    Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
                    linenum = linenum + 15
                End If
            End If
            ' J advances whether or not debcredYes is vbYes, so the operating profit line always
            ' follows.
            J = 10
        End If
        If J = 10 Then
            ' This rule is drawn at the current position with no gap, directly under the last
            ' unpaid line or under the general expense total.
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            Printing.PFontSize = 10
            Printing.PFontBold = True
            linenum = linenum + 5
            Printing.PrintText(e, "OPERATING PROFIT", 5, linenum, True)
            Printing.PFontSize = 8
            ' tot here is the general section's net result since the gross profit line. Gtot
            ' beside it is the profit so far for the whole report.
            Printing.PrintText(e, Format(tot, "currency"), 640, linenum, False)
            Printing.PrintText(e, Format(Gtot, "currency"), 760, linenum, False)
            tot = 0
            ' As with gross profit, J advances before the page check, so this line is not printed
            ' twice.
            J = 11
            If linenum > 1050 Then pageNum = pageNum + 1 : GoTo endpage
        End If
        If J = 11 Then '' miscs
            ' The heavy rule sits 18 points below the operating profit line, and the heading
            ' follows 5 points below that.
            linenum = linenum + 18
            Printing.PDrawWidth = 1.5
            Printing.PrintLine(e, 0, linenum, 765, linenum)
            Printing.PDrawWidth = 0.5
            linenum = linenum + 5
            ' The rule has already been drawn when this check sends control to endpage. Stage 11
            ' then runs again on the next page and draws its heavy rule at 118, below the header.
            If linenum > 1000 Then pageNum = pageNum + 1 : GoTo endpage
            Printing.PFontSize = 11
            Printing.PFontBold = True
            Printing.PFontItalic = True
            Printing.PrintText(e, "** MISCELLANEOUS **", 5, linenum, True)
            Printing.PFontSize = 8
            Printing.PFontItalic = False
            Printing.PFontBold = False
            linenum = linenum + 18
            subtot = 0
            J = 12
            I = 101
        End If
        If J = 12 Then
            While (I <= 150)
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                ' Miscellaneous uses group "4".
                If cat0(I).catgroup0 = "4" And catXtot(I, 13) <> 0 Then
                    Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        Printing.PrintText(e, cat0(I).catnam0, 29, linenum, True)
                    Else
                        Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                    End If
                    ' Miscellaneous rows use the prefix "Miscs-" in the Code column.
                    Printing.PrintText(e, "Miscs-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, linenum, True)
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    End If
                    linenum = linenum + 12
                End If
                I = I + 1
                If linenum > 1050 Then pageNum += 1 : GoTo endpage
            End While
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False
            Printing.PrintText(e, "TOTAL MISCELLANEOUS INCOME ", 5, linenum, True)
            Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
            ' The miscellaneous income total is added to both running totals before the expense
            ' loop starts.
            tot = tot + subtot
            Gtot = Gtot + subtot
            subtot = 0
            linenum = linenum + 15
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            linenum = linenum + 5
            Printing.PFontItalic = False
            Printing.PFontBold = False
            I = 1
            J = 13
        End If
        If J = 13 Then
            While (I <= 100)
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                ' The same group "4" filter is used for the expense indexes 1 to 100.
                If cat0(I).catgroup0 = "4" And catXtot(I, 13) <> 0 Then
                    Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        Printing.PrintText(e, cat0(I).catnam0, 25, linenum, True)
                    Else
                        Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                    End If
                    Printing.PrintText(e, "Miscs-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, linenum, True)
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    End If
                    linenum = linenum + 12
                End If
                I = I + 1
                If linenum > 1050 Then pageNum += 1 : GoTo endpage
            End While
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PFontItalic = False
            Printing.PrintText(e, "TOTAL MISCELLANEOUS EXPENSES ", 5, linenum, True)
            ' The expense total is printed negated and then subtracted from tot and Gtot.
            Printing.PrintText(e, Format(0 - subtot, "currency"), 640, linenum, False)
            tot = tot - subtot
            Gtot = Gtot - subtot
            subtot = 0
            linenum = linenum + 15
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            I = 1
            J = 14
        End If
        If J = 14 Then
            'miscs
            If linenum > 1020 Then pageNum += 1 : GoTo endpage
            subtot = 0
            If debcredYes = vbYes Then
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                ' The gap is added only if a miscellaneous unpaid line will print.
                If debXMISCS <> 0 Or credXMISCS <> 0 Then linenum = linenum + 5
                If debXMISCS <> 0 Then
                    Printing.PrintText(e, "MISCS. INCOME NOT RECIEVED", 5, linenum, True)
                    ' The unreceived amount seeds subtot so that the not-paid line below can print
                    ' the net of both.
                    subtot = debXMISCS
                    tot = tot + subtot
                    Gtot = Gtot + subtot
                    temptot = debXMISCS
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    End If
                    linenum = linenum + 15
                End If
                If credXMISCS <> 0 Then
                    Printing.PrintText(e, "MISCS. EXPENSES NOT PAID", 5, linenum, True)
                    subtot = subtot - credXMISCS
                    tot = tot - credXMISCS
                    Gtot = Gtot - credXMISCS
                    temptot = credXMISCS
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                    End If
                    ' The net printed here is the unreceived amount less the unpaid one, or the
                    ' unpaid amount negated when nothing was unreceived.
                    Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
                    linenum = linenum + 15
                End If
            End If
            ' J advances even when debcredYes is not vbYes and nothing was printed.
            J = 15
        End If
        If J = 15 Then
            ' The rule is drawn with no gap above the net profit line.
            Printing.PrintLine(e, 0, linenum, 640, linenum)
            Printing.PFontSize = 10
            Printing.PFontBold = True
            linenum = linenum + 5
            Printing.PrintText(e, "NET PROFIT", 5, linenum, True)
            Printing.PFontSize = 8
            ' tot shows only the miscellaneous result. For example, miscellaneous income 80 less
            ' miscellaneous expenses 30 prints 50, while Gtot is the net profit across all
            ' sections so far.
            Printing.PrintText(e, Format(tot, "currency"), 640, linenum, False)
            Printing.PrintText(e, Format(Gtot, "currency"), 760, linenum, False)
            tot = 0
            J = 16
            ' A break here resumes at stage 16, which draws the double rule 18 points below the
            ' header on the next page.
            If linenum > 1050 Then pageNum = pageNum + 1 : GoTo endpage
        End If

        ' A double rule closes the operating sections. It prints whether or not capital and
        ' personal follow.
        If J = 16 Then '' capital
            ' Two heavy full-width rules are drawn 6 points apart, 18 points below the net profit
            ' line.
            linenum = linenum + 18
            Printing.PDrawWidth = 1.5
            Printing.PrintLine(e, 0, linenum, 765, linenum)
            linenum = linenum + 6
            Printing.PrintLine(e, 0, linenum, 765, linenum)
            Printing.PDrawWidth = 0.5
            J = 17
        End If
        ' The capital and personal sections print only when captPerYes is vbYes. Otherwise the
        ' report ends after the double rule, with J left at 17.
        If captPerYes = vbYes Then
            ' captPerYes is read again on every call. A report that broke off inside these stages
            ' prints the rest only if the value is still vbYes on the next page.
            If J = 17 Then
                linenum = linenum + 5
                ' The 5-point gap is added before the check, so a page that breaks here starts its
                ' capital heading at 105.
                If linenum > 1000 Then pageNum = pageNum + 1 : GoTo endpage
                Printing.PFontSize = 11
                Printing.PFontBold = True
                Printing.PFontItalic = True
                Printing.PrintText(e, "**CAPITAL ASSETS**", 5, linenum, True)
                Printing.PFontSize = 8
                Printing.PFontItalic = False
                Printing.PFontBold = False
                linenum = linenum + 18
                subtot = 0
                J = 18
                I = 101
            End If
            If J = 18 Then
                While (I <= 150)
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    Printing.PFontItalic = False
                    ' Capital uses group "3".
                    If cat0(I).catgroup0 = "3" And catXtot(I, 13) <> 0 Then
                        Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 29, linenum, True)
                        Else
                            Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                        End If
                        ' Capital rows use the prefix "Capital-" with the same four fields and
                        ' catper0.
                        Printing.PrintText(e, "Capital-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, linenum, True)
                        subtot = subtot + catXtot(I, 13)
                        temptot = catXtot(I, 13)
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            ' Capital sales follow the income layout: positive amounts in Credit,
                            ' negative ones unsigned in Debit.
                            Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                        Else
                            Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                        End If
                        linenum = linenum + 12
                    End If
                    I = I + 1
                    If linenum > 1050 Then pageNum += 1 : GoTo endpage
                End While
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                ' The group "3" income categories are totalled as sales of capital and added to
                ' tot and Gtot.
                Printing.PrintText(e, "TOTAL SALES OF CAPITAL", 5, linenum, True)
                Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
                tot = tot + subtot
                Gtot = Gtot + subtot
                subtot = 0
                linenum = linenum + 15
                Printing.PrintLine(e, 0, linenum, 640, linenum)
                linenum = linenum + 5
                Printing.PFontItalic = False
                Printing.PFontBold = False
                I = 1
                J = 19
            End If
            If J = 19 Then
                While (I <= 100)
                    If cat0(I).catgroup0 = "3" And catXtot(I, 13) <> 0 Then
                        Printing.PFontSize = 8
                        Printing.PFontBold = False
                        Printing.PFontItalic = False
                        Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 25, linenum, True)
                        Else
                            Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                        End If
                        Printing.PrintText(e, ("Capital-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)), 220, linenum, True)
                        subtot = subtot + catXtot(I, 13)
                        temptot = catXtot(I, 13)
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                        Else
                            ' Capital purchases follow the expense layout: positive amounts in
                            ' Debit, negative ones unsigned in Credit.
                            Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                        End If
                        linenum = linenum + 12
                    End If
                    I = I + 1
                    If linenum > 1050 Then pageNum += 1 : GoTo endpage
                End While
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                Printing.PrintText(e, "TOTAL CAPITAL PURCHASES ", 5, linenum, True)
                ' The purchase total is printed negated and subtracted. For example, purchases of
                ' 2,000 print as -2,000 and take 2,000 off tot and Gtot.
                Printing.PrintText(e, Format(0 - subtot, "currency"), 640, linenum, False)
                tot = tot - subtot
                Gtot = Gtot - subtot
                subtot = 0
                linenum = linenum + 15
                Printing.PrintLine(e, 0, linenum, 640, linenum)
                I = 1
                J = 20
            End If
            If J = 20 Then
                ' This is the same 1020 limit as the other unpaid blocks.
                If linenum > 1020 Then pageNum += 1 : GoTo endpage
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                subtot = 0
                If debcredYes = vbYes Then
                    Printing.PFontSize = 8
                    Printing.PFontItalic = False
                    ' The gap is added only if a capital unpaid line will print.
                    If debXCAPAL <> 0 Or credXCAPAL <> 0 Then linenum = linenum + 5
                    If debXCAPAL <> 0 Then
                        Printing.PrintText(e, "CAPITAL SALES NOT RECIEVED", 5, linenum, True)
                        ' The unreceived capital sales amount seeds subtot for the net printed on
                        ' the not-paid line.
                        subtot = debXCAPAL
                        tot = tot + subtot
                        Gtot = Gtot + subtot
                        temptot = debXCAPAL
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                        Else
                            Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                        End If
                        linenum = linenum + 15
                    End If
                    If credXCAPAL <> 0 Then
                        Printing.PrintText(e, "CAPITAL PURCHASES NOT PAID", 5, linenum, True)
                        ' The unpaid purchases are subtracted from the seeded subtot and from both
                        ' running totals.
                        subtot = subtot - credXCAPAL
                        tot = tot - credXCAPAL
                        Gtot = Gtot - credXCAPAL
                        temptot = credXCAPAL
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                        Else
                            Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                        End If
                        Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
                        linenum = linenum + 15
                    End If
                End If
                ' J advances regardless of debcredYes.
                J = 21
            End If
            If J = 21 Then
                ' The rule is drawn with no gap, directly above the capital total line.
                Printing.PrintLine(e, 0, linenum, 640, linenum)
                Printing.PFontSize = 10
                Printing.PFontBold = True
                linenum = linenum + 5
                Printing.PrintText(e, "TOTAL AFTER CAPITAL", 5, linenum, True)
                Printing.PFontSize = 8
                ' tot is the capital section's result since the net profit line. Gtot now includes
                ' capital as well.
                Printing.PrintText(e, Format(tot, "currency"), 640, linenum, False)
                Printing.PrintText(e, Format(Gtot, "currency"), 760, linenum, False)
                tot = 0
                ' J advances before the page check, so the capital total is not printed again on
                ' the next page.
                J = 22
                If linenum > 1050 Then pageNum = pageNum + 1 : GoTo endpage
            End If
            If J = 22 Then 'personal
                ' The heavy rule sits 18 points below the capital total, and the personal heading
                ' follows 5 points below it.
                linenum = linenum + 18
                Printing.PDrawWidth = 1.5
                Printing.PrintLine(e, 0, linenum, 765, linenum)
                Printing.PDrawWidth = 0.5
                linenum = linenum + 5
                ' As in stage 11, the rule is already drawn when this check breaks the page. The
                ' next page draws it again at 118.
                If linenum > 1000 Then pageNum = pageNum + 1 : GoTo endpage
                Printing.PFontSize = 11
                Printing.PFontBold = True
                Printing.PFontItalic = True
                Printing.PrintText(e, "** PERSONAL USE **", 5, linenum, True)
                Printing.PFontSize = 8
                Printing.PFontItalic = False
                Printing.PFontBold = False
                linenum = linenum + 18
                subtot = 0
                J = 23
                I = 101
            End If
            If J = 23 Then
                While (I <= 150)
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    Printing.PFontItalic = False
                    ' Personal rows are taken from catper for every category with a non-zero
                    ' value, whatever its group. A category can therefore appear here as well as
                    ' in an earlier section.
                    If catper(I, 13) <> 0 Then
                        Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 29, linenum, True)
                        Else
                            Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                        End If
                        ' Personal rows show only catper0 in the Code column.
                        Printing.PrintText(e, "Personal-" & Trim(cat0(I).catper0), 220, linenum, True)
                        ' Personal values come from catper rather than catXtot, both for each row
                        ' and for the section total.
                        subtot = subtot + catper(I, 13)
                        temptot = catper(I, 13)
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            ' Personal income follows the income layout: positive amounts in
                            ' Credit, negative ones unsigned in Debit.
                            Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                        Else
                            Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                        End If
                        linenum = linenum + 12
                    End If
                    I = I + 1
                    If linenum > 1050 Then pageNum += 1 : GoTo endpage
                End While
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                ' The personal income total is added to both tot and Gtot, like the other income
                ' totals.
                Printing.PrintText(e, "PERSONAL INJECTION (INCOME)", 5, linenum, True)
                Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
                ' The personal income total is added to both running totals before the personal
                ' expense loop.
                tot = tot + subtot
                Gtot = Gtot + subtot
                subtot = 0
                linenum = linenum + 15
                Printing.PrintLine(e, 0, linenum, 640, linenum)
                linenum = linenum + 5
                Printing.PFontItalic = False
                Printing.PFontBold = False
                I = 1
                J = 24
            End If
            If J = 24 Then
                While (I <= 100)
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    Printing.PFontItalic = False
                    ' The expense indexes 1 to 100 are also taken from catper, whatever the
                    ' category's group.
                    If catper(I, 13) <> 0 Then
                        Printing.PrintText(e, Trim(Str(I)), 5, linenum, True)
                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 25, linenum, True)
                        Else
                            Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", diffspace + 20, linenum, True)
                        End If
                        Printing.PrintText(e, "Personal-" & Trim(cat0(I).catper0), 220, linenum, True)
                        subtot = subtot + catper(I, 13)
                        temptot = catper(I, 13)
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                        Else
                            Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                        End If
                        linenum = linenum + 12
                    End If
                    I = I + 1
                    If linenum > 1050 Then pageNum += 1 : GoTo endpage
                End While
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                Printing.PrintText(e, "PERSONAL EXPENSES", 5, linenum, True)
                ' Personal expenses are printed negated and subtracted from tot and Gtot, as in
                ' the other expense stages.
                Printing.PrintText(e, Format(0 - subtot, "currency"), 640, linenum, False)
                tot = tot - subtot
                Gtot = Gtot - subtot
                subtot = 0
                linenum = linenum + 15
                Printing.PrintLine(e, 0, linenum, 640, linenum)
                I = 1
                J = 25
            End If
            If J = 25 Then
                ' This is the same 1020 limit as the other unpaid blocks.
                If linenum > 1020 Then pageNum += 1 : GoTo endpage
                subtot = 0
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
                If debcredYes = vbYes Then
                    ' The gap is added only if a personal unpaid line will print.
                    If debPer <> 0 Or credPer <> 0 Then linenum = linenum + 5
                    If debPer <> 0 Then
                        Printing.PrintText(e, "PERSONAL INCOME NOT RECIEVED", 5, linenum, True)
                        ' The unreceived personal amount seeds subtot for the net printed on the
                        ' not-paid line.
                        subtot = debPer
                        tot = tot + subtot
                        Gtot = Gtot + subtot
                        temptot = debPer
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                        Else
                            Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                        End If
                        linenum = linenum + 15
                    End If
                    If credPer <> 0 Then
                        Printing.PrintText(e, "PERSONAL EXPENSES NOT PAID", 5, linenum, True)
                        ' The unpaid personal amount is taken off the seeded subtot and off both
                        ' running totals.
                        subtot = subtot - credPer
                        Gtot = Gtot - credPer
                        tot = tot - credPer
                        temptot = credPer
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            Printing.PrintText(e, Format(temptot, "currency"), 540, linenum, False)
                        Else
                            Printing.PrintText(e, Format(temptot, "currency"), 450, linenum, False)
                        End If
                        Printing.PrintText(e, Format(subtot, "currency"), 640, linenum, False)
                        linenum = linenum + 15
                    End If
                End If
                ' J advances regardless of debcredYes.
                J = 26
            End If
            If J = 26 Then
                ' The rule is drawn with no gap, directly above the final total line.
                Printing.PrintLine(e, 0, linenum, 640, linenum)
                Printing.PFontSize = 10
                Printing.PFontBold = True
                linenum = linenum + 5
                Printing.PrintText(e, "TOTAL AFTER PERSONAL", 5, linenum, True)
                Printing.PFontSize = 8
                ' tot is the personal section's result. Gtot is the final figure for the whole
                ' report.
                Printing.PrintText(e, Format(tot, "currency"), 640, linenum, False)
                Printing.PrintText(e, Format(Gtot, "currency"), 760, linenum, False)
                tot = 0
                ' No page check follows, so the closing rules print even when linenum is already
                ' past 1050.
                J = 27
                ' The fonts return to 8-point regular after the bold total line.
                Printing.PFontSize = 8
                Printing.PFontBold = False
                Printing.PFontItalic = False
            End If
            ' The final double rule closes the report. No page check follows, so it prints on the
            ' current page.
            If J = 27 Then  'gross
                ' The closing pair of heavy rules matches the pair drawn after the net profit
                ' line.
                linenum = linenum + 18
                Printing.PDrawWidth = 1.5
                Printing.PrintLine(e, 0, linenum, 765, linenum)
                linenum = linenum + 6
                Printing.PrintLine(e, 0, linenum, 765, linenum)
                Printing.PDrawWidth = 0.5
            End If


        End If
        ' This line is reached only when every stage ran on this page without a jump to endpage.
        ' The zero tells the caller that no further page follows.
        pageNum = 0
' Column rules run from y 97 down to the last line used on this page. 97 is the header underline
' (65 + 15 + 17). The x positions match the column titles: 215 Code, 360 Debit, 450 Credit, 540
' Sub Total, 640 Total, 765 right edge.
endpage: Printing.PDrawWidth = 1
        ' The outer left border is drawn heavier, at width 1, than the inner column rules at 0.5.
        Printing.PrintLine(e, 0, 97, 0, linenum)
        Printing.PDrawWidth = 0.5
        ' Each inner rule stops at the current linenum, so on a page that broke off the rules
        ' reach the last line used.
        Printing.PrintLine(e, 215, 97, 215, linenum)
        Printing.PrintLine(e, 360, 97, 360, linenum)
        Printing.PrintLine(e, 450, 97, 450, linenum)
        Printing.PrintLine(e, 540, 97, 540, linenum)
        Printing.PrintLine(e, 640, 97, 640, linenum)
        Printing.PDrawWidth = 1
        ' The right border at 765 uses the heavier width to match the left border.
        Printing.PrintLine(e, 765, 97, 765, linenum)
        ' The bottom rule and the continuation note appear only on a page that broke off early.
        If pageNum > 0 Then
            ' A full-width rule closes a page that broke off at the last line used, and the note
            ' prints 10 points below it.
            Printing.PrintLine(e, 0, linenum, 765, linenum)
            linenum = linenum + 10
            Printing.PrintText(e, "*** MORE ON NEXT PAGE ***", 5, linenum, True)
        End If

        ' Exit Sub keeps the normal path from running into the error handler below.
        Exit Sub
err_Renamed:
        ' Str puts a leading space before a positive error number, which separates it from the
        ' fixed text.
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        ' Setting pageNum to 0 treats a page that hit an error as the end of the report, with no
        ' continuation note.
        pageNum = 0
    End Sub


End Class
End Namespace
