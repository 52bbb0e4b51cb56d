' Formats the current invoice as a fixed-width receipt and streams it, with printer control codes,
' to the writer passed in as e. The docket is built from shared state: IvTopRec0 for the header
' and totals, ivlist0 for the item rows, custrec0 for loyalty points, and posCompSetup0 for the
' layout switches. The value of posCompSetup0.IDocketBrand0 ("0", "1" or "2") selects which set of
' escape sequences is used for logo, bold, size, alignment and cut. Every text line is padded or
' cut to the docket width and written in order: header, customer and address, item rows, totals,
' notes, feed and cut.
Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Sub escInvoicePrint(ByVal e)
        ' Any runtime error jumps to ErrorGoto, so the rest of the docket is not sent and only a
        ' message box appears. Lines written before the error have already gone to the printer.
        On Error GoTo ErrorGoto

        Dim DocketW As Integer
        Dim NoLine As Integer
        Dim Status As String = " "
        ' Val of a blank or non-numeric width gives 0, which falls under 30 and becomes 40. For
        ' example "32" stays 32 and "20" becomes 40, so DocketW is never below 30.
        DocketW = Val(posCompSetup0.DocketWD0) ' (1 to 48)
        If DocketW < 30 Then DocketW = 40
        ' ESC @ resets the printer, so no style left over from an earlier job carries into this
        ' docket.
        e.write(Chr(27) & "@")
        ' The logo is skipped when pictureBox reads "none" in any case. Brand "2" has no logo
        ' command here.
        If UCase(Trim(pictureBox.Text)) <> "NONE" Then
            If posCompSetup0.IDocketBrand0 = "0" Then
                e.writeline(chr(28) + "p" + chr(1) + chr(0)) 'select pic 1 and prints
            End If

            If posCompSetup0.IDocketBrand0 = "1" Then
                e.writeline(chr(27) + chr(28) + "p" + chr(1) + chr(0)) 'select pic 1 and prints
            End If
        End If
        ' The heading style differs by brand. Brands "0" and "2" share the ESC ! mode byte, while
        ' brand "1" needs separate font and bold commands, and each is undone after HEAD0(1).
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(24)) 'double hight and wide
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "h" + chr(49)) 'Font B Double wide
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "E") 'Bold on
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "a" + chr(1)) 'center
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + chr(29) + "a" + chr(1)) 'center

        e.writeline(Trim(HEAD0(1).textdata0))
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(0)) ' double hight reset to normal
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "h" + chr(0)) 'Font A 
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "F") 'Bold off

        e.writeline(Trim(HEAD0(2).textdata0))

        e.writeline(Trim(HEAD0(3).textdata0))
        e.writeline(Trim(HEAD0(4).textdata0))
        e.writeline(Trim(HEAD0(5).textdata0))


        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(8)) 'Bold font
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "E") 'Bold on
        e.writeline("_".PadRight(DocketW, "_"))

        listForm.InvoiceStatus(Status)
        ' Status is passed to listForm.InvoiceStatus on the line before, and it is later used as a
        ' label in the totals. The record number is zero-padded to four digits, so "57" prints as
        ' 0057.
        e.writeline(Rub + " " + IvTopRec0.IPre0 +
            Format(Val(IvTopRec0.recordnum0), "0000") + "  Act.-" + Trim(IvTopRec0.Actnum0))

        e.writeline("_".PadRight(DocketW, "_")) ' underline -

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(0)) ' normal font
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "F") 'Bold off

        'Prints Legal Name
        If Trim(IvTopRec0.first0) = "" Then
            ' Adding Space(DocketW) and then taking Mid(...,1,DocketW) makes the line exactly
            ' DocketW characters long. A short name is padded and a long one is cut. This idiom is
            ' used for most fixed-width lines below.
            e.writeline(Mid(Trim(IvTopRec0.name0) + Space(DocketW), 1, DocketW))
        Else
            e.writeline(Mid(Trim(IvTopRec0.first0) + "  " + Trim(IvTopRec0.name0) + Space(DocketW), 1, DocketW))
        End If

        ' invoice to
        If Val(IvTopRec0.add2tag0) = 0 Then
            Rub = Mid(Trim(IvTopRec0.add0) + Space(DocketW), 1, DocketW)
            If Trim(Rub) <> "" Then e.writeline(Rub)
            e.writeline(Mid(Trim(IvTopRec0.city0) + " " + Trim(IvTopRec0.post0) + Space(DocketW), 1, DocketW))
        Else 'shows invoice to sold to 2
            Rub = Mid(Trim(IvTopRec0.Dadd0) + Space(DocketW), 1, DocketW)
            If Trim(Rub) <> "" Then e.writeline(Rub)
            e.writeline(Mid(Trim(IvTopRec0.Dcity0) + " " + Trim(IvTopRec0.Dpost0) + Space(DocketW), 1, DocketW))
        End If  ' shows invoice to sold to 2 

        If IvTopRec0.Stat0 <> "P" Then
            ' crdate0 is read by position: characters 7–8, then 5–6, then 1–4, joined with
            ' datedash0. Paid invoices ("P") omit this line.
            e.writeline(Mid(Status + " Date = " + Mid(IvTopRec0.crdate0, 7, 2) + datedash0 + Mid(IvTopRec0.crdate0, 5, 2) + datedash0 + Mid(IvTopRec0.crdate0, 1, 4) + Space(DocketW), 1, DocketW))

        End If
        e.writeline(Mid("Printed Date = " + IvTopRec0.IDay0 + datedash0 + IvTopRec0.IMonth0 + datedash0 + IvTopRec0.IYear0 + Format(Now(), " - hh:mmtt") + Space(DocketW), 1, DocketW))

        If Trim(IvTopRec0.PaymentType0) <> "" Then e.writeline(Mid("Payment By = " + Trim(IvTopRec0.PaymentType0) + Space(DocketW), 1, DocketW))

        Rub = ""
        ' The staff code is used as an index into User0, so a blank Staff0 gives Val 0 and looks
        ' up User0(0). If there is a job but no rep name, the line starts with " / ".
        If Trim(User0(Val(IvTopRec0.Staff0)).username0) <> "" Then Rub = "Sales Rep = " + Trim(User0(Val(IvTopRec0.Staff0)).username0)

        If Trim(IvTopRec0.job0) <> "" Then Rub = Rub + " / " + Trim(IvTopRec0.job0)
        If Trim(Rub) <> "" Then e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))

        If Trim(IvTopRec0.order0) <> "" Then e.writeline(Mid(Trim(AllSetup0.InvOrderName0) + " = " + Trim(IvTopRec0.order0) + Space(DocketW), 1, DocketW))


        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(8)) ' bold font
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "E") 'bold on

        e.writeline("_".PadRight(DocketW, "_")) ' underline -


        ' With printToT = 6 the header lists price columns, and dockets narrower than 39 use the
        ' shorter wording. Any other printToT prints only a qty/description header.
        If printToT = 6 Then
            If DocketW < 39 Then
                If posCompSetup0.printunitwithTax0 = "1" Then
                    e.writeline(Mid("Qty.       Each+  tax      Price" + Space(DocketW), 1, DocketW))
                Else
                    e.writeline(Mid("Qty.       xUnit  tax      Price" + Space(DocketW), 1, DocketW))
                End If
            Else
                If posCompSetup0.printunitwithTax0 = "1" Then
                    e.writeline(Mid("Qty.       Each+   Unit/tax      Price" + Space(DocketW), 1, DocketW))
                Else
                    e.writeline(Mid("Qty.       xUnit   Unit/tax      Price" + Space(DocketW), 1, DocketW))
                End If
            End If
        Else


            e.writeline(Mid("Qty.       Description" + Space(DocketW), 1, DocketW))
        End If


        e.writeline("_".PadRight(DocketW, "_")) ' underline -

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(0)) ' NORMAL FONT

        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "F") 'Bold off


        ' PageLen0 gives the count of item slots, and ivlist0 is read from index 1 up to that
        ' count. Slots with no part number, no name and a zero sell price are skipped entirely.
        NoLine = Val(IvTopRec0.PageLen0) 'number of items
        J = 1
        Do While J <= NoLine
            If Trim(ivlist0(J).partnum0 + ivlist0(J).partname0) <> "" Or Val(ivlist0(J).Sell0) <> 0 Then
                If posCompSetup0.printNoPart0 = "1" Then

                    ' Rows with a FileName0 or a part number starting with ">" print only the
                    ' right-trimmed part name, which keeps its leading spaces. Other rows print
                    ' the part number and name run together and trimmed. The text goes to linefix
                    ' with DocketW.
                    If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                        Rub = RTrim(ivlist0(J).partname0)
                        linefix(e, Rub, DocketW)
                    Else
                        Rub = Trim(ivlist0(J).partnum0 + ivlist0(J).partname0)
                        linefix(e, Rub, DocketW)
                    End If

                Else  'print the part number
                    ' Here the part number is printed trimmed and two spaces are placed before the
                    ' name.
                    If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                        Rub = RTrim(Trim(ivlist0(J).partnum0) + "  " + ivlist0(J).partname0)
                        linefix(e, Rub, DocketW)
                    Else
                        Rub = Trim(ivlist0(J).partnum0 + ivlist0(J).partname0)
                        linefix(e, Rub, DocketW)
                    End If
                End If

                sell = Val(ivlist0(J).Sell0)
                TaxPer = Val(ivlist0(J).tax0)
                cost = Val(ivlist0(J).cost0)   'costs inc tax

                nogst = Val(ivlist0(J).TaxBeforMarkup0)


                qty = Val(ivlist0(J).Qty0)

                ' A blank quantity counts as 1, but an explicit "0" stays 0. Non-numeric text
                ' other than "0" also becomes 1.
                If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1

                tax = GetTaxF(CDec(cost), CDec(sell), CDec(TaxPer), CDec(nogst))

                ' A is the unit price minus tax, B is that times qty, C is the tax amount and D is
                ' the tax-inclusive line total in currency format. For example, if GetTaxF returns
                ' 1.50 for sell 11.50 and qty 2, then A is 10.00, B is 20.00 and D is 23.00.
                A = CY + Format(CDec(sell - tax), CF)
                B = CY + Format(CDec((sell - tax) * qty), CF)
                C = Format(CDec(tax), "0.00")
                D = Format(CDec(sell * qty), "c")
                sel = CY + Format(CDec(sell), CF)

                ' The quantity occupies the first six columns. Price columns are added only for
                ' printToT = 6 or for rows whose part number starts with "-". Otherwise the row
                ' prints just the quantity.
                Rub = Trim(ivlist0(J).Qty0).PadRight(6)
                If printToT = 6 Or Mid(ivlist0(J).partnum0, 1, 1) = "-" Then
                    'Totals only
                    If Val(ivlist0(J).Sell0) <> 0 Then ' to stop - item
                        ' The comparisons are case-insensitive prefix checks of 9 and 13
                        ' characters. Total and sub-total rows skip the unit and tax columns.
                        If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And
                                UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                            ' The narrow layout gives 6 + 10 + 4 + 13 = 33 characters. On widths
                            ' 30–32 the final Mid cuts the right end of the total. The wide layout
                            ' gives 6 + 11 + 10 + 13 = 40.
                            If DocketW < 39 Then
                                'Unit price
                                If posCompSetup0.printunitwithTax0 = "1" Then
                                    Rub = Rub + sel.PadLeft(10)
                                Else
                                    Rub = Rub + A.PadLeft(10)
                                End If

                                'tax column
                                Rub = Rub + Val(ivlist0(J).tax0).ToString.PadLeft(4)

                            Else
                                'Unit price
                                If posCompSetup0.printunitwithTax0 = "1" Then
                                    Rub = Rub + sel.PadLeft(11)
                                Else
                                    Rub = Rub + A.PadLeft(11)
                                End If

                                ' A setting of "1" prints the tax amount. Any other value prints
                                ' the rate with a percent sign, so tax0 "15" shows as 15%.
                                If posCompSetup0.PrintTaxPrice0 = "1" Then
                                    'tax column
                                    Rub = Rub + C.PadLeft(10)
                                Else
                                    'tax column
                                    Rub = Rub + (Val(ivlist0(J).tax0).ToString & "%").PadLeft(10)
                                End If
                            End If
                        End If

                        'total price
                        If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And
                               UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                            ' printExTax0 = "1" makes the last column the line total without tax
                            ' (B). Otherwise it is the tax-inclusive total (D).
                            If posCompSetup0.printExTax0 = "1" Then
                                Rub = Rub & B.PadLeft(13)
                            Else
                                Rub = Rub & D.PadLeft(13)
                            End If
                        Else
                            ' For total rows the quantity is discarded and the amount is
                            ' right-aligned across the full docket width. The ex-tax option takes
                            ' this figure from cost0 rather than Sell0.
                            If posCompSetup0.printExTax0 = "1" Then
                                'for - total -
                                Rub = Format(Val(ivlist0(J).cost0), CF).PadLeft(DocketW)
                            Else
                                'for - total -
                                Rub = Format(Val(ivlist0(J).Sell0), "c").PadLeft(DocketW)
                            End If
                        End If

                    End If
                End If

                'qty * sell
                If Val(ivlist0(J).Sell0) = 0 And qty = 1 Then
                Else
                    If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(8))
                    If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "E") 'bold on
                    e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))
                    If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(0))
                    If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "F") 'bold off
                End If
            End If
            J = J + 1
        Loop

        ' For paid invoices only the customer's point balance is shown. Otherwise the current
        ' balance and this invoice's points are joined with "+" and the note "When Paid".
        If custrec0.pointYN0 = "1" Then
            If IvTopRec0.Stat0 = "P" Then
                If DocketW < 39 Then
                    Rub = ("Accrued Points = " + Trim(custrec0.pointBAL0)).PadRight(DocketW)
                Else
                    Rub = ("Accrued Loyalty Points = " + Trim(custrec0.pointBAL0)).PadRight(DocketW)
                End If
            Else
                Rub = ("Lty Points=" + Trim(custrec0.pointBAL0) + "+" + Trim(IvTopRec0.pointBAL0) + " When Paid").PadRight(40)
            End If
            e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))
        End If

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(8))
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "E") 'bold on

        e.writeline("_".PadRight(DocketW, "_")) ' underline -


        ' Each total is a label plus a 13-wide amount, right-aligned to DocketW. The ex-tax figure
        ' is invTotal0 minus invtaxtot0.
        Rub = "Ex-" & taxL & " Total = " _
            + Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency").PadLeft(13)
        Rub = Rub.PadLeft(DocketW)
        e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))
        Rub = taxL & " Total = " _
            + Format(Val(IvTopRec0.invtaxtot0), "currency").PadLeft(13)
        Rub = Rub.PadLeft(DocketW)
        e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))

        Rub = "Total With " & taxL & " = " _
            + Format(Val(IvTopRec0.invTotal0), "currency").PadLeft(13)
        Rub = Rub.PadLeft(DocketW)
        e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))


        ' A paid invoice shows the full total as paid and zero outstanding. A part-paid one shows
        ' PartPaid0 and the remainder. With no payment, the remainder is labelled with Status.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                Rub = "Paid Amount = " _
                      + Format(Val(IvTopRec0.invTotal0), "currency").PadLeft(13)
                Rub = Rub.PadLeft(DocketW)
                e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))
                Rub = "Outstanding Total = " _
               + Format(0, "currency").PadLeft(13)
            Else
                Rub = "Paid Amount = " _
                      + Format(Val(IvTopRec0.PartPaid0), "currency").PadLeft(13)
                Rub = Rub.PadLeft(DocketW)
                e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))

                ' Status codes L, H, N, J and B label the remainder "Outstanding Total". Other
                ' codes use the Status text.
                If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                    Rub = "Outstanding Total = "
                Else
                    Rub = Status + " Total = "
                End If

                Rub = Rub _
               + Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency").PadLeft(13)
            End If
        Else
            Rub = Status + " Total = " _
                       + Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency").PadLeft(13)
        End If
        ' This writes whichever outstanding or Status line the branches above left in Rub.
        Rub = Rub.PadLeft(DocketW)
        e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))


        e.writeline("_".PadRight(DocketW, "_")) ' underline -
        ' The change line appears only when changeamount is non-zero.
        If Val(changeamount) <> 0 Then
            Rub = "Change = " _
                 + Format(Val(changeamount), "currency").PadLeft(13)
            Rub = Rub.PadLeft(DocketW)
            e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))
        End If
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then

            Rub = "PAYMENT TERMS "
            ' Terms above 6 print as a day count, so "30" gives "PAYMENT TERMS 30 DAYS". Terms of
            ' 6 or less, or a blank, print "DUE NOW".
            If Val(IvTopRec0.term0) > 6 Then
                Rub = Rub + Trim(IvTopRec0.term0) + " DAYS"
            Else
                Rub = Rub + "DUE NOW"
            End If
            e.writeline(Mid(Rub + Space(DocketW), 1, DocketW))
        End If

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(0)) ' NORMAL FONT
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "F") 'bold off

        linefix(e, Trim(posCompSetup0.invnote10), DocketW)
        linefix(e, Trim(posCompSetup0.invnote20), DocketW)

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(8))
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "E") 'bold on

        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then

            Dim ft As Double
            ' ft is a rough day count: year×360 plus month×30 plus the term. Then either the
            ' invoice day is added, or, when md0 is "M", 30 or 31 depending on dateday0.
            ft = Val(IvTopRec0.IYear0) * 360 +
                Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                If CInt(Val(dateday0)) > 30 Then
                    ft = ft + 31
                Else
                    ft = ft + 30
                End If
            Else
                ft = ft + Val(IvTopRec0.IDay0)
            End If
            ' The not-paid note is printed only for status "N" and only while todaynumber has not
            ' passed ft.
            If todaynumber > ft Then
            Else
                If IvTopRec0.Stat0 = "N" Then
                    linefix(e, Trim(posCompSetup0.notPaidNote0), DocketW)
                End If
            End If
        End If


        ' Each of the statuses L, H, P, Q and E adds its own note from setup, and B adds a fixed
        ' message. Q and E take their notes from ivCompSetup0 rather than posCompSetup0.
        If IvTopRec0.Stat0 = "L" Then
            linefix(e, Trim(posCompSetup0.LaybuyNote0), DocketW)
        End If
        If IvTopRec0.Stat0 = "H" Then
            linefix(e, Trim(posCompSetup0.HireNote0), DocketW)
        End If
        If IvTopRec0.Stat0 = "P" Then
            linefix(e, Trim(posCompSetup0.paidNote0), DocketW)
        End If
        If IvTopRec0.Stat0 = "Q" Then
            linefix(e, Trim(ivCompSetup0.QuoteNote0), DocketW)
        End If
        If IvTopRec0.Stat0 = "E" Then
            linefix(e, Trim(ivCompSetup0.EstNote0), DocketW)
        End If
        If IvTopRec0.Stat0 = "B" Then linefix(e, Trim("Please Wait For Invoice Before Payment"), DocketW)
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "!" + chr(0)) ' NORMAL FONT
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + "F") 'bold off

        e.writeline(" ")
        ' Alignment is reset to left so the feed lines, and anything printed after this docket,
        ' are not centered.
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.write(chr(27) + "a" + chr(0)) 'LEFT ALIGN
        If posCompSetup0.IDocketBrand0 = "1" Then e.write(chr(27) + chr(29) + "a" + chr(0)) 'LEFT ALIGN


        ' docLines0 blank lines feed the paper out before the cut. Zero or a blank gives no extra
        ' feed.
        For H = 1 To Val(posCompSetup0.docLines0)
            e.writeline(" ")
        Next

        ' The cut or feed command sent depends on the brand value.
        If posCompSetup0.IDCuter0 = "1" Then
            If posCompSetup0.IDocketBrand0 = "0" Then e.writeline(chr(29) + "VB") 'Cut
            If posCompSetup0.IDocketBrand0 = "1" Then e.writeline(chr(27) + "d" + chr(49)) ' make space

            If posCompSetup0.IDocketBrand0 = "2" Then e.writeline(chr(27) + "V" + chr(1)) 'Cut
        End If

        Exit Sub
ErrorGoto:
        ' The message names the configured docket port so the failing printer can be identified.
        MsgBox("Error in printing to Docket Printer. codename (EscInvoicePrint) " & posCompSetup0.IDocketPort0,, "Printing Error")
    End Sub

End Class
End Namespace
