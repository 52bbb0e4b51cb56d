' Prints three ledger reports onto the page passed in as e, using the shared Printing helper and
' PrintTopBox for the title box. cattotals draws a one-page grid of year totals for expense slots
' 1-100 and income slots 101-150, with grand totals in slots 151 and 152. catspread prints a
' month-by-month sheet of categories and hands each row to monyearline. Credlisttotals lists
' creditor records from temp20. catspread and Credlisttotals keep their position in the shared J.
' When YR passes 1050 they increment pageNum and newpage, advance J and return, so a further call
' resumes on the next page; both reset pageNum to 0 when they finish or fail.
Imports RareFind.DigitalDocumentCreation
Imports Microsoft.VisualBasic.Compatibility
Imports System
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Environment

Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ' REPORT FOR CATEGORIES Total with deleted personal and tax
    Sub cattotals(ByVal e As Object)

        ' Any runtime error jumps to check, which shows the error number and description in a
        ' message box and sets pageNum back to 0 instead of raising the error further.
        On Error GoTo check

        Rub = "Category Totals for "

        ' When MonYearselect is 1 the title is built from the quarter checkboxes on abkform and
        ' taxyear; otherwise it is built from datemonth0, datedash0 and dateyear0.
        If MonYearselect = 1 Then
            ' Quarters are listed only if at least one of the four boxes is unchecked, so with all
            ' four checked the title is just the prefix and taxyear. For example, with first and
            ' third checked the title becomes "Category Totals for 1st 3th Quarters in " followed
            ' by taxyear.
            If Not abkform.firstQck.Checked Or Not abkform.secondQck.Checked Or Not abkform.thirdQck.Checked Or Not abkform.ForthQck.Checked Then
                If abkform.firstQck.Checked = True Then
                    Rub = Rub & "1st "
                End If

                If abkform.secondQck.Checked = True Then
                    Rub = Rub & "2nd, "
                End If

                If abkform.thirdQck.Checked = True Then
                    Rub = Rub & "3th "
                End If

                If abkform.ForthQck.Checked = True Then
                    Rub = Rub & "4th "
                End If

                Rub = Rub & "Quarters in " & taxyear

            Else
                Rub = Rub & taxyear
            End If
        Else
            Rub = Rub & datemonth0 & datedash0 & dateyear0

        End If


        PrintTopBox(e, Rub, 0)

        Dim Xoc As Integer

        Xoc = 5

        ' REPORT FOR CATEGORIES FOR CATEGORIES EXPENSES AND TOTAL

        Dim YR As Integer
        ' YR is the running vertical position; each section header and each row adds a fixed step
        ' to it.
        YR = 70

        Dim Sline As String


        Printing.PrintLine(e, 0, YR, 765, YR)

        YR = YR + 3

        Printing.PFontName = "times new roman"
        Printing.PFontSize = 10
        Printing.PFontBold = True
        Printing.PFontItalic = True

        ' The header is printed twice, once for the left half (up to x 375) and once for the right
        ' half (from x 390), because each row holds two categories.
        Sline = "Category "
        Printing.PrintText(e, Sline, 60, YR, True)
        Sline = "Expenses"
        Printing.PrintText(e, Sline, 220, YR, True)
        Sline = "No Per/Tax"
        Printing.PrintText(e, Sline, 300, YR, True)

        Sline = "Category "
        Printing.PrintText(e, Sline, 460, YR, True)
        Sline = "Expenses"
        Printing.PrintText(e, Sline, 610, YR, True)
        Sline = "No Per/Tax"
        Printing.PrintText(e, Sline, 690, YR, True)

        Printing.PFontName = "Arial"

        YR = YR + 17
        Printing.PrintLine(e, 0, YR, 765, YR)

        Printing.PFontSize = 8
        Printing.PFontBold = False
        Printing.PFontItalic = False

        ' INSERT 100 categories L_Expenses from 1 To 100 in cat0 
        YR = YR + 5
        For I = 1 To 100 Step 2


            Sline = Trim(Str(I))
            Printing.PrintText(e, Sline, Xoc, YR, True)

            ' A slot whose trimmed name is "XXX" is printed as a dotted leader in place of a name.
            If Trim(cat0(I).catnam0) <> "XXX" Then
                Printing.PrintText(e, cat0(I).catnam0, Xoc + 20, YR, True)
            Else
                Sline = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                Printing.PrintText(e, Sline, Xoc + 20, YR, True)
            End If

            ' Column 13 is the total column (catspread labels myr(13) as "TOTAL"). cattot supplies
            ' the Expenses figure and catXtot the "No Per/Tax" figure. Amounts are printed with
            ' False at the x of the next column rule (290, 375, 680, 765), while labels use True
            ' at left offsets.
            Sline = Format(cattot(I, 13), "currency")
            Printing.PrintText(e, Sline, 290, YR, False)

            Sline = Format(catXtot(I, 13), "currency")
            Printing.PrintText(e, Sline, 375, YR, False)

            Sline = Trim(Str(I + 1))
            Printing.PrintText(e, Sline, Xoc + 390, YR, True)

            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                Printing.PrintText(e, cat0(I + 1).catnam0, Xoc + 410, YR, True)
            Else
                Sline = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                Printing.PrintText(e, Sline, Xoc + 410, YR, True)
            End If

            Sline = Format(cattot(I + 1, 13), "currency")
            Printing.PrintText(e, Sline, 680, YR, False)

            Sline = Format(catXtot(I + 1, 13), "currency")
            Printing.PrintText(e, Sline, 765, YR, False)

            YR = YR + 12
        Next I

        ' The grand totals come from slot 151 of cattot and catXtot and are printed under the
        ' right-hand pair of columns.
        YR = YR + 10
        Printing.PFontBold = True
        Sline = "TOTAL EXPENSES"
        Printing.PrintText(e, Sline, 415, YR, True)

        Printing.PFontBold = False
        Sline = Format(cattot(151, 13), "currency")
        Printing.PrintText(e, Sline, 680, YR, False)

        Sline = Format(catXtot(151, 13), "currency")
        Printing.PrintText(e, Sline, 765, YR, False)

        YR = YR + 20

        Printing.PFontName = "times new roman"
        Printing.PFontSize = 10
        Printing.PFontBold = True
        Printing.PFontItalic = True
        Printing.PrintLine(e, 0, YR, 765, YR)
        YR = YR + 3

        Sline = "Category "
        Printing.PrintText(e, Sline, 60, YR, True)
        Sline = "Income"
        Printing.PrintText(e, Sline, 230, YR, True)
        Sline = "No Per/Tax"
        Printing.PrintText(e, Sline, 300, YR, True)

        Sline = "Category "
        Printing.PrintText(e, Sline, 460, YR, True)
        Sline = "Income"
        Printing.PrintText(e, Sline, 620, YR, True)
        Sline = "No Per/Tax"
        Printing.PrintText(e, Sline, 690, YR, True)

        Printing.PFontName = "Arial"

        YR = YR + 17
        Printing.PrintLine(e, 0, YR, 765, YR)

        YR = YR + 5
        Printing.PFontSize = 8
        Printing.PFontBold = False
        Printing.PFontItalic = False
        ' INSERT 50 categories L_Income from 101 To 150 in cat0 
        For I = 101 To 150 Step 2


            ' Same two-per-row layout over income slots 101 to 150, which gives 25 rows; for
            ' example, I=149 prints 149 and 150. The total then comes from slot 152.
            Sline = Trim(Str(I))
            Printing.PrintText(e, Sline, Xoc, YR, True)

            If Trim(cat0(I).catnam0) <> "XXX" Then
                Printing.PrintText(e, cat0(I).catnam0, Xoc + 20, YR, True)
            Else
                Sline = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                Printing.PrintText(e, Sline, Xoc + 20, YR, True)
            End If

            Sline = Format(cattot(I, 13), "currency")
            Printing.PrintText(e, Sline, 290, YR, False)

            Sline = Format(catXtot(I, 13), "currency")
            Printing.PrintText(e, Sline, 375, YR, False)

            Sline = Trim(Str(I + 1))
            Printing.PrintText(e, Sline, Xoc + 390, YR, True)

            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                Printing.PrintText(e, cat0(I + 1).catnam0, Xoc + 410, YR, True)
            Else
                Sline = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                Printing.PrintText(e, Sline, Xoc + 410, YR, True)
            End If

            Sline = Format(cattot(I + 1, 13), "currency")
            Printing.PrintText(e, Sline, 680, YR, False)

            Sline = Format(catXtot(I + 1, 13), "currency")
            Printing.PrintText(e, Sline, 765, YR, False)

            YR = YR + 12
        Next I

        YR = YR + 10
        Printing.PFontBold = True
        Sline = "TOTAL INCOME"
        Printing.PrintText(e, Sline, 415, YR, True)
        Printing.PFontBold = False
        Sline = Format(cattot(152, 13), "currency")
        Printing.PrintText(e, Sline, 680, YR, False)

        Sline = Format(catXtot(152, 13), "currency")
        Printing.PrintText(e, Sline, 765, YR, False)

        YR = YR + 20
        Printing.PrintLine(e, 0, YR, 765, YR)

        ' Vertical rules run from y 70, the top header rule, down to the final YR, so they cross
        ' both sections; their x values match the text and amount positions used above.
        Printing.PrintLine(e, 1, 70, 1, YR)
        Printing.PrintLine(e, 205, 70, 205, YR)
        Printing.PrintLine(e, 290, 70, 290, YR)
        Printing.PrintLine(e, 375, 70, 375, YR)

        Printing.PrintLine(e, 390, 70, 390, YR)
        Printing.PrintLine(e, 595, 70, 595, YR)
        Printing.PrintLine(e, 680, 70, 680, YR)
        Printing.PrintLine(e, 765, 70, 765, YR)

        ' This report never increments pageNum; it is set to 0 here and in the error handler.
        pageNum = 0

        Exit Sub
