' Draws one Business Activity Statement page onto the drawing target passed in, using totals and
' setup flags that are already filled in outside this method. Setup flags for the period's end
' month choose which blocks appear: GST, wages withholding, income tax instalment and fringe
' benefits tax, each closed by a rule line, followed by a summary. The shared running totals
' postot, negtot and Gtot are reset here and then added to block by block, so the summary rows
' depend on the blocks printed before them. The y cursor only grows down the page, with x
' switching between a left column at 10 and a right column at 470.
Namespace Ledger
Partial Public Class viewform
    Inherits Form

    ''' <summary>
    ''' Every value is printed through PrintText, Printcode, PrintLine and PrintRectangle with e as
    ''' the target, and each of those calls reads the PFont and PDrawWidth fields set just before
    ''' it, so each block sets its own font before drawing.
    ''' </summary>
    Sub basform(ByVal e As Object)
        ' A runtime error anywhere below, such as a failed conversion, skips the rest of the page
        ' and goes to label 1, which shows a message box instead.
        On Error GoTo 1
        Dim ax As Integer
        Dim bx As Integer
        Dim x As Integer
        Dim y As Integer
        ' Turns a GST-inclusive amount into its GST part when divided into it: a default rate of
        ' 10 gives 110 / 10 = 11. If the rate is zero or not numeric the division gives infinity,
        ' the conversion to Decimal fails and control goes to label 1.
        Dim Gstmulti As Decimal = ((100 + (Val(AllSetup0.taxdefault0))) / Val(AllSetup0.taxdefault0))
        Rub = "Business Activity Statement from  "
        A = Trim(Str(StartDateNum))
        B = Trim(Str(EndDateNum))
        ' Takes characters 5–6 and then 1–4 of each date number, so "12345678" prints as
        ' "56-1234"; A is used again later to build the wages heading.
        Rub = Rub & Mid(A, 5, 2) & "-" & Mid(A, 1, 4) & " to " & Mid(B, 5, 2) & "-" & Mid(B, 1, 4)
        PrintTopBox(e, Rub, 0)
        x = 10
        y = 70
        ' postot, negtot and Gtot are not local, so they must be zeroed here before any block adds
        ' to them; if the GST block is off they stay 0 for the 1A/1B rows.
        postot = 0
        negtot = 0
        Gtot = 0
        If basSetup0(endmonth).BasTic0 = "1" Then
            PFontName = "times new roman"
            PFontBold = True
            PFontItalic = True
            PFontSize = 11
            PrintText(e, "GST Calculation", 330, y, True)
            y = y + 15

            PrintText(e, "Payable on Income", 95, y, True)
            PrintText(e, "Claimable on Expenses", 530, y, True)
            ' A non-zero preset G21 amount replaces the whole G-code calculation, and its sign
            ' alone decides whether it counts as payable or claimable.
            If Val(basSetup0(endmonth).G21amount0) <> 0 Then
                y = y + 15
                PFontBold = False
                Printcode(e, "Pre-set GST Payable", "by ATO option 3.", "G21", x, y, G21)
                temptot = 0
                subtot = 0
                ' Int rounds toward negative infinity before Abs is taken, so -5.5 becomes a
                ' claimable 6, not 5.
                If Int(G21) >= 0 Then temptot = Int(G21) Else subtot = Int(Math.Abs(G21))
                postot = Int(temptot)
                negtot = Int(subtot)
            Else
                y = y + 4
                PFontBold = True
                PFontSize = 8
                PrintText(e, "G1, G11, G10 Totals are with GST! ", 300, y, True)
                PFontBold = False
                ' Accrual mode adds a reconciliation table above the G-codes. Its rows balance:
                ' (G1 + notincdTot - incdTot) - notincdTot + incdTot2 + (incdTot - incdTot2) = G1,
                ' and the expense column works the same way for G10 + G11.
                If AllSetup0.gstaccrual0 = "1" Then
                    y = y + 21
                    x = 10
                    Printcode(e, "All Income with G1 in", "current bas period", " ", x, y, G1 + notincdTot - incdTot)
                    x = x + 460
                    Printcode(e, "All Expenses with G10, G11 ", "in current bas period", " ", x, y, G10 + G11 + exnotincdTot - exincdTot)
                    y = y + 30
                    x = 10
                    Printcode(e, "(Less) G1 because", "not created bas period", "-", x, y, notincdTot)
                    x = x + 460
                    Printcode(e, "(Less) G10, G11 because", "not created bas period", "-", x, y, exnotincdTot)
                    y = y + 30
                    x = 10
                    Printcode(e, "(Add) G1 Debtors, created in", "Period but Not paid ", "+", x, y, incdTot2)
                    x = x + 460
                    Printcode(e, "(Add) G10, G11 Creditors, created in ", "Period, but Not paid ", "+", x, y, exincdTot2)
                    y = y + 30
                    x = 10
                    Printcode(e, "(Add) G1 Debtors, created in", "Period but Paid after period", "+", x, y, incdTot - incdTot2)
                    x = x + 460
                    Printcode(e, "(Add) G10, G11 Creditors, created in ", "Period, but Paid after period", "+", x, y, exincdTot - exincdTot2)
                    y = y + 30
                    x = 10
                    Printcode(e, "(Reportable) Total income in", "G1 in current bas period", "=", x, y, G1)
                    x = x + 460
                    Printcode(e, "(Reportable) Total Expenses in G10, G11 ", "in current bas period", "=", x, y, G10 + G11)
                    y = y + 27
                    PrintLine(e, 0, y, 765, y)
                    ' After the +27 step and the rule line, y moves back 14, so the +21 below
                    ' leaves the first G-code row 34 below the last reconciliation row.
                    y = y - 14
                End If
                y = y + 21
                x = 10
                Printcode(e, "Total Sales & Income", "& Other supplies.", "G1", x, y, G1)
                x = x + 460
                Printcode(e, "Capital Acquisitions", "of equipment ect.", "G10", x, y, G10)
                y = y + 30
                x = 10
                Printcode(e, "Exports out", "of Country.", "G2", x, y, G2)
                x = x + 460
                Printcode(e, "Purchases of stock", "and business expenses.", "G11", x, y, G11)
                y = y + 30
                x = 10
                Printcode(e, "Income GST exempt", "OR part GST.", "G3", x, y, G3)
                x = x + 460
                Printcode(e, "Purchases GST free", "(Bank fees, Loan repay/interest)", "G13", x, y, G13)
                y = y + 30
                x = 10
                Printcode(e, "Income GST free", "(Shares, Rents)", "G4", x, y, G4)
                x = x + 460
                Printcode(e, "Purchases GST exempt", "OR part GST.", "G14", x, y, G14)

                y = y + 30
                x = 10
                ' The explanatory box on the left and G15 on the right share one row, so G15
                ' always prints even when the box is left out.
                If G7 <> 0 Or G18 <> 0 Then
                    PFontBold = False
                    PFontItalic = True
                    PFontSize = 8
                    PFontName = "times new roman"
                    PDrawWidth = 0.2
                    PrintRectangle(e, 0, y - 2, 385, 26, 0, 0)
                    PDrawWidth = 0.5
                    PrintText(e, "G-Codes set to 'GST' Being pure GST will be multiplied by " & Gstmulti.ToString, 10, y, True)
                    PrintText(e, "and added to G7 if its an Income  OR  G18 if its an Expense.", 10, y + 10, True)
                End If
                x = x + 460
                Printcode(e, "Personal use OR", "Non business use.", "G15", x, y, G15)
                If G7 <> 0 Or G18 <> 0 Then
                    y = y + 30
                    x = 10
                    Printcode(e, "Adjustments - Pure GST", "amounts may be x " & Gstmulti.ToString, "G7", x, y, G7)
                    x = x + 460
                    Printcode(e, "Adjustments - Pure GST", "amounts may be x " & Gstmulti.ToString, "G18", x, y, G18)
                End If
                ' Each term is floored with Int before summing, so cents are dropped term by term;
                ' for example G1 = 1100.90 and G7 = 0.90 give 1100 + 0 = 1100.
                temptot = Int(G1) + Int(G7) - (Int(G2) + Int(G3) + Int(G4))
                subtot = Int(G10) + Int(G11) + Int(G18) - (Int(G13) + Int(G14) + Int(G15))
                y = y + 30
                x = 10
                Printcode(e, "Total Taxable Income", "G1+G7-(G2+G3+G4)", "G8", x, y, temptot)
                x = x + 460
                Printcode(e, "Total Taxable Expenses", "G10+G11+G18-(G13+G14+G15)", "G19", x, y, subtot)
                ' Takes the GST part out of each GST-inclusive total, e.g. 1100 / 11 = 100. CInt
                ' rounds halves to even, so 1105 / 11 = 100.45 gives 100.
                postot = CInt(temptot / Gstmulti)
                negtot = CInt(subtot / Gstmulti)
            End If

            y = y + 40
            x = 10
            PFontBold = True
            Printcode(e, "Payable GST on Sales", "OR Set Instalment.", "G9", x, y, postot)
            x = x + 460
            PFontBold = True
            Printcode(e, "Claimable GST on Purchases", "OR Set Instalment.", "G20", x, y, negtot)
            PFontSize = 9
            y = y + 15
            PFontBold = True
            ' These labels point to the 1A and 1B summary rows, which print the same postot and
            ' negtot values again.
            PrintText(e, "Total transferred to 1A", 295, y + 12, False)
            PrintText(e, "Total transferred to 1B", 755, y + 12, False)
            y = y + 35
            PDrawWidth = 1 'TYPES
            PrintLine(e, 0, y, 765, y) 'TYPES
            PDrawWidth = 0.5
            y = y + 10
        End If
        ' subtot is cleared here because the income tax block sets it and the summary's 5A/5B rows
        ' read it. If neither the T7 nor the T2 branch runs, both rows show 0.
        temptot = 0
        subtot = 0
        W5 = W2 + W3 + W4
        ' This detail block needs the flag and a non-zero W1 + W5. Summary row 4 checks only the
        ' flag, so it can print a zero W5 without this block.
        If basSetup0(endmonth).WagesTic0 = "1" And (W1 + W5) <> 0 Then
            PFontName = "times new roman"
            PFontBold = True
            PFontItalic = True
            PFontSize = 11
            ' A positive wagemon narrows the heading to one month, joined with the year taken from
            ' A.
            If wagemon > 0 Then Rub = wagemon.ToString & "-" & Mid(A, 1, 4) & " Only" Else Rub = Mid(A, 5, 2) & "-" & Mid(A, 1, 4) & " to " & Mid(B, 5, 2) & "-" & Mid(B, 1, 4)
            PrintText(e, "PAYG For Employee Wages " & Rub, 200, y, True)
            y = y + 25
            PFontBold = False
            x = 10
            Printcode(e, "Gross salary / wages", "and other payments", "W1", x, y, W1)
            x = x + 460
            Printcode(e, "Other amounts withheld", "not in W2 and W4", "W3", x, y, W3)
            y = y + 30
            x = 10
            Printcode(e, "Wages Tax withheld", "from payments in W1.", "W2", x, y, W2)
            x = x + 460
            Printcode(e, "Tax withheld from Invoices", "with no ABN", "W4", x, y, W4)
            y = y + 30
            x = 10
            PFontBold = True
            Printcode(e, "Total Withheld Payable", "on fields W2+W3+W4.", "W5", x, y, W5)
            PFontSize = 9
            y = y + 15
            PFontBold = True
            PrintText(e, "Total transferred to 4", 295, y + 12, False)
            y = y + 35
            PDrawWidth = 1 'TYPES
            PrintLine(e, 0, y, 765, y) 'TYPES
            PDrawWidth = 0.5
            y = y + 10
        End If

        If basSetup0(endmonth).T1orT7Tic0 = "1" Then
            ' A non-zero preset T7 amount takes priority; the T1 × T2 calculation runs only when
            ' no preset is set and T2 is non-zero.
            If Val(basSetup0(endmonth).T7amount0) <> 0 Then
                PFontName = "times new roman"
                PFontBold = True
                PFontItalic = True
                PFontSize = 11
                PrintText(e, "PAYG Tax On Income", 320, y, True)
                y = y + 25
                PFontBold = False
                Printcode(e, "Pre-set PAYG instalment", "set by ATO.", "T7", x, y, T7)
                subtot = Int(T7)
                PFontSize = 9
                y = y + 15
                PFontBold = True
                ' The sign decides the label only; the summary repeats the same test to place the
                ' amount under 5A or 5B.
                If subtot >= 0 Then
                    PrintText(e, "Total transferred to 5A", 295, y + 12, False)
                Else
                    PrintText(e, "Total transferred to 5B", 295, y + 12, False)
                End If
                y = y + 35
                PDrawWidth = 1 'TYPES
                PrintLine(e, 0, y, 765, y) 'TYPES
                PDrawWidth = 0.5
                y = y + 10
            ElseIf T2 <> 0 Then
                PFontName = "times new roman"
                PFontBold = True
                PFontItalic = True
                PFontSize = 11
                PrintText(e, "PAYG Tax On Income", 320, y, True)
                y = y + 25
                PFontBold = False
                x = 10
                Printcode(e, "Total Income Less GST", "(Taxable Income)", "T1", x, y, T1)
                x = x + 460
                PFontSize = 8
                PFontName = "times new roman"
                PrintText(e, "Pre-set Tax Rate by ATO", x + 115, y, False)
                y = y + 10
                PrintText(e, "Percentage is shown %", x + 115, y, False)
                PFontSize = 12
                y = y - 7
                PFontName = "Arial"
                PFontBold = True
                PrintText(e, "T2", x + 155, y, False)
                ' y is moved up one point to draw the T2 box and then restored, so the next rows
                ' are not shifted.
                y = y - 1 : PrintRectangle(e, x + 160, y, 120, 20, 0, 0) : y = y + 1
                PFontBold = False
                PrintText(e, Str(T2) & "%", x + 280, y, False)
                y = y + 30
                x = 10
                PFontBold = True
                ' The rate is a percentage: T1 = 50000 and T2 = 4 give Int(50000 × 0.04) = 2000.
                ' Int floors, so a negative product moves away from zero.
                subtot = Int(T1 * (T2 / 100))
                Printcode(e, "Total Income Tax PAYG", " Amount= T1x(T2/100)", "T11", x, y, subtot)
                PFontSize = 9
                y = y + 15
                PFontBold = True
                If subtot >= 0 Then
                    PrintText(e, "Total transferred to 5A", 295, y + 12, False)
                Else
                    PrintText(e, "Total transferred to 5B", 295, y + 12, False)
                End If
                y = y + 35
                PDrawWidth = 1 'TYPES
                PrintLine(e, 0, y, 765, y) 'TYPES
                PDrawWidth = 0.5
                y = y + 10
            End If
        End If

        If basSetup0(endmonth).FBTTic0 = "1" Then
            If Val(basSetup0(endmonth).F1amount0) <> 0 Then
                PFontName = "times new roman"
                PFontBold = True
                PFontItalic = True
                PFontSize = 11
                PrintText(e, "Fringe Benefits Tax", 320, y, True)
                y = y + 25
                PFontBold = False
                Printcode(e, "Pre-set FBT instalment", "set by ATO.", "F1", x, y, F1)
                PFontSize = 9
                y = y + 15
                PFontBold = True
                ' A negative F1 is treated as a refund and labelled 6B, matching the split made in
                ' the summary.
                If F1 >= 0 Then
                    PrintText(e, "Total transferred to 6A", 295, y + 12, False)
                Else
                    PrintText(e, "Total transferred to 6B", 295, y + 12, False)
                End If
                y = y + 35
                PDrawWidth = 1 'TYPES
                PrintLine(e, 0, y, 765, y) 'TYPES
                PDrawWidth = 0.5
                y = y + 10
            End If
        End If

        PFontName = "times new roman"
        PFontBold = True
        PFontItalic = True
        PFontSize = 11
        PrintText(e, "Business Activity Statement Summary", 270, y, True)
        y = y + 15
        PrintText(e, "Payable Tax Amounts", 95, y, True)
        PrintText(e, "Claimable Tax Amounts", 530, y, True)

        ' 1A and 1B reuse the GST block's postot and negtot unchanged; the rows below keep adding
        ' to those same totals.
        If basSetup0(endmonth).BasTic0 = "1" Then
            y = y + 25
            x = 10
            Printcode(e, "Payable GST on Sales", "OR Set Instalment.", "1A", x, y, postot)
            x = x + 460
            Printcode(e, "Claimable GST on Purchases", "OR Set Instalment.", "1B", x, y, negtot)
        End If
        If a1C <> 0 Or a1D <> 0 Then
            y = y + 30
            x = 10
            Printcode(e, "Wine equalisation", "tax payable.", "1C", x, y, a1C)
            x = x + 460
            Printcode(e, "Wine equalisation", "tax Claimable.", "1D", x, y, a1D)
            ' Wine tax is added into the GST totals, so 2A/2B and later 8A/8B include it. Gtot is
            ' worked out here and again after the luxury car rows so it stays current.
            postot = postot + (Int(a1C))
            negtot = negtot + (Int(a1D))
            Gtot = Int(postot) - Int(negtot)
        End If
        If a1E <> 0 Or a1F <> 0 Then
            y = y + 30
            x = 10
            Printcode(e, "Luxury car", "tax payable.", "1E", x, y, a1E)
            x = x + 460
            Printcode(e, "Luxury car", "tax Claimable.", "1F", x, y, a1F)
            postot = postot + (Int(a1E))
            negtot = negtot + Int(a1F)
            Gtot = Int(postot) - Int(negtot)
        End If
        ' 2A/2B only print when some wine or luxury car amount exists; otherwise they would repeat
        ' 1A/1B.
        If a1C <> 0 Or a1D <> 0 Or a1E <> 0 Or a1F <> 0 Then
            y = y + 30
            x = 10
            PFontBold = True
            Printcode(e, "Total tax payable", "on sales.", "2A", x, y, postot)
            x = x + 460
            PFontBold = True
            Printcode(e, "Total tax claimable", "on Purchases.", "2B", x, y, negtot)
        End If
        If basSetup0(endmonth).BasTic0 = "1" Then
            y = y + 30
            x = 10
            x = x + 160
            PFontBold = True
            ' Row 3 is recalculated from the totals so far, e.g. postot 500 and negtot 200 give
            ' 300. When the GST block is off, Gtot keeps whatever the 1C–1F rows last set, or 0.
            Gtot = Int(postot) - Int(negtot)
            Printcode(e, "SUB TOTAL", " ", "3", x, y, Gtot)
        End If
        If basSetup0(endmonth).WagesTic0 = "1" Then
            y = y + 30
            x = 10
            PFontBold = True
            Printcode(e, "PAYG With holded Tax", "payable from wages.", "4", x, y, W5)
            ' Withheld wages are always payable, so W5 raises both the payable total and the net
            ' total.
            postot = postot + Int(W5)
            Gtot = Gtot + Int(W5)
        End If
        If basSetup0(endmonth).T1orT7Tic0 = "1" Then
            tax = 0
            tot = 0
            y = y + 30
            x = 10
            PFontBold = True
            ' subtot comes from the income tax block: a positive value goes to 5A and payable, a
            ' negative one to 5B and claimable. Gtot adds the signed value either way.
            If subtot >= 0 Then
                tot = subtot
                Gtot = Gtot + Int(subtot)
                postot = postot + Int(subtot)
            Else
                tax = Math.Abs(subtot)
                Gtot = Gtot + Int(subtot)
                negtot = negtot + Int(Math.Abs(subtot))
            End If
            Printcode(e, "Income PAYG tax", "instalment", "5A", x, y, tot)
            x = x + 460
            Printcode(e, "Income PAYG tax", "instalment", "5B", x, y, tax)
        End If
        If basSetup0(endmonth).FBTTic0 = "1" Then
            tax = 0
            tot = 0
            y = y + 30
            x = 10
            PFontBold = True
            ' Same split as for income tax: tot feeds 6A and tax feeds 6B, and both are zeroed
            ' first so the unused side prints 0.
            If F1 >= 0 Then
                tot = F1
                Gtot = Gtot + Int(F1)
                postot = postot + Int(F1)
            Else
                tax = Math.Abs(F1)
                Gtot = Gtot + Int(F1)
                negtot = negtot + Int(Math.Abs(F1))
            End If
            Printcode(e, "Fringe benefits", "tax instalment", "6A", x, y, tot)
            x = x + 460
            Printcode(e, "Fringe benefits", "tax instalment", "6B", x, y, tax)
        End If
        If D7 <> 0 Then
            ' The fuel rebate is added to the claimable total without Int flooring, unlike the
            ' other amounts, while Gtot subtracts the floored value.
            negtot = negtot + D7
            Gtot = Gtot - Int(D7)
            y = y + 30
            x = 10
            x = x + 460
            PFontBold = True
            Printcode(e, "Fuel Rebate claimable", "", "7D", x, y, D7)
        End If

        y = y + 30
        x = 10
        PFontBold = True
        Printcode(e, "Total tax payable", "", "8A", x, y, postot)
        x = x + 460
        PFontBold = True
        Printcode(e, "Total tax claimable", "", "8B", x, y, negtot)
        y = y + 30
        x = 10
        x = x + 160
        PFontBold = True
        ' Gtot is the net figure, payable minus claimable, built up through every block above. A
        ' positive value means tax is owed.
        Printcode(e, "TAX TOTAL", " ", "9", x, y, Gtot)
        ' pageNum is set to 0 on the normal exit and on the error path, so it ends up the same
        ' either way.
        pageNum = 0
        Exit Sub
1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
    ' End of viewform
End Class
End Namespace
