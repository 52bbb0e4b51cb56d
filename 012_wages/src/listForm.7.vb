' Draws three payroll printouts for the employee in employrec0 onto the print target passed as e:
' a single "other super" payment statement, an adjustment totals sheet, and the pay-run list,
' which can run over several pages. Each routine sets the shared pen and font state (pFontSize,
' PFontBold, pFontItalic, PDrawWidth) before the PrintText or PrintLine calls it should affect, so
' the order of those assignments matters. Module-level J, tempendi, CNT and pageNum carry the list
' cursor, the selected-only mode (CNT = 6) and page continuation from one call to the next. Totals
' are copied from form text boxes that are filled elsewhere. Each routine traps errors, shows J in
' the message, and clears pageNum.
Imports RareFind.DigitalDocumentCreation
Imports C1.Win.C1Spell
Imports System.IO
Imports Microsoft.Win32
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints a one-page statement for the single adjustment at index AC: employer block at top
    ''' left, employee block at top right, the fund named by that adjustment's creditor account
    ''' below them, then a one-row table and its total. AC must be a valid index into both Adjmain0
    ''' and adj, and tot is shared state that is cleared once printed.
    ''' </summary>
    Sub printSuperOther(ByVal e As Object, ByVal AC As Integer) 'prints all superannuation rems
        On Error GoTo error23
        Rub = "Other Super Payments for " & Trim(employrec0.first0) + " " + Trim(employrec0.name0)

        ' CNT = 6 marks the selected-only mode, so the title gains a "Selected" prefix.
        If CNT = 6 Then Rub = "Selected " & Rub
        PrintTopBox(e, Rub, 0)


        pFontSize = 9
        PFontBold = True
        pFontItalic = True

        Dim y As Integer
        Dim xx, vv As Integer
        Dim Ne, Xx1 As String
        Ne = firstdate + "  to  " & lastdate
        PrintText(e, Ne, 300, 40, True)


        ' The left column starts at y = 70 and each line steps y by 14, so its five lines sit at
        ' 70, 84, 98, 112 and 126, clear of the fund block that restarts at y = 150.
        y = 70
        Xx1 = "Employer Company Details"
        PrintText(e, Xx1, 30, y, True)

        y = y + 14
        PFontBold = False
        pFontItalic = False
        Xx1 = BCaseF((AllSetup0.BizName0), 1)
        PrintText(e, Xx1, 30, y, True)

        y = y + 14
        Xx1 = BCaseF(AllSetup0.BizAdd0, 1)
        PrintText(e, Xx1, 30, y, True)

        y = y + 14
        Xx1 = BCaseF(Trim(AllSetup0.Bizcity0), 1) & "  " & Trim(AllSetup0.BizState0) & "  " & AllSetup0.BizPcode0
        PrintText(e, Xx1, 30, y, True)

        y = y + 14
        Xx1 = BCaseF(Trim(AllSetup0.Bizcontact0), 1) & "  " & AllSetup0.BizPh0
        PrintText(e, Xx1, 30, y, True)

        pFontSize = 10 '' emp details
        ' y restarts at 70 so the employee block sits beside the employer block at x = 430. Its
        ' last two lines step by 20, so the tax file number lands at 166 in this column.
        y = 70
        PFontBold = True
        pFontItalic = True
        Xx1 = "Employee Details"
        PrintText(e, Xx1, 430, y, True)

        y = y + 14
        PFontBold = False
        pFontItalic = False
        Xx1 = BCaseF(Trim(employrec0.first0) & " " & employrec0.name0, 1)
        PrintText(e, Xx1, 430, y, True)

        y = y + 14
        Xx1 = BCaseF(employrec0.add0, 1)
        PrintText(e, Xx1, 430, y, True)

        y = y + 14
        Xx1 = BCaseF(Trim(employrec0.city0), 1) & "  " & Trim(employrec0.State0) & "  " & employrec0.post0
        PrintText(e, Xx1, 430, y, True)

        y = y + 14
        Xx1 = Trim(employrec0.ph0) + "   " + Trim(employrec0.MOB0)
        PrintText(e, Xx1, 430, y, True)
        y = y + 20
        PFontBold = True
        Xx1 = "Super  Reference  Number =  " & Trim(employrec0.superPayRefer0)
        PrintText(e, Xx1, 430, y, True)

        y = y + 20
        Xx1 = "Employee Tax File Number =  " + Trim(employrec0.taxfileno0)
        PrintText(e, Xx1, 430, y, True)

        'super details
        pFontSize = 9
        y = 150
        PFontBold = True
        pFontItalic = True
        Xx1 = "Superannuation Company Details"
        PrintText(e, Xx1, 30, y, True)
        y = y + 14
        PFontBold = False
        pFontItalic = False
        ' creditorAct0 holds the fund's index into custaray0 as text, and Val then CInt turn it
        ' into an integer. A blank or non-numeric value gives 0, so row 0 of custaray0 is used.
        xx = CInt(Val(Adjmain0(AC).creditorAct0))
        Xx1 = Trim(BCaseF(Trim(custaray0(xx).first0) & " " & custaray0(xx).name0, 1))
        PrintText(e, Xx1, 30, y, True)

        y = y + 14
        Xx1 = BCaseF(custaray0(xx).add0, 1)
        PrintText(e, Xx1, 30, y, True)
        y = y + 14
        Xx1 = Trim(custaray0(xx).city0) + "  " + custaray0(xx).post0
        PrintText(e, Xx1, 30, y, True)
        y = y + 14
        Xx1 = Trim(custaray0(xx).ph0) + "   " + Trim(custaray0(xx).MOB0)
        PrintText(e, Xx1, 30, y, True)

        PFontBold = True
        pFontItalic = True
        vv = 5
        ' Column headings sit at y = 230, and the 1.5-width rule beneath them lands at 250, which
        ' is where the table's vertical lines later start.
        y = 230

        Xx1 = "Pay Run"
        PrintText(e, Xx1, 30, y, True)
        Xx1 = "Super Company"
        PrintText(e, Xx1, 200, y, True)
        Xx1 = "Super G.L."
        PrintText(e, Xx1, 530, y, False)
        Xx1 = "Extra Paid"
        PrintText(e, Xx1, 598, y, False)
        Xx1 = "Salary Sac"
        PrintText(e, Xx1, 668, y, False)
        Xx1 = "Total"
        PrintText(e, Xx1, 740, y, False)


        y = y + 20
        PDrawWidth = 1.5
        PrintLine(e, 30, y, 750, y)
        PDrawWidth = 1
        pFontName = "Arial"

        pFontSize = 8
        PFontBold = False
        pFontItalic = False
        y = y + 5
        pFontSize = 9

        y = y + 5

        Xx1 = firstdate & " - " & lastdate
        PrintText(e, Xx1, 35, y, True)
        ' Looks up the same custaray0 index as xx again, this time to print the fund's name in the
        ' Super Company column.
        TextLongprint(e, custaray0(CInt(Val(Adjmain0(AC).creditorAct0))).name0, 190, 200, y, 1, 0, 0)

        ' Example: SpecialDeduct0 "3" (the salary sacrifice code in PrintAdjustments) puts the
        ' amount under Salary Sac at x = 668, and any other value puts it under Extra Paid at 598.
        ' The Total column always repeats adj(AC), and Super G.L. always shows zero.
        If Val(Adjmain0(AC).SpecialDeduct0) = 3 Then
            Xx1 = Format(adj(AC), "currency")
            PrintText(e, Xx1, 668, y, False)
        Else
            Xx1 = Format(adj(AC), "currency")
            PrintText(e, Xx1, 598, y, False)
        End If
        Xx1 = Format(adj(AC), "currency")
        PrintText(e, Xx1, 748, y, False)
        Xx1 = Format(0, "currency")
        PrintText(e, Xx1, 528, y, False)

        ' tot is module-level. It gains adj(AC) here and is set back to 0 after printing, so the
        ' printed total also includes whatever tot held on entry.
        tot = tot + adj(AC)

        ' The data row sits at y = 260 (250 + 5 + 5), so the bottom rule lands at 283 and the
        ' column lines span 250 to 283.
        y = y + 13
        y = y + 10
        PDrawWidth = 1
        ' The outer verticals at 30 and 750 use width 1 and the inner dividers use 0.25.
        ' PDrawWidth must be set before each PrintLine it should affect.
        PrintLine(e, 30, 250, 30, y)
        PDrawWidth = 0.25
        PrintLine(e, 195, 250, 195, y)
        PrintLine(e, 460, 250, 460, y)
        PrintLine(e, 530, 250, 530, y)
        PrintLine(e, 600, 250, 600, y)
        PrintLine(e, 670, 250, 670, y)
        PDrawWidth = 1
        PrintLine(e, 750, 250, 750, y)
        PrintLine(e, 30, y, 750, y)

        PDrawWidth = 0.25
        y = y + 7
        PFontBold = True
        pFontSize = 10
        Xx1 = "Totals =->"
        PrintText(e, Xx1, 30, y, True)
        pFontSize = 8
        PFontBold = False


        ' The total figure goes 12 below the Totals label, under the Total column.
        y = y + 12


        PFontBold = True
        Xx1 = Format(tot, "currency")
        PrintText(e, Xx1, 748, y, False)
        tot = 0
        PFontBold = False


        Exit Sub
