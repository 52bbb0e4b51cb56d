' Prints the body of an invoice-style document onto the page passed in as e. It first stamps and
' saves the invoice header, then prints the address block or blocks, an optional barcode and the
' order, number and date panel. After that it walks the line items in invModule.ivlist0 until the
' page fills. Progress is carried between pages by invModule.J, the index of the last line
' printed, which persists across calls; when a page breaks, the ByRef bottom limit is set to 0 so
' the caller knows another page is needed. Once every line is out, a conditions box may follow,
' and that box can force one more page by itself. print2address fills the two stacked address
' boxes, taking the first one from a linked account when one is set.
Namespace xmlToInv
Partial Public Class mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' bottom is the lowest y a line may reach before the page breaks; the callers pass 815 or 690.
    ''' On return, 0 means the page was cut short and another call is needed, and any other value
    ''' means the document ended on this page.
    ''' </summary>
    Private Sub printinvoicebody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)
        Dim Interleave As Integer = 0
        Dim topdown As Integer = 0
        ' The date is stamped only while the invoice has been neither printed nor emailed, so a
        ' reprint keeps its first date.
        If (Val(invModule.IvTopRec0.printStat0) = 0.0) And (Val(invModule.IvTopRec0.sentEmail0) = 0.0) Then
            invModule.IvTopRec0.IDay0 = invModule.dateday0
            invModule.IvTopRec0.IMonth0 = invModule.datemonth0
            invModule.IvTopRec0.IYear0 = invModule.dateyear0
        End If
        ' The printed flag is set only when both P and emailType are 0; every other mode leaves
        ' printStat0 as it was.
        If invModule.P = 0 AndAlso invModule.emailType = 0 Then
            invModule.IvTopRec0.printStat0 = "1"
        End If
        ' The save runs on every call, so each page of a multi-page document writes the header
        ' again, including the stamped date and the flag.
        rwmod.saveInvoice(invModule.IvTopRec0.IPre0, CInt(Val(invModule.IvTopRec0.recordnum0)))
        If Val(invModule.CompSetup0.TwoAddress0) = 1.0 Then
            ' Both address routines return positions through topdown and Interleave, but the
            ' barcode step and the item loop assign both again before using them.
            print2address(e, topdown, Interleave)
        Else
            print1address(e, topdown, Interleave)
        End If
        If Val(invModule.CompSetup0.useXML20) = 1.0 Then
            C1BarCode1.Text = "(400)" + Trim(invModule.IvTopRec0.order0) + "(90)" + invModule.IvTopRec0.IPre0 + Trim(invModule.IvTopRec0.recordnum0)
            ' At this point Rub still holds the document title that the caller printed; the item
            ' loop below overwrites it with line text.
            If invModule.Rub = "Pick Slip" OrElse invModule.Rub = "Delivery Docket" Then
                topdown = 130
                Interleave = 485
                ' The barcode goes at x 485, y 130, 280 wide by 60 high, just above the despatch
                ' panel, which starts at y 200.
                PrintImage(e, C1BarCode1.GetImage(System.Drawing.Imaging.ImageFormat.Bmp), Interleave, topdown, 280, 60)
            End If
        End If
        Dim Str As String = "Purchase Order"
        ' Labels sit at x 500 and values at x 645, on either side of the panel divider at x 630.
        ' The rows at y 204, 254 and 304 fall in the first, third and fifth of the panel's 25-high
        ' rows.
        Printing.PrintText(e, Str, 500, 204, True)
        Str = Trim(invModule.IvTopRec0.order0)
        Printing.PrintText(e, Str, 645, 204, True)
        ' The label joins "Delivery" directly to the document name passed by the caller, with no
        ' separator added here.
        Str = "Delivery" + ivname
        Printing.PrintText(e, Str, 500, 254, True)
        Str = invModule.IvTopRec0.IPre0 + Trim(invModule.IvTopRec0.recordnum0)
        Printing.PrintText(e, Str, 645, 254, True)
        Str = "Delivery Date"
        Printing.PrintText(e, Str, 500, 304, True)
        ' Day, month and year are always joined in that order by datedash0, whatever the order of
        ' the date fields elsewhere.
        Str = invModule.IvTopRec0.IDay0 + invModule.datedash0 + invModule.IvTopRec0.IMonth0 + invModule.datedash0 + invModule.IvTopRec0.IYear0
        Printing.PrintText(e, Str, 645, 304, True)
        Printing.PFontSize = 10
        Str = "Description"
        Printing.PrintText(e, Str, 210, 360, True)
        ' When noPrintQty0 is "1", both quantity headings and the per-line quantities below are
        ' dropped.
        If invModule.CompSetup0.noPrintQty0 <> "1" Then
            Str = "Qty.Ordered"
            Printing.PrintText(e, Str, 550, 360, True)
            Str = "Qty.Delivered"
            Printing.PrintText(e, Str, 674, 360, True)
        End If
        Printing.PFontSize = 10
        topdown = 395
        ' The wrap width narrows from 485 to 385 when Printretail0 is set on a rate other than
        ' "R", when PrintBin0 is set, or when P is 2.
        If (invModule.IvTopRec0.rate0 <> "R" And (invModule.CompSetup0.Printretail0 = "1")) OrElse invModule.CompSetup0.PrintBin0 = "1" OrElse invModule.P = 2 Then
            Interleave = 385
        Else
            Interleave = 485
        End If
        ' The loop runs until J equals PageLen0, so J must be 0 before each document.
        While invModule.J <> CInt(Val(invModule.IvTopRec0.PageLen0))
            ' J is advanced before it is used, so ivlist0 is read from index 1 up to PageLen0 and
            ' index 0 is never printed.
            invModule.J = invModule.J + 1
            ' With HideLines0 set and P not 2, a line with a non-zero Sell0 is skipped unless its
            ' part number starts with "-", as the total markers tested below do.
            If Val(invModule.CompSetup0.HideLines0) = 1.0 And (invModule.P <> 2) And (Val(invModule.ivlist0(invModule.J).Sell0) <> 0.0) AndAlso Mid(invModule.ivlist0(invModule.J).partnum0, 1, 1) <> "-" Then
                Continue While
            End If
            ' Lines whose part number or name starts with "|" are skipped. The one exception is a
            ' document with status "J" whose vlineJobPrint0 is not 1; there these lines print.
            If invModule.IvTopRec0.Stat0 <> "J" OrElse Val(invModule.CompSetup0.vlineJobPrint0) = 1.0 Then
                If Mid(invModule.ivlist0(invModule.J).partnum0, 1, 1) = "|" OrElse Mid(invModule.ivlist0(invModule.J).partname0, 1, 1) = "|" Then
                    Continue While
                End If
            End If
            If invModule.CompSetup0.noPrintQty0 <> "1" Then
                ' The same Qty0 fills both the ordered column at x 620 and the delivered column at
                ' x 750.
                Printing.PrintText(e, invModule.ivlist0(invModule.J).Qty0, 620, topdown, False)
                Printing.PrintText(e, invModule.ivlist0(invModule.J).Qty0, 750, topdown, False)
            End If
            Dim partnum As String = Trim(invModule.ivlist0(invModule.J).partnum0)
            ' Only a stock line, meaning one with FileName0 set or a part number starting with
            ' ">", has its part record read back to look for a catalogue number.
            If invModule.CompSetup0.PrtCatNum0 = "1" AndAlso (Trim(invModule.ivlist0(invModule.J).FileName0) <> "" OrElse Mid(invModule.ivlist0(invModule.J).partnum0, 1, 1) = ">") Then
                rwmod.loadone(Trim(invModule.ivlist0(invModule.J).FileName0) + ".Pbr", invModule.partarayENDI, CInt(Val(invModule.ivlist0(invModule.J).recordNum0)), 1, 448)
                ' The catalogue number replaces the part number only when partrec0 holds the same
                ' part number, trimmed and compared case-insensitively, and has a non-empty
                ' catalogue number.
                If UCase(Trim(invModule.partrec0.partnum0)) = UCase(Trim(invModule.ivlist0(invModule.J).partnum0)) AndAlso Trim(invModule.partrec0.catalogNum0) <> "" Then
                    partnum = Trim(invModule.partrec0.catalogNum0)
                End If
            End If
            Printing.PFontSize = 10
            ' Mid with lengths 9 and 13 tests exactly for a leading "- TOTAL -" or "- SUB-TOTAL
            ' -", ignoring case. Bold is switched off again after the text is printed.
            If UCase(Mid(invModule.ivlist0(invModule.J).partnum0, 1, 9)) = "- TOTAL -" OrElse UCase(Mid(invModule.ivlist0(invModule.J).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                Printing.PFontBold = True
            End If
            ' TextLongprint wraps the text within width Interleave and moves topdown down past
            ' every line it prints.
            If invModule.CompSetup0.printNoPart0 = "1" Then
                ' printNoPart0 hides the part number only on stock lines; a non-stock line still
                ' prints its part number and name run together.
                If Trim(invModule.ivlist0(invModule.J).FileName0) <> "" OrElse Mid(invModule.ivlist0(invModule.J).partnum0, 1, 1) = ">" Then
                    invModule.Rub = RTrim(invModule.ivlist0(invModule.J).partname0)
                    Printing.TextLongprint(e, invModule.Rub, Interleave, 80, topdown, 2, 11, 0)
                Else
                    invModule.Rub = RTrim(invModule.ivlist0(invModule.J).partnum0 + invModule.ivlist0(invModule.J).partname0)
                    Printing.TextLongprint(e, invModule.Rub, Interleave, 80, topdown, 2, 11, 0)
                End If
            ElseIf Trim(invModule.ivlist0(invModule.J).FileName0) <> "" OrElse Mid(invModule.ivlist0(invModule.J).partnum0, 1, 1) = ">" Then
                ' The part number gets its own column at x 80 only when it renders narrower than
                ' 100. The name then starts at x 180 with its wrap width cut by the same 100, so
                ' both end at one right edge: with Interleave 485, the name wraps within 385 from
                ' x 180.
                If invModule.CompSetup0.ColumnPart0 = "1" And Printing.TextWidth(e, RTrim(partnum)) < 100.0F Then
                    Printing.PrintText(e, partnum, 80, topdown, True)
                    Printing.TextLongprint(e, RTrim(invModule.ivlist0(invModule.J).partname0), Interleave - 100, 180, topdown, 2, 11, 0)
                Else
                    ' A part number too wide for its column shares the wrapped text instead,
                    ' followed by two spaces.
                    invModule.Rub = RTrim(partnum + "  " + invModule.ivlist0(invModule.J).partname0)
                    Printing.TextLongprint(e, invModule.Rub, Interleave, 80, topdown, 2, 11, 180)
                End If
            Else
                invModule.Rub = RTrim(invModule.ivlist0(invModule.J).partnum0 + invModule.ivlist0(invModule.J).partname0)
                Printing.TextLongprint(e, invModule.Rub, Interleave, 80, topdown, 2, 11, 0)
            End If
            Printing.PFontBold = False
            ' This leaves a 3-unit gap below each line's last wrapped row.
            topdown = topdown + 3
            printCond = 0
            ' printCond is worked out again on every line, but only from header and setup values,
            ' so only its last value counts after the loop. That value decides whether the
            ' conditions box is printed.
            If Val(invModule.CompSetup0.condPrn0) = 1.0 Then
                printCond = 1
                If invModule.IvTopRec0.Stat0 = "P" AndAlso Val(invModule.CompSetup0.condPaid0) = 1.0 Then
                    printCond = 0
                End If
            End If
            If printCond = 0 Then
                ' viewtype 2 with conditionsF20 set can turn printing on when condPrn0 did not. A
                ' paid document with condPaid0 set still turns it off.
                If invModule.viewtype = 2 AndAlso invModule.CompSetup0.conditionsF20 = "1" Then
                    printCond = 1
                End If
                If invModule.IvTopRec0.Stat0 = "P" AndAlso Val(invModule.CompSetup0.condPaid0) = 1.0 Then
                    printCond = 0
                End If
            End If
            ' The page breaks only while lines remain. Because J is kept, the next call resumes at
            ' J + 1. Conversion.Str puts a space before a positive number, so a pageNum of 1
            ' prints as "Page 1".
            If topdown > bottom AndAlso invModule.J < CInt(Val(invModule.IvTopRec0.PageLen0)) Then
                Printing.PFontSize = 10
                Str = "Page" + Conversion.Str(invModule.pageNum)
                Printing.PrintText(e, Str, 765, 185, False)
                bottom = 0
                Return
            End If
        End While
        If invModule.viewtype <> 2 Then
            ' After the last line, the conditions box needs 148 units above bottom; for bottom
            ' 815, a topdown past 667 closes the page. printCond is not local, so on the next page
            ' the loop finds no lines left, printCond keeps its last value, and the box prints
            ' there. viewtype 2 never takes this break.
            If printCond = 1 AndAlso topdown > bottom - 148 AndAlso invModule.J >= CInt(Val(invModule.IvTopRec0.PageLen0)) Then
                Str = "Page" + Conversion.Str(invModule.pageNum)
                Printing.PrintText(e, Str, 765, 185, False)
                bottom = 0
                Return
            End If
        End If
        ' A page that broke above has already printed its number. A page that ends the document
        ' shows a number only when it is not page 1.
        If invModule.pageNum > 1 Then
            Printing.PFontSize = 10
            Str = "Page" + Conversion.Str(invModule.pageNum)
            Printing.PrintText(e, Str, 765, 185, False)
        End If
        ' This is true only when printCond is 1 and viewtype is not 2.
        If Not (printCond <> 1 OrElse (invModule.viewtype = 2)) Then
            If invModule.J >= CInt(Val(invModule.IvTopRec0.PageLen0)) Then
                ' The box top is bottom - 150, so with bottom 1000 the 180-high box is drawn
                ' from 850.
                topdown = bottom + 30
                ' With bottom 815, topdown becomes 845 - 180 = 665, so the box spans 665 to 845
                ' and ends on the bottom edge of the standard lines box. With bottom 690 it spans
                ' 540 to 720.
                topdown = topdown - 180
                ' The box outline needs printBox0 or exportboxs, but the heading and text below
                ' print either way.
                If (Val(invModule.CompSetup0.printBox0) = 1.0) Or (invModule.exportboxs = 1) Then
                    If Val(invModule.CompSetup0.blueBox0) = 1.0 Then
                        Printing.PForeColor = Color.RoyalBlue
                    End If
                    Printing.PDrawWidth = 0.8F
                    Printing.PrintRectangle(e, 15, topdown, 755, 180, 0, 0)
                End If
                Printing.PFontName = "times new roman"
                Printing.PFontUnderline = False
                Printing.PForeColor = Color.Black
                Printing.PFontItalic = False
                Printing.PFontSize = 12
                Printing.PFontBold = True
                Str = Trim(invModule.CompSetup0.condition0) + "  "
                ' Interleave is reused here to hold the heading width, measured with two trailing
                ' spaces. The heading is then centred on x 390: a measured width of 100 places it
                ' at x 340.
                Interleave = CInt(Printing.TextWidth(e, Str))
                Str = Trim(invModule.CompSetup0.condition0)
                Printing.PrintText(e, Str, CInt(390 - Interleave / 2), topdown, True)
                Printing.PFontSize = 8
                Printing.PFontBold = False
                topdown = topdown + 24
                ' The conditions text is loaded into Rub, which replaces the last line's
                ' description held there.
                rwmod.loadfiletext("condition.fil", invModule.Rub, 0)
                Printing.PFontName = "Courier New"
                ' The text wraps within width 735 from x 30, starting 5 above the row below the
                ' heading. Courier New keeps the file's spacing lined up.
                Printing.TextLongprint(e, invModule.Rub, 735, 30, topdown - 5, 12, 12, 0)
                Printing.PFontName = "Times New Roman"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the "Invoice TO" box at y 184 and the "Deliver TO" box at y 260 drawn by the
    ''' two-address frames. Each box prints a name, an optional contact and two address rows, 14
    ''' apart. T and L come back as 342 and 25.
    ''' </summary>
    Private Sub print2address(ByVal e As Object, ByRef T As Integer, ByRef L As Integer)
        L = 5
        T = 180
        Printing.PFontSize = 9
        Printing.PFontName = "Times New Roman"
        Printing.PFontBold = False
        Printing.PFontItalic = False
        T += 5
        Dim Str As String = " Invoice TO: "
        Printing.PrintText(e, Str, 15, T, True)
        T -= 1
        ' A LinkedActnum0 above 1 makes the first box show the linked account, read from
        ' CHECKcust0 after the load. Otherwise it shows the invoice's own name and addresses.
        If Val(invModule.IvTopRec0.LinkedActnum0) > 1.0 Then
            rwmod.loadone("Anamedata.bw3", 0, CInt(Val(invModule.IvTopRec0.LinkedActnum0)), 9, invModule.custln)
            Printing.PFontSize = 12
            If Trim(invModule.CHECKcust0.first0) = "" Then
                Str = Trim(invModule.CHECKcust0.name0)
                Printing.PrintText(e, Str, 100, T, True)
            Else
                Str = Trim(invModule.CHECKcust0.first0) + "  " + Trim(invModule.CHECKcust0.name0)
                Printing.PrintText(e, Str, 100, T, True)
            End If
            If Trim(invModule.CHECKcust0.contact0) <> "" Then
                T += 14
                Str = Trim(invModule.CHECKcust0.contact0)
                Printing.PrintText(e, Str, 100, T, True)
            End If
            T += 14
            ' An add2Tag0 of 0 picks add0, city0 and post0; any other value picks the D-prefixed
            ' fields.
            If Val(invModule.CHECKcust0.add2Tag0) = 0.0 Then
                Str = Trim(invModule.CHECKcust0.add0)
                Printing.PrintText(e, Str, 100, T, True)
                T += 14
                Str = Trim(invModule.CHECKcust0.city0)
                ' When the city alone renders wider than 300, the postcode moves to the next row
                ' at x 350; otherwise it follows the city after two spaces.
                If Printing.TextWidth(e, Str) > 300.0F Then
                    Str = Trim(invModule.CHECKcust0.city0)
                    Printing.PrintText(e, Str, 100, T, True)
                    T += 14
                    Str = Trim(invModule.CHECKcust0.post0)
                    Printing.PrintText(e, Str, 350, T, True)
                Else
                    Str = Trim(invModule.CHECKcust0.city0) + "  " + Trim(invModule.CHECKcust0.post0)
                    Printing.PrintText(e, Str, 100, T, True)
                End If
            Else
                Str = Trim(invModule.CHECKcust0.Dadd0)
                Printing.PrintText(e, Str, 100, T, True)
                T += 14
                Str = Trim(invModule.CHECKcust0.Dcity0)
                If Printing.TextWidth(e, Str) > 300.0F Then
                    Str = Trim(invModule.CHECKcust0.Dcity0)
                    Printing.PrintText(e, Str, 100, T, True)
                    T += 14
                    Str = Trim(invModule.CHECKcust0.Dpost0)
                    Printing.PrintText(e, Str, 350, T, True)
                Else
                    Str = Trim(invModule.CHECKcust0.Dcity0) + "  " + Trim(invModule.CHECKcust0.Dpost0)
                    Printing.PrintText(e, Str, 100, T, True)
                End If
            End If
        Else
            Printing.PFontSize = 12
            If Trim(invModule.IvTopRec0.first0) = "" Then
                Str = Trim(invModule.IvTopRec0.name0)
                Printing.PrintText(e, Str, 100, T, True)
            Else
                Str = Trim(invModule.IvTopRec0.first0) + "  " + Trim(invModule.IvTopRec0.name0)
                Printing.PrintText(e, Str, 100, T, True)
            End If
            If Trim(invModule.IvTopRec0.contact0) <> "" Then
                T += 14
                Str = Trim(invModule.IvTopRec0.contact0)
                Printing.PrintText(e, Str, 100, T, True)
            End If
            T += 14
            If Val(invModule.IvTopRec0.add2tag0) = 0.0 Then
                Str = Trim(invModule.IvTopRec0.add0)
                Printing.PrintText(e, Str, 100, T, True)
                T += 14
                Str = Trim(invModule.IvTopRec0.city0)
                If Printing.TextWidth(e, Str) > 300.0F Then
                    Str = Trim(invModule.IvTopRec0.city0)
                    Printing.PrintText(e, Str, 100, T, True)
                    T += 14
                    Str = Trim(invModule.IvTopRec0.post0)
                    Printing.PrintText(e, Str, 350, T, True)
                Else
                    Str = Trim(invModule.IvTopRec0.city0) + "  " + Trim(invModule.IvTopRec0.post0)
                    Printing.PrintText(e, Str, 100, T, True)
                End If
            Else
                Str = Trim(invModule.IvTopRec0.Dadd0)
                Printing.PrintText(e, Str, 100, T, True)
                T += 14
                Str = Trim(invModule.IvTopRec0.Dcity0)
                If Printing.TextWidth(e, Str) > 300.0F Then
                    Str = Trim(invModule.IvTopRec0.Dcity0)
                    Printing.PrintText(e, Str, 100, T, True)
                    T += 14
                    Str = Trim(invModule.IvTopRec0.Dpost0)
                    Printing.PrintText(e, Str, 350, T, True)
                Else
                    Str = Trim(invModule.IvTopRec0.Dcity0) + "  " + Trim(invModule.IvTopRec0.Dpost0)
                    Printing.PrintText(e, Str, 100, T, True)
                End If
            End If
        End If
        ' The second box always uses the invoice's own name and contact, even when the first box
        ' used a linked account.
        L = 5
        T = 250
        Printing.PFontSize = 9
        Printing.PFontName = "Times New Roman"
        Printing.PFontBold = False
        Printing.PFontItalic = False
        T += 11
        Str = " Deliver TO: "
        Printing.PrintText(e, Str, 15, T, True)
        T -= 1
        Printing.PFontSize = 12
        If Trim(invModule.IvTopRec0.first0) = "" Then
            Str = Trim(invModule.IvTopRec0.name0)
            Printing.PrintText(e, Str, 100, T, True)
        Else
            Str = Trim(invModule.IvTopRec0.first0) + "  " + Trim(invModule.IvTopRec0.name0)
            Printing.PrintText(e, Str, 100, T, True)
        End If
        If Trim(invModule.IvTopRec0.contact0) <> "" Then
            T += 14
            Str = Trim(invModule.IvTopRec0.contact0)
            Printing.PrintText(e, Str, 100, T, True)
        End If
        T += 14
        ' The address choice here is the reverse of the first box: add2tag0 0 prints the
        ' D-prefixed fields and a non-zero value prints add0. Without a linked account, the two
        ' boxes therefore show the invoice's two different address sets.
        If Val(invModule.IvTopRec0.add2tag0) = 0.0 Then
            Str = Trim(invModule.IvTopRec0.Dadd0)
            Printing.PrintText(e, Str, 100, T, True)
            T += 14
            Str = Trim(invModule.IvTopRec0.Dcity0)
            If Printing.TextWidth(e, Str) > 300.0F Then
                Str = Trim(invModule.IvTopRec0.Dcity0)
                Printing.PrintText(e, Str, 100, T, True)
                T += 14
                Str = Trim(invModule.IvTopRec0.Dpost0)
                Printing.PrintText(e, Str, 350, T, True)
            Else
                Str = Trim(invModule.IvTopRec0.Dcity0) + "  " + Trim(invModule.IvTopRec0.Dpost0)
                Printing.PrintText(e, Str, 100, T, True)
            End If
        Else
            Str = Trim(invModule.IvTopRec0.add0)
            Printing.PrintText(e, Str, 100, T, True)
            T += 14
            Str = Trim(invModule.IvTopRec0.city0)
            If Printing.TextWidth(e, Str) > 300.0F Then
                Str = Trim(invModule.IvTopRec0.city0)
                Printing.PrintText(e, Str, 100, T, True)
                T += 14
                Str = Trim(invModule.IvTopRec0.post0)
                Printing.PrintText(e, Str, 350, T, True)
            Else
                Str = Trim(invModule.IvTopRec0.city0) + "  " + Trim(invModule.IvTopRec0.post0)
                Printing.PrintText(e, Str, 100, T, True)
            End If
        End If
        T = 342
        L = 25
        Printing.PFontSize = 10
        Printing.PFontSize = 11
    End Sub
End Class
End Namespace
