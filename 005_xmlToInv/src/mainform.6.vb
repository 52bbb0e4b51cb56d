Namespace xmlToInv
Partial Public Class mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes an invoice, job card or quote (OptCk1/2/3) from the purchase order in textstr, as the
    ''' next record of book xmlPrefix0, then prints the order, prints a delivery docket and deletes
    ''' the order file as the ticks ask.
    ''' </summary>
    Sub getxml(ByVal BA As String)
        makeFromXml(BA, 8)
    End Sub

    ''' <summary>
    ''' A web order: read with the same tags as a PO_ order.
    ''' </summary>
    Sub getWebXml(ByVal BA As String)
        makeFromXml(BA, 9)
    End Sub

    Sub printwebxml(ByVal e As Object)
        printxml(e)
    End Sub

    ''' <summary>
    ''' Fills IvTopRec0 and ivlist0 from the order text already in textstr, then saves the document,
    ''' moves stock and prints. It relies on custaray0/custendi, part0/partarayENDI, xmlUtilfil0 and
    ''' the setup records being loaded beforehand. ordertype is only used as the print layout of the
    ''' order.
    ''' </summary>
    Private Sub makeFromXml(ByVal BA As String, ByVal ordertype As Integer)
        Dim i, n, rn, k, endi As Integer
        Dim ws1, ws2, partno, headSold As String
        Dim amount, rate, invtot, taxtot As Decimal
        ' Only the first character of the trimmed prefix names the book, so the files read and
        ' written are Pre & "invtop.iv3" and its invbot files.
        Pre = Strings.Left(Trim(xmlUtilfil0.xmlPrefix0), 1)
        ' typ 0 only counts records, so endi is the file length over IvTopLn; with 41 records on
        ' file the new document becomes number 42 and is appended.
        loadone(Pre & "invtop.iv3", endi, 1, 0, IvTopLn)
        InvNumber = endi + 1
        IvTopRec0 = New InvTop
        ' Lines from an earlier order must not survive past k, because saveInvoice writes all 20
        ' first-page slots and, above 20 lines, all 60 page-2 slots.
        Array.Clear(ivlist0, 0, ivlist0.Length)
        If OptCk2.Checked Then
            IvTopRec0.Stat0 = "J"
        ElseIf OptCk3.Checked Then
            IvTopRec0.Stat0 = "Q"
        Else
            IvTopRec0.Stat0 = "N"
        End If
        ' The customer is matched as printxml matches it; no match is the cash sale account 1.
        i = 1
        ws1 = gettextf(i, textstr, "<billTo>", "</billTo>")
        i = 1
        headSold = gettextf(i, ws1, "<additionalPartyIdentificationValue>", "</additionalPartyIdentificationValue>").Replace("&amp;", "&")
        rn = 0
        For n = 2 To custendi
            ' Val reads leading digits only, so customer code "1234AB" and an order id of "1234"
            ' both give 1234 and match. The loop starts at 2 because record 1 is the cash sale
            ' customer.
            If Val(Mid(custaray0(n).code0 + "   ", 1, 4)) = Val(Mid(headSold & "    ", 1, 4)) Then
                rn = n
                Exit For
            End If
        Next
        If rn = 0 Then rn = 1
        ' If the customer array holds fewer records than rn, a blank cust is used so the copies
        ' below never index past the loaded customers.
        If custendi >= rn Then custrec0 = custaray0(rn) Else custrec0 = New cust
        With IvTopRec0
            .Actnum0 = rn.ToString
            .name0 = custrec0.name0 : .first0 = custrec0.first0 : .contact0 = custrec0.contact0
            .add0 = custrec0.add0 : .city0 = custrec0.city0 : .post0 = custrec0.post0
            .ph0 = custrec0.ph0 : .fax0 = custrec0.fax0 : .MOB0 = custrec0.MOB0
            .term0 = custrec0.term0 : .rate0 = custrec0.rate0 : .md0 = custrec0.md0
            .taxnum0 = custrec0.taxnum0 : .emailIv0 = custrec0.email0
            ' add2tag0 stays "0" when the order has no delivery address and becomes "1" when one
            ' is copied below.
            .add2tag0 = "0"
            i = 1
            ws1 = gettextf(i, textstr, "<shipToNonCommercial>", "</shipToNonCommercial>")
            ' A non-commercial ship-to takes priority; the plain shipTo block is only read when
            ' that one is empty.
            If Trim(ws1) = "" Then i = 1 : ws1 = gettextf(i, textstr, "<shipTo>", "</shipTo>")
            If Trim(ws1) > "" Then
                i = 1 : ws2 = gettextf(i, ws1, "<name>", "</name>")
                i = 1 : .Dadd0 = Trim(ws2 & " " & gettextf(i, ws1, "<streetAddressOne>", "</streetAddressOne>"))
                i = 1 : .Dcity0 = gettextf(i, ws1, "<city>", "</city>")
                i = 1 : .Dpost0 = gettextf(i, ws1, "<postalCode>", "</postalCode>")
                .add2tag0 = "1"
            End If
            ' Starting the search at the orderIdentification tag makes the order number the first
            ' uniqueCreatorIdentification after it, not any earlier one in the file.
            i = InStr(textstr, "<orderIdentification>")
            .order0 = gettextf(i, textstr, "<uniqueCreatorIdentification>", "</uniqueCreatorIdentification>")
            .IDay0 = dateday0 : .IMonth0 = datemonth0 : .IYear0 = dateyear0
            .crdate0 = dateday0 & datemonth0 & dateyear0
            .time0 = Format(Now, "HH:mm")
        End With
        ' One document line per order line, priced from the order and costed from the stock file.
        k = 0
        n = 1
        ' The 80-line cap matches the storage in saveInvoice: 20 lines in invbot.iv4 plus 60 in
        ' invbot2.iv4.
        While k < 80
            ' n is not reset between passes, so each call continues from where gettextf left it
            ' and picks up the next line item; an empty result ends the lines.
            ws1 = gettextf(n, textstr, "<multiShipmentOrderLineItem", "</multiShipmentOrderLineItem")
            If Trim(ws1) = "" Then Exit While
            k = k + 1
            With ivlist0(k)
                i = 1 : .Qty0 = gettextf(i, ws1, "<value>", "</value>")
                i = 1 : partno = gettextf(i, ws1, "<additionalTradeItemIdentificationValue>", "</additionalTradeItemIdentificationValue>")
                .partnum0 = partno
                ' The second identification value is read and discarded so that i moves on; the
                ' third value becomes the part name.
                gettextf(i, ws1, "<additionalTradeItemIdentificationValue>", "</additionalTradeItemIdentificationValue>")
                .partname0 = gettextf(i, ws1, "<additionalTradeItemIdentificationValue>", "</additionalTradeItemIdentificationValue>").Replace("&amp;", "&")
                i = 1 : ws2 = gettextf(i, ws1, "<netPrice>", "</netPrice>")
                ' Sell0 is the unit net price, while the totals below come from the line's
                ' netAmount rather than Qty times Sell0.
                i = 1 : .Sell0 = gettextf(i, ws2, "<monetaryAmount>", "</monetaryAmount>")
                i = 1 : ws2 = gettextf(i, ws1, "<netAmount>", "</netAmount>")
                i = 1 : amount = Val(gettextf(i, ws2, "<monetaryAmount>", "</monetaryAmount>"))
                ' The company default rate and tax setting apply to parts not found in the stock
                ' file; a match below replaces both.
                rate = Val(AllSetup0.taxdefault0)
                .TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0
                For i = 1 To partarayENDI
                    ' The match ignores case and surrounding spaces, and an empty part number
                    ' never matches. Only matched lines get a file name and record number, which
                    ' AdjustStockAndSales needs to touch stock.
                    If UCase(Trim(part0(i).partnum0)) = UCase(Trim(partno)) And Trim(partno) <> "" Then
                        .FileName0 = Trim(xmlUtilfil0.xmlstockfile0)
                        .recordNum0 = part0(i).recordNum0
                        .cost0 = part0(i).cost0
                        .tax0 = part0(i).tax0
                        .TaxBeforMarkup0 = part0(i).TaxBeforMarkup0
                        rate = Val(part0(i).tax0)
                        Exit For
                    End If
                Next
                ' Unmatched lines record the default rate as text, so the saved line always
                ' carries the rate its tax was worked at.
                If Trim(.tax0) = "" Then .tax0 = rate.ToString
                invtot = invtot + amount
                ' Tax is summed line by line at each line's own rate, so mixed-rate orders total
                ' correctly.
                taxtot = taxtot + GetTaxF(0, amount, rate, 0)
            End With
        End While
        ' PageLen0 is the line count; saveInvoice writes the page-2 file only when it exceeds 20.
        IvTopRec0.PageLen0 = k.ToString
        IvTopRec0.invTotal0 = Format(invtot, "0.00")
        IvTopRec0.invtaxtot0 = Format(taxtot, "0.00")
        ' The document is written before stock moves. IvTopRec0 is new, so Page2recnum0 is empty
        ' and a page-2 record, when needed, is appended.
        saveInvoice(Pre, InvNumber)
        ' Invoices and job cards take their lines off stock and into the sales file.
        For i = 1 To k
            ' Stat0 decides the effect: AdjustStockAndSales leaves Q documents alone. musthaveCk 0
            ' skips the low-stock warning, and AddTo 0 subtracts the quantity.
            AdjustStockAndSales(0, ivlist0(i), IvTopRec0.Stat0, Val(datemonth0), Val(dateyear0), 0)
        Next
        ' Both printer offsets come from the company setup and are scaled by 3.78 before any page
        ' is drawn.
        Printing.alinex = Val(CompSetup0.LEFTaline0) * 3.78
        Printing.aliney = Val(CompSetup0.TOPaline0) * 3.78
        If pntCk.Checked Then
            ' viewtype 8 or 9 prints the order itself, the same choice viewBut_Click makes from
            ' the file name.
            viewtype = ordertype
            pageNum = 1
            PrintDoc1.Print()
        End If
        If devdockCh.Checked Then
            ' P = 1 makes InvoiceStatus title the page Delivery Docket. It is set back to 0
            ' afterwards so later prints get their normal titles.
            P = 1
            viewtype = Val(CompSetup0.InvLayout0)
            J = 0
            pageNum = 1
            PrintDoc1.Print()
            P = 0
        End If
        ' The order file is deleted only after the document is saved and printed.
        If KillCk.Checked Then Kill(NetPath & filefolder & BA)
    End Sub

    ''' <summary>
    ''' Sets ivname and the title Rub from the document's status, or Delivery Docket (P = 1) and
    ''' Pick Slip (P = 2).
    ''' </summary>
    Public Sub InvoiceStatus(ByRef ivname As String)
        ' taxword is True when the company TaxBeforMarkup0 reads as 0, and then the titles carry
        ' the word Tax.
        Dim taxword As Boolean = Val(AllSetup0.TaxBeforMarkup0) = 0
        If IvTopRec0.Stat0 = "L" Then
            ivname = "LayBuy"
            Rub = IIf(taxword, "LayBuy Tax Invoice", "LayBuy Invoice")
        End If
        If IvTopRec0.Stat0 = "N" Then
            ivname = "Invoice"
            Rub = IIf(taxword, "Tax Invoice", "Invoice")
        End If
        If IvTopRec0.Stat0 = "H" Then
            ivname = "Invoice"
            Rub = IIf(taxword, "Hire Tax Invoice", "Hire Invoice")
        End If
        ' The checks run in order and later ones override earlier ones. For H, N and L with
        ' InvStatement0 "1" the title becomes an invoice/statement; the credit, P, Q, E, B, J and
        ' P-flag tests that follow can still replace it.
        If InStr("HNL", IvTopRec0.Stat0) > 0 And CompSetup0.InvStatement0 = "1" Then
            Rub = IIf(taxword, "Tax Invoice / Statement", "Invoice / Statement")
        End If
        ' A balance below zero turns the document into a credit, e.g. total 50.00 with 80.00 part
        ' paid gives -30.00 and "Credit Note".
        If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < 0 Then
            ivname = "Credit"
            Rub = IIf(taxword, "Adjustment Credit Note", "Credit Note")
        End If
        If IvTopRec0.Stat0 = "P" Then
            ivname = "Receipt"
            Rub = IIf(taxword, "Tax Invoice Receipt", "Receipt")
        End If
        If IvTopRec0.Stat0 = "Q" Then ivname = "Quote" : Rub = "Quotation"
        If IvTopRec0.Stat0 = "E" Then ivname = "Estimate" : Rub = "Estimation Only"
        If IvTopRec0.Stat0 = "B" Then ivname = "Backorder" : Rub = "Backorder"
        If IvTopRec0.Stat0 = "J" Then ivname = "Job" : Rub = "Job Card"
        ' The docket and pick slip flags come last so they win over every status.
        If P = 1 Then ivname = "Docket" : Rub = "Delivery Docket"
        If P = 2 Then ivname = "Pick Slip" : Rub = "Pick Slip"
    End Sub

    ''' <summary>
    ''' The small form (viewtype 2): as PrintSTDformData, on PrintsmallformBoxs, whose lines box
    ''' ends at 700 above the 700-810 freight and totals box.
    ''' </summary>
    Public Sub PrintsmallformData(ByVal e As Object)
        ' Temp receives the document name from InvoiceStatus for the box headings and the loyalty
        ' line.
        Dim Temp As String = " "
        Dim dummy As String
        Dim space As Integer
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        InvoiceStatus(Temp)
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintsmallformBoxs(e, Temp)
        ElseIf Val(CompSetup0.TwoAddress0) = 1 Then
            Printing.PDrawWidth = 0.8F
            If Val(CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
            Printing.PrintLine(e, 20, 256, 465, 256)
            Printing.PForeColor = Color.Black
        End If
        Printing.PFontName = "Times New Roman" : Printing.PFontSize = 16 : Printing.PFontBold = True
        Printing.PFontItalic = False : Printing.PFontUnderline = False : Printing.PForeColor = Color.Black
        ' The title is centred in a 250-wide box at the HEAD0(1) position: with width0 500 and a
        ' title 150 wide it starts at 500 + 50 = 550.
        Printing.PrintText(e, Rub, CInt(Val(HEAD0(1).width0) + (250 - Printing.TextWidth(e, Rub)) / 2), CInt(Val(HEAD0(1).height0)) + 5, True)
        ' 670 keeps the body above the lines box bottom at 700.
        Q = 670
        ' A Q of 0 on return is treated as the body running on: pageNum advances and the totals
        ' are left for a later page.
        printinvoicebody(e, Temp, Q)
        If Q = 0 Then
            pageNum = pageNum + 1
            Exit Sub
        End If
        Printing.PFontSize = 10 : Printing.PFontName = "Times New Roman" : Printing.PFontItalic = False
        ' A pick slip ends after its lines, with no totals, codes or points.
        If P = 2 Then Printing.PFontBold = False : pageNum = 0 : Return
        ' The spare and code fields take the first two cells of the freight box (700-740).
        space = 705
        If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
            dummy = Trim(AllSetup0.InvSpareName0)
            ' Each spare text is centred in a cell 140 wide starting at 15, with its caption on
            ' one line and the value 16 below.
            Printing.PrintText(e, dummy, 15 + CInt((140 - Printing.TextWidth(e, dummy)) / 2), space, True)
            dummy = Trim(IvTopRec0.spare10)
            Printing.PrintText(e, dummy, 15 + CInt((140 - Printing.TextWidth(e, dummy)) / 2), space + 16, True)
        End If
        ' The points line sits 31 above the box top (674). On a receipt it shows only the balance;
        ' otherwise it adds the points this document earns once paid.
        If custrec0.pointYN0 = "1" Then
            Printing.PFontBold = True
            If IvTopRec0.Stat0 = "P" Then
                dummy = "Your Available Loyalty Points = " + Trim(custrec0.pointBAL0)
                Printing.PrintText(e, dummy, 85, space - 31, True)
            Else
                dummy = "Loyalty  Points Available = " + Trim(custrec0.pointBAL0) + " + " + Trim(IvTopRec0.pointBAL0) + " This " + Temp + " When Paid"
                Printing.PrintText(e, dummy, 24, space - 31, True)
            End If
            Printing.PFontBold = False
        End If
        If CompSetup0.PrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
            dummy = Trim(AllSetup0.InvCodeName0)
            Printing.PrintText(e, dummy, 163 + CInt((148 - Printing.TextWidth(e, dummy)) / 2), space, True)
            dummy = Trim(IvTopRec0.code0)
            Printing.PrintText(e, dummy, 163 + CInt((148 - Printing.TextWidth(e, dummy)) / 2), space + 16, True)
        End If
        ' A delivery docket gets a goods-received, date and signature area in the lower part of
        ' the box.
        If P = 1 Then
            Printing.PFontBold = True
            dummy = "GOODS RECEIVED"
            Printing.PrintText(e, dummy, 25, 748, True)
            dummy = "Date"
            Printing.PrintText(e, dummy, 25, 775, True)
            dummy = "Signature    "
            Printing.PrintText(e, dummy, 180, 775, True)
        End If
        Printing.PFontBold = False
        ' pageNum returns to 0 once the last page is done, undoing the increments taken on
        ' overflow pages.
        pageNum = 0
    End Sub

    ''' <summary>
    ''' The boxes of the long form (viewtype 3): lines box 367-1000, totals box 1000-1110.
    ''' </summary>
    Public Sub PrintlongformBoxs(ByVal e As Object)
        ' The blue colour applies to every box drawn here, and black is restored at the end.
        If Val(CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5)
        Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        Printing.PDrawWidth = 0.4
        ' The rules at 225, 250, 275, 300 and 325 split the 200-350 details box into six rows of
        ' 25.
        For n As Integer = 225 To 325 Step 25
            Printing.PrintLine(e, 485, n, 770, n)
        Next
        Printing.PrintLine(e, 630, 200, 630, 350)
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 367, 755, 633, 0, 0)
        Printing.PDrawWidth = 0.4
        ' The four column rules start at 380, below the heading band drawn at 357-378.
        Printing.PrintLine(e, 75, 380, 75, 1000)
        Printing.PrintLine(e, 550, 380, 550, 1000)
        Printing.PrintLine(e, 630, 380, 630, 1000)
        Printing.PrintLine(e, 675, 380, 675, 1000)
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 1000, 755, 110, 0, 0)
        ' The totals box splits at 460: notes and codes to the left, the totals columns to the
        ' right.
        Printing.PrintLine(e, 460, 1000, 460, 1110)
        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 15, 1040, 460, 1040)
        Printing.PrintLine(e, 163, 1000, 163, 1040)
        Printing.PrintLine(e, 311, 1000, 311, 1040)
        Printing.PrintLine(e, 460, 1085, 770, 1085)
        Printing.PrintLine(e, 630, 1000, 630, 1110)
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        Printing.PDrawWidth = 0.5
        Printing.PFontSize = 5
        ' Rub is used here as scratch text, so the caller must set the document title after
        ' drawing the boxes.
        Rub = "Software Copyright www.invoicesoftware.example"
        Printing.PrintText(e, Rub, 15, 1110, True)
        Printing.PFontSize = 10
        Rub = ">"
        Printing.PrintText(e, Rub, -4, 370, True)
        Printing.PrintText(e, Rub, -4, 780, True)
        Printing.PFontName = "Times New Roman"
        Printing.PForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The long form (viewtype 3): body to 960, then the totals, terms and notes box.
    ''' </summary>
    Public Sub PrintlongformData(ByVal e As Object)
        Dim invtype As String = " "
        Dim A As Integer
        Dim A2 As String
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then PrintlongformBoxs(e)
        Printing.PFontName = "Times New Roman" : Printing.PFontSize = 16 : Printing.PFontBold = True
        Printing.PFontItalic = False : Printing.PFontUnderline = False : Printing.PForeColor = Color.Black
        ' InvoiceStatus comes after PrintlongformBoxs because that routine overwrites Rub.
        InvoiceStatus(invtype)
        Printing.PrintText(e, Rub, CInt(Val(HEAD0(1).width0) + (250 - Printing.TextWidth(e, Rub)) / 2), CInt(Val(HEAD0(1).height0)) + 5, True)
        ' 960 keeps the body above the top of the totals box at 1000.
        Q = 960
        printinvoicebody(e, invtype, Q)
        If Q = 0 Then
            pageNum = pageNum + 1
            A2 = "TOTAL ON NEXT PAGE" : Printing.PrintText(e, A2, 470, 1090, True)
            Exit Sub
        End If
        Printing.PFontName = "Times New Roman" : Printing.PFontBold = False : Printing.PFontItalic = False
        ' A pick slip stops after its lines, with no totals or notes.
        If P = 2 Then Printing.PFontSize = 10 : pageNum = 0 : Return
        Printing.PFontSize = 12
        A = 1005
        ' The three total rows are 19 apart (1005, 1024, 1043). Ex-tax is total minus tax, e.g.
        ' 115.00 - 15.00 = 100.00.
        A2 = "Ex-Tax Total" : Printing.PrintText(e, A2, 625, A, False)
        A2 = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency") : Printing.PrintText(e, A2, 768, A, False)
        A += 19
        A2 = "Tax Total" : Printing.PrintText(e, A2, 625, A, False)
        A2 = Format(Val(IvTopRec0.invtaxtot0), "currency") : Printing.PrintText(e, A2, 768, A, False)
        A += 19
        A2 = "Total With Tax" : Printing.PrintText(e, A2, 625, A, False)
        A2 = Format(Val(IvTopRec0.invTotal0), "currency") : Printing.PrintText(e, A2, 768, A, False)
        ' A jumps to 1089 for the balance row, and the paid row goes 27 above it at 1062.
        A += 46
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            A2 = "Paid Amount" : Printing.PrintText(e, A2, 625, A - 27, False)
            ' A receipt shows the whole total as paid; other documents show PartPaid0.
            A2 = Format(IIf(IvTopRec0.Stat0 = "P", Val(IvTopRec0.invTotal0), Val(IvTopRec0.PartPaid0)), "currency") : Printing.PrintText(e, A2, 768, A - 27, False)
        End If
        A2 = IIf(InStr("LHNJB", IvTopRec0.Stat0) > 0, "Outstanding Total ", invtype + " Total ") : Printing.PrintText(e, A2, 625, A, False)
        ' Receipts show 0 owing. Others show total minus paid, e.g. 115.00 - 40.00 = 75.00,
        ' labelled Outstanding for L, H, N, J and B, or with the document name otherwise.
        A2 = Format(IIf(IvTopRec0.Stat0 = "P", 0, Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)), "currency") : Printing.PrintText(e, A2, 768, A, False)
        Printing.PFontSize = 10
        A = 1005
        A2 = Trim(IvTopRec0.job0) : Printing.PrintText(e, A2, 20, A, True)
        A2 = "Time " + Trim(IvTopRec0.time0) : Printing.PrintText(e, A2, 20, A + 16, True)
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            A2 = "PAYMENT TERMS" : Printing.PrintText(e, A2, 320, A, True)
            Printing.PFontBold = True
            ' Terms above 6 print as days (7 gives "7 DAYS"), and anything up to 6 prints DUE NOW.
            If Val(IvTopRec0.term0) > 6 Then
                A2 = Trim(IvTopRec0.term0) + " DAYS" : Printing.PrintText(e, A2, 350, A + 16, True)
            Else
                A2 = "DUE NOW" : Printing.PrintText(e, A2, 345, A + 16, True)
            End If
            Printing.PFontBold = False
        End If
        A = 1041
        Printing.TextLongprint(e, CompSetup0.invnote10, 425, 18, A, 2, 12, 0)
        A = 1066
        Printing.TextLongprint(e, CompSetup0.invnote20, 425, 18, A, 2, 12, 0)
        Printing.PFontBold = True
        A = 1092
        ' Only unpaid invoices and quotes get the bold footnote from the company setup.
        If IvTopRec0.Stat0 = "N" Then Printing.PrintText(e, CompSetup0.notPaidNote0, 18, A, True)
        If IvTopRec0.Stat0 = "Q" Then Printing.PrintText(e, CompSetup0.QuoteNote0, 18, A, True)
        Printing.PFontBold = False
        pageNum = 0
    End Sub

    Private Sub viewBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewBut.Click
        ' Previewing needs a real selection; an empty text line counts as none.
        If fileListBox1.SelectedIndex = -1 Or Trim(fileListBox1.Text) = "" Then
            MsgBox("No File was selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim liney As String
        ' Each selected file is previewed in its own dialog, one after another.
        For Each n As Integer In fileListBox1.SelectedIndices
            liney = fileListBox1.Items.Item(n).ToString
            ' The last four characters, the extension, are cut off before the name is kept in
            ' xmlName.
            xmlName = BCaseF(Mid(liney, 1, Len(liney) - 4))
            ' Pre, InvNumber and textstr are reset so that a missing file previews blank rather
            ' than showing the previous order's data.
            Pre = " "
            InvNumber = 0
            textstr = " "
            If IO.File.Exists(NetPath & filefolder & liney) Then textstr = My.Computer.FileSystem.ReadAllText(NetPath & filefolder & liney)
            J = 0
            Printing.alinex = Val(CompSetup0.LEFTaline0) * 3.78
            Printing.aliney = Val(CompSetup0.TOPaline0) * 3.78
            ' A name starting PO_ (any case) gets layout 8, and every other name gets 9, as in
            ' getxml and getWebXml.
            viewtype = IIf(UCase(Mid(xmlName, 1, 3)) = "PO_", 8, 9)
            pageNum = 1
            Using viewer As New PrintPreviewDialog
                viewer.Document = PrintDoc1
                viewer.WindowState = FormWindowState.Maximized
                viewer.ShowDialog(Me)
                ' Mono leaves the preview's controller on the document, so later prints and previews come out blank.
                PrintDoc1.PrintController = New System.Drawing.Printing.StandardPrintController
            End Using
        Next
    End Sub
End Class
End Namespace