' The message shows J, the list cursor shared with printlist, rather than AC, and pageNum is
' cleared.
error23:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)

        pageNum = 0

    End Sub
    ''' <summary>
    ''' Prints one page listing every non-zero adjustment slot from 1 to 20 with its before-tax
    ''' flag, type and amount. It then prints the employer super contribution, taxable income, and a
    ''' totals row copied from the form's text boxes.
    ''' </summary>
    Sub PrintAdjustments(ByVal e As Object) 'prints adjustment totals

        ' J is forced to 1 when zero only so the error message has a row number; this routine does
        ' not otherwise read J.
        If J = 0 Then J = 1
        On Error GoTo error22
        Dim vv, y As Integer
        Dim yesno(1) As String
        yesno(0) = "No "
        yesno(1) = "Yes"
        ' Labels are indexed by SpecialDeduct0 codes 0 to 8, and slot 9 has no label set. A code
        ' above 9 raises an index error that jumps to error22.
        Dim vartype(9) As String
        vartype(0) = "Std. Deduction"
        vartype(1) = "Salary Sac Deduction FBT Reportable"
        vartype(2) = "Additional Tax"
        vartype(3) = "*Super Salary Sac to Another fund"
        vartype(4) = "*Super After Tax to Another fund"
        vartype(5) = "Added to Super Salary Sac."
        vartype(6) = "Added to Super After Tax"
        vartype(7) = "Association fees"
        vartype(8) = "Workplace Giving"

        If CNT = 6 Then
            Rub = firstdate & " to " & lastdate & " Selected Adjustment Totals for " & Trim(employrec0.first0) + " " + Trim(employrec0.name0)
        Else
            Rub = firstdate & " to " & lastdate & " Adjustment Totals for " & Trim(employrec0.first0) + " " + Trim(employrec0.name0)
        End If

        PrintTopBox(e, Rub, 0)


        pFontSize = 10
        PFontBold = True
        pFontItalic = True
        vv = 5
        y = 70
        Dim Xx1 As String
        Xx1 = "Description"
        PrintText(e, Xx1, 50, y, True)
        Xx1 = "B/Tax"
        PrintText(e, Xx1, 370, y, False)
        Xx1 = "Type Of Payment"
        PrintText(e, Xx1, 385, y, True)

        Xx1 = "Deduction "
        PrintText(e, Xx1, 665, y, False)
        Xx1 = "Allowance"
        PrintText(e, Xx1, 758, y, False)

        y = y + 20
        PDrawWidth = 1.5
        PrintLine(e, 20, y, 765, y)
        PDrawWidth = 1
        pFontName = "Arial"

        pFontSize = 8
        PFontBold = False
        pFontItalic = False
        y = y + 15

        pFontSize = 8


        For I = 1 To 20

            If adj(I) <> 0 Then
                PrintText(e, Adjmain0(I).DesAdjust0, 35, y, True)


                ' beforetax0 must be "0" or "1" because Val then CInt indexes yesno. Any other
                ' number leaves the array's range and jumps to error22, ending the page early.
                PrintText(e, yesno(CInt(Val(Adjmain0(I).beforetax0))), 360, y, False)

                ' AdjustType0 "0" means a deduction: its SpecialDeduct0 label goes in the type
                ' column and the amount under Deduction at 660. Any other value is treated as an
                ' allowance, with the amount printed at 760.
                If Adjmain0(I).AdjustType0 = "0" Then

                    PrintText(e, vartype(CInt(Val(Adjmain0(I).SpecialDeduct0))), 370, y, True)
                    Xx1 = Format(adj(I), "currency")
                    PrintText(e, Xx1, 660, y, False)
                Else

                    ' Allowance sub-types by SpecialAlowType0: below 2 is a plain allowance, 3 or
                    ' 4 is a redundancy lump sum, and 7 is a CDEP payment. Every other value, for
                    ' example 2, 5 or 6, falls to the generic lump sum label.
                    If Val(Adjmain0(I).SpecialAlowType0) < 2 Then
                        Xx1 = "Allowance"
                        PrintText(e, Xx1, 370, y, True)
                        Xx1 = Format(adj(I), "currency")
                        PrintText(e, Xx1, 760, y, False)
                    Else
                        If Val(Adjmain0(I).SpecialAlowType0) = 3 Or Val(Adjmain0(I).SpecialAlowType0) = 4 Then
                            Xx1 = "Redundancy Lump Sum "
                            PrintText(e, Xx1, 370, y, True)
                            Xx1 = Format(adj(I), "currency")
                            PrintText(e, Xx1, 760, y, False)
                        Else
                            If Val(Adjmain0(I).SpecialAlowType0) = 7 Then

                                Xx1 = "CDEP Payment"
                                PrintText(e, Xx1, 370, y, True)
                                Xx1 = Format(adj(I), "currency")
                                PrintText(e, Xx1, 760, y, False)
                            Else
                                Xx1 = "Lump Sum Payment"
                                PrintText(e, Xx1, 370, y, True)
                                Xx1 = Format(adj(I), "currency")
                                PrintText(e, Xx1, 760, y, False)
                            End If
                        End If
                    End If
                End If
                ' y advances only for printed rows, so zero slots leave no gap.
                y = y + 15
            End If
        Next
        If Val(btax) <> 0 Then
            Xx1 = "Tax Payable on Lump Sums"
            PrintText(e, Xx1, 35, y, True)
            Xx1 = "Tax"
            PrintText(e, Xx1, 370, y, True)
            Xx1 = Format(btax, "c")
            PrintText(e, Xx1, 660, y, False)
            y = y + 15
        End If

        y = y + 5
        Xx1 = "Employer Super Contribution  "
        PrintText(e, Xx1, 370, y, True)
        PrintText(e, SupConBox.Text, 760, y, False)

        ' The grid's verticals run from y = 90, the rule under the headings (70 + 20), down to the
        ' rule just drawn. They therefore span exactly the adjustment rows and the super line.
        y = y + 20
        PDrawWidth = 1
        PrintLine(e, 20, y, 765, y)
        PDrawWidth = 1
        PDrawWidth = 1
        PrintLine(e, 20, 90, 20, y)
        PDrawWidth = 0.5
        PrintLine(e, 335, 90, 335, y)
        PrintLine(e, 360, 90, 360, y)
        PrintLine(e, 570, 90, 570, y)
        PrintLine(e, 670, 90, 670, y)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, y)
        y = y + 10
        Xx1 = "Taxable Income Total"
        PrintText(e, Xx1, 370, y, True)
        Xx1 = Format(tottaxableInc, "c")
        PrintText(e, Xx1, 760, y, False)
        y = y + 15

        PFontBold = True
        pFontSize = 10

        Xx1 = "Totals "
        PrintText(e, Xx1, 20, y, True)

        y = y + 15

        pFontSize = 8

        PFontBold = False
        Xx1 = "Gross Wage "
        PrintText(e, Xx1, 135, y, False)
        Xx1 = "All Tax"
        PrintText(e, Xx1, 235, y, False)
        Xx1 = "All Super "
        PrintText(e, Xx1, 335, y, False)
        Xx1 = "Loading "
        PrintText(e, Xx1, 435, y, False)
        Xx1 = "Std. Deductions "
        PrintText(e, Xx1, 535, y, False)
        Xx1 = "Allowances "
        PrintText(e, Xx1, 635, y, False)
        Xx1 = "Net Wages "
        PrintText(e, Xx1, 750, y, False)

        y = y + 15
        PDrawWidth = 1
        PrintLine(e, 20, y, 765, y)
        ' vv remembers the rule under the totals labels, so the verticals below box only the
        ' values row.
        vv = y
        PDrawWidth = 1
        y = y + 15
        PrintText(e, grossbox.Text, 135, y, False)

        PrintText(e, taxbox.Text, 235, y, False)
        PrintText(e, superbox.Text, 335, y, False)
        PrintText(e, loadingBox.Text, 435, y, False)
        PrintText(e, deductBox.Text, 535, y, False)
        PrintText(e, allowBox.Text, 635, y, False)
        PrintText(e, netBox.Text, 750, y, False)
        y = y + 10
        y = y + 15
        PDrawWidth = 1
        PrintLine(e, 20, y, 765, y)

        PDrawWidth = 1
        PrintLine(e, 20, vv, 20, y)
        PDrawWidth = 0.5
        PrintLine(e, 140, vv, 140, y)
        PrintLine(e, 240, vv, 240, y)
        PrintLine(e, 340, vv, 340, y)
        PrintLine(e, 440, vv, 440, y)
        PrintLine(e, 540, vv, 540, y)
        PrintLine(e, 640, vv, 640, y)
        PDrawWidth = 1
        PrintLine(e, 765, vv, 765, y)
        y = y + 10
        pFontSize = 8
        ' The note says the gross figure includes the employer super contribution; this routine
        ' prints grossbox as given and adds nothing to it.
        Xx1 = "* NOTE: Gross Total includes Super Con."
        PrintText(e, Xx1, 35, y, True)

        pageNum = 0

        Exit Sub


error22:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0


    End Sub
    ''' <summary>
    ''' Prints the pay-run list one page per call, continuing from the row cursor J up to tempendi.
    ''' When a page fills, it raises pageNum and ends with a continuation note, so the next call
    ''' resumes at the saved J. Totals print only after the last row.
    ''' </summary>
    Sub printlist(ByVal e As Object) 'prints pay runs
        Dim y As Integer
        ' J = 0 means a fresh list, so printing starts at row 1; on later pages J already holds
        ' the next row to print.
        If J = 0 Then J = 1
        On Error GoTo error6
        Rub = toplabel.Text
        If CNT = 6 Then Rub = "Selected " & Rub
        PrintTopBox(e, Rub, 0)

        pFontSize = 9
        PFontBold = True
        pFontItalic = True
        Dim vv As Integer = 5
        y = 70
        Dim Xx1 As String
        Xx1 = "Payrun-PaidTo"
        PrintText(e, Xx1, -2, y, True)
        Xx1 = "Name"
        PrintText(e, Xx1, 120, y, True)
        Xx1 = "All Tax"
        PrintText(e, Xx1, 340, y, False)
        Xx1 = "All Super"
        PrintText(e, Xx1, 405, y, False)
        Xx1 = "H.loading"
        PrintText(e, Xx1, 470, y, False)
        Xx1 = "Deductions"
        PrintText(e, Xx1, 538, y, False)
        ' Mid takes up to three characters starting at the second, skipping a leading currency
        ' sign. For example, "$12.50" gives "12." and Val 12, so the bulk headings appear, while
        ' "$0.00" gives "0.0" and Val 0, so the normal headings print. The same test is repeated
        ' for the totals further down.
        If Val(Mid(Bulkbox.Text, 2, 3)) <> 0 Then
            Xx1 = "Allowances"
            PrintText(e, Xx1, 605, y - 5, False)
            Xx1 = "Bulk Amt."
            PrintText(e, Xx1, 605, y + 5, False)

            Xx1 = "Gross Wage"
            PrintText(e, Xx1, 280, y - 5, False)
            Xx1 = "Base Wage"
            PrintText(e, Xx1, 280, y + 5, False)
        Else
            Xx1 = "Gross Wage"
            PrintText(e, Xx1, 280, y, False)
            Xx1 = "Allowances"
            PrintText(e, Xx1, 605, y, False)
        End If
        Xx1 = "NetWage"
        PrintText(e, Xx1, 667, y, False)
        Xx1 = "TotHrs"
        PrintText(e, Xx1, 710, y, False)
        Xx1 = "HDy"
        PrintText(e, Xx1, 740, y, False)
        Xx1 = "Sick"
        PrintText(e, Xx1, 768, y, False)

        y = y + 20
        PDrawWidth = 1.5
        PrintLine(e, 0, y, 765, y)
        PDrawWidth = 1
        pFontName = "Arial"

        pFontSize = 8
        PFontBold = False
        pFontItalic = False
        y = y + 5
        pFontSize = 8

        ' In selected-only mode the loop walks every index but prints only the rows selected in
        ' Listall. Items is zero-based, hence J - 1.
        If CNT = 6 Then
            Do
                If J > tempendi Then Exit Do
                If Listall.Items(J - 1).Selected = True Then

                    PrintListLine(e, y, J)
                    ' The page-break test runs only after a printed row, checking y against 1050.
                    ' J is advanced here because the GoTo skips the J = J + 1 below, and J <
                    ' tempendi (before advancing) means at least one index remains.
                    If y > 1050 And J < tempendi Then
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo endpage
                    End If

                End If

                J = J + 1
            Loop
        Else
            Do
                If J > tempendi Then Exit Do
                PrintListLine(e, y, J)

                ' In this branch J is advanced before the test, so J <= tempendi is the same "rows
                ' remain" check. Example: with tempendi = 40, if row 40 is printed with y past
                ' 1050, J becomes 41, no break happens, and totals print on this page.
                J = J + 1
                If y > 1050 And J <= tempendi Then
                    pageNum = pageNum + 1
                    GoTo endpage
                End If
            Loop
        End If
        PDrawWidth = 1
        ' Reaching here means every row is printed, so pageNum returns to 0 and the block below
        ' goes on to totals instead of the continuation note.
        pageNum = 0
