' Lays out one page of an invoice-style document through the Printing helper. printinvoicebody
' prints the addressee, the header fields, the column titles and the line items, and
' PrintSTDformBoxs draws the fixed boxes and rules that frame the same coordinates. Both methods
' read shared state such as IvTopRec0, ivlist0, posCompSetup0, QutAjust and the row counter J
' rather than taking them as parameters. printinvoicebody continues from the current J and sets
' bottom to 0 when rows or a conditions box are left for a further page. Positions are fixed page
' coordinates, so a column moved in one method has to move in the other.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports C1.Win.C1Spell
Imports System.Runtime.InteropServices
Imports rwmod
Imports RareFind.DigitalDocumentCreation
Namespace Point
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints rows J+1 onward until the rows run out or V passes bottom. bottom is ByRef: on entry
    ''' it is the lowest y allowed for rows, and setting it to 0 before exiting tells the caller
    ''' another page is needed. Any runtime error jumps to ErrHand.
    ''' </summary>
    Private Sub printinvoicebody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)
        On Error GoTo ErrHand
        Dim lx As Integer
        lx = 5
        Dim Out As String
        Dim V As Integer

        ' The address block starts at y 240 (225 plus 15), inside the rectangle PrintSTDformBoxs
        ' draws at y 225.
        V = 225
        V = V + 15
        Printing.PFontSize = 12
        Printing.PFontName = Trim(posCompSetup0.Printfont0)
        Printing.PFontBold = False
        Printing.PFontItalic = False
        Out = "To: "
        Printing.PrintText(e, Out, 65, V)
        ' With no first name only name0 prints; otherwise first name and name are joined with two
        ' spaces.
        If Trim(IvTopRec0.first0) = "" Then
            Out = Trim(IvTopRec0.name0)
            Printing.PrintText(e, Out, 100, V)
        Else
            Out = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)
            Printing.PrintText(e, Out, 100, V)
        End If
        If Trim(IvTopRec0.contact0) <> "" Then
            V = V + 18
            Out = Trim(IvTopRec0.contact0)
            Printing.PrintText(e, Out, 100, V)
        End If
        V = V + 18
        ' A zero add2tag0 prints the main address; any non-zero value switches to the D-prefixed
        ' address fields.
        If Val(IvTopRec0.add2tag0) = 0 Then
            Out = Trim(IvTopRec0.add0)
            Printing.PrintText(e, Out, 100, V)
            V = V + 18
            Out = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
            Printing.PrintText(e, Out, 100, V)
        Else
            Out = Trim(IvTopRec0.Dadd0)
            Printing.PrintText(e, Out, 100, V)
            V = V + 18
            Out = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
            Printing.PrintText(e, Out, 100, V)
        End If
        ' The phone line sits at fixed y 337 however many address lines printed. lx moves 180
        ' after the phone and 150 after the fax so the present items sit side by side; with no
        ' phone, the fax prints at x 25.
        V = 337
        lx = 25
        Printing.PFontSize = 10

        If Trim(IvTopRec0.ph0) <> "" Then
            Out = "Client Ph " & Trim(IvTopRec0.ph0)
            Printing.PrintText(e, Out, lx + 6, V)
            lx = lx + 180
        End If
        If Trim(IvTopRec0.fax0) <> "" Then
            Out = "Fax " & Trim(IvTopRec0.fax0)
            Printing.PrintText(e, Out, lx, V)
            lx = lx + 150
        End If
        If Trim(IvTopRec0.MOB0) <> "" Then
            Out = "Mob " & Trim(IvTopRec0.MOB0)
            Printing.PrintText(e, Out, lx, V)
        End If

        ' Labels go at x 500 and values at x 645, in rows 25 apart from 204 to 329, matching the
        ' rules PrintSTDformBoxs draws at 225 to 325 and its divider at 630.
        Printing.PFontSize = 11
        Out = ivname & " No."
        Printing.PrintText(e, Out, 500, 204)
        ' The record number is zero-padded to four digits after the prefix, so 42 prints as 0042.
        Out = IvTopRec0.IPre0 & Format(Val(IvTopRec0.recordnum0), "0000")
        Printing.PrintText(e, Out, 645, 204)
        Out = ivname & " Date"
        Printing.PrintText(e, Out, 500, 229)
        Out = IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0
        Printing.PrintText(e, Out, 645, 229)


        Out = "Account Number"
        Printing.PrintText(e, Out, 500, 254)
        ' A Nothing account number is replaced by "1" in the record itself, not only on the page.
        If IvTopRec0.Actnum0 = Nothing Then
            IvTopRec0.Actnum0 = "1"
        End If
        Printing.PrintText(e, IvTopRec0.Actnum0, 645, 254)

        Out = "Sales Rep "
        Printing.PrintText(e, Out, 500, 279)
        ' With no staff code on the record, the rep comes from PosTop0's staff code; either code
        ' is used as an index into User0.
        If Trim(IvTopRec0.Staff0) = Nothing Then
            Out = Trim(User0(Val(PosTop0.Staff0)).username0)
            Printing.PrintText(e, Out, 645, 279)
        Else
            Out = Trim(User0(Val(IvTopRec0.Staff0)).username0)
            Printing.PrintText(e, Out, 645, 279)
        End If
        Printing.PrintText(e, AllSetup0.InvOrderName0, 500, 304)
        Out = Trim(IvTopRec0.order0)
        Printing.PrintText(e, Out, 645, 304)
        Out = "Payment By"
        Printing.PrintText(e, Out, 500, 329)
        Out = Trim(IvTopRec0.PaymentType0)
        Printing.PrintText(e, Out, 645, 329)

        Printing.PFontSize = 10

        ' A positive QutAjust moves the quantity column to the right (x 510) with its own divider
        ' at 490, and shifts the description and retail columns left by QutAjust.
        If QutAjust > 0 Then
            If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
            Printing.PrintLine(e, 490, 383, 490, bottom + 30)
            Printing.PForeColor = Color.Black
            Out = "Qty."
            Printing.PrintText(e, Out, 510, 360)
        Else
            Out = "Qty."
            Printing.PrintText(e, Out, 30, 360)
        End If
        Out = "Description"

        Printing.PrintText(e, Out, 210 - QutAjust, 360)
        ' The retail column appears only when the rate is not "R" and retail printing is on;
        ' Prtdiscount0 chooses a discount percentage over the R.R.P. amount.
        If IvTopRec0.rate0 <> "R" And posCompSetup0.Printretail0 = "1" Then
            If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then
                If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
                Printing.PrintLine(e, 470 - QutAjust, 383, 470 - QutAjust, bottom + 30)
                Printing.PForeColor = Color.Black

            End If
            If posCompSetup0.Prtdiscount0 = "1" Then
                Out = "Discount"
                Printing.PrintText(e, Out, 475 - QutAjust, 360)
            Else

                Out = "Unit R.R.P"
                Printing.PrintText(e, Out, 470 - QutAjust, 360)
            End If
        End If

        If posCompSetup0.printunitwithTax0 = "1" Then
            Out = "Unit Price+"
            Printing.PrintText(e, Out, 550, 360)
        Else
            Out = "Unit ExPrice"
            Printing.PrintText(e, Out, 550, 360)
        End If

        Out = "Tax"
        Printing.PrintText(e, Out, 640, 360)
        If posCompSetup0.printExTax0 = "1" Then

            Out = "Ex Total"
            Printing.PrintText(e, Out, 690, 360)
        Else
            Out = "Total"
            Printing.PrintText(e, Out, 700, 360)
        End If

        Printing.PFontSize = 10
        V = 385
        Dim Fx As Integer
        ' Fx is the wrap width for descriptions: 385 when the retail column takes space, otherwise
        ' 485 plus QutAjust.
        If IvTopRec0.rate0 <> "R" And posCompSetup0.Printretail0 = "1" Then
            Fx = 385
        Else
            Fx = 485 + QutAjust
        End If
        ' J is not reset here, so a later call carries on after the last row printed. PageLen0
        ' holds the row count.
        Do Until J = CInt(Val(IvTopRec0.PageLen0))
            J = J + 1
            ' Rows whose part number or name starts with "|" print nothing but still advance J.
            If Mid(ivlist0(J).partnum0, 1, 1) = "|" Or Mid(ivlist0(J).partname0, 1, 1) = "|" Then
            Else
                If QutAjust > 0 Then
                    Printing.PrintText(e, ivlist0(J).Qty0, 545, V, False)
                Else
                    Printing.PrintText(e, ivlist0(J).Qty0, 73, V, False)
                End If
                sell = Val(ivlist0(J).Sell0)
                TaxPer = Val(ivlist0(J).tax0)
                cost = Val(ivlist0(J).cost0)
                nogst = Val(ivlist0(J).TaxBeforMarkup0)
                qty = Val(ivlist0(J).Qty0)
                ' A blank or non-numeric quantity counts as 1; only a literal "0" stays 0.
                If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1
                ' GetTaxF yields the tax in the unit sell price, so A and B are the ex-tax unit
                ' and line amounts and D is the tax-inclusive line total. For sell 11, tax 1 and
                ' qty 3, A is 10, B is 30 and D is 33.
                tax = GetTaxF(cost, sell, TaxPer, nogst)
                A = CY & Format(sell - tax, CF)
                B = CY & Format((sell - tax) * qty, CF)
                C = Format(tax, "0.00")
                D = Format((sell * qty), "c")
                sel = CY & Format(sell, CF)
                ' Invoices totalling 100000 or more in magnitude drop the row font to 9 so wider
                ' amounts fit their columns.
                If Math.Abs(Val(IvTopRec0.invTotal0)) < 100000 Then
                    Printing.PFontSize = 10
                Else
                    Printing.PFontSize = 9
                End If
                ' Prices print only when printToT is 6 or the part number starts with "-", and
                ' only for a non-zero sell.
                If printToT = 6 Or Mid(ivlist0(J).partnum0, 1, 1) = "-" Then

                    If Val(ivlist0(J).Sell0) <> 0 Then
                        If IvTopRec0.rate0 <> "R" And posCompSetup0.Printretail0 = "1" Then
                            If posCompSetup0.Prtdiscount0 = "1" Then
                                If Val(ivlist0(J).Retail0) <> 0 Then
                                    ' The discount is the percentage below retail, so sell 80
                                    ' against retail 100 prints 20.00%. A zero retail is skipped,
                                    ' avoiding division by zero.
                                    Out = Format(100 - (sell / Val(ivlist0(J).Retail0)) * 100, "0.00") & "%"
                                    Printing.PrintText(e, Out, 545 - QutAjust, V, False)
                                End If
                            Else
                                If Val(ivlist0(J).Retail0) <> 0 Then
                                    Out = Format(Val(ivlist0(J).Retail0), "c")
                                    Printing.PrintText(e, Out, 545 - QutAjust, V, False)
                                End If
                            End If
                        End If
                        ' Rows whose part number starts with "- TOTAL -" or "- SUB-TOTAL -" (any
                        ' case) get no unit price or tax. Their total column prints in bold, using
                        ' cost0 when ex-tax totals are set and Sell0 otherwise.
                        If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                            If posCompSetup0.printunitwithTax0 = "1" Then
                                Printing.PrintText(e, sel, 630, V, False)
                            Else
                                Printing.PrintText(e, A, 630, V, False)
                            End If

                            If posCompSetup0.PrintTaxPrice0 = "1" Then
                                Printing.PrintText(e, C, 675, V, False)
                            Else
                                Out = Val(ivlist0(J).tax0).ToString & "%"
                                Printing.PrintText(e, Out, 670, V, False)
                            End If
                        End If
                        If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                            If posCompSetup0.printExTax0 = "1" Then
                                Printing.PrintText(e, B, 768, V, False)
                            Else
                                Printing.PrintText(e, D, 768, V, False)
                            End If
                        Else
                            Printing.PFontBold = True
                            If posCompSetup0.printExTax0 = "1" Then
                                Printing.PrintText(e, Format(Val(ivlist0(J).cost0), "c"), 768, V, False)
                            Else
                                Printing.PrintText(e, Format(Val(ivlist0(J).Sell0), "c"), 768, V, False)
                            End If
                            Printing.PFontBold = False
                        End If
                    End If
                End If
                Printing.PFontSize = 10
                ' Total and subtotal rows also get a bold description; bold is switched off again
                ' after the description prints.
                If UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" Or UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                    Printing.PFontBold = True
                End If
                ' With printNoPart0 set, rows that have a file name or a ">" prefix print only the
                ' name; other rows still run part number and name together.
                If posCompSetup0.printNoPart0 = "1" Then
                    If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                        Rub = RTrim(ivlist0(J).partname0)

                        Printing.TextLongprint(e, Rub, Fx, 80 - QutAjust, V, 2, 12)

                    Else

                        Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                        Printing.TextLongprint(e, Rub, Fx, 80 - QutAjust, V, 2, 12)

                    End If
                Else
                    If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then

                        ' In column mode, a part number narrower than 100 prints on its own at the
                        ' description x. The name then starts 100 further right, with its wrap
                        ' width reduced by 100.
                        If posCompSetup0.ColumnPart0 = "1" And Printing.TextWidth(e, RTrim(ivlist0(J).partnum0)) < 100 Then
                            Printing.PrintText(e, ivlist0(J).partnum0, 80 - QutAjust, V)
                            Printing.TextLongprint(e, RTrim(ivlist0(J).partname0), Fx - 100, 180 - QutAjust, V, 2, 12)
                        Else
                            Rub = RTrim(Trim(ivlist0(J).partnum0) & "  " & ivlist0(J).partname0)

                            Printing.TextLongprint(e, Rub, Fx, 80 - QutAjust, V, 2, 12, 180)

                        End If
                    Else
                        Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                        Printing.TextLongprint(e, Rub, Fx, 80 - QutAjust, V, 2, 12)
                    End If
                End If
                Printing.PFontBold = False

                ' Adds a 3-unit gap below each printed row before the page-overflow check.
                V = V + 3

                ' printCond is recomputed for each row. The conditions box is wanted when condPrn0
                ' is 1, except on status "P" invoices when condPaid0 is also 1.
                printCond = 0
                If Val(posCompSetup0.condPrn0) = 1 Then
                    printCond = 1
                    If IvTopRec0.Stat0 = "P" And Val(posCompSetup0.condPaid0) = 1 Then
                        printCond = 0
                    End If
                End If

                ' When a row pushes V past bottom and rows remain, the page number prints and
                ' bottom is set to 0 to request another page; J keeps the position.
                If V > bottom And J < CInt(Val(IvTopRec0.PageLen0)) Then
                    Printing.PFontSize = 11
                    Out = "Page" & Str(pageNum)

                    Printing.PrintText(e, Out, 15, 205)

                    bottom = 0
                    Exit Sub
                End If
            End If

        Loop
        If doctype <> 2 Then
            ' When the last rows reach within 148 of bottom, the conditions box is put off to a
            ' further page. doctype 2 never prints the box.
            If printCond = 1 And V > bottom - 148 And J >= CInt(Val(IvTopRec0.PageLen0)) Then
                Out = "Page" & Str(pageNum)

                Printing.PrintText(e, Out, 15, 205)

                ' A bottom of 0 asks for another page, which holds the box.
                bottom = 0
                Exit Sub


            End If
        End If
        ' The final page is numbered only when it is not the first page.
        If pageNum > 1 Then
            Printing.PFontSize = 11
            Out = "Page" & Str(pageNum)
            Printing.PrintText(e, Out, 15, 205)

        End If
        If printCond = 1 And doctype <> 2 Then
            If J >= CInt(Val(IvTopRec0.PageLen0)) Then
                ' The box is anchored to the page bottom: its top is bottom + 30 - 180, so a
                ' bottom of 815 places it from 665 to 845. The preceding V + 5 is overwritten at
                ' once.
                V = V + 5
                V = bottom + 30
                V = V - 180
                If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then
                    If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
                    Printing.PDrawWidth = 0.8
                    Printing.PrintRectangle(e, 15, V, 755, 180)
                End If
                Printing.PFontName = Trim(posCompSetup0.Printfont0)
                Printing.PFontUnderline = False
                Printing.PForeColor = Color.Black
                Printing.PFontItalic = False
                Printing.PFontSize = 12
                Printing.PFontBold = True

                ' The heading is centred on x 390 using the width of the text plus two spaces.
                Out = Trim(posCompSetup0.condition0) & "  "
                lx = Printing.TextWidth(e, Out)
                Out = Trim(posCompSetup0.condition0)
                Printing.PrintText(e, Out, 390 - (lx / 2), V)
                Printing.PFontSize = 8
                Printing.PFontBold = False
                V = V + 24
                ' The box body is read from condition.fil into Rub, then wrapped at width 735.
                loadfiletext("condition.fil", Rub, 0)
                Printing.PFontName = Trim(posCompSetup0.Printfont0)
                Printing.TextLongprint(e, Rub, 735, 30, V - 5, 12, 12)
                Printing.PFontName = Trim(posCompSetup0.Printfont0)

            End If
        End If
        Exit Sub
' The handler only shows a message; bottom keeps whatever value it had when the error occurred.
ErrHand:
        MsgBox("An error Printing was made")
    End Sub

    ''' <summary>
    ''' Draws the fixed frame of the standard form, whose coordinates mirror the text positions in
    ''' printinvoicebody. Lines are blue when blueBox0 is 1 and otherwise keep the current colour.
    ''' </summary>
    Public Sub PrintSTDformBoxs(ByVal e As Object)

        If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        Printing.PDrawWidth = 0.8
        ' The position of this top box comes from HEAD0(1)'s width and height values.
        Printing.PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5)

        ' Five rules 25 apart split the right-hand header box into six rows, and the rule at 630
        ' separates labels from values.
        Printing.PrintRectangle(e, 485, 200, 285, 150)

        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 485, 225, 770, 225)
        Printing.PrintLine(e, 485, 250, 770, 250)
        Printing.PrintLine(e, 485, 275, 770, 275)
        Printing.PrintLine(e, 485, 300, 770, 300)
        Printing.PrintLine(e, 485, 325, 770, 325)

        Printing.PrintLine(e, 630, 200, 630, 350)
        Printing.PDrawWidth = 0.8

        ' The item table spans y 367 to 845, with rules at 550, 630 and 675 bounding the unit
        ' price, tax and total columns. The quantity rule is left out when noPrintQty0 is "1".
        Printing.PrintRectangle(e, 15, 367, 755, 478)
        Printing.PDrawWidth = 0.4
        If ivCompSetup0.noPrintQty0 <> "1" Then
            Printing.PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 845)
        End If

        Printing.PrintLine(e, 550, 380, 550, 845)
        Printing.PrintLine(e, 630, 380, 630, 845)

        Printing.PrintLine(e, 675, 380, 675, 845)
        Printing.PDrawWidth = 0.8

        Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4)

        ' The box below the table is 310 wide and 130 high, split into five rows of 26 and divided
        ' at x 630.
        Printing.PrintRectangle(e, 460, 845, 310, 130)


        Printing.PDrawWidth = 0.4

        Printing.PrintLine(e, 460, 871, 770, 871)
        Printing.PrintLine(e, 460, 897, 770, 897)
        Printing.PrintLine(e, 460, 923, 770, 923)
        Printing.PrintLine(e, 460, 949, 770, 949)
        Printing.PrintLine(e, 630, 845, 630, 975)
        Printing.PDrawWidth = 0.8

        ' The lower-left box is split by a rule at y 895, with two dividers making three cells
        ' above it.
        Printing.PrintRectangle(e, 15, 855, 430, 117, 0, 5)

        Printing.PDrawWidth = 0.4

        Printing.PrintLine(e, 15, 895, 445, 895)
        Printing.PrintLine(e, 158, 855, 158, 895)
        Printing.PrintLine(e, 301, 855, 301, 895)
        Printing.PDrawWidth = 0.5
        Printing.PFontSize = 5
        Dim Out As String
        Out = "Software Copyright garronex.example"
        Printing.PrintText(e, Out, 0, 1095)
        Printing.PFontSize = 10
        Printing.PFontName = "Arial"
        ' Two ">" marks print just off the left edge at y 370 and 780. The font and black colour
        ' are then restored for any text printed after this method.
        Out = ">"
        Printing.PrintText(e, Out, -4, 370)
        Out = ">"
        Printing.PrintText(e, Out, -4, 780)
        Printing.PFontName = Trim(posCompSetup0.Printfont0)
        Printing.PForeColor = Color.Black
        Printing.PFontSize = 8
    End Sub

End Class
End Namespace
