' Prints three reports onto the print event object e: a two-column category totals sheet, a
' month-by-month category spreadsheet, and a creditors list with totals. All three read state
' shared by the partial class: the cat0 names, the cattot and catXtot arrays indexed by category
' and by column 1–13 (13 is the total), the temp20 records, and option fields such as nopt and
' MonYearselect. catspread and Credlisttotals stop partway when the vertical position passes 1050.
' They raise pagenum and newpage and leave the shared J on the next row, so a later call carries
' on from there. Text and rules are drawn through PrintText, printline and PrintTopBox, styled by
' the PFont fields and PDrawWidth set before each call.
Imports RareFind.DigitalDocumentCreation

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

#Region "Show Category & Totals "
    Sub cattotals(e)
        Dim D As Integer, Y As Integer

        On Error GoTo ERRORHANDLER

        ' The heading names the checked quarters when any of the four boxes is unchecked; for
        ' example, with only 1st and 3rd checked it reads "Category Totals for all 1st 3rd
        ' Quarters in " followed by taxyear. With all four checked only taxyear is added, and when
        ' MonYearselect is not 1 the date pieces are used instead.
        Rub = "Category Totals for all "
        If MonYearselect = 1 Then
            If abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or _
            abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False Then
                If abkform.firstQck.Checked = True Then Rub = Rub & "1st "
                If abkform.secondQck.Checked = True Then Rub = Rub & "2nd, "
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
        ' D is the left margin of the left column, and Y is the running vertical position,
        ' starting at 70 under the top box.
        D = 5 : Y = 70
        printline(e, 0, Y, 765, Y)
        Y = Y + 3
        PFontName = "times new roman" : PFontSize = 10
        PFontBold = True : PFontItalic = True
        PrintText(e, "Category ", 60, Y, True) : PrintText(e, "Expenses", 220, Y, True)
        PrintText(e, "No Per/Tax", 300, Y, True) : PrintText(e, "Category ", 460, Y, True)
        PrintText(e, "Expenses", 610, Y, True) : PrintText(e, "No Per/Tax", 690, Y, True)

        PFontName = "Arial" : Y = Y + 17
        printline(e, 0, Y, 765, Y) : PFontSize = 8
        PFontBold = False : PFontItalic = False
        Y = Y + 5
        ' Expense categories 1–100 print two per row, the odd number on the left half and the next
        ' even number on the right, giving 50 rows; for example, I=7 prints categories 7 and 8.
        ' Column 13 of cattot and catXtot holds each category's total.
        For I = 1 To 100 Step 2
            PrintText(e, Trim(Str(I)), D, Y, True) 'print category number
            ' A name of "XXX" marks an unused category, which is shown as a dotted leader instead
            ' of a name.
            If Trim(cat0(I).catnam0) <> "XXX" Then
                PrintText(e, cat0(I).catnam0, D + 20, Y, True) 'category name
            Else
                PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", D + 20, Y, True)
            End If
            PrintText(e, Format(cattot(I, 13), "currency"), 290, Y, False)
            PrintText(e, Format(catXtot(I, 13), "currency"), 375, Y, False)
            PrintText(e, Trim(Str(I + 1)), D + 390, Y, True) 'print category number
            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                PrintText(e, cat0(I + 1).catnam0, D + 410, Y, True) 'category name
            Else
                PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", D + 410, Y, True)
            End If
            PrintText(e, Format(cattot(I + 1, 13), "currency"), 680, Y, False)
            PrintText(e, Format(catXtot(I + 1, 13), "currency"), 765, Y, False)
            Y = Y + 12
        Next

        Y = Y + 10
        PFontBold = True
        PrintText(e, "TOTAL EXPENSES", 415, Y, True)
        PFontBold = False
        ' Rows 151 and 152 of both total arrays hold the expense and income sums, which catspread
        ' labels with those names.
        PrintText(e, Format(cattot(151, 13), "currency"), 680, Y, False)       'column 13 holds the actual totals
        PrintText(e, Format(catXtot(151, 13), "currency"), 765, Y, False)      'column 13 holds the actual totals

        Y = Y + 20
        PFontName = "times new roman" : PFontSize = 10
        PFontBold = True : PFontItalic = True
        printline(e, 0, Y, 765, Y)
        Y = Y + 3
        PrintText(e, "Category ", 60, Y, True) : PrintText(e, "Income", 230, Y, True)
        PrintText(e, "No Per/Tax", 300, Y, True) : PrintText(e, "Category ", 460, Y, True)
        PrintText(e, "Income", 620, Y, True) : PrintText(e, "No Per/Tax", 690, Y, True)
        PFontName = "Arial" : Y = Y + 17
        printline(e, 0, Y, 765, Y) : Y = Y + 5
        PFontSize = 8 : PFontBold = False : PFontItalic = False
        ' Income categories 101–150 use the same two-per-row layout, giving 25 rows.
        For I = 101 To 150 Step 2
            PrintText(e, Trim(Str(I)), D, Y, True) 'print category number
            If Trim(cat0(I).catnam0) <> "XXX" Then
                PrintText(e, cat0(I).catnam0, D + 20, Y, True) 'category name
            Else
                PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", D + 20, Y, True)
            End If
            PrintText(e, Format(cattot(I, 13), "currency"), 290, Y, False)
            PrintText(e, Format(catXtot(I, 13), "currency"), 375, Y, False)
            PrintText(e, Trim(Str(I + 1)), D + 390, Y, True) 'print category number
            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                PrintText(e, cat0(I + 1).catnam0, D + 410, Y, True) 'category name
            Else
                PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", D + 410, Y, True)
            End If
            PrintText(e, Format(cattot(I + 1, 13), "currency"), 680, Y, False)
            PrintText(e, Format(catXtot(I + 1, 13), "currency"), 765, Y, False)
            Y = Y + 12
        Next
        Y = Y + 10
        PFontBold = True
        PrintText(e, "TOTAL INCOME", 415, Y, True)
        PFontBold = False
        PrintText(e, Format(cattot(152, 13), "currency"), 680, Y, False)       'column 13 holds the actual totals
        PrintText(e, Format(catXtot(152, 13), "currency"), 765, Y, False)      'column 13 holds the actual totals

        ' The vertical rules run from the top rule at 70 down to the final Y, so they span both
        ' the expense and income blocks.
        Y = Y + 20
        printline(e, 0, Y, 765, Y)
        printline(e, 1, 70, 1, Y)
        printline(e, 205, 70, 205, Y)
        printline(e, 290, 70, 290, Y)
        printline(e, 375, 70, 375, Y)
        printline(e, 390, 70, 390, Y)
        printline(e, 595, 70, 595, Y)
        printline(e, 680, 70, 680, Y)
        printline(e, 765, 70, 765, Y)
        ' This report has no page-break step, so pagenum is cleared after one pass, both here and
        ' in the error path.
        pagenum = 0
        Exit Sub

