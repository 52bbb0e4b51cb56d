' Draws printed report pages onto the print event argument e through the Printing helper: a
' two-column sheet of category totals, a month-by-month spread of categories across the tax year,
' and a list of creditor entries. Each report builds its title in Rub and hands it to PrintTopBox.
' It then advances a running vertical position TAB as each row is drawn. The spread and the
' creditor list can run over several pages: they keep their place in the shared counter J between
' calls, and when TAB passes 1050 they increase pageNum and newpage and return, so the next call
' resumes from J. Finishing a report, or hitting an error, resets pageNum to 0. All figures come
' from the shared arrays cattot and catXtot, where column 13 holds the whole-period value.
Imports RareFind.DigitalDocumentCreation

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints categories 1–100 as expenses and 101–150 as income, two categories per row, each with
    ''' its column-13 totals from cattot and catXtot; it always fits on one page and never touches
    ''' J.
    ''' </summary>
    Public Sub cattotals(ByVal e)
        On Error GoTo Err3
        Dim A As Integer
        Rub = "Category Totals for all "
        ' MonYearselect = 1 gives a tax-year title, and any other value uses the month and year
        ' pieces. When not all four quarter boxes are checked, only the checked quarters are
        ' named; for example, checking the first and second gives "Category Totals for all 1st
        ' 2nd, Quarters in " followed by taxyear.
        If (MonYearselect = 1) Then
            If (abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False) Then
                If (abkform.firstQck.Checked = True) Then
                    Rub = Rub + "1st "
                End If
                If (abkform.secondQck.Checked = True) Then
                    Rub = Rub + "2nd, "
                End If
                If (abkform.thirdQck.Checked = True) Then
                    Rub = Rub + "3th "
                End If
                If (abkform.ForthQck.Checked = True) Then
                    Rub = Rub + "4th "
                End If
                Rub = Rub + "Quarters in " + taxyear
            Else
                Rub = Rub + taxyear
            End If
        Else
            Rub = Rub + datemonth0 + datedash0 + dateyear0
        End If
        Call PrintTopBox(e, Rub, 0)
        ' A is the left margin for the category numbers; the left name sits at A+20 and the
        ' right-hand pair starts at A+390.
        A = 5
        ' TAB is the running y position for every line and piece of text below, so changing any
        ' increment shifts everything printed after it, including where the closing vertical rules
        ' end.
        Dim TAB As Integer = 70
        Printing.PrintLine(e, 0, TAB, 765, TAB)
        TAB = TAB + 3
        Printing.PFontName = "times new roman"
        Printing.PFontSize = 10
        Printing.PFontBold = True
        Printing.PFontItalic = True
        Printing.PrintText(e, "Category ", 60, TAB, True)
        Printing.PrintText(e, "Expenses", 220, TAB, True)
        Printing.PrintText(e, "No Per/Tax", 300, TAB, True)
        Printing.PrintText(e, "Category ", 460, TAB, True)
        Printing.PrintText(e, "Expenses", 610, TAB, True)
        Printing.PrintText(e, "No Per/Tax", 690, TAB, True)
        Printing.PFontName = "Arial"

        TAB = TAB + 17
        Printing.PrintLine(e, 0, TAB, 765, TAB)
        Printing.PFontSize = 8
        Printing.PFontBold = False
        Printing.PFontItalic = False
        TAB = TAB + 5
        For I = 1 To 100 Step 2
            Printing.PrintText(e, Trim(Str(I)), A, TAB, True)
            ' A category whose trimmed name is "XXX" gets a dotted filler instead of a name, but
            ' its number and both totals are still printed.
            If (Not (Trim(cat0(I).catnam0) = "XXX")) Then
                Printing.PrintText(e, cat0(I).catnam0, A + 20, TAB, True)
            Else
                Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", A + 20, TAB, True)
            End If
            ' The x positions 290 and 375 are the same as the vertical rules drawn at the end, and
            ' 680 and 765 do the same for the right-hand pair.
            Printing.PrintText(e, Format(cattot(I, 13), "currency"), 290, TAB, False)
            Printing.PrintText(e, Format(catXtot(I, 13), "currency"), 375, TAB, False)
            Printing.PrintText(e, Trim(Str(I + 1)), A + 390, TAB, True)
            If (Not (Trim(cat0(I + 1).catnam0) = "XXX")) Then
                Printing.PrintText(e, cat0(I + 1).catnam0, A + 410, TAB, True)
            Else
                Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", A + 410, TAB, True)
            End If
            Printing.PrintText(e, Format(cattot(I + 1, 13), "currency"), 680, TAB, False)
            Printing.PrintText(e, Format(catXtot(I + 1, 13), "currency"), 765, TAB, False)
            TAB = TAB + 12
        Next I
        TAB = TAB + 10
        Printing.PFontBold = True
        Printing.PrintText(e, "TOTAL EXPENSES", 415, TAB, True)
        Printing.PFontBold = False
        ' Rows 151 and 152 of the total arrays hold the figures printed as the overall expense and
        ' income totals.
        Printing.PrintText(e, Format(cattot(151, 13), "currency"), 680, TAB, False)
        Printing.PrintText(e, Format(catXtot(151, 13), "currency"), 765, TAB, False)
        TAB = TAB + 20
        Printing.PFontName = "times new roman"
        Printing.PFontSize = 10
        Printing.PFontBold = True
        Printing.PFontItalic = True
        Printing.PrintLine(e, 0, TAB, 765, TAB)
        TAB = TAB + 3
        Printing.PrintText(e, "Category ", 60, TAB, True)
        Printing.PrintText(e, "Income", 230, TAB, True)
        Printing.PrintText(e, "No Per/Tax", 300, TAB, True)
        Printing.PrintText(e, "Category ", 460, TAB, True)
        Printing.PrintText(e, "Income", 620, TAB, True)
        Printing.PrintText(e, "No Per/Tax", 690, TAB, True)
        Printing.PFontName = "Arial"
        TAB = TAB + 17
        Printing.PrintLine(e, 0, TAB, 765, TAB)
        TAB = TAB + 5
        Printing.PFontSize = 8
        Printing.PFontBold = False
        Printing.PFontItalic = False
        ' Income uses the same layout over categories 101–150, giving 25 rows.
        For I = 101 To 150 Step 2
            Printing.PrintText(e, Trim(Str(I)), A, TAB, True)
            If (Not (Trim(cat0(I).catnam0) = "XXX")) Then
                Printing.PrintText(e, cat0(I).catnam0, A + 20, TAB, True)
            Else
                Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", A + 20, TAB, True)
            End If
            Printing.PrintText(e, Format(cattot(I, 13), "currency"), 290, TAB, False)
            Printing.PrintText(e, Format(catXtot(I, 13), "currency"), 375, TAB, False)
            Printing.PrintText(e, Trim(Str(I + 1)), A + 390, TAB, True)
            If (Not (Trim(cat0(I + 1).catnam0) = "XXX")) Then
                Printing.PrintText(e, cat0(I + 1).catnam0, A + 410, TAB, True)
            Else
                Printing.PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", A + 410, TAB, True)
            End If
            Printing.PrintText(e, Format(cattot(I + 1, 13), "currency"), 680, TAB, False)
            Printing.PrintText(e, Format(catXtot(I + 1, 13), "currency"), 765, TAB, False)
            TAB = TAB + 12
        Next I
        TAB = TAB + 10
        Printing.PFontBold = True
        Printing.PrintText(e, "TOTAL INCOME", 415, TAB, True)
        Printing.PFontBold = False
        Printing.PrintText(e, Format(cattot(152, 13), "currency"), 680, TAB, False)
        Printing.PrintText(e, Format(catXtot(152, 13), "currency"), 765, TAB, False)
        TAB = TAB + 20
        ' The vertical rules come last because their lower end is the final TAB; all of them start
        ' at y 70, where the first horizontal line was drawn.
        Printing.PrintLine(e, 0, TAB, 765, TAB)
        Printing.PrintLine(e, 1, 70, 1, TAB)
        Printing.PrintLine(e, 205, 70, 205, TAB)
        Printing.PrintLine(e, 290, 70, 290, TAB)
        Printing.PrintLine(e, 375, 70, 375, TAB)
        Printing.PrintLine(e, 390, 70, 390, TAB)
        Printing.PrintLine(e, 595, 70, 595, TAB)
        Printing.PrintLine(e, 680, 70, 680, TAB)
        Printing.PrintLine(e, 765, 70, 765, TAB)
        pageNum = 0

        Exit Sub
Err3:
        MsgBox(" Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Prints one row for each category that has a nonzero period total, with a column for each
    ''' month of the tax year plus a total. J carries the next category between calls, and rows
    ''' 151–153 are the totals block.
    ''' </summary>
    Public Sub catspread(ByVal e)
        On Error GoTo Err3
        myr(1) = "  JAN"
        myr(2) = "  FEB"
        myr(3) = " MARCH"
        myr(4) = " APRIL"
        myr(5) = "  MAY"
        myr(6) = "  JUNE"
        myr(7) = "  JULY"
        myr(8) = "  AUG"
        myr(9) = "  SEPT"
        myr(10) = "  OCT"
        myr(11) = "  NOV"
        myr(12) = "  DEC"
        myr(13) = "TOTAL"
        ' Rows 151–153 get fixed labels so that monyearline prints them by name rather than by
        ' number.
        cat0(152).catnam0 = "TOTAL INCOME   "
        cat0(151).catnam0 = "TOTAL EXPENSES "
        cat0(153).catnam0 = "INCOME-EXPENSES"
        'calculate total income minus expenses (used months)
        For I = 1 To 13
            ' Row 153 is income minus expenses for every month and for column 13; for example, 500
            ' in row 152 and 320 in row 151 leave 180.
            catXtot(153, I) = catXtot(152, I) - catXtot(151, I)
            cattot(153, I) = cattot(152, I) - cattot(151, I)
        Next I
        Rub = "TOTALS " + taxyear + " TAX YEAR "
        If (nopt = 6) Then
            Rub = Rub + "PERSONAL & TAX REMOVED"
        End If
        Call PrintTopBox(e, Rub, 0)
        Printing.PFontName = "Arial"
        Printing.PFontSize = 8
        Printing.PFontBold = True
        Printing.PFontItalic = False
        ' J = 0 starts from the first category; any other value continues from where the previous
        ' page stopped.
        If (J = 0) Then
            J = 1
        End If
        Dim TAB As Integer = 60
        Dim monxloc As Integer = 140
        Do While (J <= 153)
            ' A section header with month headings is printed on reaching expenses (1), income
            ' (101) or totals (151), and at the top of every continuation page, because newpage is
            ' nonzero there.
            If (((J = 1) Or (J = 101) Or (J = 151)) Or (newpage > 0)) Then
                newpage = 0
                Printing.PFontBold = True
                TAB = TAB + 12
                If (J < 101) Then
                    PrintText(e, "***** EXPENSES ******", 0, TAB, True)
                End If
                If (J > 100 And J < 151) Then
                    PrintText(e, "***** INCOME ********", 0, TAB, True)
                End If
                If (J > 150) Then
                    PrintText(e, "***** TOTALS ******  ", 0, TAB, True)
                End If
                ' Month columns are 48 apart starting at 188: months firstmonth through 12, then 1
                ' through lastmonth when the year starts after January. For example, with
                ' firstmonth 4 and lastmonth 3, APRIL is at 188, DEC at 572, JAN at 620, MARCH at
                ' 716, and TOTAL sits 58 further at 774.
                monxloc = 140 ' first month of tax year starts
                For i = firstmonth To 12
                    monxloc = monxloc + 48
                    PrintText(e, myr(i), monxloc, TAB, False)
                Next i
                If (firstmonth > 1) Then
                    For i = 1 To lastmonth
                        monxloc = monxloc + 48
                        PrintText(e, myr(i), monxloc, TAB, False)
                    Next i
                End If
                monxloc = monxloc + 58
                PrintText(e, myr(13), monxloc, TAB, False)
                TAB = TAB + 12
                Printing.PFontBold = False
            End If

            ' When nopt = 6, rows are chosen and printed from catXtot; any other value uses
            ' cattot. A category gets a row only if its column-13 value is nonzero.
            If (nopt = 6) Then
                If (catXtot(J, 13) <> 0) Then
                    Call monyearline(e, J, TAB, monxloc)
                    TAB = TAB + 12
                    ' The page-full check runs only after a row has been printed. J is advanced
                    ' past that row so the next call begins with the following category, and
                    ' newpage makes that page start with headings.
                    If (TAB > 1050) Then
                        pageNum = pageNum + 1
                        newpage = newpage + 1
                        J = J + 1
                        Exit Sub
                    End If
                End If
            Else 'personal cuts taken off
                If (cattot(J, 13) <> 0) Then
                    Call monyearline(e, J, TAB, monxloc)
                    TAB = TAB + 12
                    If (TAB > 1050) Then
                        pageNum = pageNum + 1
                        newpage = newpage + 1
                        J = J + 1
                        Exit Sub
                    End If
                End If
            End If
            J = J + 1
        Loop
        pageNum = 0
        Exit Sub
