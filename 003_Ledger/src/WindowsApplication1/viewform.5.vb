' Draws one page of a Business Activity Statement onto a print event's graphics: a dated header,
' then GST, PAYG wages, PAYG income and fringe benefits detail sections, then a summary of payable
' and claimable totals. The setup flags stored for endmonth choose which sections appear. The
' amounts come from form-level fields (the G, W, T and F codes, a1C to a1F and D7), so these must
' hold this period's figures before basform runs. The running totals postot, negtot, Gtot, temptot
' and subtot are also form-level, and the values the detail sections leave in them are what the
' summary prints.
Imports RareFind.DigitalDocumentCreation

Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Sub basform(ByVal e)
        ' Any runtime error in the routine, such as the zero-rate division below, skips the rest
        ' of the page and goes to the message at the end.
        On Error GoTo Err_Handler
        ' Column position for Printcode: 10 is the left (payable) column and 470 the right
        ' (claimable) one, reached by adding 460.
        Dim x1 As Integer
        ' Vertical print cursor. Each block adds its own height to it, so the sections stack in
        ' the order they are printed.
        Dim x2 As Integer
        Dim tempval As Decimal
        ' This is the divisor that turns a GST-inclusive total into its GST part. At a 10% rate it
        ' is 110 / 10 = 11, so 1100 gives 100. Only the GST section uses it. When GST is reported,
        ' a zero or blank rate makes this line fail, and control jumps to Err_Handler before
        ' anything is printed.
        If basSetup0(endmonth).BasTic0 = "1" Then
            tempval = (100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)
        End If
        postot = 0
        negtot = 0
        Gtot = 0

        Rub = "Business Activity Statement from  "
        ' Str of a number puts a sign space in front, and Trim removes it so the Mid positions
        ' below count from the first digit.
        a = Trim(Str(StartDateNum))
        b = Trim(Str(EndDateNum))
        ' Digits 5–6 are taken as the month and digits 1–4 as the year, so a number laid out year,
        ' month, day prints as month-year.
        Rub = Rub & Mid(a, 5, 2) & "-" & Mid(a, 1, 4) & " to " & Mid(b, 5, 2) & "-" & Mid(b, 1, 4)


        PrintTopBox((e), Rub, 0)
        x1 = 10
        ' The first section starts at 70, below the box that PrintTopBox draws.
        x2 = 70


        If basSetup0(endmonth).BasTic0 = "1" Then
            PFontName = "times new roman"
            PFontBold = True
            PFontItalic = True
            PFontSize = 11
            PrintText(e, "GST Calculation", 330, x2, True)
            x2 = x2 + 15
            PrintText(e, "Payable on Income", 95, x2, True)
            PrintText(e, "Claimable on Expenses", 530, x2, True)

            ' A non-zero pre-set amount replaces the whole G-code calculation. A non-negative G21
            ' becomes the payable figure, and the magnitude of a negative G21 becomes the
            ' claimable figure.
            If Val(basSetup0(endmonth).G21amount0) <> 0 Then
                x2 = x2 + 15
                PFontBold = False
                Printcode(e, "Pre-set GST Payable", "by ATO option 3.", "G21", x1, x2, G21)
                subtot = 0
                If Int(G21) < 0 Then
                    ' Int rounds toward negative infinity, so the value is made positive with Abs
                    ' first. An amount of -250.7 gives 250, not 251.
                    subtot = Int(Math.Abs(G21))
                Else
                    temptot = Int(G21)
                End If
                postot = Int(temptot)
                negtot = Int(subtot)

            Else
                x2 = x2 + 4
                PFontBold = True
                PFontSize = 8
                PrintText(e, "G1, G11, G10 Totals are with GST! ", 300, x2, True)
                PFontBold = False
                ' Under accrual the printed lines reconcile back to G1. With G1 = 1000, notincdTot
                ' = 200 and incdTot = 300, the current line shows 900, and 900 - 200 + 300 = 1000.
                ' The expense side works the same way with the ex* totals.
                If AllSetup0.gstaccrual0 = "1" Then
                    x2 = x2 + 21
                    x1 = 10
                    Printcode(e, "Total G1 Income in", "current transactions", " ", x1, x2, (G1 + notincdTot) - incdTot)
                    x1 = x1 + 460
                    Printcode(e, "Total G10, G11 Expenses", "in current transactions", " ", x1, x2, (G10 + exnotincdTot) - exincdTot)
                    x2 = x2 + 30
                    x1 = 10
                    Printcode(e, "Total G1 not included", "From last accrual period", "-", x1, x2, notincdTot)
                    x1 = x1 + 460
                    Printcode(e, "Total G10, G11 not included", "From last accrual period", "-", x1, x2, exnotincdTot)
                    x2 = x2 + 30
                    x1 = 10
                    Printcode(e, "Total G1 Debtors", "in accrual period", "+", x1, x2, incdTot)
                    x1 = x1 + 460
                    Printcode(e, "Total G10, G11 Creditors", "in accrual period", "+", x1, x2, exincdTot)
                    ' Draws the rule and then moves back up 14, so the +21 that follows leaves a
                    ' net gap of 34 below the rule.
                    x2 = x2 + 27 : PrintLine(e, 0, x2, 765, x2) : x2 = x2 - 14
                End If
                x2 = x2 + 21
                x1 = 10
                Printcode(e, "Total Sales & Income", "& Other supplies.", "G1", x1, x2, G1)
                x1 = x1 + 460
                Printcode(e, "Capitial Acquisitions", "of equipment ect.", "G10", x1, x2, G10)
                x2 = x2 + 30
                x1 = 10
                Printcode(e, "Exports out", "of Country.", "G2", x1, x2, G2)
                x1 = x1 + 460
                Printcode(e, "Purchases of stock", "and business expenses.", "G11", x1, x2, G11)
                x2 = x2 + 30
                x1 = 10
                Printcode(e, "Income GST exempt", "OR part GST.", "G3", x1, x2, G3)
                x1 = x1 + 460
                Printcode(e, "Purchases GST free", "(Bank fees, Loan repay/interest)", "G13", x1, x2, G13)
                x2 = x2 + 30
                x1 = 10
                Printcode(e, "Income GST free", "(Shares, Rents)", "G4", x1, x2, G4)
                x1 = x1 + 460
                Printcode(e, "Purchases GST exempt", "OR part GST.", "G14", x1, x2, G14)
                x2 = x2 + 30
                x1 = 10

                ' The explanatory note about pure-GST codes is boxed into the left column only
                ' when an adjustment code has a value. The same test below decides whether the G7
                ' and G18 row is printed.
                If G7 <> 0 Or G18 <> 0 Then
                    PFontBold = False
                    PFontItalic = True
                    PFontSize = 8
                    PFontName = "times new roman"
                    PDrawWidth = 0.2
                    PrintRectangle(e, 0, x2 - 2, 385, 26, 0, 0)
                    PDrawWidth = 0.5
                    PrintText(e, "G-Codes set to 'GST' Being pure GST will be multiplied by " & tempval.ToString, 10, x2, True)
                    PrintText(e, "and added to G7 if its an Income  OR  G18 if its an Expense.", 10, x2 + 10, True)

                End If
                x1 = x1 + 460
                Printcode(e, "Personal use OR", "Non business use.", "G15", x1, x2, G15)

                If G7 <> 0 Or G18 <> 0 Then

                    x2 = x2 + 30
                    x1 = 10
                    Printcode(e, "Adjustments - Pure GST", "amounts may be x " & tempval.ToString, "G7", x1, x2, G7)
                    x1 = x1 + 460
                    Printcode(e, "Adjustments - Pure GST", "amounts may be x " & tempval.ToString, "G18", x1, x2, G18)
                End If
                ' G8 is taxable income: G1 + G7 - (G2 + G3 + G4), with each part floored by Int
                ' before it is added. G19 on the next line applies the same pattern to the expense
                ' codes.
                temptot = Int(G1) + Int(G7) - (Int(G2) + Int(G3) + Int(G4))
                subtot = Int(G10) + Int(G11) + Int(G18) - (Int(G13) + Int(G14) + Int(G15))
                x2 = x2 + 30
                x1 = 10
                Printcode(e, "Total Taxable Income", "G1+G7-(G2+G3+G4)", "G8", x1, x2, temptot)
                x1 = x1 + 460
                Printcode(e, "Total Taxable Expenses", "G10+G11+G18-(G13+G14+G15)", "G19", x1, x2, subtot)

                ' Turns the GST-inclusive totals into their GST part. Int floors, so 1105 / 11 =
                ' 100.45 gives 100, and -1105 / 11 = -100.45 gives -101.
                postot = Int(temptot / tempval)
                negtot = Int(subtot / tempval)

            End If
            x2 = x2 + 40
            x1 = 10
            PFontBold = True
            ' Whichever branch ran, postot and negtot now hold G9 and G20, and the summary repeats
            ' them as 1A and 1B.
            Printcode(e, "Payable GST on Sales", "OR Set Instalment.", "G9", x1, x2, postot)
            x1 = x1 + 460
            PFontBold = True
            Printcode(e, "Claimable GST on Purchases", "OR Set Instalment.", "G20", x1, x2, negtot)
            PFontSize = 9
            x2 = x2 + 15
            PFontBold = True
            PrintText(e, "Total transfered to 1A", 295, x2 + 12, False)
            PrintText(e, "Total transfered to 1B", 755, x2 + 12, False)
            x2 = x2 + 35
            PDrawWidth = 1 : PrintLine(e, 0, x2, 765, x2)
            PDrawWidth = 0.5
            x2 = x2 + 10
        End If
        temptot = 0
        subtot = 0
        W5 = W2 + W3 + W4
        If basSetup0(endmonth).WagesTic0 = "1" And W1 + W5 <> 0 Then
            PFontName = "times new roman"
            PFontBold = True
            PFontItalic = True
            PFontSize = 11
            PrintText(e, "PAYG For Employee Wages", 300, x2, True)
            x2 = x2 + 25
            PFontBold = False
            x1 = 10
            Printcode(e, "Gross salary / wages", "and other payments", "W1", x1, x2, W1)
            x1 = x1 + 460
            Printcode(e, "Other amouts withheld", "not in W2 and W4", "W3", x1, x2, W3)
            x2 = x2 + 30
            x1 = 10
            Printcode(e, "Wages Tax withheld", "from payments in W1.", "W2", x1, x2, W2)
            x1 = x1 + 460
            Printcode(e, "Tax withheld from Invoices", "with no ABN", "W4", x1, x2, W4)
            x2 = x2 + 30
            x1 = 10
            PFontBold = True
            Printcode(e, "Total Withheld Payable", "on fields W2+W3+W4.", "W5", x1, x2, W5)
            PFontSize = 9
            x2 = x2 + 15
            PFontBold = True
            PrintText(e, "Total transfered to 4", 295, x2 + 12, False)

            x2 = x2 + 35
            PDrawWidth = 1
            PrintLine(e, 0, x2, 765, x2)
            PDrawWidth = 0.5
            x2 = x2 + 10
        End If


        If basSetup0(endmonth).T1orT7Tic0 = "1" Then
            ' A non-zero pre-set T7 takes priority. Otherwise the instalment is worked out from T1
            ' and the T2 rate, and only when T2 is non-zero.
            If Val(basSetup0(endmonth).T7amount0) <> 0 Then

                PFontName = "times new roman"
                PFontBold = True
                PFontItalic = True
                PFontSize = 11
                PrintText(e, "PAYG Tax On Income", 320, x2, True)
                x2 = x2 + 25
                PFontBold = False
                x1 = 10
                Printcode(e, "Pre-set PAYG instalment", "set by ATO.", "T7", x1, x2, T7)
                subtot = Int(T7)
                PFontSize = 9
                x2 = x2 + 15
                PFontBold = True
                ' The sign chooses the label: a negative instalment goes to the claimable 5B, and
                ' zero or positive goes to 5A.
                If subtot < 0 Then
                    PrintText(e, "Total transfered to 5B", 295, x2 + 12, False)
                Else
                    PrintText(e, "Total transfered to 5A", 295, x2 + 12, False)
                End If
                x2 = x2 + 35
                PDrawWidth = 1
                PrintLine(e, 0, x2, 765, x2)
                PDrawWidth = 0.5
                x2 = x2 + 10
            Else
                If T2 <> 0 Then
                    PFontName = "times new roman"
                    PFontBold = True
                    PFontItalic = True
                    PFontSize = 11
                    PrintText(e, "PAYG Tax On Income", 320, x2, True)
                    x2 = x2 + 25
                    PFontBold = False
                    x1 = 10
                    Printcode(e, "Total Income Less GST", "(Taxable Income)", "T1", x1, x2, T1)
                    x1 = x1 + 460
                    PFontSize = 8
                    PFontName = "times new roman"
                    PrintText(e, "Pre-set Tax Rate by ATO", x1 + 115, x2, False)
                    x2 = x2 + 10
                    PrintText(e, "Percentage is shown %", x1 + 115, x2, False)
                    PFontSize = 12
                    ' The cursor is nudged up and down around the T2 label and box so that the
                    ' label, box and percentage line up with the two caption lines above.
                    x2 = x2 - 7
                    PFontName = "Arial"
                    PFontBold = True
                    PrintText(e, "T2", x1 + 155, x2, False)
                    x2 = x2 - 1
                    PrintRectangle(e, x1 + 160, x2, 120, 20, 0, 0)
                    x2 = x2 + 1
                    PFontBold = False
                    PrintText(e, Str(T2) & "%", x1 + 280, x2, False)


                    x2 = x2 + 30
                    x1 = 10
                    PFontBold = True
                    ' With T1 = 12345 and T2 = 4, 12345 × 0.04 = 493.8, which Int floors to 493.
                    subtot = Int(T1 * (T2 / 100))
                    Printcode(e, "Total Income Tax PAYG", " Amount= T1x(T2/100)", "T11", x1, x2, subtot)
                    PFontSize = 9
                    x2 = x2 + 15
                    PFontBold = True
                    If subtot < 0 Then
                        PrintText(e, "Total transfered to 5B", 295, x2 + 12, False)
                    Else
                        PrintText(e, "Total transfered to 5A", 295, x2 + 12, False)
                    End If
                    x2 = x2 + 35
                    PDrawWidth = 1
                    PrintLine(e, 0, x2, 765, x2)
                    PDrawWidth = 0.5
                    x2 = x2 + 10
                End If
            End If
        End If

        If basSetup0(endmonth).FBTTic0 = "1" Then
            If Val(basSetup0(endmonth).F1amount0) <> 0 Then
                PFontName = "times new roman"
                PFontBold = True
                PFontItalic = True
                PFontSize = 11
                PrintText(e, "Fringe Benefits Tax", 320, x2, True)
                x2 = x2 + 25
                PFontBold = False
                x1 = 10
                Printcode(e, "Pre-set FBT instalment", "set by ATO.", "F1", x1, x2, F1)
                PFontSize = 9
                x2 = x2 + 15
                PFontBold = True
                If F1 < 0 Then
                    PrintText(e, "Total transfered to 6B", 295, x2 + 12, False)
                Else
                    PrintText(e, "Total transfered to 6A", 295, x2 + 12, False)
                End If
                x2 = x2 + 35
                PDrawWidth = 1
                PrintLine(e, 0, x2, 765, x2)
                PDrawWidth = 0.5
                x2 = x2 + 10
            End If
        End If

        PFontName = "times new roman"
        PFontBold = True
        PFontItalic = True
        PFontSize = 11
        PrintText(e, "Business Activity Statement Summary", 270, x2, True)
        x2 = x2 + 15
        PrintText(e, "Payable Tax Amounts", 95, x2, True)
        PrintText(e, "Claimable Tax Amounts", 530, x2, True)
        If basSetup0(endmonth).BasTic0 = "1" Then
            x2 = x2 + 25
            x1 = 10
            Printcode(e, "Payable GST on Sales", "OR Set Instalment.", "1A", x1, x2, postot)
            x1 = x1 + 460
            Printcode(e, "Claimable GST on Purchases", "OR Set Instalment.", "1B", x1, x2, negtot)
        End If
        ' Wine and luxury car taxes are added to the payable and claimable totals, and Gtot is
        ' refreshed so that it stays equal to postot - negtot.
        If a1C <> 0 Or a1D <> 0 Then
            x2 = x2 + 30
            x1 = 10
            Printcode(e, "Wine equalisation", "tax payable.", "1C", x1, x2, a1C)
            x1 = x1 + 460
            Printcode(e, "Wine equalisation", "tax Claimable.", "1D", x1, x2, a1D)
            postot = postot + Int(a1C) : negtot = negtot + Int(a1D)
            Gtot = Int(postot) - Int(negtot)
        End If
        If a1E <> 0 Or a1F <> 0 Then
            x2 = x2 + 30
            x1 = 10
            Printcode(e, "Luxury car", "tax payable.", "1E", x1, x2, a1E)
            x1 = x1 + 460
            Printcode(e, "Luxury car", "tax Claimable.", "1F", x1, x2, a1F)
            postot = postot + Int(a1E) : negtot = negtot + Int(a1F)
            Gtot = Int(postot) - Int(negtot)
        End If
        If a1C <> 0 Or a1D <> 0 Or a1E <> 0 Or a1F <> 0 Then
            x2 = x2 + 30
            x1 = 10
            PFontBold = True
            Printcode(e, "Total tax payable", "on sales.", "2A", x1, x2, postot)
            x1 = x1 + 460
            PFontBold = True
            Printcode(e, "Total tax claimable", "on Purchases.", "2B", x1, x2, negtot)
        End If
        If basSetup0(endmonth).BasTic0 = "1" Then
            x2 = x2 + 30
            x1 = 10
            x1 = x1 + 160
            PFontBold = True
            ' Recomputed so that SUB TOTAL is payable minus claimable. For example, 1A = 500 and
            ' 1B = 200 give 300.
            Gtot = Int(postot) - Int(negtot)
            Printcode(e, "SUB TOTAL", " ", "3", x1, x2, Gtot)
        End If

        If basSetup0(endmonth).WagesTic0 = "1" Then
            x2 = x2 + 30
            x1 = 10
            PFontBold = True
            ' Withheld tax is always payable, so W5 is added to both the payable total and the
            ' net. With the previous example and W5 = 150, 8A becomes 650 and the net becomes 450.
            Printcode(e, "PAYG Withholded Tax", "payable from wages.", "4", x1, x2, W5)
            postot = postot + Int(W5)
            Gtot = Gtot + Int(W5)
        End If
        If basSetup0(endmonth).T1orT7Tic0 = "1" Then
            tax = 0
            tot = 0
            x2 = x2 + 30
            x1 = 10

            PFontBold = True
            ' A negative instalment is refunded. With subtot = -300, 5B shows 300, 300 is added to
            ' negtot, and Gtot falls by 300. This keeps Gtot equal to postot - negtot.
            If subtot < 0 Then
                tax = Math.Abs(subtot)
                Gtot = Gtot + Int(subtot)
                negtot = negtot + Int(Math.Abs(subtot))
            Else
                tot = subtot
                Gtot = Gtot + Int(subtot)
                postot = postot + Int(subtot)
            End If
            Printcode(e, "Income PAYG tax", "instalment", "5A", x1, x2, tot)
            x1 = x1 + 460
            Printcode(e, "Income PAYG tax", "instalment", "5B", x1, x2, tax)

        End If
        If basSetup0(endmonth).FBTTic0 = "1" Then
            tax = 0
            tot = 0
            x2 = x2 + 30
            x1 = 10

            PFontBold = True
            ' FBT follows the same sign split as the income instalment, using F1 directly instead
            ' of subtot.
            If F1 < 0 Then
                tax = Math.Abs(F1)
                Gtot = Gtot + Int(F1)
                negtot = negtot + Int(Math.Abs(F1))
            Else
                tot = F1
                Gtot = Gtot + Int(F1)
                postot = postot + Int(F1)
            End If
            Printcode(e, "Fringe benefits", "tax instalment", "6A", x1, x2, tot)
            x1 = x1 + 460
            Printcode(e, "Fringe benefits", "tax instalment", "6B", x1, x2, tax)

        End If

        ' The fuel rebate is printed only in the claimable column. It adds to the claimable total
        ' and lowers the net.
        If D7 <> 0 Then
            negtot = negtot + D7
            Gtot = Gtot - Int(D7)
            x2 = x2 + 30
            x1 = 10
            x1 = x1 + 460
            PFontBold = True
            Printcode(e, "Fuel Rebate claimable", "", "7D", x1, x2, D7)
        End If
        x2 = x2 + 30
        x1 = 10
        PFontBold = True
        Printcode(e, "Total tax payable", "", "8A", x1, x2, postot)
        x1 = x1 + 460
        PFontBold = True
        Printcode(e, "Total tax claimable", "", "8B", x1, x2, negtot)
        x2 = x2 + 30
        x1 = 10
        x1 = x1 + 160
        PFontBold = True
        ' TAX TOTAL is the net of the floored amounts, that is, 8A minus 8B. A negative result
        ' means more is claimable than payable.
        Printcode(e, "TAX TOTAL", " ", "9", x1, x2, Gtot)

        ' pageNum is reset on both the normal exit and the error path.
        pageNum = 0
        Exit Sub
Err_Handler:
        ' J and the error number and description are shown in a message box. After that the
        ' routine ends without printing anything further.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err().Number) & Err().Description)
        pageNum = 0
    End Sub


End Class
End Namespace