ERRORHANDLER:

        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        pagenum = 0
        Exit Sub

    End Sub
    Public Sub catspread(e)
        Dim D As Integer, INC As Integer

        On Error GoTo ERRORHANDLER

        ' myr holds the column headings, with index 13 as the TOTAL column; monyearline uses the
        ' same offsets so the figures line up under these headings.
        myr(1) = "  JAN" : myr(2) = "  FEB" : myr(3) = " MARCH"
        myr(4) = " APRIL" : myr(5) = "  MAY" : myr(6) = "  JUNE"
        myr(7) = "  JULY" : myr(8) = "  AUG" : myr(9) = "  SEPT"
        myr(10) = "  OCT" : myr(11) = "  NOV" : myr(12) = "  DEC"
        myr(13) = "TOTAL"
        ' Fixed names for rows 151–153 make monyearline print them as labels rather than numbers.
        cat0(152).catnam0 = "TOTAL INCOME   "
        cat0(151).catnam0 = "TOTAL EXPENSES "
        cat0(153).catnam0 = "INCOME-EXPENSES"

        ' Row 153 is income minus expenses for each month and for the total; for example, income
        ' of 500 and expenses of 320 in a month give 180.
        For I = 1 To 13
            catXtot(153, I) = catXtot(152, I) - catXtot(151, I)
            cattot(153, I) = cattot(152, I) - cattot(151, I)
        Next I

        Rub = "TOTALS " & taxyear & " TAX YEAR "
        If nopt = 6 Then Rub = Rub & "PERSONAL & TAX REMOVED"
        PrintTopBox(e, Rub, 0)


        PFontName = "Arial" : PFontSize = 8
        PFontBold = True : PFontItalic = False
        ' J is a shared field left where the previous page stopped; a value of 0 starts at
        ' category 1.
        If J = 0 Then J = 1
        D = 60 : INC = 140
        Do While J <= 153
            ' A section banner and the month header are printed at the first row of each section
            ' (1, 101, 151) and at the top of a continuation page, which newpage signals.
            If J = 1 Or J = 101 Or J = 151 Or newpage > 0 Then
                newpage = 0
                PFontBold = True
                D = D + 12
                If J < 101 Then PrintText(e, "***** EXPENSES ******", 0, D, True)
                If J > 100 And J < 151 Then PrintText(e, "***** INCOME ********", 0, D, True)
                If J > 150 Then PrintText(e, "***** TOTALS ******  ", 0, D, True)
                INC = 140
                ' Months run from firstmonth to 12 and then wrap to 1 through lastmonth, each
                ' column 48 units right of the one before; for example, firstmonth 4 and lastmonth
                ' 3 give APRIL through DEC, then JAN to MARCH. TOTAL sits a further 58 units on.
                For I = firstmonth To 12
                    INC = INC + 48
                    PrintText(e, myr(I), INC, D, False)
                Next
                If firstmonth > 1 Then
                    For I = 1 To lastmonth
                        INC = INC + 48
                        PrintText(e, myr(I), INC, D, False)
                    Next
                End If
                INC = INC + 58
                PrintText(e, myr(13), INC, D, False) 'TOTAL

                D = D + 12
                PFontBold = False
            End If
            ' When nopt is 6, the catXtot figures decide which rows appear and are the ones
            ' printed, matching the "PERSONAL & TAX REMOVED" heading; otherwise cattot is used.
            ' Rows whose total is zero are skipped.
            If nopt = 6 Then
                If catXtot(J, 13) <> 0 Then
                    monyearline(e, J, D, INC) : D = D + 12
                    ' Going past 1050 ends the page. J moves past the row just printed and newpage
                    ' is set, so the next call prints the header again and then continues.
                    If D > 1050 Then
                        pagenum = pagenum + 1
                        newpage = newpage + 1 : J = J + 1
                        Exit Sub
                    End If
                End If
            Else
                If cattot(J, 13) <> 0 Then
                    monyearline(e, J, D, INC) : D = D + 12
                    If D > 1050 Then
                        pagenum = pagenum + 1
                        newpage = newpage + 1 : J = J + 1
                        Exit Sub
                    End If
                End If
            End If
            J = J + 1
        Loop
        ' Once row 153 has been handled, pagenum is cleared.
        pagenum = 0
        Exit Sub

