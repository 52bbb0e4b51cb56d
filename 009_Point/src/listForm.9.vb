' Builds one HTML document as a string from the current invoice or quote held in shared state, and
' returns it. The document has a header image, a title bar, customer and document details, item
' rows, totals with notes, optional payment options, optional conditions text and a footer. Every
' section goes through one HTMLMake builder in order, and each StartTable is closed by EndTable
' before the next table opens. Shared fields such as Rub, A, B, C and J are used as scratch and
' are left changed. With On Error Resume Next, a failing statement is skipped and building goes
' on, so a cell can show whatever an earlier step left in a scratch variable.
Imports HTMLProducer

Namespace Point
Partial Public Class listForm
    Inherits System.Windows.Forms.Form
    Public Function GetHTMLMessage() As String
        Dim HTML As New HTMLMake
        On Error Resume Next

        HTML.StartTable(HTMLTableBorderStyle.None)
        ' The header table has one full-width column and one zero-width column, so the image fills
        ' the row.
        HTML.ColumnHeaderWidths({100, 0})
        HTML.ColumnHeaderAlignments({HTMLColumnAlignment.Center, HTMLColumnAlignment.Center})
        ' The header image is chosen per machine from Computer. If that file is not under NetPath,
        ' a narrow white image is used instead, which keeps the layout.
        HEAD0(0).textdata0 = "lheadpic-" & Computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        If System.IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0)) = False Then
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If
        ' When NetPath is empty, the image link is built from the current directory instead.
        If NetPath = "" Then
            HTML.TableHeaderCaptions({HTML.HTMLImageLink(CurDir() & "/" & Trim(HEAD0(0).textdata0)), ""})
        Else
            HTML.TableHeaderCaptions({HTML.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If

        HTML.EndTable()
        HTML.StartTable(HTMLTableBorderStyle.Solid)
        HTML.ColumnHeaderWidths({25, 50, 25})
        HTML.ColumnHeaderAlignments({HTMLColumnAlignment.Center, HTMLColumnAlignment.Center,
                                            HTMLColumnAlignment.Center})

        Dim INO As String = ""
        ' INO is passed empty to InvoiceStatus, then used as the document label in later rows. The
        ' title caption is whatever Rub holds after this call.
        InvoiceStatus(INO)
        HTML.TableHeaderCaptions({" ", HTML.HTMLSpecialFontString(Rub, "Arial", 4,
                    HTMLFontStyle.Strong), " "})
        HTML.EndTable()
        HTML.FontSize = 1
        HTML.WriteSpace()
        ' Rub gets the markup built so far, but the name row overwrites it before it is read
        ' again.
        Rub = HTML.HTML
        HTML.FontSize = 2
        HTML.FontName = "Arial"

        HTML.StartTable(HTMLTableBorderStyle.None)
        HTML.ColumnHeaderWidths({5, 50, 25, 20})
        HTML.ColumnHeaderAlignments({HTMLColumnAlignment.Left, HTMLColumnAlignment.Left,
                                            HTMLColumnAlignment.Right, HTMLColumnAlignment.Left})
        ' A prefix of numeric value 0 shows only the record number. Any other prefix appends
        ' datedash0, the last two digits of a four-digit year (Mid from position 3), then month
        ' and day.
        If Val(IvTopRec0.IPre0) = 0 Then
            HTML.TableAddInlineRow({"To:", "  ", INO & " No.= ", IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)})
        Else
            HTML.TableAddInlineRow({"To:", "  ", INO & " No.= ", IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & datedash0 & Mid(IvTopRec0.IYear0, 3, 2) & IvTopRec0.IMonth0 & IvTopRec0.IDay0})
        End If
        ' With no first name, only name0 is shown. Otherwise the two are joined by two spaces.
        If Trim(IvTopRec0.first0) = "" Then
            Rub = Trim(IvTopRec0.name0)
        Else
            Rub = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)
        End If
        HTML.TableAddInlineRow({" ", Rub, INO & " Date = ",
            IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0})
        HTML.TableAddInlineRow({" ", Trim(IvTopRec0.contact0), "Account Number = ",
                                            Trim(IvTopRec0.Actnum0)})

        ' A nonzero add2tag0 switches both address lines to the D-prefixed field set.
        If Val(IvTopRec0.add2tag0) = 0 Then
            Rub = Trim(IvTopRec0.add0)
        Else
            Rub = Trim(IvTopRec0.Dadd0)
        End If
        HTML.TableAddInlineRow({" ", Rub, AllSetup0.InvjobName0 & " = ", IvTopRec0.job0})
        If Val(IvTopRec0.add2tag0) = 0 Then
            Rub = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
        Else
            Rub = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
        End If
        HTML.TableAddInlineRow({" ", Rub,
                            AllSetup0.InvOrderName0 & " = ", IvTopRec0.order0})
        HTML.TableAddInlineRow({" ", Trim(custrec0.email0), "ABN / Tax No. = ",
                            IvTopRec0.taxnum0})
        HTML.TableAddInlineRow({" ", "Ph." & IvTopRec0.ph0 & ".   Mob." & IvTopRec0.MOB0,
                            "Fax = ",
                            IvTopRec0.fax0})
        HTML.EndTable()
        HTML.FontSize = 1
        HTML.WriteSpace()
        HTML.FontSize = 2
        HTML.FontName = "Times New Roman"
        HTML.StartTable(HTMLTableBorderStyle.Solid)
        ' The five columns are quantity, description, unit price, tax and line total.
        HTML.ColumnHeaderWidths({10, 56, 14, 6, 14})
        ' The header text chosen here matches the price cell used per row: sel (tax-inclusive)
        ' when the flag is "1", otherwise A (sell less tax).
        If posCompSetup0.printunitwithTax0 = "1" Then
            Rub = "Each+GST"
        Else
            Rub = "Unit Ex "
        End If
        HTML.TableHeaderCaptions({HTML.HTMLSpecialFontString(" Qty ", "Arial", 2,
                    HTMLFontStyle.Strong), HTML.HTMLSpecialFontString(" Description",
                    "Arial", 2, HTMLFontStyle.Strong), HTML.HTMLSpecialFontString(Rub, "Arial", 2,
                    HTMLFontStyle.Strong), HTML.HTMLSpecialFontString("Tax ", "Arial", 2,
                    HTMLFontStyle.Strong), HTML.HTMLSpecialFontString("Total ", "Arial", 2,
                    HTMLFontStyle.Strong)})
        HTML.ColumnHeaderAlignments({HTMLColumnAlignment.Left, HTMLColumnAlignment.Left,
                                              HTMLColumnAlignment.Right, HTMLColumnAlignment.Right, HTMLColumnAlignment.Right})
        J = 0
        Dim tot As Integer
        Dim qty1, tax1 As String
        Dim DueDay As Double
        ' PageLen0 is the count of item rows, and ivlist0 is read from index 1 to that count.
        tot = Val(IvTopRec0.PageLen0)
        J = 1
        While J <= tot
            ' A row whose part number or part name starts with "|" produces no output at all.
            If Mid$(ivlist0(J).partnum0, 1, 1) = "|" Or Mid$(ivlist0(J).partname0, 1, 1) = "|" Then
            Else
                sell = Val(ivlist0(J).Sell0)
                TaxPer = Val(ivlist0(J).tax0)
                cost = Val(ivlist0(J).cost0)
                nogst = Val(ivlist0(J).TaxBeforMarkup0)
                qty = Val(ivlist0(J).Qty0)
                ' Val turns blank or non-numeric text into 0, so such a row is priced as quantity
                ' 1. Only text that trims to exactly "0" keeps 0. The quantity cell still shows
                ' the raw trimmed text.
                If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1
                ' Sell is treated as tax-inclusive: the ex-tax unit is sell minus the tax GetTaxF
                ' returns. For sell 11, tax 1 and qty 3: A is 10 formatted with CF, C is "1.00", F
                ' is "3.00" and D is 33 as currency.
                tax = GetTaxF(cost, sell, TaxPer, nogst)
                A = CY & Format$(sell - tax, CF)
                B = CY & Format((sell - tax) * qty, CF)
                C = Format(tax, "0.00")
                F = Format((tax * qty), "0.00")
                D = Format(sell * qty, "c")
                sel = CY & Format(sell, CF)

                ' Rows with a file name or a ">" part number follow printNoPart0: "1" shows the
                ' name only, otherwise "number - name". All other rows join the raw fields with no
                ' trimming or separator.
                If Trim(ivlist0(J).FileName0) <> "" Or Mid$(ivlist0(J).partnum0, 1, 1) = ">" Then
                    If posCompSetup0.printNoPart0 = "1" Then
                        Rub = Trim(ivlist0(J).partname0)
                    Else
                        Rub = Trim(ivlist0(J).partnum0) & " - " & Trim(ivlist0(J).partname0)
                    End If
                Else
                    Rub = ivlist0(J).partnum0 & ivlist0(J).partname0
                End If
                ' Price cells stay filled only when printToT is 6 or the part number starts with
                ' "-". Otherwise they are blanked, while the tax cell is still filled.
                If printToT <> 6 And Mid(ivlist0(J).partnum0, 1, 1) <> "-" Then
                    A = " "
                    B = " "
                    D = " "
                    sel = " "
                End If
                ' A zero sell price blanks the price cells in every mode.
                If sell = 0 Then
                    A = " "
                    B = " "
                    D = " "
                    sel = " "
                End If
                qty1 = Trim(ivlist0(J).Qty0)
                ' When PrintTaxPrice0 is "1", the tax column shows an amount: the extended amount
                ' if TaxxQut0 is "1", else the per-unit amount. Otherwise it shows the raw tax0
                ' text, which is the value passed to GetTaxF as TaxPer.
                If posCompSetup0.PrintTaxPrice0 = "1" Then
                    If ivCompSetup0.TaxxQut0 = "1" Then
                        tax1 = F
                    Else
                        tax1 = C
                    End If
                Else
                    tax1 = Trim(ivlist0(J).tax0)
                End If
                If posCompSetup0.printunitwithTax0 = "1" Then
                    HTML.TableAddInlineRow({qty1, Rub,
                                               sel,
                                               tax1, D})
                Else

                    HTML.TableAddInlineRow({qty1, Rub, A, tax1, D})
                End If

            End If
            J += 1
        End While
        HTML.EndTable()
        ' A paid document shows the current points balance. Any other status shows the balance
        ' plus the points this document adds once paid.
        If custrec0.pointYN0 = "1" Then
            If IvTopRec0.Stat0 = "P" Then
                HTML.WriteLine("Your Available Loyalty Points = " & Trim(custrec0.pointBAL0))
            Else
                HTML.WriteLine("Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & INO & " When Paid")

            End If
        End If


        HTML.WriteSpace()
        HTML.FontSize = 2
        HTML.StartTable(HTMLTableBorderStyle.Solid)

        HTML.ColumnHeaderWidths({60, 20, 20})
        HTML.ColumnHeaderAlignments({HTMLColumnAlignment.Left, HTMLColumnAlignment.Right,
                                             HTMLColumnAlignment.Right})
        Rub = " "
        A = " "
        ' The statuses N, H, L and J count as open accounts. An empty Stat0 also passes, because
        ' InStr returns 1 for an empty search string.
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            ' DueDay counts days with 360-day years and 30-day months, plus the term. Mode "M"
            ' adds 30 or 31 depending on dateday0; otherwise it adds the document's day. For
            ' example, term 14 and day 10 add 24 to year*360 + month*30.
            DueDay = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                If CInt(Val(dateday0)) > 30 Then
                    DueDay += 31
                Else
                    DueDay += 30
                End If
            Else

                DueDay += Val(IvTopRec0.IDay0)
            End If
            ' A balance note appears only when more than 0.04 is owing. Total 100 with 99.97 paid
            ' leaves 0.03, so no note is added.
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
                If IvTopRec0.Stat0 = "L" Then A = BCaseF(posCompSetup0.LaybuyNote0)
                If IvTopRec0.Stat0 = "N" Then A = BCaseF(posCompSetup0.notPaidNote0)
                If IvTopRec0.Stat0 = "H" Then A = BCaseF(posCompSetup0.HireNote0)
            End If
        End If
        ' These statuses set the note whatever the balance is, replacing any earlier value of A.
        If IvTopRec0.Stat0 = "P" Then A = BCaseF(posCompSetup0.paidNote0)
        If IvTopRec0.Stat0 = "Q" Then A = BCaseF(ivCompSetup0.QuoteNote0)
        If IvTopRec0.Stat0 = "E" Then A = BCaseF(ivCompSetup0.EstNote0)
        If IvTopRec0.Stat0 = "B" Then A = BCaseF("Please Wait For Invoice Before Payment")
        C = " "
        ' Open statuses get "PAYMENT TERMS". Terms over 6 add the day count. Shorter terms add
        ' "DUE NOW", except status J, which keeps the bare heading.
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            C = "PAYMENT TERMS "
            If Val(IvTopRec0.term0) > 6 Then
                C += Trim(IvTopRec0.term0) & " DAYS"
            Else
                If InStr("J", IvTopRec0.Stat0) = 0 Then
                    C += "DUE NOW"
                End If

            End If

        End If

        Dim hideTotals As Integer

        hideTotals = 0
        ' Asks the user while the message is being built. Answering No sets hideTotals, so every amount
        ' cell below keeps Rub as the single space set next.
        If P > 0 And printToT <> 6 Then
            If MsgBox("Do you wish to Show " & INO & " TOTALS?" & vbCr & vbCr & "", vbQuestion + vbYesNo, "Print Delivery") = vbNo Then hideTotals = 1
        End If
        Rub = " "
        ' The ex-tax total is the document total minus its tax total.
        If hideTotals = 0 Then Rub = Format((Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0)), "currency")
        HTML.TableAddInlineRow({HTML.HTMLSpecialFontString("NOTES:", "Arial", 2,
            HTMLFontStyle.Strong), "Ex-" & taxL & " Total =",
                               HTML.HTMLSpecialFontString(Rub, "", 2,
                    HTMLFontStyle.Strong)})
        If hideTotals = 0 Then Rub = Format(Val(IvTopRec0.invtaxtot0), "currency")
        ' The note is shown with only its first letter capitalised, so "PLEASE PAY" becomes
        ' "Please pay". Padding keeps Mid from running short, and Trim later removes it.
        B = UCase(Mid(posCompSetup0.invnote10 & " ", 1, 1)) & LCase(Mid(posCompSetup0.invnote10 & Space(60), 2, 60))
        HTML.TableAddInlineRow({Trim(B), taxL & " Total =",
                                HTML.HTMLSpecialFontString(Rub, "", 2,
                    HTMLFontStyle.Strong)})
        If hideTotals = 0 Then Rub = Format(Val(IvTopRec0.invTotal0), "currency")
        B = UCase(Mid(posCompSetup0.invnote20 & " ", 1, 1)) & LCase(Mid(posCompSetup0.invnote20 & Space(60), 2, 60))
        HTML.TableAddInlineRow({Trim(B), "Total With " & taxL & " =",
                                HTML.HTMLSpecialFontString(Rub, "", 2,
                    HTMLFontStyle.Strong)})

        ' A paid document shows the full total as paid and 0 unpaid. A part-paid one shows the
        ' paid amount and the remainder. Anything else shows the terms row and the outstanding
        ' amount labelled with INO.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                If hideTotals = 0 Then Rub = Format(Val(IvTopRec0.invTotal0), "currency")
                HTML.TableAddInlineRow({HTML.HTMLSpecialFontString(C, "", 2,
                    HTMLFontStyle.Strong), "Paid Amount =",
                                        HTML.HTMLSpecialFontString(Rub, "", 2,
                    HTMLFontStyle.Strong)})
                If hideTotals = 0 Then Rub = Format(0, "currency")
                HTML.TableAddInlineRow({A, "Unpaid Amount =",
                                        HTML.HTMLSpecialFontString(Rub, "", 2,
                    HTMLFontStyle.Strong)})
            Else
                If hideTotals = 0 Then Rub = Format(Val(IvTopRec0.PartPaid0), "currency")
                HTML.TableAddInlineRow({
                    HTML.HTMLSpecialFontString(C, "", 2, HTMLFontStyle.Strong),
                    "Paid Amount =", HTML.HTMLSpecialFontString(Rub, "", 2,
                    HTMLFontStyle.Strong)})
                If hideTotals = 0 Then Rub = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                HTML.TableAddInlineRow({A, "Unpaid Amount =",
                                        HTML.HTMLSpecialFontString(Rub, "", 2,
                    HTMLFontStyle.Strong)})
            End If
        Else
            HTML.TableAddInlineRow({HTML.HTMLSpecialFontString(C, "", 2,
                    HTMLFontStyle.Strong), " ", " "})
            If hideTotals = 0 Then Rub = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
            HTML.TableAddInlineRow({A, INO & " Total =",
                                        HTML.HTMLSpecialFontString(Rub, "", 2,
                    HTMLFontStyle.Strong)})
        End If
        HTML.EndTable()
        HTML.WriteSpace()

        ' Payment options print for open statuses and S, and for Q or E only when PayOptOnQuote0
        ' is "1". The empty-status match noted above applies here too.
        If InStr("NHLJS", IvTopRec0.Stat0) > 0 Or (ivCompSetup0.PayOptOnQuote0 = "1" And InStr("QE", IvTopRec0.Stat0) > 0) Then
            HTML.StartTable(HTMLTableBorderStyle.None)
            HTML.ColumnHeaderWidths({50, 50})
            ' This array holds two default alignment values, one per column.
            HTML.ColumnHeaderAlignments(New HTMLColumnAlignment(1) {})
            'Print left column payment options
            'Print right column payment options
            Dim X(), X1(), X2(), X3() As String
            Dim Blank(3) As String
            ' Each of the four quadrants takes SplitPayText(9 to 12) when its HEAD0(13 to 16) flag
            ' is "1". Otherwise it takes Blank, whose elements 1 to 3 are single spaces. The rows
            ' read indices 1 to 3, so each array needs at least four elements.
            If Trim(HEAD0(13).boldtype0) = "1" Then X = SplitPayText(9) Else Blank(1) = " " : Blank(2) = " " : Blank(3) = " " : X = Blank
            If Trim(HEAD0(15).boldtype0) = "1" Then X2 = SplitPayText(11) Else Blank(1) = " " : Blank(2) = " " : Blank(3) = " " : X2 = Blank
            HTML.TableAddInlineRow({X(1), X2(1)})
            HTML.TableAddInlineRow({X(2), X2(2)})
            HTML.TableAddInlineRow({X(3), X2(3)})
            HTML.TableAddInlineRow({" ", " "})
            If Trim(HEAD0(14).boldtype0) = "1" Then X1 = SplitPayText(10) Else Blank(1) = " " : Blank(2) = " " : Blank(3) = " " : X1 = Blank
            If Trim(HEAD0(16).boldtype0) = "1" Then X3 = SplitPayText(12) Else Blank(1) = " " : Blank(2) = " " : Blank(3) = " " : X3 = Blank
            HTML.TableAddInlineRow({X1(1), X3(1)})
            HTML.TableAddInlineRow({X1(2), X3(2)})
            HTML.TableAddInlineRow({X1(3), X3(3)})
            HTML.TableAddInlineRow({" ", " "})
            HTML.EndTable()
        End If
        ' Email type 3 appends the conditions. A heading comes from condition0, then the text of
        ' condition.fil is loaded into Rub.
        If emailType = 3 Then
            HTML.StartTable(HTMLTableBorderStyle.Solid)
            HTML.ColumnHeaderWidths({25, 50, 25})
            HTML.ColumnHeaderAlignments({HTMLColumnAlignment.Center, HTMLColumnAlignment.Center,
                                                HTMLColumnAlignment.Center})
            HTML.TableHeaderCaptions({" ", HTML.HTMLSpecialFontString(Trim(posCompSetup0.condition0), "Arial", 4,
                        HTMLFontStyle.Strong), " "})
            HTML.EndTable()
            loadfiletext("condition.fil", Rub, 0)
            A = ""

            ' Lines are split only on vbCr. In CRLF text, each line after the first therefore
            ' starts with its vbLf.
            For I = 1 To Len(Rub)
                If Mid$(Rub, I, 1) = vbCr Then
                    HTML.WriteLine(A)
                    A = ""
                Else
                    A &= Mid$(Rub, I, 1)
                End If
            Next
            ' Text after the last vbCr is still written out.
            If A <> "" Then HTML.WriteLine(A)
            HTML.WriteLine(" ")
        End If
        HTML.FontSize = 1
        HTML.WriteSpace()
        ' The footer is written last in small grey text, and the return value is all the markup
        ' accumulated in the builder.
        HTML.WriteLine(HTML.HTMLSpecialFontString("<font color=#c0c0c0> Software Copyright www.possoftware.example", "Times New Roman", 0,
                    HTMLFontStyle.Normal))
        Return HTML.HTML
    End Function

End Class
End Namespace
