' Draws one invoice docket, top to bottom, onto the print argument e. It prints the logo, the
' header text, the customer and invoice details, each item line with optional price columns, the
' totals and payment summary, then the notes chosen by the invoice status. docY carries the
' vertical position through the method, and each block adds its own spacing to it. Font name,
' size, bold, italic, underline and line width are shared settings, so each is set before the text
' or rule it applies to. pwidth and seto move every right-hand column and rule left for the narrow
' layout.
Imports C1.Win.C1Spell
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing


Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e is passed unchanged to every drawing call, and all positions are in the same units as the
    ''' 280 to 290 widths used below.
    ''' </summary>
    Public Sub winInvoicePrint(ByVal e As Object)
        Dim docY As Integer
        Dim ratio As Double
        Dim I As Integer
        Dim outs As String = " "

        ' Any statement that raises an error is skipped and printing goes on with the next, so
        ' docY keeps its last value and the rest of the docket still prints.
        On Error Resume Next
        Dim rmargin As Integer
        Dim seto As Integer
        Dim pwidth As Integer
        ' pwidth is the amount taken off the full width, not the width itself. A docket width
        ' of 30 to 39 gives the narrow layout: pwidth 40 and seto 20, so rules end at 250. A
        ' blank or sub-30 width (Val of "" is 0) is taken as the default 40, and any width of 40
        ' or more gives pwidth 0 and rules to 290.
        pwidth = Val(posCompSetup0.DocketWD0)
        If pwidth < 30 Then pwidth = 40
        If pwidth < 40 Then
            pwidth = 40
            seto = 20
        Else
            pwidth = 0
            seto = 0
        End If

        ' ratio keeps the fractional aspect. For example, a 300 x 100 logo gives 3,
        ' and a FULL logo is then drawn 280 / 3 = 93 high.
        ratio = Val(Trim(HEAD0(17).width0)) / Val(Trim(HEAD0(17).height0))
        'print logo
        If Trim(posCompSetup0.IDPictSize0) = "FULL" Then
            ' A FULL logo fills the usable width, 280 in the wide layout and 240 in the narrow
            ' one.
            docY = (280 - pwidth) / ratio
            listForm.PrintImage(e, LogoImage, 1, 1, 280 - pwidth, docY)
        End If
        ' The smaller sizes use fixed widths with an x that roughly centres them in 280, moved
        ' left by seto. For example, 1/2 gives (280 - 140) / 2 = 70, or 50 in the narrow layout.
        ' If no size matches, docY stays 0 and no logo is drawn.
        If Trim(posCompSetup0.IDPictSize0) = "2/3" Then
            docY = 186 / ratio
            listForm.PrintImage(e, LogoImage, 48 - seto, 1, 186, docY)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/2" Then
            docY = 140 / ratio
            listForm.PrintImage(e, LogoImage, 70 - seto, 1, 140, docY)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/3" Then
            docY = 105 / ratio
            listForm.PrintImage(e, LogoImage, 90 - seto, 1, 105, docY)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/4" Then
            docY = 70 / ratio
            listForm.PrintImage(e, LogoImage, 105 - seto, 1, 70, docY)
        End If
        ' The header starts 10 below the logo's height, or at 10 when there is no logo.
        docY += 10
        PFontName = Trim(HEAD0(1).fontname0)
        ' The narrow layout (pwidth 40) uses smaller fonts and margins throughout.
        If pwidth = 40 Then PFontSize = 12 Else PFontSize = 14
        PFontBold = True
        PFontItalic = (Val(Trim(HEAD0(1).ittype0)) = 1)
        PFontUnderline = (Val(Trim(HEAD0(1).underline0)) = 1)
        If pwidth = 40 Then rmargin = 9 Else rmargin = 10
        centrePrint(e, Trim(HEAD0(1).textdata0), 1, docY, 284 - pwidth, rmargin)
        docY += 22
        For I = 2 To 5
            PFontName = Trim(HEAD0(I).fontname0)
            If pwidth = 40 Then PFontSize = 9 Else PFontSize = 10
            PFontBold = False
            PFontItalic = (Val(Trim(HEAD0(I).ittype0)) = 1)
            PFontUnderline = (Val(Trim(HEAD0(I).underline0)) = 1)
            If Trim(HEAD0(I).textdata0) <> "" Then
                If pwidth = 40 Then rmargin = 8 Else rmargin = 9
                centrePrint(e, Trim(HEAD0(I).textdata0), 1, docY, 284 - pwidth, rmargin)
                docY += 14
            End If
        Next
        docY += 6
        PFontBold = True
        PFontName = "Arial"
        PDrawWidth = 1.5
        PrintLine(e, 0, docY, 290 - pwidth, docY)
        If pwidth = 40 Then PFontSize = 10 Else PFontSize = 12
        docY += 5

        listForm.InvoiceStatus(outs)
        ' Rub is appended to rather than reset, so whatever it holds after InvoiceStatus leads
        ' this heading. The record number is padded to four digits, so 42 prints as 0042.
        Rub = Rub & " " & IvTopRec0.IPre0 & Format(Val(IvTopRec0.recordnum0), "0000") & "  Act.-" & Trim(IvTopRec0.Actnum0)
        centrePrint(e, Rub, 1, docY, 284 - pwidth, 9)
        docY += 23
        PrintLine(e, 0, docY, 290 - pwidth, docY)
        If pwidth = 40 Then PFontSize = 9 Else PFontSize = 10
        PFontBold = False
        docY += 10
        ' A blank first name prints the name alone, with no leading spaces.
        If Trim(IvTopRec0.first0) = "" Then
            PrintText(e, Trim(IvTopRec0.name0), 1, docY, True)
        Else
            PrintText(e, Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0), 1, docY, True)
        End If

        ' add2tag0 of 0 uses the normal address fields, and any other value uses the D-prefixed
        ' ones. In both cases a blank street line is skipped, but the city and post line always
        ' prints.
        If Val(IvTopRec0.add2tag0) = 0 Then
            If Trim(IvTopRec0.add0) <> "" Then
                docY += 15
                PrintText(e, Trim(IvTopRec0.add0), 1, docY, True)
            End If
            docY += 15
            PrintText(e, Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0), 1, docY, True)
        Else
            If Trim(IvTopRec0.Dadd0) <> "" Then
                docY += 15
                PrintText(e, Trim(IvTopRec0.Dadd0), 1, docY, True)
            End If
            docY += 15
            PrintText(e, Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0), 1, docY, True)
        End If
        docY += 20

        If IvTopRec0.Stat0 <> "P" Then
            ' crdate0 is read by position: characters 7-8, then 5-6, then 1-4. An eight-character
            ' year-month-day string therefore prints as day, month, year joined by datedash0. Paid
            ' invoices skip this line.
            Rub = outs & " Date = " & Mid(IvTopRec0.crdate0, 7, 2) & datedash0 & Mid(IvTopRec0.crdate0, 5, 2) & datedash0 & Mid(IvTopRec0.crdate0, 1, 4)
            PrintText(e, Rub, 1, docY, True)
        End If
        docY += 15
        ' The printed date comes from the invoice's day, month and year fields, while the time
        ' comes from the clock.
        Rub = "Printed Date = " & IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0 & Format(Now, " - hh:mmtt")
        PrintText(e, Rub, 1, docY, True)
        If Trim(IvTopRec0.PaymentType0) <> "" Then
            docY += 15
            Rub = "Payment By = " & IvTopRec0.PaymentType0
            PrintText(e, Rub, 1, docY, True)
        End If
        docY += 15
        Rub = ""
        ' Rub is cleared first so nothing earlier leaks into this line. A blank or non-numeric
        ' Staff0 selects User0(0). With no rep but a job, the leading " / " space is removed by
        ' Trim, and the line and its spacing appear only when something is there.
        If Trim(User0(Val(IvTopRec0.Staff0)).username0) <> "" Then
            Rub = "Sales Rep = " & Trim(User0(Val(IvTopRec0.Staff0)).username0)
        End If
        If Trim(IvTopRec0.job0) <> "" Then
            Rub = Rub & " / " & Trim(IvTopRec0.job0)
        End If
        If Trim(Rub) <> "" Then
            PrintText(e, Trim(Rub), 1, docY, True)
            docY += 15
        End If
        If Trim(IvTopRec0.order0) <> "" Then
            Rub = Trim(AllSetup0.InvOrderName0) & " = " & Trim(IvTopRec0.order0)
            PrintText(e, Rub, 1, docY, True)
            docY += 15
        End If
        docY += 5
        PrintLine(e, 0, docY, 290 - pwidth, docY)
        PFontSize = 9
        PFontBold = True
        docY += 8
        ' printToT = 6 gives the priced column headings, and any other value gives only quantity
        ' and description.
        If printToT = 6 Then
            PrintText(e, "Qty.", 1, docY, True)
            If posCompSetup0.printunitwithTax0 = "1" Then
                PrintText(e, "Each+", 120 - seto, docY, False)
            Else
                PrintText(e, "xUnit", 120 - seto, docY, False)
            End If
            PrintText(e, "Unit/tax", 185 - seto, docY, False)
            PrintText(e, "Price", 280 - pwidth, docY, False)
        Else
            PrintText(e, "Qty.", 1, docY, True)
            PrintText(e, "Description", 65, docY, True)
        End If
        docY += 20
        PrintLine(e, 0, docY, 290 - pwidth, docY)
        PFontSize = 8
        docY += 10
        ' PageLen0 sets how many ivlist0 entries, from 1 up, are printed. A blank or zero value
        ' prints no item lines.
        Dim Countlist As Integer = Val(IvTopRec0.PageLen0)
        J = 1
        Do While J <= Countlist
            PFontBold = False
            ' For lines with a FileName0 or a part number starting with ">", printNoPart0 = "1"
            ' prints the name alone, and any other setting prints the part number, two spaces,
            ' then the name. All other lines join part number and name with no separator.
            If posCompSetup0.printNoPart0 = "1" Then
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(ivlist0(J).partname0)
                    TextLongprint(e, Rub, 285 - pwidth, 1, docY, 2, 15, 40)
                Else
                    Rub = Trim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                    TextLongprint(e, Rub, 285 - pwidth, 1, docY, 2, 15, 40)
                End If
            Else
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(Trim(ivlist0(J).partnum0) & "  " & ivlist0(J).partname0)
                    TextLongprint(e, Rub, 285 - pwidth, 1, docY, 2, 15, 40)
                Else
                    Rub = Trim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                    TextLongprint(e, Rub, 285 - pwidth, 1, docY, 2, 15, 40)
                End If
            End If
            sell = Val(ivlist0(J).Sell0)
            TaxPer = Val(ivlist0(J).tax0)
            cost = Val(ivlist0(J).cost0)
            nogst = Val(ivlist0(J).TaxBeforMarkup0)
            qty = Val(ivlist0(J).Qty0)
            ' Only a literal "0" keeps a zero quantity. Blank or non-numeric text is priced as 1,
            ' yet prints as its own text, since Trim(Qty0) is what is shown.
            If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1
            ' A is the unit price ex-tax, B the line ex-tax, C the unit tax, D the line total with
            ' tax, and sel the unit price with tax. For example, sell 11 with tax 1 and qty 2
            ' gives A 10, B 20, C 1.00 and D 22.
            tax = GetTaxF(cost, sell, TaxPer, nogst)
            A = CY & Format(sell - tax, CF)
            B = CY & Format((sell - tax) * qty, CF)
            C = Format(tax, "0.00")
            D = Format(sell * qty, "c")
            sel = CY & Format(sell, CF)
            PFontBold = True
            If qty <> 0 Then PrintText(e, Trim(ivlist0(J).Qty0), 1, docY, True)
            ' Prices print for every line in the priced layout, and in the plain layout only for
            ' part numbers starting with "-". Lines with a zero Sell0 print no price.
            If printToT = 6 Or Mid(ivlist0(J).partnum0, 1, 1) = "-" Then
                If Val(ivlist0(J).Sell0) <> 0 Then
                    ' Total and sub-total rows, matched case-insensitively on their leading text,
                    ' skip the unit and tax columns.
                    If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                        If posCompSetup0.printunitwithTax0 = "1" Then
                            PrintText(e, sel, 120 - seto, docY, False)
                        Else
                            PrintText(e, A, 120 - seto, docY, False)
                        End If
                        If posCompSetup0.PrintTaxPrice0 = "1" Then
                            PrintText(e, C, 185 - seto, docY, False)
                        Else
                            PrintText(e, Val(ivlist0(J).tax0).ToString & "%", 175 - seto, docY, False)
                        End If
                    End If
                    If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                        If posCompSetup0.printExTax0 = "1" Then
                            PrintText(e, B, 280 - pwidth, docY, False)
                        Else
                            PrintText(e, D, 280 - pwidth, docY, False)
                        End If
                    Else
                        ' For total rows the stored amount prints unmultiplied: cost0 when ex-tax
                        ' printing is on, otherwise Sell0 as currency.
                        If posCompSetup0.printExTax0 = "1" Then
                            Rub = Format(Val(ivlist0(J).cost0), CF)
                        Else
                            Rub = Format(Val(ivlist0(J).Sell0), "c")
                        End If
                        PrintText(e, Rub, 280 - pwidth, docY, False)
                    End If
                End If
            End If
            docY += 15
            ' A free line with a quantity of "0" or blank takes back its 15 step, so the next line
            ' prints at the same height.
            If Val(ivlist0(J).Sell0) = 0 Then
                If Trim(ivlist0(J).Qty0) = "0" Or Trim(ivlist0(J).Qty0) = "" Then
                    docY -= 15
                End If
            End If
            J += 1
        Loop
        ' Loyalty points print only for customers with points enabled. A paid invoice shows the
        ' balance, and an unpaid one shows the balance plus the points this invoice adds once
        ' paid.
        If custrec0.pointYN0 = "1" Then
            If IvTopRec0.Stat0 = "P" Then
                Rub = "Accrued Loyalty Points = " & Trim(custrec0.pointBAL0)
                Rub = Rub.PadRight(40)
            Else
                Rub = "Loyalty Points=" & Trim(custrec0.pointBAL0) & "+" & Trim(IvTopRec0.pointBAL0) & " When Paid"
                Rub = Rub.PadRight(40)
            End If
            PFontBold = False
            docY += 5
            TextLongprint(e, Rub, 285 - pwidth, 1, docY, 2, 15, 40)
        End If
        PFontBold = False
        docY += 5
        PrintLine(e, 0, docY, 290 - pwidth, docY)
        PFontBold = True
        If pwidth = 40 Then PFontSize = 9 Else PFontSize = 10
        docY += 10
        Rub = "Ex-Tax Total = " & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency").PadLeft(13)
        Rub = Rub.PadLeft(40)
        PrintText(e, "Ex-" & taxL & " Total =", 170 - seto, docY, False)
        PrintText(e, Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency"), 280 - pwidth, docY, False)
        docY += 15
        PrintText(e, taxL & " Total =", 170 - seto, docY, False)
        PrintText(e, Format(Val(IvTopRec0.invtaxtot0), "currency"), 280 - pwidth, docY, False)
        docY += 15
        PrintText(e, "Total With " & taxL & " =", 170 - seto, docY, False)
        PrintText(e, Format(Val(IvTopRec0.invTotal0), "currency"), 280 - pwidth, docY, False)
        ' A paid invoice shows the full total as paid and zero outstanding. A part-paid one shows
        ' PartPaid0 and the remainder, for example a total of 100 with 30 paid gives 70.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                docY += 15
                PrintText(e, "Paid Amount =", 170 - seto, docY, False)
                PrintText(e, Format(Val(IvTopRec0.invTotal0), "currency"), 280 - pwidth, docY, False)

                docY += 15
                PrintText(e, "Outstanding Total =", 170 - seto, docY, False)

                PrintText(e, Format(0, "currency"), 280 - pwidth, docY, False)
            Else
                docY += 15
                PrintText(e, "Paid Amount =", 170 - seto, docY, False)
                PrintText(e, Format(Val(IvTopRec0.PartPaid0), "currency"), 280 - pwidth, docY, False)

                docY += 15
                ' InStr matches Stat0 as a substring, so an empty Stat0 also returns 1 and takes
                ' the "Outstanding" label.
                If InStr("LHNJB", IvTopRec0.Stat0, vbBinaryCompare) > 0 Then
                    PrintText(e, "Outstanding Total =", 170 - seto, docY, False)
                Else
                    PrintText(e, outs & " Total =", 170 - seto, docY, False)
                End If
                PrintText(e, Format((Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)), "currency"), 280 - pwidth, docY, False)
            End If
        Else
            ' Here PartPaid0 is zero, so the amount printed is the whole invoice total.
            docY += 15
            PrintText(e, outs & " Total =", 170 - seto, docY, False)
            PrintText(e, Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency"), 280 - pwidth, docY, False)
        End If
        docY += 25
        PrintLine(e, 0, docY, 290 - pwidth, docY)
        ' The change line appears only when changeamount is non-zero.
        If Val(changeamount) <> 0 Then
            docY += 10
            PrintText(e, "Change =", 170 - seto, docY, False)
            PrintText(e, Format(Val(changeamount), "currency"), 280 - pwidth, docY, False)
        End If
        PFontBold = True
        If pwidth = 40 Then PFontSize = 9 Else PFontSize = 10
        If InStr("NHLJ", IvTopRec0.Stat0, vbBinaryCompare) > 0 Then
            docY += 13
            Rub = "PAYMENT TERMS "

            ' A term above 6 prints as days, for example 7 gives "PAYMENT TERMS 7 DAYS", while 6
            ' or less prints "DUE NOW".
            If Val(IvTopRec0.term0) > 6 Then
                Rub = Rub & Trim(IvTopRec0.term0) & " DAYS"
            Else
                Rub = Rub & "DUE NOW"
            End If
            PrintText(e, Rub, 1, docY, True)
        End If
        PFontBold = False
        If pwidth = 40 Then PFontSize = 8 Else PFontSize = 9
        docY += 17
        TextLongprint(e, Trim(posCompSetup0.invnote10), 285 - pwidth, 1, docY, 2, 15, 30 - seto)

        TextLongprint(e, Trim(posCompSetup0.invnote20), 285 - pwidth, 1, docY, 2, 15, 30 - seto)
        PFontBold = True
        If pwidth = 40 Then PFontSize = 9 Else PFontSize = 10
        If InStr("NHLJ", IvTopRec0.Stat0, vbBinaryCompare) > 0 Then
            Dim dayscount As Double
            ' dayscount approximates the due point with 360-day years and 30-day months plus the
            ' term. When md0 is "M", it adds 31 or 30 depending on dateday0 instead of the invoice
            ' day. For example, year 1, month 2, day 10 and term 14 give 360 + 60 + 14 + 10 = 444.
            dayscount = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                If CInt(Val(dateday0)) > 30 Then
                    dayscount = dayscount + 31
                Else
                    dayscount = dayscount + 30
                End If
            Else
                dayscount = dayscount + Val(IvTopRec0.IDay0)
            End If
            PFontSize = 9
            ' Once todaynumber passes dayscount nothing is printed, and otherwise status "N" gets
            ' the not-paid note.
            If todaynumber > dayscount Then
            Else
                If IvTopRec0.Stat0 = "N" Then
                    TextLongprint(e, Trim(posCompSetup0.notPaidNote0), 280 - pwidth, 1, docY, 2, 15, 40)
                End If
            End If
        End If

        ' Laybuy, hire and paid invoices each add their own closing note.
        If IvTopRec0.Stat0 = "L" Then TextLongprint(e, Trim(posCompSetup0.LaybuyNote0), 280 - pwidth, 1, docY, 2, 15, 40)
        If IvTopRec0.Stat0 = "H" Then TextLongprint(e, Trim(posCompSetup0.HireNote0), 280 - pwidth, 1, docY, 2, 15, 40)
        If IvTopRec0.Stat0 = "P" Then TextLongprint(e, Trim(posCompSetup0.paidNote0), 280 - pwidth, 1, docY, 2, 15, 40)
        ' docLines0 adds blank feed below the notes, 15 per line, so 4 adds 60. Zero or a negative
        ' value adds nothing.
        Countlist = Val(posCompSetup0.docLines0)
        J = 1
        Do While J <= Countlist
            docY += 15
            J += 1
        Loop
        PFontBold = False
        PDrawWidth = 0.5
        ' Marks at the left and right edges at the final docY place printed content down to the
        ' end of the blank feed.
        PrintText(e, ".", 10, docY, True)
        PrintText(e, ".", 280 - pwidth, docY, False)
        ' Lets the form process pending window messages before the print call returns.
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
End Namespace