ERRORHANDLER:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pagenum = 0
        Exit Sub


    End Sub
    ''' <summary>
    ''' Prints one spreadsheet row for category j1 at height T. L is recomputed from 140 with the
    ''' same 48 and 58 steps as catspread's header, so the value passed in does not affect
    ''' placement.
    ''' </summary>
    Sub monyearline(e As Object, j1 As Integer, T As Integer, L As Integer)
        Dim tot3 As Long

        On Error GoTo ERRORHANDLER

        ' A blank or "XXX" name falls back to the category number.
        If Trim(cat0(j1).catnam0) = "" Or Trim(cat0(j1).catnam0) = "XXX" Then
            PrintText(e, Str(j1), 0, T, True)
        Else
            PrintText(e, Trim(cat0(j1).catnam0), 1, T, True)
        End If
        L = 140
        ' Amounts are converted with CLng, so they print as whole numbers and a zero prints as
        ' dashes. An amount outside the Long range raises an error, which the handler reports with
        ' the row number.
        For I = firstmonth To 12
            If nopt = 6 Then
                tot3 = CLng(catXtot(j1, I))
            Else
                tot3 = CLng(cattot(j1, I))
            End If
            L = L + 48
            If tot3 = 0 Then
                PrintText(e, "------", L, T, False)
            Else
                PrintText(e, Format(tot3, "0"), L, T, False)
            End If
        Next
        ' The wrap into the next year's months matches the header loop in catspread, so the
        ' columns stay aligned.
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                If nopt = 6 Then
                    tot3 = CLng(catXtot(j1, I))
                Else
                    tot3 = CLng(cattot(j1, I))
                End If
                L = L + 48
                If tot3 = 0 Then
                    PrintText(e, "------", L, T, False)
                Else
                    PrintText(e, Format(tot3, "0"), L, T, False)
                End If
            Next
        End If
        If nopt = 6 Then
            tot3 = CLng(catXtot(j1, 13))
        Else
            tot3 = CLng(cattot(j1, 13))
        End If
        L = L + 58
        If tot3 = 0 Then
            PrintText(e, "------", L, T, False)
        Else
            PrintText(e, Format(tot3, "0"), L, T, False)
        End If
        Exit Sub

ERRORHANDLER:
        MsgBox("line" & Str(j1) & " Error in document " & Str(Err.Number) & Err.Description)
        pagenum = 0
        Exit Sub

    End Sub
#End Region

#Region "Creditors List With Totals"

    ''' <summary>
    ''' Lists the temp20 records from J up to temp2ENDI, one per line, and then prints the tax,
    ''' creditor and net totals once the last record is reached.
    ''' </summary>
    Sub Credlisttotals(e)
        Dim D As Integer, INC As Integer
        ' J resumes from the previous page's stopping point, or starts at 1 when it is 0.
        If J = 0 Then J = 1
        On Error GoTo ERRORHANDLER

        Rub = "Creditors list for all "
        If MonYearselect = 1 Then
            If abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or _
            abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False Then
                If abkform.firstQck.Checked = True Then Rub = Rub & "1st "
                If abkform.secondQck.Checked = True Then Rub = Rub & "2nd, "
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

        PFontSize = 10
        PFontBold = True : PFontItalic = True
        D = 5 : INC = 75
        PrintText(e, "Created", 3, INC, True) : PrintText(e, "Category", 95, INC, True)
        PrintText(e, "Name", 270, INC, True) : PrintText(e, "Invoice", 408, INC, True)
        PrintText(e, "Tax", 490, INC, True) : PrintText(e, "Paid/Rec.", 533, INC, True)
        PrintText(e, "Cheque", 605, INC, True) : PrintText(e, "Bk.", 660, INC, True)
        PrintText(e, "Amount", 710, INC, True) : INC = INC + 15
        PDrawWidth = 1.5
        printline(e, 0, INC, 775, INC)
        PDrawWidth = 1
        PFontName = "Arial" : PFontSize = 8
        PFontBold = False : PFontItalic = False
        INC = INC + 5
        Do While J <= temp2ENDI
            ' Only records whose category is below 101, the expense range, are listed; other
            ' records are skipped but still advance J.
            If Val(temp20(J).cat0) < 101 Then
                ' crdate0 is shown as its first four characters, a dash, then characters 5 and 6.
                PrintText(e, Mid(temp20(J).crdate0, 1, 4) & "-" & Mid(temp20(J).crdate0, 5, 2), 5, INC, True)
                If Trim(cat0(Val(temp20(J).cat0)).catnam0) <> "XXX" Then
                    ' Category names are cut to 20 characters so they fit before the Name column
                    ' at 210.
                    A = Mid(cat0(Val(temp20(J).cat0)).catnam0, 1, 20)
                Else
                    A = " . . . . . . . . . . . . . . . . . . "
                End If
                PrintText(e, Trim(temp20(J).cat0) & " " & A, 58, INC, True)
                PrintText(e, temp20(J).nam0, 210, INC, True)
                PrintText(e, Trim(temp20(J).inv0), 465, INC, False)
                PrintText(e, Format(temp20(J).tax0, "currency"), 535, INC, False)
                ' The paid date is day-month followed by the last two characters of year0.
                PrintText(e, temp20(J).day0 & "-" & temp20(J).mon0 & "-" & Mid(temp20(J).year0, 3, 2), 590, INC, False)
                PrintText(e, temp20(J).chk0, 655, INC, False)
                ' A bkrec0 of 1 shows as Y after the bank code; any other value shows as N.
                If Val(temp20(J).bkrec0) = 1 Then
                    A = "Y"
                Else
                    A = "N"
                End If
                PrintText(e, temp20(J).BANK0 & "-" & A, 685, INC, False)
                PrintText(e, Format(temp20(J).RecTot0, "currency"), 765, INC, False)
                INC = INC + 12
                ' When the page fills, the column rules are drawn down to the current row before
                ' returning, because the end-of-list drawing only runs after the last record.
                If INC > 1050 Then
                    INC = INC + 10
                    printline(e, 1, 90, 1, INC) 'col #1
                    PDrawWidth = 0.5
                    printline(e, 55, 90, 55, INC) 'col #2
                    printline(e, 207, 90, 207, INC) 'col #4
                    printline(e, 390, 90, 390, INC) 'col #4.5
                    printline(e, 465, 90, 465, INC) 'col #5
                    printline(e, 535, 90, 535, INC) 'col #6
                    printline(e, 590, 90, 590, INC) 'col #7
                    printline(e, 655, 90, 655, INC) 'col #8
                    printline(e, 685, 90, 685, INC) 'col #9
                    PDrawWidth = 1
                    printline(e, 775, 90, 775, INC) 'col #10
                    pagenum = pagenum + 1
                    newpage = newpage + 1 : J = J + 1
                    Exit Sub
                End If
            End If
            J = J + 1
        Loop
        ' The bottom rule and the dividers start at 90, the height of the header rule drawn above
        ' the first row.
        INC = INC + 5
        PDrawWidth = 1
        printline(e, 0, INC, 775, INC) 'base of print
        PDrawWidth = 1
        printline(e, 1, 90, 1, INC) 'col #1
        PDrawWidth = 0.5
        printline(e, 55, 90, 55, INC) 'col #2
        printline(e, 207, 90, 207, INC) 'col #4
        printline(e, 390, 90, 390, INC) 'col #4.5
        printline(e, 465, 90, 465, INC) 'col #5
        printline(e, 535, 90, 535, INC) 'col #6
        printline(e, 590, 90, 590, INC) 'col #7
        printline(e, 655, 90, 655, INC) 'col #8
        printline(e, 685, 90, 685, INC) 'col #9
        PDrawWidth = 1
        printline(e, 775, 90, 775, INC)
        INC = INC + 10
        ' credtottax, credtot and credXtot are printed as they stand; this method does not add
        ' them up from the listed rows.
        PFontBold = True
        PrintText(e, "TAX TOTAL =", 445, INC, False)
        PrintText(e, "TOTAL CREDITORS =", 670, INC, False)
        PrintText(e, "TOTAL LESS PERSONAL & TAX =", 670, INC + 12, False) : PFontBold = False
        PrintText(e, Format(credtottax, "currency"), 535, INC, False)
        PrintText(e, Format(credtot, "currency"), 765, INC, False)
        PrintText(e, Format(credXtot, "currency"), 765, INC + 12, False)
        pagenum = 0
        Exit Sub

ERRORHANDLER:

        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pagenum = 0
        Exit Sub

    End Sub

#End Region

End Class
End Namespace