Err3:
        MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Prints one category row at height T. The passed L is replaced by 140 so the month columns
    ''' line up with the headings catspread computes, and each value is converted with
    ''' Convert.ToInt64 before printing.
    ''' </summary>
    Public Sub monyearline(ByVal e As Object, ByVal j1 As Integer, ByVal T As Integer, ByVal L As Integer)
        On Error GoTo Err3

        Dim pin As Long
        ' A blank or "XXX" name falls back to printing the category number at x 0.
        If (Trim(cat0(j1).catnam0) = "" Or Trim(cat0(j1).catnam0) = "XXX") Then
            PrintText(e, Str(j1), 0, T, True)
        Else
            PrintText(e, Trim(cat0(j1).catnam0), 1, T, True)
        End If
        'print monthly totals
        L = 140 'first month of tax year starts
        For i = firstmonth To 12
            If (nopt = 6) Then
                ' The same nopt = 6 choice between catXtot and cattot as in catspread keeps the
                ' printed figures consistent with the row filter applied there.
                pin = Convert.ToInt64(catXtot(j1, i))
            Else
                pin = Convert.ToInt64(cattot(j1, i))
            End If
            L = L + 48
            ' A value that converts to 0 prints as dashes instead of a number.
            If (pin = 0) Then
                PrintText(e, "------", L, T, False)
            Else
                PrintText(e, Format(pin, "0"), L, T, False)
            End If
        Next i
        ' The months wrap around as in the headings, so a tax year starting mid-year still gets
        ' one column for each heading.
        If (firstmonth > 1) Then
            For i = 1 To lastmonth
                If (nopt = 6) Then
                    pin = Convert.ToInt64(catXtot(j1, i))
                Else
                    pin = Convert.ToInt64(cattot(j1, i))
                End If
                L = L + 48
                If (pin = 0) Then
                    PrintText(e, "------", L, T, False)
                Else
                    PrintText(e, Format(pin, "0"), L, T, False)
                End If
            Next i
        End If
        If (nopt = 6) Then
            pin = Convert.ToInt64(catXtot(j1, 13))
        Else
            pin = Convert.ToInt64(cattot(j1, 13))
        End If
        ' The total column uses the 58 gap, matching the TOTAL heading position.
        L = L + 58
        If (pin = 0) Then
            PrintText(e, "------", L, T, False)
        Else
            PrintText(e, Format(pin, "0"), L, T, False)
        End If

        Exit Sub
Err3:
        MsgBox("line" + Str(j1) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Lists temp20 entries from J up to temp2ENDI whose category number is below 101, one per
    ''' line. After the last entry it prints the tax and creditor totals, and it carries over pages
    ''' through J as catspread does.
    ''' </summary>
    Public Sub Credlisttotals(ByVal e)
        ' J = 0 starts from the first entry; this check runs before the error handler is set.
        If (J = 0) Then J = 1

        On Error GoTo Err3
        Dim A0 As Integer
        Rub = "Creditors list for all "
        If (MonYearselect = 1) Then
            If (abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False) Then
                If (abkform.firstQck.Checked = True) Then
                    Rub = Rub + "1st "
                End If
                If (abkform.secondQck.Checked = True) Then
                    Rub = Rub + "2nd, "
                End If
                If (abkform.thirdQck.Checked = True) Then
                    Rub = Rub + "3th "
                End If
                If (abkform.ForthQck.Checked = True) Then
                    Rub = Rub + "4th "
                End If
                Rub = Rub + "Quarters in " + taxyear
            Else
                Rub = Rub + taxyear
            End If
        Else
            Rub = Rub + datemonth0 + datedash0 + dateyear0
        End If

        Call PrintTopBox(e, Rub, 0)
        Printing.PFontSize = 10
        Printing.PFontBold = True
        Printing.PFontItalic = True
        A0 = 5
        Dim TAB As Integer = 75
        PrintText(e, "Created", 3, TAB, True)
        PrintText(e, "Category", 95, TAB, True)
        PrintText(e, "Name", 270, TAB, True)
        PrintText(e, "Invoice", 408, TAB, True)
        PrintText(e, "Tax", 490, TAB, True)
        PrintText(e, "Paid/Rec.", 533, TAB, True)
        PrintText(e, "Cheque", 605, TAB, True)
        PrintText(e, "Bk.", 660, TAB, True)
        PrintText(e, "Amount", 710, TAB, True)
        TAB = TAB + 15
        Printing.PDrawWidth = 1.5
        Printing.PrintLine(e, 0, TAB, 775, TAB)
        Printing.PDrawWidth = 1
        Printing.PFontName = "Arial"
        Printing.PFontSize = 8
        Printing.PFontBold = False
        Printing.PFontItalic = False
        TAB = TAB + 5
        Do While (J <= temp2ENDI)
            ' Val reads the category text as a number, and entries of category 101 or above are
            ' skipped, but J still advances past them.
            If (Val(temp20(J).cat0) < 101) Then
                ' The creation date is printed as characters 1–4 of crdate0, a dash, then
                ' characters 5–6.
                PrintText(e, Mid(temp20(J).crdate0, 1, 4) + "-" + Mid(temp20(J).crdate0, 5, 2), 5, TAB, True)
                If (Not (Trim(cat0(Val(temp20(J).cat0)).catnam0) = "XXX")) Then
                    ' The category name is cut to 20 characters so it ends before the Name column
                    ' at 210; A here holds text, not the integer A of cattotals.
                    A = Mid(cat0(Val(temp20(J).cat0)).catnam0, 1, 20)
                Else
                    A = " . . . . . . . . . . . . . . . . . . "
                End If
                PrintText(e, Trim(temp20(J).cat0) + " " + A, 58, TAB, True)
                PrintText(e, temp20(J).nam0, 210, TAB, True)
                PrintText(e, Trim(temp20(J).inv0), 465, TAB, False)
                PrintText(e, Format(temp20(J).tax0, "currency"), 535, TAB, False)
                'due date
                PrintText(e, temp20(J).day0 + "-" + temp20(J).mon0 + "-" + Mid(temp20(J).year0, 3, 2), 590, TAB, False)
                PrintText(e, temp20(J).chk0, 655, TAB, False)
                ' A bkrec0 value of 1 prints as Y after the bank code; any other value prints as
                ' N.
                If (Val(temp20(J).bkrec0) = 1) Then
                    A = "Y"
                Else
                    A = "N"
                End If
                PrintText(e, temp20(J).BANK0 + "-" + A, 685, TAB, False)
                PrintText(e, Format(temp20(J).RecTot0, "currency"), 765, TAB, False)
                TAB = TAB + 12
                ' On a full page the column rules are drawn from y 90 down to the current TAB
                ' before returning, because the closing rules and totals are drawn only after the
                ' loop runs out of entries.
                If (TAB > 1050) Then
                    TAB = TAB + 10
                    Printing.PrintLine(e, 1, 90, 1, TAB)
                    Printing.PDrawWidth = 0.5
                    Printing.PrintLine(e, 55, 90, 55, TAB)
                    Printing.PrintLine(e, 207, 90, 207, TAB)
                    Printing.PrintLine(e, 390, 90, 390, TAB)
                    Printing.PrintLine(e, 465, 90, 465, TAB)
                    Printing.PrintLine(e, 535, 90, 535, TAB)
                    Printing.PrintLine(e, 590, 90, 590, TAB)
                    Printing.PrintLine(e, 655, 90, 655, TAB)
                    Printing.PrintLine(e, 685, 90, 685, TAB)
                    Printing.PDrawWidth = 1
                    Printing.PrintLine(e, 775, 90, 775, TAB)
                    pageNum = pageNum + 1
                    newpage = newpage + 1
                    J = J + 1
                    Exit Sub
                End If
            End If
            J = J + 1
        Loop
        TAB = TAB + 5
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 0, TAB, 775, TAB)
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 1, 90, 1, TAB)
        Printing.PDrawWidth = 0.5
        Printing.PrintLine(e, 55, 90, 55, TAB)
        Printing.PrintLine(e, 207, 90, 207, TAB)
        Printing.PrintLine(e, 390, 90, 390, TAB)
        Printing.PrintLine(e, 465, 90, 465, TAB)
        Printing.PrintLine(e, 535, 90, 535, TAB)
        Printing.PrintLine(e, 590, 90, 590, TAB)
        Printing.PrintLine(e, 655, 90, 655, TAB)
        Printing.PrintLine(e, 685, 90, 685, TAB)
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 775, 90, 775, TAB)
        ' credtottax, credtot and credXtot are printed as they stand; this routine does not add
        ' them up from the listed rows.
        TAB = TAB + 10
        Printing.PFontBold = True
        PrintText(e, "TAX TOTAL =", 445, TAB, False)
        PrintText(e, "TOTAL CREDITORS =", 670, TAB, False)
        PrintText(e, "TOTAL LESS PERSONAL & TAX =", 670, TAB + 12, False)
        Printing.PFontBold = False
        PrintText(e, Format(credtottax, "currency"), 535, TAB, False)
        PrintText(e, Format(credtot, "currency"), 765, TAB, False)
        PrintText(e, Format(credXtot, "currency"), 765, TAB + 12, False)
        pageNum = 0
        Exit Sub

Err3:
        ' The message includes J so the entry that failed can be found; pageNum is reset as on a
        ' normal finish.
        MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub
End Class
End Namespace
