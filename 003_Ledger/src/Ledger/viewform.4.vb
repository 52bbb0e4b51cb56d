' Draws one Business Activity Statement page onto the surface passed as e, building it top to
' bottom as a GST section, a PAYG wages section, a PAYG income tax section, a fringe benefits tax
' section and a closing summary. Each section is drawn only when its flag in basSetup0(endmonth)
' equals "1". W is the x position (10 for the left column, 470 for the right) and Z is a running y
' cursor that every row moves down, so the order of the drawing calls fixes the layout. The
' running totals postot, negtot, Gtot and subtot are declared outside this method and carry values
' from the sections into the summary, so the sections must run in this order. Any runtime error
' jumps to catcher, which shows a message and stops drawing.
Imports System.Runtime.InteropServices.ComTypes
Imports System.ComponentModel.Design
Imports System.Windows
Imports System.Math
Imports RareFind.DigitalDocumentCreation

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the print surface untyped and passes it unchanged to PrintTopBox, PrintText,
    ''' Printcode, PrintLine and PrintRectangle, which do the actual drawing using the PFont and
    ''' PDrawWidth settings in force at each call.
    ''' </summary>
    Public Sub basform(ByVal e)

        Dim W, Z As Integer
        Dim GSTSPLIT As Decimal
        Dim Txt As String
        ' From here on, any runtime error skips the rest of the page and goes to catcher, so a
        ' page can be left half drawn.
        On Error GoTo catcher

        ' With a rate of 10 this is 110 / 10 = 11, so a GST-inclusive total divided by it gives
        ' the GST part (1100 / 11 = 100). A zero rate leaves it at 0, and no GST is worked out.
        If Val(AllSetup0.taxdefault0) <> 0 Then GSTSPLIT = (100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)

        ' Characters 5 and 6 of the trimmed start and end numbers are used as the month and
        ' characters 1 to 4 as the year, giving a "MM-YYYY to MM-YYYY" heading. Trim removes the
        ' leading space that Str$ puts before a positive number.
        Rub = "Business Activity Statement from  "
        A = Trim(Str$(StartDateNum))
        B = Trim(Str$(EndDateNum))

        Rub = Rub + Mid$(A, 5, 2) + "-" + Mid$(A, 1, 4) + " to " + Mid$(B, 5, 2) + "-" + Mid$(B, 1, 4)

        ' After the header box the cursor starts at Z = 70, and each label and amount pair begins
        ' at W = 10.
        PrintTopBox(e, Rub, 0)
        W = 10
        Z = 70
        ' These totals are reset on every call because they are not local and would otherwise keep
        ' values from the previous page.
        postot = 0
        negtot = 0
        Gtot = 0

        If basSetup0(endmonth).BasTic0 = "1" Then
            PFontName = "times new roman"
            PFontBold = True
            PFontItalic = True
            PFontSize = 11
            Txt = "GST Calculation"
            PrintText(e, Txt, 330, Z, True)
            Z = Z + 15
            Txt = "Payable on Income"

            PrintText(e, Txt, 95, Z, True)
            Txt = "Claimable on Expenses"
            PrintText(e, Txt, 530, Z, True)

            ' A non-zero pre-set G21 replaces the whole G-code calculation. A positive G21 goes to
            ' the payable side and a negative one to the claimable side as a positive figure. For
            ' example, G21 = -250 gives negtot 250 and postot 0, while G21 = 250 gives postot 250.
            If Val(basSetup0(endmonth).G21amount0) <> 0 Then
                Z = Z + 15
                PFontBold = False
                Printcode(e, "Pre-set GST Payable", "by ATO option 3.", "G21", W, Z, G21)
                temptot = 0
                subtot = 0
                If Int(G21) < 0 Then
                    subtot = Int(Abs(G21))
                Else
                    temptot = Int(G21)
                End If
                postot = Int(temptot)
                negtot = Int(subtot)

            Else

                Z = Z + 4
                PFontBold = True
                PFontSize = 8
                Txt = "G1, G11, G10 Totals are with GST! "
                PrintText(e, Txt, 300, Z, True)
                PFontBold = False

                ' For accrual GST these rows reconcile to G1. The starting figure G1 + notincdTot
                ' - incdTot, less notincdTot, plus incdTot2, plus (incdTot - incdTot2), comes back
                ' to G1. The expense column reconciles the same way to G10 + G11.
                If AllSetup0.gstaccrual0 = "1" Then
                    Z = Z + 21
                    W = 10
                    Printcode(e, "All Income with G1 in", "current bas period", " ", W, Z, G1 + notincdTot - incdTot)
                    W = W + 460
                    Printcode(e, "All Expenses with G10, G11 ", "in current bas period", " ", W, Z, G10 + G11 + exnotincdTot - exincdTot)
                    Z = Z + 30
                    W = 10
                    Printcode(e, "(Less) G1 because", "not created bas period", "-", W, Z, notincdTot)
                    W = W + 460
                    Printcode(e, "(Less) G10, G11 because", "not created bas period", "-", W, Z, exnotincdTot)
                    Z = Z + 30
                    W = 10
                    Printcode(e, "(Add) G1 Debtors, created in", "Period but Not paid ", "+", W, Z, incdTot2)
                    W = W + 460
                    Printcode(e, "(Add) G10, G11 Creditors, created in ", "Period, but Not paid ", "+", W, Z, exincdTot2)
                    Z = Z + 30
                    W = 10
                    Printcode(e, "(Add) G1 Debtors, created in", "Period but Paid after period", "+", W, Z, incdTot - incdTot2)
                    W = W + 460
                    Printcode(e, "(Add) G10, G11 Creditors, created in ", "Period, but Paid after period", "+", W, Z, exincdTot - exincdTot2)

                    Z = Z + 30
                    W = 10
                    Printcode(e, "(Reportable) Total income in", "G1 in current bas period", "=", W, Z, G1)
                    W = W + 460
                    Printcode(e, "(Reportable) Total Expenses in G10, G11 ", "in current bas period", "=", W, Z, G10 + G11)
                    ' The rule is drawn 27 below the last row, then Z steps back 14 and forward
                    ' 21, so the next row sits 34 below the last one, clear of the line.
                    Z = Z + 27
                    PrintLine(e, 0, Z, 765, Z)
                    Z = Z - 14
                End If

                Z = Z + 21
                W = 10
                Printcode(e, "Total Sales & Income", "& Other supplies.", "G1", W, Z, G1)
                W = W + 460
                Printcode(e, "Capital Acquisitions", "of equipment ect.", "G10", W, Z, G10)
                Z = Z + 30
                W = 10
                Printcode(e, "Exports out", "of Country.", "G2", W, Z, G2)
                W = W + 460
                Printcode(e, "Purchases of stock", "and business expenses.", "G11", W, Z, G11)
                Z = Z + 30
                W = 10
                Printcode(e, "Income GST exempt", "OR part GST.", "G3", W, Z, G3)
                W = W + 460
                Printcode(e, "Purchases GST free", "(Bank fees, Loan repay/interest)", "G13", W, Z, G13)
                Z = Z + 30
                W = 10
                Printcode(e, "Income GST free", "(Shares, Rents)", "G4", W, Z, G4)
                W = W + 460
                Printcode(e, "Purchases GST exempt", "OR part GST.", "G14", W, Z, G14)
                Z = Z + 30
                W = 10

                ' The note box goes in the left column of the same row as G15, which is why W is
                ' reset to 10 before this block and moved to 470 after it.
                If G7 <> 0 Or G18 <> 0 Then

                    PFontBold = False
                    PFontItalic = True
                    PFontSize = 8
                    PFontName = "times new roman"

                    PDrawWidth = 0.2
                    PrintRectangle(e, 0, Z - 2, 385, 26, 0, 0)
                    PDrawWidth = 0.5

                    Txt = "G-Codes set to 'GST' Being pure GST will be multiplied by " + GSTSPLIT.ToString
                    PrintText(e, Txt, 10, Z, True)
                    Txt = "and added to G7 if its an Income  OR  G18 if its an Expense."
                    PrintText(e, Txt, 10, Z + 10, True)
                End If


                W = W + 460
                Printcode(e, "Personal use OR", "Non business use.", "G15", W, Z, G15)

                If G7 <> 0 Or G18 <> 0 Then
                    Z = Z + 30
                    W = 10
                    Printcode(e, "Adjustments - Pure GST", "amounts may be x " + GSTSPLIT.ToString, "G7", W, Z, G7)
                    W = W + 460
                    Printcode(e, "Adjustments - Pure GST", "amounts may be x " + GSTSPLIT.ToString, "G18", W, Z, G18)
                End If
                ' Int floors each G-code separately before they are summed. For example, G1 =
                ' 1100.6 with G7, G2, G3 and G4 at zero gives G8 = 1100.
                temptot = Int(G1) + Int(G7) - (Int(G2) + Int(G3) + Int(G4))
                subtot = Int(G10) + Int(G11) + Int(G18) - (Int(G13) + Int(G14) + Int(G15))
                Z = Z + 30
                W = 10
                Printcode(e, "Total Taxable Income", "G1+G7-(G2+G3+G4)", "G8", W, Z, temptot)
                W = W + 460
                Printcode(e, "Total Taxable Expenses", "G10+G11+G18-(G13+G14+G15)", "G19", W, Z, subtot)
                ' The GST part is the taxable total divided by GSTSPLIT, and CInt rounds to the
                ' nearest whole number. At a 10 rate, 1100 / 11 gives 100 and 1105 / 11 = 100.45
                ' gives 100. With a zero rate GSTSPLIT stays 0, and postot and negtot keep their
                ' reset value of 0.
                If GSTSPLIT <> 0 Then
                    postot = CInt(temptot / GSTSPLIT)
                    negtot = CInt(subtot / GSTSPLIT)
                End If
            End If
            ' G9 and G20 show whichever postot and negtot the branch above produced, either from
            ' the pre-set G21 or from G8 and G19.
            Z = Z + 40
            W = 10
            PFontBold = True
            Printcode(e, "Payable GST on Sales", "OR Set Instalment.", "G9", W, Z, postot)
            W = W + 460
            PFontBold = True
            Printcode(e, "Claimable GST on Purchases", "OR Set Instalment.", "G20", W, Z, negtot)
            PFontSize = 9
            Z = Z + 15
            PFontBold = True

            Txt = "Total transferred to 1A"
            PrintText(e, Txt, 295, Z + 12, False)

            Txt = "Total transferred to 1B"
            PrintText(e, Txt, 755, Z + 12, False)
            Z = Z + 35
            PDrawWidth = 1
            PrintLine(e, 0, Z, 765, Z)
            PDrawWidth = 0.5
            Z = Z + 10
        End If

        ' subtot is cleared here so that the summary's 5A and 5B rows read a non-zero value only
        ' when the PAYG income section sets it. temptot is not read again after this point.
        temptot = 0
        subtot = 0

        ' W5 is worked out before the wages flag is checked, because summary row 4 also prints it.
        W5 = W2 + W3 + W4

        ' The wages section needs both the flag and a non-zero W1 + W5, but summary row 4 below
        ' depends only on the flag.
        If basSetup0(endmonth).WagesTic0 = "1" And (W1 + W5) <> 0 Then
            PFontName = "times new roman"
            PFontBold = True
            PFontItalic = True
            PFontSize = 11

            ' A positive wagemon narrows the heading to a single month. For example, wagemon 3
            ' gives "3-" followed by the start year and " Only", and the month number is not
            ' zero-padded.
            If wagemon > 0 Then
                Rub = wagemon.ToString + "-" + Mid$(A, 1, 4) + " Only"
            Else
                Rub = Mid$(A, 5, 2) + "-" + Mid$(A, 1, 4) + " to " + Mid$(B, 5, 2) + "-" + Mid$(B, 1, 4)
            End If
            Txt = "PAYG For Employee Wages " + Rub
            PrintText(e, Txt, 200, Z, True)
            Z = Z + 25
            PFontBold = False
            W = 10
            Printcode(e, "Gross salary / wages", "and other payments", "W1", W, Z, W1)
            W = W + 460
            Printcode(e, "Other amounts withheld", "not in W2 and W4", "W3", W, Z, W3)
            Z = Z + 30
            W = 10
            Printcode(e, "Wages Tax withheld", "from payments in W1.", "W2", W, Z, W2)
            W = W + 460
            Printcode(e, "Tax withheld from Invoices", "with no ABN", "W4", W, Z, W4)
            Z = Z + 30
            W = 10
            PFontBold = True
            Printcode(e, "Total Withheld Payable", "on fields W2+W3+W4.", "W5", W, Z, W5)

            PFontSize = 9
            Z = Z + 15
            PFontBold = True
            Txt = "Total transferred to 4"
            PrintText(e, Txt, 295, Z + 12, False)

            Z = Z + 35
            PDrawWidth = 1
            PrintLine(e, 0, Z, 765, Z)
            PDrawWidth = 0.5
            Z = Z + 10
        End If

        If basSetup0(endmonth).T1orT7Tic0 = "1" Then

            ' A non-zero pre-set T7 takes priority over the T1 x T2 calculation. Its floored value
            ' is kept in subtot for rows 5A and 5B in the summary.
            If Val(basSetup0(endmonth).T7amount0) <> 0 Then
                PFontName = "times new roman"
                PFontBold = True
                PFontItalic = True
                PFontSize = 11
                Txt = "PAYG Tax On Income"
                PrintText(e, Txt, 320, Z, True)
                Z = Z + 25
                PFontBold = False

                W = 10
                Printcode(e, "Pre-set PAYG instalment", "set by ATO.", "T7", W, Z, T7)
                subtot = Int(T7)
                PFontSize = 9
                Z = Z + 15
                PFontBold = True

                ' The label switches to 5B for a negative instalment, matching how the summary
                ' puts a negative subtot on the claimable side.
                If subtot >= 0 Then
                    Txt = "Total transferred to 5A"
                    PrintText(e, Txt, 295, Z + 12, False)
                Else
                    Txt = "Total transferred to 5B"
                    PrintText(e, Txt, 295, Z + 12, False)
                End If

                Z = Z + 35
                PDrawWidth = 1
                PrintLine(e, 0, Z, 765, Z)
                PDrawWidth = 0.5
                Z = Z + 10

            Else
                ' The calculated PAYG section is drawn only when a rate T2 is present. Otherwise
                ' subtot stays 0 and the summary shows zeros in 5A and 5B.
                If T2 <> 0 Then

                    PFontName = "times new roman"
                    PFontBold = True
                    PFontItalic = True
                    PFontSize = 11
                    Txt = "PAYG Tax On Income"
                    PrintText(e, Txt, 320, Z, True)
                    Z = Z + 25
                    PFontBold = False
                    W = 10
                    Printcode(e, "Total Income Less GST", "(Taxable Income)", "T1", W, Z, T1)
                    W = W + 460
                    PFontSize = 8
                    PFontName = "times new roman"
                    Txt = "Pre-set Tax Rate by ATO"
                    PrintText(e, Txt, W + 115, Z, False)
                    Z = Z + 10
                    Txt = "Percentage is shown %"
                    PrintText(e, Txt, W + 115, Z, False)
                    PFontSize = 12
                    ' Z is nudged up and down by a few points here so that the T2 code, its box
                    ' and the percentage line up with the two-line label printed just above.
                    Z = Z - 7
                    PFontName = "Arial"
                    PFontBold = True
                    Txt = "T2"
                    PrintText(e, Txt, W + 155, Z, False)
                    Z = Z - 1
                    PrintRectangle(e, W + 160, Z, 120, 20, 0, 0)
                    Z = Z + 1
                    PFontBold = False
                    Txt = Str$(T2) + "%"
                    PrintText(e, Txt, W + 280, Z, False)
                    Z = Z + 30
                    W = 10
                    PFontBold = True
                    ' T2 is a percentage, and Int floors the product. For example, T1 = 12345 at
                    ' T2 = 3 gives 370.35, floored to 370.
                    subtot = Int(T1 * (T2 / 100))
                    Printcode(e, "Total Income Tax PAYG", " Amount= T1x(T2/100)", "T11", W, Z, subtot)
                    PFontSize = 9
                    Z = Z + 15
                    PFontBold = True
                    If subtot >= 0 Then
                        Txt = "Total transferred to 5A"
                        PrintText(e, Txt, 295, Z + 12, False)
                    Else
                        Txt = "Total transferred to 5B"
                        PrintText(e, Txt, 295, Z + 12, False)
                    End If

                    Z = Z + 35
                    PDrawWidth = 1
                    PrintLine(e, 0, Z, 765, Z)
                    PDrawWidth = 0.5
                    Z = Z + 10
                End If
            End If
        End If

        ' Only a pre-set F1 gets a section of its own. When the flag is set but F1amount0 is zero,
        ' no section is drawn, yet summary rows 6A and 6B are still printed from F1.
        If basSetup0(endmonth).FBTTic0 = "1" Then

            If Val(basSetup0(endmonth).F1amount0) <> 0 Then

                PFontName = "times new roman"
                PFontBold = True
                PFontItalic = True
                PFontSize = 11
                Txt = "Fringe Benefits Tax"
                PrintText(e, Txt, 320, Z, True)
                Z = Z + 25
                PFontBold = False

                W = 10
                Printcode(e, "Pre-set FBT instalment", "set by ATO.", "F1", W, Z, F1)
                PFontSize = 9
                Z = Z + 15
                PFontBold = True
                If F1 >= 0 Then
                    Txt = "Total transferred to 6A"
                    PrintText(e, Txt, 295, Z + 12, False)
                Else
                    Txt = "Total transferred to 6B"
                    PrintText(e, Txt, 295, Z + 12, False)
                End If

                Z = Z + 35
                PDrawWidth = 1
                PrintLine(e, 0, Z, 765, Z)
                PDrawWidth = 0.5
                Z = Z + 10

            End If
        End If

        ' The summary repeats the section results in the form's box numbering and builds the grand
        ' total Gtot from them.
        PFontName = "times new roman"
        PFontBold = True
        PFontItalic = True
        PFontSize = 11
        Txt = "Business Activity Statement Summary"
        PrintText(e, Txt, 270, Z, True)
        Z = Z + 15

        Txt = "Payable Tax Amounts"
        PrintText(e, Txt, 95, Z, True)
        Txt = "Claimable Tax Amounts"
        PrintText(e, Txt, 530, Z, True)

        ' Rows 1A and 1B repeat G9 and G20, that is, the postot and negtot left by the GST
        ' section.
        If basSetup0(endmonth).BasTic0 = "1" Then
            Z = Z + 25
            W = 10
            Printcode(e, "Payable GST on Sales", "OR Set Instalment.", "1A", W, Z, postot)
            W = W + 460
            Printcode(e, "Claimable GST on Purchases", "OR Set Instalment.", "1B", W, Z, negtot)

        End If

        ' Wine equalisation amounts are added to the two sides, and Gtot is recomputed so that it
        ' is right even when the GST flag is off.
        If a1C <> 0 Or a1D <> 0 Then
            Z = Z + 30
            W = 10
            Printcode(e, "Wine equalisation", "tax payable.", "1C", W, Z, a1C)
            W = W + 460
            Printcode(e, "Wine equalisation", "tax Claimable.", "1D", W, Z, a1D)
            postot = postot + Int(a1C)
            negtot = negtot + Int(a1D)
            Gtot = Int(postot) - Int(negtot)
        End If

        If a1E <> 0 Or a1F <> 0 Then
            Z = Z + 30
            W = 10
            Printcode(e, "Luxury car", "tax payable.", "1E", W, Z, a1E)
            W = W + 460
            Printcode(e, "Luxury car", "tax Claimable.", "1F", W, Z, a1F)
            postot = postot + Int(a1E)
            negtot = negtot + Int(a1F)
            Gtot = Int(postot) - Int(negtot)
        End If

        ' Rows 2A and 2B appear only when at least one of 1C to 1F is non-zero. Otherwise 1A and
        ' 1B already are the totals.
        If a1C <> 0 Or a1D <> 0 Or a1E <> 0 Or a1F <> 0 Then
            Z = Z + 30
            W = 10
            PFontBold = True
            Printcode(e, "Total tax payable", "on sales.", "2A", W, Z, postot)
            W = W + 460
            PFontBold = True
            Printcode(e, "Total tax claimable", "on Purchases.", "2B", W, Z, negtot)
        End If

        ' Row 3 is the GST-side net, for example 1A = 500 and 1B = 200 gives 300. When the GST
        ' flag is off, Gtot keeps 0 or whatever the 1C to 1F blocks set.
        If basSetup0(endmonth).BasTic0 = "1" Then
            Z = Z + 30
            W = 10
            W = W + 160
            PFontBold = True
            Gtot = Int(postot) - Int(negtot)
            Printcode(e, "SUB TOTAL", " ", "3", W, Z, Gtot)
        End If

        ' Withheld wages tax is always payable, so it goes to postot and raises Gtot. For example,
        ' W5 = 150 on top of a row 3 of 300 gives a Gtot of 450.
        If basSetup0(endmonth).WagesTic0 = "1" Then
            Z = Z + 30
            W = 10
            PFontBold = True
            Printcode(e, "PAYG With holded Tax", "payable from wages.", "4", W, Z, W5)
            postot = postot + Int(W5)
            Gtot = Gtot + Int(W5)
        End If

        ' A positive subtot prints in 5A and adds to postot. A negative one prints as a positive
        ' figure in 5B and adds to negtot. Gtot takes the signed value either way. For example,
        ' subtot = -100 gives 5B = 100, adds 100 to negtot and lowers Gtot by 100.
        If basSetup0(endmonth).T1orT7Tic0 = "1" Then
            tax = 0
            tot = 0
            Z = Z + 30
            W = 10
            PFontBold = True
            If subtot >= 0 Then
                tot = subtot
                Gtot = Gtot + Int(subtot)
                postot = postot + Int(subtot)
            Else
                tax = Abs(subtot)
                Gtot = Gtot + Int(subtot)
                negtot = negtot + Int(Abs(subtot))
            End If
            Printcode(e, "Income PAYG tax", "instalment", "5A", W, Z, tot)
            W = W + 460
            Printcode(e, "Income PAYG tax", "instalment", "5B", W, Z, tax)
        End If

        ' The FBT instalment follows the same split as 5A and 5B. A negative F1 prints in 6B as a
        ' positive amount and lowers Gtot.
        If basSetup0(endmonth).FBTTic0 = "1" Then
            tax = 0
            tot = 0
            Z = Z + 30
            W = 10
            PFontBold = True
            If F1 >= 0 Then
                tot = F1
                Gtot = Gtot + Int(F1)
                postot = postot + Int(F1)
            Else
                tax = Abs(F1)
                Gtot = Gtot + Int(F1)
                negtot = negtot + Int(Abs(F1))
            End If
            Printcode(e, "Fringe benefits", "tax instalment", "6A", W, Z, tot)
            W = W + 460
            Printcode(e, "Fringe benefits", "tax instalment", "6B", W, Z, tax)
        End If

        ' The fuel rebate is claimable only. It is added to negtot as it stands, while Int(D7) is
        ' taken from Gtot, and it is drawn in the right column.
        If D7 <> 0 Then

            negtot = negtot + D7
            Gtot = Gtot - Int(D7)

            Z = Z + 30
            W = 10
            W = W + 460
            PFontBold = True
            Printcode(e, "Fuel Rebate claimable", "", "7D", W, Z, D7)

        End If

        ' Continuing the example: postot 650 (500 + 150) and negtot 300 (200 + 100) give 8A = 650
        ' and 8B = 300, and row 9 shows Gtot = 350. A positive result is payable and a negative
        ' one is claimable.
        Z = Z + 30
        W = 10
        PFontBold = True
        Printcode(e, "Total tax payable", "", "8A", W, Z, postot)
        W = W + 460
        PFontBold = True
        Printcode(e, "Total tax claimable", "", "8B", W, Z, negtot)
        Z = Z + 30
        W = 10
        W = W + 160
        PFontBold = True

        Printcode(e, "TAX TOTAL", " ", "9", W, Z, Gtot)

        ' pageNum is set to 0 on both the normal exit and the error exit.
        pageNum = 0

        Exit Sub

catcher:

        ' The message shows the current value of J and the error number and text. No further
        ' drawing is attempted after it.
        MsgBox("line" + Str$(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
        Exit Sub
    End Sub

End Class
End Namespace