check:
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Position persists in J across calls, and a full page ends the call with newpage set, so the
    ''' next call reprints the column headers and continues with the next slot.
    ''' </summary>
    Sub catspread(ByVal e As Object)


        On Error GoTo check

        ' myr holds the headings for months 1 to 12 and for the total column 13; the leading
        ' spaces pad the shorter names.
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

        ' REPORT FOR CATEGORIES FOR CATEGORIES EXPENSES AND TOTAL
        cat0(152).catnam0 = "TOTAL INCOME   "
        ' Slot 153 is derived for every month and for the total column as income slot 152 minus
        ' expense slot 151. For example, 5000 minus 3200 gives 1800. Because it reads only 151 and
        ' 152, repeating this on each resumed page gives the same result.
        cat0(151).catnam0 = "TOTAL EXPENSES "
        cat0(153).catnam0 = "INCOME-EXPENSES"
        For I = 1 To 13
            catXtot(153, I) = catXtot(152, I) - catXtot(151, I)
            cattot(153, I) = cattot(152, I) - cattot(151, I)
        Next I


        Rub = "TOTALS " & taxyear & " TAX YEAR "
        ' nopt 6 adds the "PERSONAL & TAX REMOVED" suffix, and in the loop below and in
        ' monyearline it selects catXtot figures; any other value uses cattot.
        If nopt = 6 Then
            Rub = Rub & "PERSONAL & TAX REMOVED"
        End If

        PrintTopBox(e, Rub, 0)

        Printing.PFontName = "Arial"
        Printing.PFontSize = 8
        Printing.PFontBold = True
        Printing.PFontItalic = False

        Dim Xoc1, YR, D As Integer
        Dim Sline As String
        ' A J of 0 is treated as a fresh start at slot 1; any other value continues from where the
        ' previous page stopped.
        If J = 0 Then
            J = 1
        End If

        YR = 60
        Xoc1 = 140

        ' Walks every slot from 1 to 153: expenses 1-100, income 101-150, and the totals 151-153.
        While J <= 153


            'newpage need to print headers at start of page 
            If J = 1 Or J = 101 Or J = 151 Or newpage > 0 Then
                ' Headers print at the first slot of each section (1, 101, 151) and at the top of
                ' a continued page (newpage > 0). J rises by one each pass, so every section start
                ' is reached.
                newpage = 0
                Printing.PFontBold = True
                YR = YR + 12

                If J < 101 Then
                    Sline = "***** EXPENSES ******"
                    Printing.PrintText(e, Sline, 0, YR, True)
                End If
                If J > 100 And J < 151 Then
                    Sline = "***** INCOME ********"
                    Printing.PrintText(e, Sline, 0, YR, True)
                End If

                If J > 150 Then
                    Sline = "***** TOTALS ******  "
                    Printing.PrintText(e, Sline, 0, YR, True)
                End If

                Xoc1 = 140
                ' Month columns start at firstmonth and run to 12, 48 units apart from x 140. When
                ' firstmonth > 1 they wrap from 1 to lastmonth. For example, with firstmonth 7 and
                ' lastmonth 6 the order is JULY..DEC then JAN..JUNE. TOTAL sits 58 units after the
                ' last month.
                For I = firstmonth To 12
                    Xoc1 = Xoc1 + 48
                    Printing.PrintText(e, myr(I), Xoc1, YR, False)
                Next I

                If firstmonth > 1 Then
                    For I = 1 To lastmonth
                        Xoc1 = Xoc1 + 48
                        Printing.PrintText(e, myr(I), Xoc1, YR, False)
                    Next I
                End If

                Xoc1 = Xoc1 + 58
                Printing.PrintText(e, myr(13), Xoc1, YR, False)

                YR = YR + 12
                Printing.PFontBold = False

            End If
            ' INCOME SPREAD SHEET line (January - December and total of taxyear)
            If nopt = 6 Then
                ' A row is printed only when the slot's column-13 total in the selected array is
                ' nonzero; zero-total slots take no vertical space.
                If catXtot(J, 13) <> 0 Then
                    monyearline(e, J, YR, Xoc1)

                    YR = YR + 12
                    ' Once YR passes 1050 the page counters rise and J moves past the row just
                    ' printed before returning, so the resumed page does not repeat it. The check
                    ' runs only after a row has been printed.
                    If YR > 1050 Then

                        pageNum = pageNum + 1
                        newpage = newpage + 1
                        J = J + 1

                        Exit Sub

                    End If
                End If
            Else
                If cattot(J, 13) <> 0 Then
                    monyearline(e, J, YR, Xoc1)

                    YR = YR + 12
                    If YR > 1050 Then

                        pageNum = pageNum + 1
                        newpage = newpage + 1
                        J = J + 1


                        Exit Sub

                    End If
                End If
            End If
            J = J + 1
        End While

        pageNum = 0
        Exit Sub