' Shared by the finished path and the page-break path: it closes the grid with verticals from y =
' 90, under the headings, to 5 below the last row.
endpage:
        y = y + 5
        PDrawWidth = 1
        PrintLine(e, 0, 90, 0, y)
        PDrawWidth = 0.25
        PrintLine(e, 80, 90, 80, y)
        PrintLine(e, 210, 90, 210, y)
        PrintLine(e, 280, 90, 280, y)
        PrintLine(e, 340, 90, 340, y)
        PrintLine(e, 410, 90, 410, y)
        PrintLine(e, 470, 90, 470, y)
        PrintLine(e, 540, 90, 540, y)
        PrintLine(e, 600, 90, 600, y)
        PrintLine(e, 670, 90, 670, y)
        PrintLine(e, 710, 90, 710, y)
        PrintLine(e, 740, 90, 740, y)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, y)
        ' pageNum is above 0 only when a GoTo endpage broke the page; the routine then exits
        ' before the totals.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, y, 765, y)
            y = y + 10
            Xx1 = "*** MORE ON NEXT PAGE ***"
            PrintText(e, Xx1, 5, y, True)
            Exit Sub
        End If
        PrintLine(e, 0, y, 765, y)

        PDrawWidth = 0.25
        y = y + 7
        PFontBold = True
        pFontSize = 10
        Xx1 = "Totals =->"
        PrintText(e, Xx1, 20, y, True)
        pFontSize = 8
        PFontBold = False
        y = y - 5


        PrintText(e, grossbox.Text, 280, y, False)

        PrintText(e, superbox.Text, 410, y, False)
        PrintText(e, deductBox.Text, 540, y, False)
        PrintText(e, netBox.Text, 670, y, False)
        Xx1 = Format(Val(holiBox.Text), "0.0")
        PrintText(e, Xx1, 740, y, False)

        y = y + 12
        PrintText(e, taxbox.Text, 340, y, False)
        PrintText(e, loadingBox.Text, 470, y, False)
        PrintText(e, allowBox.Text, 600, y, False)
        ' printHours is a numeric total rather than a text box, formatted to one decimal like the
        ' holiday and sick figures.
        Xx1 = Format(printHours, "0.0")

        PrintText(e, Xx1, 710, y, False)

        Xx1 = Format(Val(sickBox.Text), "0.0")

        PrintText(e, Xx1, 765, y, False)

        If Val(Mid(Bulkbox.Text, 2, 3)) <> 0 Then

            y = y + 12
            PrintText(e, Bulkbox.Text, 600, y, False)
            PrintText(e, BaseWBox.Text, 280, y, False)
        End If

        y = y + 15
        PFontBold = False
        pFontSize = 8

        Exit Sub
' The message reports the row J that was being printed, and pageNum is cleared so the continuation
' ends.
error6:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0


    End Sub
End Class
