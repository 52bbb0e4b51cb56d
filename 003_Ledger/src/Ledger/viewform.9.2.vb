Imports System.Drawing.Printing
Imports System.IO.File

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

#Region "  Create Document "


    ''' <summary>
    ''' e is only handed on to PrintTopBox, PrintText and printline. The results of a call are what
    ''' gets drawn on the page plus the state left in J, I, pageNum and the totals. A new report
    ''' needs J set to 0 before its first call, because nothing here puts J back to 0 after the last
    ''' step.
    ''' </summary>
    Sub ProfitLoss(ByVal e As Object)

        On Error GoTo err0
        Dim ua, ub As Integer
        ' The title is built in Rub. With MonYearselect = 1 it names quarters: if any of the four
        ' quarter boxes is clear, each ticked quarter is appended in order, so first and third
        ' ticked gives "Profit and Loss for all 1st 3th Quarters in " followed by taxyear. With
        ' all four ticked, only taxyear is appended.
        Rub = "Profit and Loss for all "
        If MonYearselect = 1 Then
            If abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False Then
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
            ' Any other MonYearselect value appends datemonth0, datedash0 and dateyear0 joined
            ' together instead of quarter names.
            Rub = Rub & datemonth0 & datedash0 & dateyear0
        End If

        ' The title box and the column headings below are drawn on every call, so each
        ' continuation page repeats the same heading before the report resumes.
        PrintTopBox(e, Rub, 0)

        ' t is the vertical print position and restarts at 65 on every page. s only supplies the x
        ' offset s + 20 = 25 used for dotted placeholder names.
        Dim s, t As Integer

        s = 5
        t = 65

        PFontName = "times new roman"
        PFontBold = True
        PFontItalic = True
        PFontSize = 8

        ' The font fields are set before the text calls that should use them; here 8 point bold
        ' italic Times is used for the note, then 11 point for the headings.
        PrintText(e, "All totals are Ex-Tax and Personal ", 5, t, True)

        PFontSize = 11
        ' The column headings sit at t = 80, and their x positions fall inside the columns ruled
        ' at pla: Category before 215, Code 215 to 360, Debit 360 to 450, Credit 450 to 540, Sub
        ' Total 540 to 640 and Total 640 to 765.
        t = t + 15

        PrintText(e, "Category ", 40, t, True)
        PrintText(e, "Code", 245, t, True)
        PrintText(e, "Debit / Exp.", 365, t, True)
        PrintText(e, "Credit / Inc.", 455, t, True)
        PrintText(e, "Sub Total", 550, t, True)
        PrintText(e, "Total", 685, t, True)

        ' t becomes 97 here (65 + 15 + 17), which is why the column rules drawn at pla start at y
        ' 97, directly under this heavy line. The width is set back to 0.5 so the rules that
        ' follow draw thin.
        t = t + 17
        PDrawWidth = 1.5
        printline(e, 0, t, 765, t)
        PDrawWidth = 0.5
        t = t + 3

        PFontItalic = False
        PFontBold = False

        PFontName = "Arial"

        ' Step 0 runs only at the start of a report. It prints the sales heading, clears subtot
        ' and tot, and hands over to step 1 at category 101. Gtot is not cleared here or anywhere
        ' else in this method.
        If J = 0 Then

            PFontSize = 11
            PFontItalic = True
            PFontBold = True

            PrintText(e, "** SALES **", 5, t, True)
            PFontSize = 8
            t = t + 18

            PFontItalic = False
            PFontBold = False

            ' tot is the total for the current section and is cleared after each section summary
            ' line; subtot is the total for one category range or adjustment pair.
            subtot = 0
            tot = 0

            J = 1
            I = 101

        End If

        ' A step block is entered either by falling through from the previous step on the same
        ' page or directly on a later call after a page break. That is why each If J = n test is
        ' checked in turn rather than as an Else chain.
        If J = 1 Then
            ' Categories 101 to 150 are scanned first and their sum is treated as income. A
            ' category is listed only when its group code is the string "2" and column 13 of
            ' catXtot for it is non-zero.
            While I <= 150

                ' The font fields are reset on every pass, so rows do not rely on settings left by
                ' a heading or by an earlier page.
                PFontSize = 8
                PFontBold = False

                If cat0(I).catgroup0 = "2" And catXtot(I, 13) <> 0 Then

                    ' Each row shows the category index, its name, a code string and the amount.
                    ' In this range the name starts at x 29 rather than 25, leaving more room
                    ' after the three-digit index.
                    PrintText(e, Trim(Str(I)), 5, t, True)

                    ' A name that trims to XXX is shown as a dotted placeholder starting at x 25
                    ' instead of the name.
                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        PrintText(e, cat0(I).catnam0, 29, t, True)
                    Else
                        PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                    End If

                    ' The code string joins Field10 to Field40 with commas and appends catper0.
                    ' For example, fields A, B, C and D with catper0 50 give Sales-A,B,C,D-50.
                    PrintText(e, "Sales-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, t, True)
                    ' subtot keeps the signed amount, while temptot is made positive only so it
                    ' can be printed.
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    ' temptot - temptot * 2 turns a negative into its absolute value: -40 - (-80)
                    ' = 40. In the 101 to 150 range a negative amount is printed at x 450 and a
                    ' positive one at x 540; both positions match the column rules drawn at pla.
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    End If

                    t = t + 12
                End If

                I = I + 1

                If t > 1050 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If
            End While

            PFontSize = 8
            PFontBold = False

            ' This is reached only once all of 101 to 150 have been scanned. The income subtotal
            ' is added to both tot and Gtot, then subtot is cleared for the expense range.
            PrintText(e, "TOTAL SALES INCOME ", 5, t, True)
            PrintText(e, Format(subtot, "currency"), 640, t, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            subtot = 0

            t = t + 15

            printline(e, 0, t, 640, t)
            t = t + 5

            ' Step 2 scans categories 1 to 100 of the same group, starting again from I = 1.
            I = 1
            J = 2
        End If

        If J = 2 Then
            ' Rows in 1 to 100 are treated as expenses. The x positions are swapped relative to
            ' 101 to 150 (negative at 540, positive at 450), and the range subtotal is subtracted.
            ' For example, rows of 30 and 20 give subtot 50, which is printed as -50 and taken off
            ' tot and Gtot.
            While I <= 100

                PFontSize = 8
                PFontBold = False

                If cat0(I).catgroup0 = "2" And catXtot(I, 13) <> 0 Then

                    PrintText(e, Trim(Str(I)), 5, t, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        PrintText(e, cat0(I).catnam0, 25, t, True)
                    Else
                        PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                    End If

                    PrintText(e, "Sales-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, t, True)
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    End If

                    t = t + 12
                End If

                I = I + 1

                If t > 1050 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If
            End While

            PFontSize = 8
            PFontBold = False

            PrintText(e, "TOTAL SALES EXPENSES ", 5, t, True)
            ' The expense total is printed negated (0 - subtot), so its sign in the 640 column
            ' matches its effect on tot.
            PrintText(e, Format(0 - subtot, "currency"), 640, t, False)
            Gtot = Gtot - subtot
            tot = tot - subtot
            subtot = 0

            t = t + 15

            printline(e, 0, t, 640, t)

            I = 1
            J = 3
        End If
        ' Step 3 adds the sales debtor and creditor adjustments. Its limit of 1020 rather than
        ' 1050 keeps room for a 5 unit gap plus up to two 15 unit lines.
        If J = 3 Then

            If t > 1020 Then
                pageNum = pageNum + 1
                GoTo pla
            End If

            PFontSize = 8
            PFontBold = False
            PFontItalic = False

            subtot = 0

            ' These lines are printed only when debcredYes is Yes, with a 5 unit gap first if
            ' either amount is non-zero. debXSALES is added to tot and Gtot and credXSALES
            ' subtracted. subtot ends as debtor minus creditor and is printed only on the creditor
            ' line; for example, 200 and 50 give 150.
            If debcredYes = MsgBoxResult.Yes Then
                If debXSALES <> 0 Or credXSALES <> 0 Then
                    t = t + 5
                End If
                If debXSALES <> 0 Then
                    PrintText(e, "SALES INCOME NOT RECIEVED", 5, t, True)
                    subtot = debXSALES
                    tot = tot + debXSALES
                    Gtot = Gtot + subtot
                    temptot = debXSALES
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    End If
                    t = t + 15
                End If

                If credXSALES <> 0 Then
                    PrintText(e, "SALES EXPENSES NOT PAID", 5, t, True)
                    subtot = subtot - credXSALES
                    Gtot = Gtot - credXSALES
                    tot = tot - credXSALES
                    temptot = credXSALES
                    ' Creditor amounts use the expense placement (negative at 540, positive at
                    ' 450), while the debtor line above uses the income placement.
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    End If
                    PrintText(e, Format(subtot, "currency"), 640, t, False)
                    t = t + 15
                End If
            End If
            ' J moves on even when debcredYes is not Yes, so the adjustment lines are simply left
            ' out.
            J = 4
        End If
        ' Step 4 prints the stock block only when stockYes is Yes. The rule below it and the move
        ' to step 5 happen either way.
        If J = 4 Then
            If stockYes = MsgBoxResult.Yes Then
                If t > 1020 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If

                PrintLine(e, 0, t, 640, t)
                PFontBold = True
                PFontItalic = True

                t = t + 5
                PFontSize = 11
                PrintText(e, "** STOCK INVENTORY **", 5, t, True)
                t = t + 18
                PFontSize = 8
                PFontItalic = False
                PFontBold = False
                PrintText(e, "Stock year start total", 5, t, True)
                ' The opening stock value is element 41 of start0, read as a number with Val.
                ' totstock supplies the current inventory figure.
                PrintText(e, Format(Val(start0(41)), "currency"), 360, t, False)
                t = t + 12
                PrintText(e, "Stock current inventory", 5, t, True)
                PrintText(e, Format(totstock, "currency"), 360, t, False)
                t = t + 12
                PrintText(e, "TOTAL STOCK VARIATION", 5, t, True)
                ' The variation is current stock minus opening stock and counts as income. For
                ' example, opening 1000 and current 1300 add 300 to tot and Gtot; a fall gives a
                ' negative amount printed at x 450.
                subtot = totstock - CDec(Val(start0(41)))
                Gtot = Gtot + subtot
                tot = tot + subtot
                temptot = totstock - CDec(Val(start0(41)))
                If temptot < 0 Then
                    temptot = temptot - (temptot * 2)
                    PrintText(e, Format(temptot, "currency"), 450, t, False)
                Else
                    PrintText(e, Format(temptot, "currency"), 540, t, False)
                End If
                PrintText(e, Format(subtot, "currency"), 640, t, False)
                t = t + 15
            End If
            PrintLine(e, 0, t, 640, t)

            J = 5
        End If
        ' Step 5 prints the section figure tot at x 640 and the running grand total Gtot at x 760.
        If J = 5 Then

            PFontSize = 10
            PFontBold = True
            t = t + 5

            PrintText(e, "GROSS SALES PROFIT", 5, t, True)
            PFontSize = 8

            PrintText(e, Format(tot, "currency"), 640, t, False)
            ' Clearing tot here makes each later summary line show only its own section's net.
            tot = 0
            PrintText(e, Format(Gtot, "currency"), 760, t, False)

            t = t + 20
            PDrawWidth = 1.5
            printline(e, 0, t, 765, t)
            PDrawWidth = 0.5
            ' J is set to 6 before the page check, so a break here does not reprint this summary
            ' on the next page.
            J = 6
            If t > 1050 Then
                pageNum = pageNum + 1
                GoTo pla
            End If
        End If
        ' Step 6 moves its heading to the next page if t passes 1000 after the gap. J stays 6 in
        ' that case, so the heading is printed there instead.
        If J = 6 Then

            t = t + 5

            If t > 1000 Then
                pageNum = pageNum + 1
                GoTo pla
            End If


            PFontSize = 11
            PFontBold = True
            PFontItalic = True


            PrintText(e, "**GENERAL BUSINESS**", 5, t, True)
            PFontSize = 8
            PFontItalic = False
            PFontBold = False

            t = t + 18


            subtot = 0

            J = 7
            I = 101
        End If
        ' Steps 7 to 10 repeat the sales pattern for group code "1": 101 to 150 are added as
        ' general income, 1 to 100 are subtracted as general expenses, then the debXGENAL and
        ' credXGENAL adjustments follow.
        If J = 7 Then
            While I <= 150

                PFontSize = 8
                PFontBold = False
                PFontItalic = False

                If cat0(I).catgroup0 = "1" And catXtot(I, 13) <> 0 Then

                    PrintText(e, Trim(Str(I)), 5, t, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        PrintText(e, cat0(I).catnam0, 29, t, True)
                    Else
                        PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                    End If

                    PrintText(e, "General-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, t, True)

                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    End If
                    t = t + 12
                End If

                I = I + 1
                If t > 1050 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If
            End While

            PFontSize = 8
            PFontBold = False
            PFontItalic = False
            PrintText(e, "TOTAL GENERAL INCOME ", 5, t, True)
            PrintText(e, Format(subtot, "currency"), 640, t, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            subtot = 0
            t = t + 15
            printline(e, 0, t, 640, t)
            t = t + 5
            PFontItalic = False
            PFontBold = False
            I = 1
            J = 8
        End If
        ' As in step 2, the expense range swaps the x positions and subtracts its subtotal from
        ' tot and Gtot.
        If J = 8 Then

            While I <= 100

                If cat0(I).catgroup0 = "1" And catXtot(I, 13) <> 0 Then

                    PFontSize = 8
                    PFontBold = False
                    PFontItalic = False

                    PrintText(e, Trim(Str(I)), 5, t, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        PrintText(e, cat0(I).catnam0, 25, t, True)
                    Else
                        PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                    End If

                    PrintText(e, "General-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, t, True)

                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    End If

                    t = t + 12
                End If

                I = I + 1
                If t > 1050 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If
            End While

            PFontSize = 8
            PFontBold = False
            PFontItalic = False

            PrintText(e, "TOTAL GENERAL EXPENSES ", 5, t, True)
            PrintText(e, Format(0 - subtot, "currency"), 640, t, False)
            Gtot = Gtot - subtot
            tot = tot - subtot
            subtot = 0
            t = t + 15
            printline(e, 0, t, 640, t)

            I = 1
            J = 9
        End If
        ' Step 9 mirrors step 3, adding debXGENAL and subtracting credXGENAL, with their
        ' difference printed on the creditor line.
        If J = 9 Then
            If t > 1020 Then
                pageNum = pageNum + 1
                GoTo pla
            End If

            PFontSize = 8
            PFontBold = False
            PFontItalic = False

            subtot = 0

            If debcredYes = MsgBoxResult.Yes Then

                If debXGENAL <> 0 Or credXGENAL <> 0 Then
                    t = t + 5
                End If
                If debXGENAL <> 0 Then
                    PrintText(e, "GENERAL INCOME NOT RECIEVED", 5, t, True)
                    subtot = debXGENAL
                    tot = tot + subtot
                    Gtot = Gtot + subtot
                    temptot = debXGENAL
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    End If
                    t = t + 15
                End If

                If credXGENAL <> 0 Then
                    PrintText(e, "GENERAL EXPENSES NOT PAID", 5, t, True)
                    subtot = subtot - credXGENAL
                    tot = tot - credXGENAL
                    Gtot = Gtot - credXGENAL
                    temptot = credXGENAL
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    End If
                    PrintText(e, Format(subtot, "currency"), 640, t, False)
                    t = t + 15
                End If
            End If
            J = 10
        End If
        ' OPERATING PROFIT shows only the general business net at x 640, since tot was cleared
        ' after the gross figure. Gtot at x 760 also includes sales. For example, gross 500 and
        ' general -200 print -200 and 300.
        If J = 10 Then
            printline(e, 0, t, 640, t)
            PFontSize = 10
            PFontBold = True
            t = t + 5
            PrintText(e, "OPERATING PROFIT", 5, t, True)
            PFontSize = 8
            PrintText(e, Format(tot, "currency"), 640, t, False)
            PrintText(e, Format(Gtot, "currency"), 760, t, False)
            tot = 0
            J = 11
            If t > 1050 Then
                pageNum = pageNum + 1
                GoTo pla
            End If
        End If
        ' Step 11 draws a heavy rule and then checks the 1000 limit. If the page is full, J stays
        ' 11, so the next page repeats the rule before the miscellaneous heading.
        If J = 11 Then


            t = t + 18
            PDrawWidth = 1.5
            printline(e, 0, t, 765, t)
            PDrawWidth = 0.5
            t = t + 5

            If t > 1000 Then
                pageNum = pageNum + 1
                GoTo pla
            End If

            PFontSize = 11
            PFontBold = True
            PFontItalic = True


            PrintText(e, "** MISCELLANEOUS **", 5, t, True)
            PFontSize = 8
            PFontItalic = False
            PFontBold = False

            t = t + 18

            subtot = 0

            J = 12
            I = 101
        End If
        ' Steps 12 to 15 follow the same pattern for group code "4", with debXMISCS and credXMISCS
        ' as the adjustment pair.
        If J = 12 Then
            While I <= 150

                PFontSize = 8
                PFontBold = False
                PFontItalic = False

                If cat0(I).catgroup0 = "4" And catXtot(I, 13) <> 0 Then

                    PrintText(e, Trim(Str(I)), 5, t, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        PrintText(e, cat0(I).catnam0, 29, t, True)
                    Else
                        PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                    End If

                    PrintText(e, "Miscs-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, t, True)
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)

                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    End If

                    t = t + 12
                End If

                I = I + 1
                If t > 1050 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If
            End While

            PFontSize = 8
            PFontBold = False
            PFontItalic = False
            PrintText(e, "TOTAL MISCELLANEOUS INCOME ", 5, t, True)
            PrintText(e, Format(subtot, "currency"), 640, t, False)
            tot = tot + subtot
            Gtot = Gtot + subtot
            subtot = 0
            t = t + 15
            printline(e, 0, t, 640, t)
            t = t + 5
            PFontItalic = False
            PFontBold = False
            I = 1
            J = 13
        End If
        If J = 13 Then
            While I <= 100
                PFontSize = 8
                PFontBold = False
                PFontItalic = False
                If cat0(I).catgroup0 = "4" And catXtot(I, 13) <> 0 Then

                    PrintText(e, Trim(Str(I)), 5, t, True)

                    If Trim(cat0(I).catnam0) <> "XXX" Then
                        PrintText(e, cat0(I).catnam0, 25, t, True)
                    Else
                        PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                    End If

                    PrintText(e, "Miscs-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, t, True)
                    subtot = subtot + catXtot(I, 13)
                    temptot = catXtot(I, 13)
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    End If
                    t = t + 12
                End If

                I = I + 1
                If t > 1050 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If
            End While

            PFontSize = 8
            PFontBold = False
            PFontItalic = False
            PrintText(e, "TOTAL MISCELLANEOUS EXPENSES ", 5, t, True)
            PrintText(e, Format(0 - subtot, "currency"), 640, t, False)
            tot = tot - subtot
            Gtot = Gtot - subtot
            subtot = 0
            t = t + 15
            printline(e, 0, t, 640, t)
            I = 1
            J = 14
        End If
        If J = 14 Then

            If t > 1020 Then
                pageNum = pageNum + 1
                GoTo pla
            End If

            subtot = 0

            If debcredYes = MsgBoxResult.Yes Then
                PFontSize = 8
                PFontBold = False
                PFontItalic = False
                If debXMISCS <> 0 Or credXMISCS <> 0 Then
                    t = t + 5
                End If

                If debXMISCS <> 0 Then
                    PrintText(e, "MISCS. INCOME NOT RECIEVED", 5, t, True)
                    subtot = debXMISCS
                    tot = tot + subtot
                    Gtot = Gtot + subtot
                    temptot = debXMISCS
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    End If
                    t = t + 15
                End If

                If credXMISCS <> 0 Then
                    PrintText(e, "MISCS. EXPENSES NOT PAID", 5, t, True)
                    subtot = subtot - credXMISCS
                    tot = tot - credXMISCS
                    Gtot = Gtot - credXMISCS
                    temptot = credXMISCS
                    If temptot < 0 Then
                        temptot = temptot - (temptot * 2)
                        PrintText(e, Format(temptot, "currency"), 540, t, False)
                    Else
                        PrintText(e, Format(temptot, "currency"), 450, t, False)
                    End If
                    PrintText(e, Format(subtot, "currency"), 640, t, False)
                    t = t + 15
                End If
            End If

            J = 15
        End If
        ' NET PROFIT prints the miscellaneous net at x 640 and, at x 760, the grand total after
        ' sales, stock, general business and miscellaneous.
        If J = 15 Then
            printline(e, 0, t, 640, t)


            PFontSize = 10
            PFontBold = True
            t = t + 5

            PrintText(e, "NET PROFIT", 5, t, True)
            PFontSize = 8
            PrintText(e, Format(tot, "currency"), 640, t, False)
            PrintText(e, Format(Gtot, "currency"), 760, t, False)
            tot = 0
            J = 16
            If t > 1050 Then
                pageNum = pageNum + 1
                GoTo pla
            End If
        End If
        ' Step 16 closes the main report with a double heavy rule, 6 units apart.
        If J = 16 Then


            t = t + 18
            PDrawWidth = 1.5
            printline(e, 0, t, 765, t)

            t = t + 6
            printline(e, 0, t, 765, t)

            PDrawWidth = 0.5
            J = 17

        End If
        ' Steps 17 to 27 run only when captPerYes is Yes. Otherwise J stays at 17 and control
        ' falls straight through to pageNum = 0, ending the report after the net profit.
        If captPerYes = MsgBoxResult.Yes Then
            If J = 17 Then
                t = t + 5

                If t > 1000 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If

                PFontSize = 11
                PFontBold = True
                PFontItalic = True

                PrintText(e, "**CAPITAL ASSETS**", 5, t, True)
                PFontSize = 8
                PFontItalic = False
                PFontBold = False
                t = t + 18


                subtot = 0

                J = 18
                I = 101
            End If
            ' Capital rows use group code "3". The 101 to 150 range is added as capital sales;
            ' step 19 subtracts 1 to 100 as capital purchases.
            If J = 18 Then
                While I <= 150
                    PFontSize = 8
                    PFontBold = False
                    PFontItalic = False
                    If cat0(I).catgroup0 = "3" And catXtot(I, 13) <> 0 Then

                        PrintText(e, Trim(Str(I)), 5, t, True)

                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            PrintText(e, cat0(I).catnam0, 29, t, True)
                        Else
                            PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                        End If

                        PrintText(e, "Capital-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, t, True)

                        subtot = subtot + catXtot(I, 13)
                        temptot = catXtot(I, 13)

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            PrintText(e, Format(temptot, "currency"), 450, t, False)
                        Else
                            PrintText(e, Format(temptot, "currency"), 540, t, False)
                        End If

                        t = t + 12
                    End If

                    I = I + 1

                    If t > 1050 Then
                        pageNum = pageNum + 1
                        GoTo pla
                    End If
                End While

                PFontSize = 8
                PFontBold = False
                PFontItalic = False
                PrintText(e, "TOTAL SALES OF CAPITAL", 5, t, True)
                PrintText(e, Format(subtot, "currency"), 640, t, False)

                tot = tot + subtot
                Gtot = Gtot + subtot
                subtot = 0
                t = t + 15
                printline(e, 0, t, 640, t)
                t = t + 5
                PFontItalic = False
                PFontBold = False
                I = 1
                J = 19
            End If
            ' The purchase range swaps the x positions like the other expense ranges, and its
            ' total is printed negated and subtracted from tot and Gtot.
            If J = 19 Then
                While I <= 100
                    If cat0(I).catgroup0 = "3" And catXtot(I, 13) <> 0 Then

                        PFontSize = 8
                        PFontBold = False
                        PFontItalic = False

                        PrintText(e, Trim(Str(I)), 5, t, True)

                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            PrintText(e, cat0(I).catnam0, 25, t, True)
                        Else
                            PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                        End If

                        PrintText(e, "Capital-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, t, True)
                        subtot = subtot + catXtot(I, 13)
                        temptot = catXtot(I, 13)
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            PrintText(e, Format(temptot, "currency"), 540, t, False)
                        Else
                            PrintText(e, Format(temptot, "currency"), 450, t, False)
                        End If
                        t = t + 12
                    End If

                    I = I + 1
                    If t > 1050 Then
                        pageNum = pageNum + 1
                        GoTo pla
                    End If
                End While

                PFontSize = 8
                PFontBold = False
                PFontItalic = False
                PrintText(e, "TOTAL CAPITAL PURCHASES ", 5, t, True)
                PrintText(e, Format(0 - subtot, "currency"), 640, t, False)

                tot = tot - subtot
                Gtot = Gtot - subtot
                subtot = 0
                t = t + 15
                printline(e, 0, t, 640, t)
                I = 1
                J = 20
            End If
            If J = 20 Then


                If t > 1020 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If

                PFontSize = 8
                PFontBold = False
                PFontItalic = False

                subtot = 0

                ' Step 20 mirrors the other adjustment steps for debXCAPAL and credXCAPAL.
                If debcredYes = MsgBoxResult.Yes Then
                    PFontSize = 8
                    PFontItalic = False
                    If debXCAPAL <> 0 Or credXCAPAL <> 0 Then
                        t = t + 5
                    End If

                    If debXCAPAL <> 0 Then
                        PrintText(e, "CAPITAL SALES NOT RECIEVED", 5, t, True)
                        subtot = debXCAPAL
                        tot = tot + subtot
                        Gtot = Gtot + subtot
                        temptot = debXCAPAL
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            PrintText(e, Format(temptot, "currency"), 450, t, False)
                        Else
                            PrintText(e, Format(temptot, "currency"), 540, t, False)
                        End If
                        t = t + 15
                    End If

                    If credXCAPAL <> 0 Then
                        PrintText(e, "CAPITAL PURCHASES NOT PAID", 5, t, True)
                        subtot = subtot - credXCAPAL
                        tot = tot - credXCAPAL
                        Gtot = Gtot - credXCAPAL
                        temptot = credXCAPAL
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            PrintText(e, Format(temptot, "currency"), 540, t, False)
                        Else
                            PrintText(e, Format(temptot, "currency"), 450, t, False)
                        End If
                        PrintText(e, Format(subtot, "currency"), 640, t, False)
                        t = t + 15
                    End If
                End If
                J = 21
            End If
            ' TOTAL AFTER CAPITAL prints the capital net at x 640 and, at x 760, Gtot now
            ' including capital.
            If J = 21 Then
                printline(e, 0, t, 640, t)
                PFontSize = 10
                PFontBold = True
                t = t + 5
                PrintText(e, "TOTAL AFTER CAPITAL", 5, t, True)
                PFontSize = 8
                PrintText(e, Format(tot, "currency"), 640, t, False)
                PrintText(e, Format(Gtot, "currency"), 760, t, False)
                tot = 0

                J = 22
                If t > 1050 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If
            End If
            If J = 22 Then


                t = t + 18
                PDrawWidth = 1.5
                printline(e, 0, t, 765, t)
                PDrawWidth = 0.5
                t = t + 5

                If t > 1000 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If

                PFontSize = 11
                PFontBold = True
                PFontItalic = True


                PrintText(e, "** PERSONAL USE **", 5, t, True)
                PFontSize = 8
                PFontItalic = False
                PFontBold = False

                t = t + 18

                subtot = 0

                J = 23
                I = 101
            End If
            ' Personal rows are chosen by column 13 of catper alone, with no group code test, so
            ' any category with a non-zero personal amount appears. The code column shows only
            ' catper0.
            If J = 23 Then
                While I <= 150

                    PFontSize = 8
                    PFontBold = False
                    PFontItalic = False

                    If catper(I, 13) <> 0 Then

                        PrintText(e, Trim(Str(I)), 5, t, True)

                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            PrintText(e, cat0(I).catnam0, 29, t, True)
                        Else
                            PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                        End If

                        PrintText(e, "Personal-" & Trim(cat0(I).catper0), 220, t, True)
                        subtot = subtot + catper(I, 13)
                        temptot = catper(I, 13)

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            PrintText(e, Format(temptot, "currency"), 450, t, False)
                        Else
                            PrintText(e, Format(temptot, "currency"), 540, t, False)
                        End If

                        t = t + 12
                    End If

                    I = I + 1
                    If t > 1050 Then
                        pageNum = pageNum + 1
                        GoTo pla
                    End If
                End While

                PFontSize = 8
                PFontBold = False
                PFontItalic = False
                ' The 101 to 150 personal amounts are added as an injection; step 24 subtracts 1
                ' to 100 as personal expenses.
                PrintText(e, "PERSONAL INJECTION (INCOME)", 5, t, True)
                PrintText(e, Format(subtot, "currency"), 640, t, False)

                tot = tot + subtot
                Gtot = Gtot + subtot
                subtot = 0
                t = t + 15
                printline(e, 0, t, 640, t)
                t = t + 5
                PFontItalic = False
                PFontBold = False
                I = 1
                J = 24
            End If
            If J = 24 Then

                ' The same swapped x positions and subtraction apply here as in the other expense
                ' ranges, using catper in place of catXtot.
                While I <= 100
                    PFontSize = 8
                    PFontBold = False
                    PFontItalic = False

                    If catper(I, 13) <> 0 Then

                        PrintText(e, Trim(Str(I)), 5, t, True)

                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            PrintText(e, cat0(I).catnam0, 25, t, True)
                        Else
                            PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", s + 20, t, True)
                        End If

                        PrintText(e, "Personal-" & Trim(cat0(I).catper0), 220, t, True)
                        subtot = subtot + catper(I, 13)
                        temptot = catper(I, 13)

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            PrintText(e, Format(temptot, "currency"), 540, t, False)
                        Else
                            PrintText(e, Format(temptot, "currency"), 450, t, False)
                        End If

                        t = t + 12
                    End If

                    I = I + 1
                    If t > 1050 Then
                        pageNum = pageNum + 1
                        GoTo pla
                    End If
                End While

                PFontSize = 8
                PFontBold = False
                PFontItalic = False
                PrintText(e, "PERSONAL EXPENSES", 5, t, True)
                PrintText(e, Format(0 - subtot, "currency"), 640, t, False)

                tot = tot - subtot
                Gtot = Gtot - subtot
                subtot = 0
                t = t + 15
                printline(e, 0, t, 640, t)
                I = 1
                J = 25
            End If
            If J = 25 Then

                If t > 1020 Then
                    pageNum = pageNum + 1
                    GoTo pla
                End If

                subtot = 0

                PFontSize = 8
                PFontBold = False
                PFontItalic = False

                ' debPer and credPer follow the same rule of adding the debtor amount and
                ' subtracting the creditor amount, with their difference printed on the creditor
                ' line.
                If debcredYes = MsgBoxResult.Yes Then

                    If debPer <> 0 Or credPer <> 0 Then
                        t = t + 5
                    End If

                    If debPer <> 0 Then
                        PrintText(e, "PERSONAL INCOME NOT RECIEVED", 5, t, True)
                        subtot = debPer
                        tot = tot + subtot
                        Gtot = Gtot + subtot
                        temptot = debPer
                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            PrintText(e, Format(temptot, "currency"), 450, t, False)
                        Else
                            PrintText(e, Format(temptot, "currency"), 540, t, False)
                        End If
                        t = t + 15
                    End If

                    If credPer <> 0 Then
                        PrintText(e, "PERSONAL EXPENSES NOT PAID", 5, t, True)
                        subtot = subtot - credPer
                        Gtot = Gtot - credPer
                        tot = tot - credPer
                        temptot = credPer

                        If temptot < 0 Then
                            temptot = temptot - (temptot * 2)
                            PrintText(e, Format(temptot, "currency"), 540, t, False)
                        Else
                            PrintText(e, Format(temptot, "currency"), 450, t, False)
                        End If

                        PrintText(e, Format(subtot, "currency"), 640, t, False)
                        t = t + 15
                    End If

                End If

                J = 26
            End If
            ' TOTAL AFTER PERSONAL ends with Gtot covering every section. The fonts are then reset
            ' to plain 8 point for the closing rules.
            If J = 26 Then


                printline(e, 0, t, 640, t)
                PFontSize = 10
                PFontBold = True
                t = t + 5
                PrintText(e, "TOTAL AFTER PERSONAL", 5, t, True)
                PFontSize = 8
                PrintText(e, Format(tot, "currency"), 640, t, False)
                PrintText(e, Format(Gtot, "currency"), 760, t, False)
                tot = 0
                J = 27
                PFontSize = 8
                PFontBold = False
                PFontItalic = False
            End If
            ' Step 27 draws the final double rule, and J stays at 27 afterwards.
            If J = 27 Then

                t = t + 18
                PDrawWidth = 1.5
                printline(e, 0, t, 765, t)
                t = t + 6
                printline(e, 0, t, 765, t)
                PDrawWidth = 0.5
            End If
        End If

        ' Reaching this line means the report finished on this page. pageNum is cleared and
        ' control falls into pla, which then skips the continuation notice.
        pageNum = 0

' pla is reached both after a page break and after finishing. It rules the table from the heading
' line at y 97 down to the current t: a width of 1 for the outer edges at x 0 and 765, and 0.5 for
' the dividers at 215, 360, 450, 540 and 640.
pla:

        PDrawWidth = 1
        printline(e, 0, 97, 0, t)
        PDrawWidth = 0.5
        printline(e, 215, 97, 215, t)
        printline(e, 360, 97, 360, t)
        printline(e, 450, 97, 450, t)
        printline(e, 540, 97, 540, t)
        printline(e, 640, 97, 640, t)

        PDrawWidth = 1
        printline(e, 765, 97, 765, t)

        ' A positive pageNum means the page ended early. The table is closed with a bottom rule
        ' and the notice is printed 10 units lower.
        If pageNum > 0 Then
            printline(e, 0, t, 765, t)
            t = t + 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, t, True)
        End If

        ' Exit Sub keeps the normal path from running on into the error handler.
        Exit Sub

err0:
        ' The error number and description are shown, and pageNum is cleared so that no
        ' continuation is signalled for this page.
        MsgBox(" Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
        Exit Sub

    End Sub

#End Region


End Class
End Namespace