check:
        ' The message includes J, the category slot being processed when the error occurred.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Prints one row for slot j1 at height T. L is reset to 140 before use, so the cells follow
    ''' the same x positions as the month headers printed by catspread.
    ''' </summary>
    Sub monyearline(ByVal e As Object, ByVal j1 As Integer, ByVal T As Integer, ByVal L As Integer)


        On Error GoTo check

        ' Each cell value is stored into a Long, so it is converted to a whole number before
        ' Format "0" prints it.
        Dim Ytot As Long


        Dim Sline As String
        ' A blank or "XXX" name falls back to the slot number; Str adds a leading space for
        ' non-negative values, for example " 42".
        If Trim(cat0(j1).catnam0) = "" Or Trim(cat0(j1).catnam0) = "XXX" Then
            Sline = Str(j1)
            Printing.PrintText(e, Sline, 0, T, True)
        Else
            Sline = Trim(cat0(j1).catnam0)
            Printing.PrintText(e, Sline, 1, T, True)
        End If

        L = 140
        ' Uses the same month order and 48-unit spacing as the catspread header so each figure
        ' sits under its month; a zero prints as a run of dashes.
        For I = firstmonth To 12


            If nopt = 6 Then
                Ytot = catXtot(j1, I)
            Else
                Ytot = cattot(j1, I)
            End If
            L = L + 48
            If Ytot = 0 Then
                Sline = "------"
                Printing.PrintText(e, Sline, L, T, False)
            Else
                Sline = Format(Ytot, "0")
                Printing.PrintText(e, Sline, L, T, False)
            End If
        Next I

        If firstmonth > 1 Then
            For I = 1 To lastmonth

                If nopt = 6 Then
                    Ytot = catXtot(j1, I)
                Else
                    Ytot = cattot(j1, I)
                End If
                L = L + 48
                If Ytot = 0 Then
                    Sline = "------"
                    Printing.PrintText(e, Sline, L, T, False)
                Else
                    Sline = Format(Ytot, "0")
                    Printing.PrintText(e, Sline, L, T, False)
                End If
            Next I
        End If


        ' The total column is read from index 13 and placed 58 units after the last month,
        ' matching the TOTAL heading.
        If nopt = 6 Then
            Ytot = catXtot(j1, 13)
        Else
            Ytot = cattot(j1, 13)
        End If

        L = L + 58
        If Ytot = 0 Then
            Sline = "------"
            Printing.PrintText(e, Sline, L, T, False)
        Else
            Sline = Format(Ytot, "0")
            Printing.PrintText(e, Sline, L, T, False)
        End If

        Exit Sub
check:
        ' After showing the message this returns to catspread, which goes on with its loop.
        MsgBox("line" & Str(j1) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' Lists temp20 entries 1 to temp2ENDI, resuming from J like catspread and returning after each
    ''' full page.
    ''' </summary>
    Sub Credlisttotals(ByVal e As Object)

        ' A J of 0 means the first page; this assignment runs before the error handler is set.
        If J = 0 Then
            J = 1
        End If

        On Error GoTo check


        Rub = "Creditors list for "

        ' The title follows the same quarter or date rules as cattotals.
        If MonYearselect = 1 Then
            If Not abkform.firstQck.Checked Or Not abkform.secondQck.Checked Or Not abkform.thirdQck.Checked Or Not abkform.ForthQck.Checked Then
                If abkform.firstQck.Checked = True Then
                    Rub = Rub & "1st "
                End If

                If abkform.secondQck.Checked = True Then
                    Rub = Rub & "2nd, "
                End If

                If abkform.thirdQck.Checked = True Then
                    Rub = Rub & "3th "
                End If

                If abkform.ForthQck.Checked = True Then
                    Rub = Rub & "4th "
                End If

                Rub = Rub & "Quarters in " & taxyear

            Else
                Rub = Rub & taxyear
            End If
        Else
            Rub = Rub & datemonth0 & datedash0 & dateyear0

        End If


        PrintTopBox(e, Rub, 0)


        Printing.PFontSize = 10
        Printing.PFontBold = True
        Printing.PFontItalic = True


        Dim Xoc As Integer
        Dim Xoc1 As Integer

        Dim YR As Integer
        Dim Sline As String
        Xoc = 5
        YR = 75

        Sline = "Created"
        Printing.PrintText(e, Sline, 3, YR, True)
        Sline = "Category"
        Printing.PrintText(e, Sline, 95, YR, True)
        Sline = "Name"
        Printing.PrintText(e, Sline, 270, YR, True)
        Sline = "Invoice"
        Printing.PrintText(e, Sline, 408, YR, True)
        Sline = "Tax"
        Printing.PrintText(e, Sline, 490, YR, True)
        Sline = "Paid/Rec."
        Printing.PrintText(e, Sline, 533, YR, True)
        Sline = "Cheque"
        Printing.PrintText(e, Sline, 605, YR, True)
        Sline = "Bk."
        Printing.PrintText(e, Sline, 660, YR, True)
        Sline = "Amount"
        Printing.PrintText(e, Sline, 710, YR, True)

        YR = YR + 15
        ' The header underline uses width 1.5. Interior column rules below use 0.5, and the outer
        ' left and right rules use 1.
        Printing.PDrawWidth = 1.5
        Printing.PrintLine(e, 0, YR, 775, YR)

        Printing.PDrawWidth = 1
        Printing.PFontName = "Arial"
        Printing.PFontSize = 8
        Printing.PFontBold = False
        Printing.PFontItalic = False

        YR = YR + 5
        While J <= temp2ENDI

            'INVOICE AND CREDITORS
            If Val(temp20(J).cat0) < 101 Then
                ' Only entries whose category number is below 101 are printed; the rest are passed
                ' over without moving YR. crdate0 is shown as its first four characters, a dash
                ' and the next two, for example "ABCDEF..." becomes "ABCD-EF".
                Sline = Mid(temp20(J).crdate0, 1, 4) & "-" & Mid(temp20(J).crdate0, 5, 2)
                Printing.PrintText(e, Sline, 5, YR, True)

                ' The category name is cut to its first 20 characters, and an "XXX" name is shown
                ' as dots, after the category number.
                If Trim(cat0(Val(temp20(J).cat0)).catnam0) <> "XXX" Then
                    A = Mid(cat0(Val(temp20(J).cat0)).catnam0, 1, 20)
                Else
                    A = " . . . . . . . . . . . . . . . . . . "
                End If

                Sline = Trim(temp20(J).cat0) & " " & A
                Printing.PrintText(e, Sline, 58, YR, True)

                Printing.PrintText(e, temp20(J).nam0, 210, YR, True)

                Sline = Trim(temp20(J).inv0)
                Printing.PrintText(e, Sline, 465, YR, False)

                Sline = Format(temp20(J).tax0, "currency")
                Printing.PrintText(e, Sline, 535, YR, False)

                ' The paid date is printed as day-mon and then characters 3-4 of year0, so a
                ' four-digit year keeps its last two digits.
                Sline = temp20(J).day0 & "-" & temp20(J).mon0 & "-" & Mid(temp20(J).year0, 3, 2)
                Printing.PrintText(e, Sline, 590, YR, False)

                Printing.PrintText(e, temp20(J).chk0, 655, YR, False)

                ' The bank code is followed by Y when bkrec0 is 1 and by N for any other value.
                If Val(temp20(J).bkrec0) = 1 Then
                    A = "Y"
                Else
                    A = "N"
                End If
                Sline = temp20(J).BANK0 & "-" & A
                Printing.PrintText(e, Sline, 685, YR, False)

                Sline = Format(temp20(J).RecTot0, "currency")
                Printing.PrintText(e, Sline, 765, YR, False)

                YR = YR + 12
                ' On overflow this page's column rules are drawn from y 90 down to the current
                ' position, because the closing rules after the loop are reached only on the last
                ' page. J is then advanced past the printed row before returning.
                If YR > 1050 Then

                    YR = YR + 10
                    Printing.PrintLine(e, 1, 90, 1, YR)
                    Printing.PDrawWidth = 0.5
                    Printing.PrintLine(e, 55, 90, 55, YR)
                    Printing.PrintLine(e, 207, 90, 207, YR)
                    Printing.PrintLine(e, 390, 90, 390, YR)
                    Printing.PrintLine(e, 465, 90, 465, YR)
                    Printing.PrintLine(e, 535, 90, 535, YR)
                    Printing.PrintLine(e, 590, 90, 590, YR)
                    Printing.PrintLine(e, 655, 90, 655, YR)
                    Printing.PrintLine(e, 685, 90, 685, YR)

                    Printing.PDrawWidth = 1
                    Printing.PrintLine(e, 775, 90, 775, YR)

                    pageNum = pageNum + 1
                    newpage = newpage + 1
                    J = J + 1


                    Exit Sub

                End If

            End If

            J = J + 1


        End While
        ' PRINT TOTALS accordingly
        YR = YR + 5
        ' After the last entry, the bottom rule and the full set of column rules close the table.
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 0, YR, 775, YR)

        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 1, 90, 1, YR)
        Printing.PDrawWidth = 0.5
        Printing.PrintLine(e, 55, 90, 55, YR)
        Printing.PrintLine(e, 207, 90, 207, YR)
        Printing.PrintLine(e, 390, 90, 390, YR)
        Printing.PrintLine(e, 465, 90, 465, YR)
        Printing.PrintLine(e, 535, 90, 535, YR)
        Printing.PrintLine(e, 590, 90, 590, YR)
        Printing.PrintLine(e, 655, 90, 655, YR)
        Printing.PrintLine(e, 685, 90, 685, YR)

        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 775, 90, 775, YR)

        YR = YR + 10
        Printing.PFontBold = True
        Sline = "TAX TOTAL ="
        Printing.PrintText(e, Sline, 445, YR, False)
        Sline = "TOTAL CREDITORS ="
        Printing.PrintText(e, Sline, 670, YR, False)

        Sline = "TOTAL LESS PERSONAL & TAX ="
        Printing.PrintText(e, Sline, 670, YR + 12, False)

        Printing.PFontBold = False

        ' credtottax goes under the Tax column at x 535, credtot under the amount column at x 765,
        ' and credXtot 12 units below credtot.
        Sline = Format(credtottax, "currency")
        Printing.PrintText(e, Sline, 535, YR, False)

        Sline = Format(credtot, "currency")
        Printing.PrintText(e, Sline, 765, YR, False)


        Sline = Format(credXtot, "currency")
        Printing.PrintText(e, Sline, 765, YR + 12, False)


        ' Finishing the list sets pageNum back to 0, the same as the error path below.
        pageNum = 0
        Exit Sub
check:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

        Exit Sub
    End Sub


End Class
End Namespace
