Namespace WindowsApplication1
Module invView

    ''' <summary>
    ''' Each line is a fixed record of 5+8+6+15+45+1+10+4+10+10+1+6+6+1 = 128 bytes. IvbotLn (2560 =
    ''' 20 * 128) and Ivbot2Ln (7680 = 60 * 128) depend on this, so changing any field width breaks
    ''' both files.
    ''' </summary>
    Structure InvLine
        '#    << the Ivlist array of these is held in the invTop file >>
        '# previous position is held in the invtop file now
        '# for P2R
        <VBFixedString(5)> Dim recordNum0 As String ' # These were all dimmed in invTop so invView had to Dim there own
                                                    ' The actual recordnumber of the Record
        <VBFixedString(8)> Dim FileName0 As String  ' # Name of the part file (relevent Part File
        <VBFixedString(6)> Dim Qty0 As String       ' # how many of this type part are sold.
        <VBFixedString(15)> Dim partnum0 As String  ' # part number
        <VBFixedString(45)> Dim partname0 As String ' # description temporary from only
        <VBFixedString(1)> Dim Points0 As String    ' # Dictates how many control points are give for each job. maybe the calculation of points., line by line
        <VBFixedString(10)> Dim cost0 As String     ' # ex gst stock price (used for calculating gst
        <VBFixedString(4)> Dim tax0 As String       ' # of calculating gst    
        <VBFixedString(10)> Dim Sell0 As String     ' # Inc GST Selling price
        <VBFixedString(10)> Dim Retail0 As String   ' # Normally retail probably expremely antiquated
        <VBFixedString(1)> Dim TaxBeforMarkup0 As String ' # taxation base from ABN section of initiation
        <VBFixedString(6)> Dim bin0 As String       ' # not used
        <VBFixedString(6)> Dim linkQty0 As String   '# where an Item link is being used this holds the original linkqty
        ' this can be used to diuscount ofcourse as an item with a linkqty of -15 will add charge naturally
        <VBFixedString(1)> Dim spare0 As String
        '# if ivt.Stat = "L" that means the sale was LayBy, on a LayBy the Stock is reduced by the saleqty.
        'this is not true for Special Order, Order , Job and Estimate **
        'the orders are entered later when the prices all fixed after the situation changes from overdeterminate
        '#the above in brackets is only true (MoveQty) = True when MoveQty = False you update the orders section and reduce stock later
        '#  The Line holds MOST  of the information about that line The document holds information about the customer

    End Structure

    Structure ivbot1
        <VBFixedString(2560)> Dim line0() As InvLine
    End Structure

    Structure ivbot2
        <VBFixedString(7680)> Dim line0() As InvLine
    End Structure
    ''' <summary>
    ''' Index 0 is never filled. Indexes 1 to 20 come from the invbot file and 21 to 80 from
    ''' invbot2, so a document has at most 80 lines.
    ''' </summary>
    Public ivlist0(80) As InvLine
    Public plist0() As InvLine
    Public ivtoprec0 As ledgermodule.InvTop
    Public Pre As String
    Public IvBot10 As ivbot1
    Public IvBot20 As ivbot2
    Public IvTopLn As Integer = 512
    Public IvbotLn As Integer = 2560
    Public Ivbot2Ln As Integer = 7680

    Public saleslistendi As Integer
    ' # here i'll set the dimentions for the invntory
    Public InvEndi As Integer       '#  This holds the line number of the number of inventory items on a sale
    Public InvNumber As Integer
    ''' <summary>
    ''' Keeps the characters of the local currency format of zero that come before the first "0".
    ''' For "$0.00" that is "$". If the symbol follows the number, CY is empty.
    ''' </summary>
    Public CY As String = Left(Format(0, "c"), Format(0, "c").IndexOf("0"))
    Public CF As String = "0.00"
    Public newinvtag As Integer
    Public statName As String

    ''' <summary>
    ''' Points0 and TaxBeforMarkup0 are taken from setup rather than spaces. Retail0 starts with "0"
    ''' so that Val reads it as 0.
    ''' </summary>
    Sub cleanInvline(ByRef invLineClean0 As InvLine)
        '#An invline has to be cleaned (have spaces in it) at lot of filed can go in the invLine with out loading a prevous invLine so numbers are needed, not spaces, indeed the spaces would cause error in some cases
        invLineClean0.recordNum0 = Space(5)
        invLineClean0.FileName0 = Space(8)
        invLineClean0.Qty0 = Space(6)
        invLineClean0.partnum0 = Space(15)
        invLineClean0.partname0 = Space(45)
        invLineClean0.Points0 = Trim(ledgermodule.AllSetup0.PointsPerDoll0)
        invLineClean0.cost0 = Space(10)
        invLineClean0.tax0 = Space(4)
        invLineClean0.Sell0 = Space(10)
        invLineClean0.Retail0 = "0" & Space(9)
        invLineClean0.TaxBeforMarkup0 = Val(ledgermodule.AllSetup0.TaxBeforMarkup0).ToString
        invLineClean0.bin0 = Space(6)
        invLineClean0.linkQty0 = Space(6)
        invLineClean0.spare0 = " "

    End Sub

    Sub loadInvoice(ByVal Prefix As String, ByVal rcnum As Integer)


        '#  so for this part I have the rightful or record number and start reading the top there
        '#  The invtop is a pointer to the lines stored in the invBot1 (which is actually only 2560 bytes long (this should hold only 20 lines of the invoice (or 10 depending always on the number of lines ni the invoice (invttot.Pagelen) the maximum undetermined length of the invice should also be stored there. since i read the entire page first account for that.
        '# I just need to read the first part
        Dim modname As String
        Dim modrecord As Integer
        ' Sized to 20 and 60 lines so that the blocks match the 2560 and 7680 byte record lengths.
        ReDim IvBot10.line0(19)
        ReDim IvBot20.line0(59)
        modname = Prefix & "invtop" & ".iv4"
        modrecord = 0
        ' The PageLen0 and Page2recnum0 check below depends on the header read here, so this read
        ' must come first.
        loadone(modname, modrecord, rcnum, 20, IvTopLn)
        '# now I have read th top.
        '# So I can see how many lines are available and open the next file


        '# now I will read the first part of the lines.
        '# the rcnum should be in the records so it should be easy to read.
        '#  the invBot1 file

        modname = Prefix & "invbot" & ".iv4"
        modrecord = 0
        ' The first 20 lines are stored under the same record number as the header. The second
        ' block uses Page2recnum0 instead.
        loadone(modname, modrecord, rcnum, 21, IvbotLn)

        For I = 0 To 19

            ' Shifted by one so that line numbers start at 1, which matches the printing loop
            ' where J runs from 1 to PageLen0.
            ivlist0(I + 1) = IvBot10.line0(I)

        Next I

        '###########################################################################################
        '#  Above it will read the first 20 lines.   If PageLen0 (invTop def for short) is < 21 it will read from record 1 if not there will be no lines at all. n more than 20 Invoices I need to load invBot2 the second group.
        '###########################################################################################

        If Val(ivtoprec0.PageLen0) > 20 And Val(ivtoprec0.Page2recnum0) > 0 Then
            modname = Prefix & "invbot2" & ".iv4"
            modrecord = 0
            loadone(modname, modrecord, Val(ivtoprec0.Page2recnum0), 22, Ivbot2Ln)

            For I = 0 To 59
                ivlist0(I + 21) = IvBot20.line0(I)

            Next I

        Else

            For I = 0 To 59
                cleanInvline(ivlist0(I + 21))
            Next I

        End If

    End Sub

    Sub InvoiceStatus(ByRef ivname As String)

        If ivtoprec0.Stat0 = "L" Then
            ivname = "LayBuy"    'ivname is a holding variable for, order, invoice, laybuy quote etc. for the receipt /  Ledger item.
            ' A zero TaxBeforMarkup0 setting puts "Tax" into the heading.
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "LayBuy Tax Invoice" Else Rub = "LayBuy Invoice"
        End If
        If ivtoprec0.Stat0 = "N" Then
            ' this ia an Inovice
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Tax Invoice" Else Rub = "Invoice"
        End If
        If ivtoprec0.Stat0 = "H" Then
            ' this ia a hire Inovice
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Hire Tax Invoice" Else Rub = "Hire Invoice"
        End If
        ' Comes after the N, H and L checks so that the statement wording replaces their titles
        ' while ivname stays as set.
        If InStr("HNL", ivtoprec0.Stat0) > 0 And CompSetup0.InvStatement0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Tax Invoice / Statement" Else Rub = "Invoice / Statement"
        End If
        ' A negative balance after part payments turns any earlier title into a credit note. The
        ' checks below still replace it for P, Q, E, B and J, and P = 1 or 2 replaces everything.
        ' The order of these checks decides the final title.
        If Val(ivtoprec0.invTotal0) - Val(ivtoprec0.PartPaid0) < 0 Then
            ' this is a credit
            ivname = "Credit"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Adjustment Credit Note" Else Rub = "Credit Note"
        End If
        If (ivtoprec0.Stat0) = "P" Then
            ' This is a payment  wether or not part om total or total "have note 2 issues default and total
            ivname = "Receipt"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Tax Invoice Receipt" Else Rub = "Receipt"
        End If
        If (ivtoprec0.Stat0) = "Q" Then
            ' This is an estimate a Quote

            ivname = "Quote"
            Rub = "Quotation"
        End If
        If (ivtoprec0.Stat0) = "E" Then
            ' This is an estimate
            ivname = "Estimate"
            Rub = "Estimation Only"
        End If
        If (ivtoprec0.Stat0) = "B" Then
            ' this is a invoice for the bakeorder (order to wait, backorder
            ivname = "Backorder"
            Rub = "Backorder"
        End If
        If (ivtoprec0.Stat0) = "J" Then
            ' This is a the Job card So "jobnumber is always the same as the recordnumber there is now and never before been another field for job"
            ivname = "Job"
            Rub = "Job Card"   ' A job Card is the start of the Job, after the workhas been performed the laybuy/invoice (at completion date of the job all the products have to be transferred to the finished GOOD dissapointingly inventry section and realocate the part qty
            ' infact the link file with qty will be used but the bought part qty is actually on the bottom
        End If
        ' P is checked last, so a docket or pick slip overrides whatever the document's status
        ' set.
        If P = 1 Then
            ' # This is a delivery docket is printed with out price, account number or invoice number but sends stuff on or back to the job partner invoice
            ivname = "Docket"
            Rub = "Delivery Docket"
        End If
        If P = 2 Then
            '# this is a pick by number of items self sufficent in its own number sysytem
            'this option is only invoked in the location part of a work at that location
            'changes in the location file do not effect actual stock figures only changes made on this screen will.
            ivname = "Pick Slip"
            Rub = "Pick Slip"

        End If



    End Sub

    Private Sub printinvoicebody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)

        'ivname is a holding variable for, order, invoice, laybuy quote etc. for the receipt /  Ledger item.

        '###########################################################################################################################
        ' this should be from here
        '##########################################################################################################
        Dim NEWLN As Integer
        Dim CT As Integer
        Dim regular As String
        Dim PN As Integer
        Dim F As Decimal
        Dim N As Integer
        Dim taxtemp As Decimal
        Dim Rubi As String
        Dim REC As Decimal
        Dim TaxAmount As Decimal
        Dim Price As Decimal   ' Price holds the value required at the time of writing
        Dim costPrice As Decimal
        Dim sender As Integer
        Dim temp As Decimal
        ' On any error the message is shown and the rest of the body is dropped. bottom is left
        ' unchanged, so the caller goes on as if the page had finished and prints the totals.
        On Error GoTo error1
        PN = 5
        NEWLN = 225
        Printing.PFontSize = 12.0
        Printing.PFontName = "Times New Roman"
        Printing.PFontBold = False
        Printing.PFontItalic = False
        ' end prefont
        NEWLN += 15        ' was 20 should be realigned
        Rubi = "To: "
        Printing.PrintText(e, Rubi, 65, NEWLN, True)


        '##########################################################################################################
        ' unsure points to bother with at the moment so just left space here
        If Trim(ivtoprec0.first0) = "" Then
            Rubi = Trim(ivtoprec0.name0)
            Printing.PrintText(e, Rubi, 100, NEWLN, True)
        Else

            Rubi = Trim(ivtoprec0.first0) & "  " & Trim(ivtoprec0.name0)
            Printing.PrintText(e, Rubi, 100, NEWLN, True)
        End If

        '##########################################################################################################
        ' # This check is used to see if contact exists, if not then the line is not printed and the folloxing filed takes its place

        If Trim(ivtoprec0.contact0) <> "" Then
            NEWLN += 18

            Rubi = Trim(ivtoprec0.contact0)
            Printing.PrintText(e, Rubi, 100, NEWLN, True)

        End If
        '# Also in ivtoprec Address2 overrides the invoice adress
        NEWLN += 18

        ' A non-zero add2tag0 prints the delivery address in place of the invoice address.
        If Val(ivtoprec0.add2tag0) = 0 Then
            Rubi = Trim(ivtoprec0.add0)
            Printing.PrintText(e, Rubi, 100, NEWLN, True)

            NEWLN += 18

            Rubi = Trim(ivtoprec0.city0) & "  " & Trim(ivtoprec0.post0)
            Printing.PrintText(e, Rubi, 100, NEWLN, True)

        Else
            Rubi = Trim(ivtoprec0.Dadd0)
            Printing.PrintText(e, Rubi, 100, NEWLN, True)

            NEWLN += 18

            Rubi = Trim(ivtoprec0.Dcity0) & "  " & Trim(ivtoprec0.Dpost0)
            Printing.PrintText(e, Rubi, 100, NEWLN, True)


        End If

        '###########################################################################################################################

        '###########################################################################################################################
        NEWLN = 337
        PN = 25
        Printing.PFontSize = 10.0
        ' ##########################################################################################################
        '  #  This is part If Telephonephone Numbers

        If Trim(ivtoprec0.ph0) <> "" Then

            Rubi = "Client Ph " & Trim(ivtoprec0.ph0)
            Printing.PrintText(e, Rubi, PN + 6, NEWLN, True)
            ' PN moves right only for the numbers that are present, so the fields that follow
            ' close up to the left.
            PN = PN + 180       'was 185
        End If
        If Trim(ivtoprec0.fax0) <> "" Then        ' # Needs bold part here
            Rubi = "Fax " & Trim(ivtoprec0.fax0)
            Printing.PrintText(e, Rubi, PN, NEWLN, True)
            PN = PN + 150     'was 155
        End If

        If Trim(ivtoprec0.MOB0) <> "" Then
            Rubi = "Mob " & Trim(ivtoprec0.MOB0)
            Printing.PrintText(e, Rubi, PN, NEWLN, True)
        End If
        '###########################################################################################################################

        Printing.PFontSize = 11.0
        ' Str puts a space before a positive number, giving "Page 1".
        Rubi = "Page" & Str(ledgermodule.pageNum)
        Printing.PrintText(e, Rubi, 15, 205, True)
        Rubi = ivname & " No."
        Printing.PrintText(e, Rubi, 500, 204, True)
        Rubi = ivtoprec0.IPre0 & Trim(ivtoprec0.recordnum0)
        Printing.PrintText(e, Rubi, 645, 204, True)
        Rubi = ivname & " Date"
        Printing.PrintText(e, Rubi, 500, 229, True)
        Rubi = ivtoprec0.IDay0 & datedash0 & ivtoprec0.IMonth0 & datedash0 & ivtoprec0.IYear0
        Printing.PrintText(e, Rubi, 645, 229, True)
        Rubi = "Account Number"
        Printing.PrintText(e, Rubi, 500, 254, True)
        Printing.PrintText(e, ivtoprec0.Actnum0, 645, 254, True)
        Printing.PrintText(e, AllSetup0.InvjobName0, 500, 279, True)
        Rubi = Trim(ivtoprec0.job0)
        Printing.PrintText(e, Rubi, 645, 279, True)
        Printing.PrintText(e, AllSetup0.InvOrderName0, 500, 304, True)
        Rubi = Trim(ivtoprec0.order0)
        Printing.PrintText(e, Rubi, 645, 304, True)
        Rubi = "ABN / Tax Number"
        Printing.PrintText(e, Rubi, 500, 329, True)
        Rubi = Trim(ivtoprec0.taxnum0)
        Printing.PrintText(e, Rubi, 645, 329, True)
        '##########################################################################################################

        ' # the header
        ' # 1 qty 2 partnum 3 Description 4 unit Price 5 Tax 6 total
        Printing.PFontSize = 10.0
        Rubi = "Qty."
        Printing.PrintText(e, Rubi, 30, 360, True)
        Rubi = "Description"
        Printing.PrintText(e, Rubi, 210, 360, True)

        Rubi = "Unit ExPrice"
        Printing.PrintText(e, Rubi, 550, 360, True)       ' unit price exc GST
        Rubi = "Tax"
        Printing.PrintText(e, Rubi, 640, 360, True)         ' taxes
        If CompSetup0.printExTax0 = "1" Then
            Rubi = "Ex Total"
            Printing.PrintText(e, Rubi, 690, 360, True)
        Else
            Rubi = "Total"
            Printing.PrintText(e, Rubi, 700, 360, True)
        End If
        ' # the body
        Printing.PFontSize = 10.0
        ' The body starts just below the grey heading band at 357 to 378.
        NEWLN = 385    '# a moddulas with the reeizing code of 4
        N = 485
        ' J is not declared in this routine, so its value carries over between calls. After an
        ' overflow, the next page resumes from the line after the last one printed.
        Do Until J = CInt(Val(ivtoprec0.PageLen0))
            J = J + 1
            Printing.PrintText(e, ivlist0(J).Qty0, 73, NEWLN, False)
            Price = Val(ivlist0(J).Sell0)
            taxtemp = Val(ivlist0(J).tax0)
            costPrice = Val(ivlist0(J).cost0)
            sender = Val(ivlist0(J).TaxBeforMarkup0)
            REC = Val(ivlist0(J).Qty0)
            ' A blank or non-numeric quantity is priced as one unit. Only a literal "0" gives a
            ' zero line total.
            If REC = 0 And Trim(ivlist0(J).Qty0) <> "0" Then REC = 1
            tax = GetTaxF(costPrice, Price, taxtemp, sender)
            ' A is the unit price ex tax, B the line total ex tax, C the tax on one unit, and D
            ' the line total including tax. For example, Sell 110 at 10% with qty 3 gives A
            ' $100.00, B $300.00, C 10.00 and D $330.00.
            A = CY & Format(Price - tax, CF)
            B = CY & Format((Price - tax) * (REC), CF)
            C = Format(tax, "0.00")
            D = Format((Price * REC), "c")
            ' Drops to 9pt once the document total reaches 100000 either way, so that wider
            ' amounts fit the price columns.
            If Math.Abs(Val(ivtoprec0.invTotal0)) < 100000 Then
                Printing.PFontSize = 10.0
            Else
                Printing.PFontSize = 9.0
            End If
            ' Lines with a zero sell price, such as headings and notes, print no price columns.
            If Val(ivlist0(J).Sell0) <> 0 Then
                ' Total and sub-total lines are recognised only by these part-number prefixes.
                ' They print just their stored amount in bold: cost0 when printing ex tax,
                ' otherwise Sell0.
                If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                    Printing.PrintText(e, A, 630, NEWLN, False)      ' unit price ex tax

                    If CompSetup0.PrintTaxPrice0 = "1" Then
                        Printing.PrintText(e, C, 675, NEWLN, False)
                    Else
                        ' Shows the rate instead of the amount, for example "10%".
                        Rubi = Val(ivlist0(J).tax0).ToString & "%"
                        Printing.PrintText(e, Rubi, 670, NEWLN, False)
                    End If
                End If
                If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                    If CompSetup0.printExTax0 = "1" Then
                        Printing.PrintText(e, B, 768, NEWLN, False)
                    Else
                        Printing.PrintText(e, D, 768, NEWLN, False)    ' seen as subtotals cannot be printed here and the totals are shown as part number blank
                    End If                                      ' Total including gst
                Else


                    Printing.PFontBold = True
                    If CompSetup0.printExTax0 = "1" Then
                        Rubi = Format((Val(ivlist0(J).cost0)), "c")
                        Printing.PrintText(e, Rubi, 768, NEWLN, False)
                    Else
                        Rubi = Format((Val(ivlist0(J).Sell0)), "c")
                        Printing.PrintText(e, Rubi, 768, NEWLN, False)
                    End If
                    Printing.PFontBold = False

                End If
            End If
            '################################################
            Printing.PFontSize = 10.0

            If UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" Or UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                Printing.PFontBold = True
            End If
            ' With printNoPart set, stock lines (those with a part file or a part number starting
            ' with ">") show only the description. Other lines keep the padded 15-character part
            ' number in front of the name.
            If CompSetup0.printNoPart0 = "1" Then
                If (Trim(ivlist0(J).FileName0) <> "") Or (Mid(ivlist0(J).partnum0, 1, 1) = ">") Then
                    Rub = RTrim(ivlist0(J).partname0)
                    Printing.TextLongprint(e, Rub, N, 80, NEWLN, 2, 12, 0)
                Else
                    Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                    Printing.TextLongprint(e, Rub, N, 80, NEWLN, 2, 12, 0)
                End If

            Else
                If (Trim(ivlist0(J).FileName0) <> "") Or (Mid(ivlist0(J).partnum0, 1, 1) = ">") Then
                    ' if the imput arguments result in the parts not printing correctly You need to adjust it, its got to work for all parts!
                    ' this does not go well for the headers and totals keep them separate at those points please
                    If CompSetup0.ColumnPart0 = "1" And Printing.TextWidth(e, RTrim(ivlist0(J).partnum0)) < 100 Then
                        Printing.PrintText(e, ivlist0(J).partnum0, 80, NEWLN, True)   ' Put in the part Number
                        Printing.TextLongprint(e, RTrim(ivlist0(J).partname0), N - 100, 180, NEWLN, 2, 12, 0)
                    Else
                        Rub = RTrim(Trim(ivlist0(J).partnum0) & "  " & ivlist0(J).partname0)
                        Printing.TextLongprint(e, Rub, N, 80, NEWLN, 2, 12, 180)
                    End If

                Else
                    Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                    Printing.TextLongprint(e, Rub, N, 80, NEWLN, 2, 12, 0)
                End If

            End If
            Printing.PFontBold = False

            NEWLN += 4        ' REALLIGN WITH OTHER PART later (put a subroutine for this.

            ' A page only overflows while more lines remain. If the last line runs past bottom,
            ' the page still ends normally and the totals are printed. Setting bottom to 0 tells
            ' the caller to start another page.
            If NEWLN > bottom And J < CInt(Val(ivtoprec0.PageLen0)) Then
                bottom = 0
                Exit Sub
            End If
        Loop


        Exit Sub

error1:

        MsgBox("An error Printing was made")
    End Sub

    Sub PrintlongformBoxs(ByVal e As Object)

        ' The colour is set back to black at the end of this routine, so the text that follows is
        ' not printed blue.
        If Val(CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, Val(HEAD0(1).width0), 100, 255, 34, 0, 5)    ' for coordinates Parts table
        Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5) ' # for coordinates of Box the biz name appears in
        Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0) ' # for coordinates of Box the black heading and p age diaplays in
        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 485, 225, 770, 225) ' x1, y1 x2, y2
        Printing.PrintLine(e, 485, 250, 770, 250) ' x1, y1 x2, y2
        Printing.PrintLine(e, 485, 275, 770, 275) ' x1, y1 x2, y2
        Printing.PrintLine(e, 485, 300, 770, 300) ' x1, y1 x2, y2
        Printing.PrintLine(e, 485, 325, 770, 325) ' x1, y1 x2, y2
        ' Separates the labels at 500 from the values at 645 in the right-hand header box. Its
        ' rows are 25 apart, matching the text positions.
        Printing.PrintLine(e, 630, 200, 630, 350) ' x1, y1   x2, y2

        '###########################################################################################################################
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 367, 755, 633, 0, 0) '#######################################################################################################
        ' Midle Part
        Printing.PDrawWidth = 0.4
        ' These column lines match the text positions used in printinvoicebody.
        Printing.PrintLine(e, 75, 380, 75, 1000)
        Printing.PrintLine(e, 550, 380, 550, 1000)
        Printing.PrintLine(e, 630, 380, 630, 1000)
        Printing.PrintLine(e, 675, 380, 675, 1000)
        '   end part
        ' ######################################################################################################################

        '  I need to add the final box to the end and alos put stuff in the Totals part which includes
        'total total outstanding . Laybuy Total

        '###########################################################################################################################
        ' I need to add the last box to the end of the page

        ' # This picture has to become two second double lines

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 1000, 755, 110, 0, 0)
        Printing.PrintLine(e, 460, 1000, 460, 1110)
        ' second Box p art part

        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 15, 1040, 460, 1040)
        ' Splits the footer's left half into three cells of about 148 each. The spare field is
        ' centred at 15, the code at 170, and the payment terms at 320.
        Printing.PrintLine(e, 163, 1000, 163, 1040) ' now begins second box line
        Printing.PrintLine(e, 311, 1000, 311, 1040) ' now begins second box line
        Printing.PrintLine(e, 460, 1085, 770, 1085)
        Printing.PrintLine(e, 630, 1000, 630, 1110)

        '   end part
        '#########################################################################################################################

        ' make a box between qty and description .
        '##########################################################################################################################

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4)    ' added 4 to line to make it grey
        'box 2
        Printing.PDrawWidth = 0.5
        Printing.PFontSize = 5
        Printing.PrintText(e, "Copywrite (2007) GarroNex Software 0855501234", 15, 1110, True)
        Printing.PFontSize = 10.0
        Printing.PrintText(e, ">", -4, 370, True)
        Printing.PrintText(e, ">", -4, 780, True)
        Printing.PFontName = "Times New Roman"
        Printing.PForeColor = System.Drawing.Color.Black

        '###########################################################################################################################

    End Sub
    'the main Print command
    Sub PrintlongformData(ByVal e As Object)

        Dim clientname As String
        Dim Title As String = " "
        Dim showTotals As Boolean = True

        Printing.PFontName = "Times New Roman"
        Printing.PFontSize = 20
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black
        Rub = "Ledger Copy Of Invoice " & Pre & InvNumber.ToString ' replace with the Desciption (name ) that follows. befor i can draw the lines
        Printing.PrintText(e, Rub, 50, 102, True)
        PrintlongformBoxs(e) ' draw the first box up the top
        'so put the ivoice name in here

        Printing.PFontName = "Times New Roman"
        Printing.PFontSize = 16.0
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black
        InvoiceStatus(Title)
        ' Rub now holds the heading set by InvoiceStatus, not the ledger copy text printed above.
        Dim ivnameTotal As Integer = Printing.TextWidth(e, Rub)
        ' Centres the heading in the 250-wide space from HEAD0(1).width0. A width of 150 starts it
        ' 50 in.
        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - ivnameTotal) / 2, 105, True)   ' should go here

        Dim lineTop As Integer
        ' Stopping the body at 960 leaves room above the footer box, which starts at 1000.
        lineTop = 960  ' 1000 - 143 for Totals one extra line  added 110 to the line 
        printinvoicebody(e, Title, lineTop)
        ' No totals are printed on a page that overflowed. They come on the last page.
        If lineTop = 0 Then
            pageNum = pageNum + 1
            clientname = "TOTAL ON NEXT PAGE"
            Printing.PrintText(e, clientname, 470, 1090, True)
            Exit Sub
        ElseIf P = 2 Then
            ' # the Picking dock Print
            Printing.PFontSize = 10.0
            Printing.PFontName = "Times New Roman"
            Printing.PFontBold = False
            Printing.PFontItalic = False
            pageNum = 0
            Exit Sub
        ElseIf P = 1 Then
            ' # here we do the dilivery dock check

            If P = 1 Then
                ' Asked when a delivery docket page finishes without overflowing. Answering No
                ' hides the totals block only.
                If MsgBox("Do you wish to Show Total on Delivery Docket?" & vbCr & vbCr, vbQuestion + vbYesNo, Title:="Print Delivery") = vbNo Then showTotals = False
            End If

        End If
        Dim OT As Integer
        '# finalise the totals and any notes etc.

        If showTotals Then
            Printing.PFontSize = 12.0

            OT = 1005

            clientname = "Ex-Tax Total"
            Printing.PrintText(e, clientname, 625, OT, False)
            ' The ex-tax total is the stored total less the stored tax total.
            clientname = Format(Val(ivtoprec0.invTotal0) - Val(ivtoprec0.invtaxtot0), "currency")
            Printing.PrintText(e, clientname, 768, OT, False)
            OT += 19

            clientname = "Tax Total"
            Printing.PrintText(e, clientname, 625, OT, False)
            clientname = Format(Val(ivtoprec0.invtaxtot0), "currency")
            Printing.PrintText(e, clientname, 768, OT, False)
            OT += 19
            clientname = "Total With Tax"
            Printing.PrintText(e, clientname, 625, OT, False)
            clientname = Format(Val(ivtoprec0.invTotal0), "currency")
            Printing.PrintText(e, clientname, 768, OT, False)
            OT += 19
            ' A receipt always shows the paid block, even when PartPaid0 is zero, and its
            ' outstanding amount is fixed at zero.
            If Val(ivtoprec0.PartPaid0) <> 0 Or ivtoprec0.Stat0 = "P" Then      'Total and GST Amount if part paid then the total above the paid amount and the part total dependant on what is remaining
                If ivtoprec0.Stat0 = "P" Then
                    clientname = "Paid Amount"
                    Printing.PrintText(e, clientname, 625, OT, False)
                    clientname = Format(Val(ivtoprec0.invTotal0), "currency")
                    Printing.PrintText(e, clientname, 768, OT, False)
                    OT += 27

                    clientname = "Outstanding Total "
                    Printing.PrintText(e, clientname, 625, OT, False)
                    clientname = Format(0, "currency")
                    Printing.PrintText(e, clientname, 768, OT, False)
                Else
                    clientname = "Paid Amount"
                    Printing.PrintText(e, clientname, 625, OT, False)
                    clientname = Format(Val(ivtoprec0.PartPaid0), "currency")
                    Printing.PrintText(e, clientname, 768, OT, False)
                    OT += 27
                    'if i'm Printing an invoice of the quote then the amount paid should be the remaining balance
                    If InStr("LHNJB", ivtoprec0.Stat0) > 0 Then
                        clientname = "Outstanding Total "
                        Printing.PrintText(e, clientname, 625, OT, False)
                    Else
                        clientname = Title & " Total "
                        Printing.PrintText(e, clientname, 625, OT, False)
                    End If

                    ' For example, a total of 500 with 200 paid prints 300. For statuses outside
                    ' LHNJB, the label uses the document's own name.
                    clientname = Format(Val(ivtoprec0.invTotal0) - Val(ivtoprec0.PartPaid0), "currency")
                    Printing.PrintText(e, clientname, 768, OT, False)
                End If
            Else

                ' Leaves the same gap as the paid line would, so the final total sits in the same
                ' place either way.
                OT += 27
                clientname = Title & " Total "
                Printing.PrintText(e, clientname, 625, OT, False)
                clientname = Format(Val(ivtoprec0.invTotal0) - Val(ivtoprec0.PartPaid0), "currency")
                Printing.PrintText(e, clientname, 768, OT, False)

            End If
        End If
        Printing.PFontSize = 10.0
        ' # Shut the box is this: this is a Note Box
        OT = 1005
        If CompSetup0.PrintSpare0 = "1" And Trim(ivtoprec0.spare10) <> "" Then
            Dim fl As Single = 140
            clientname = Trim(AllSetup0.InvSpareName0)
            ' We get the width of the text.
            Dim w As Single = Printing.TextWidth(e, clientname)
            ' We can now center text in the 140 wide box.
            Dim start As Single = 15
            Dim width As Single = 140
            ' Centres the text in a 140-wide cell. A width of 60 gives x 40, printed at 55. Text
            ' wider than 140 gives a negative x and starts left of the cell.
            Dim x = CInt((width - w) / 2)

            clientname = Trim(AllSetup0.InvSpareName0)
            Printing.PrintText(e, clientname, 15 + x, OT, True)
            start = 15
            width = 140
            clientname = Trim(ivtoprec0.spare10)
            x = CInt((fl - Printing.TextWidth(e, clientname)) / 2)
            clientname = Trim(ivtoprec0.spare10)
            Printing.PrintText(e, clientname, 15 + x, OT + 16, True)

        End If


        If CompSetup0.PrintCode0 = "1" And Trim(ivtoprec0.code0) <> "" Then
            ' prints the ivtoprec0.code0
            ' # center the header string of code0
            Dim w As Single = 140
            clientname = Trim(AllSetup0.InvCodeName0)
            Dim x = CInt((w - Printing.TextWidth(e, clientname)) / 2)

            clientname = Trim(AllSetup0.InvCodeName0)
            Printing.PrintText(e, clientname, 170 + x, OT, True)


            ' # center the string code0
            clientname = Trim(ivtoprec0.code0)
            x = CInt((140 - Printing.TextWidth(e, clientname)) / 2)
            clientname = Trim(ivtoprec0.code0)
            Printing.PrintText(e, clientname, 170 + x, OT + 16, True)

        Else
            ' #  This could be used to put the payment torms as an extra field but I don't like the look of it. Purly an asthetic thing user definable.
            ' put a couple of extra fields in there as well


        End If
        If InStr("NHLJ", ivtoprec0.Stat0) > 0 Then
            clientname = "PAYMENT TERMS"

            Printing.PrintText(e, clientname, 320, OT, True)
            Printing.PFontBold = True
            ' Terms of 6 days or less, including blank, print as "DUE NOW".
            If Val(ivtoprec0.term0) > 6 Then  ' was 7 is better not sure if maybe this is usefull to have these things hard wired but can also not i have example as a terror free example at least as default and 
                ' can always be changed.
                clientname = Trim(ivtoprec0.term0) & " DAYS"
                Printing.PrintText(e, clientname, 350, OT + 16, True)

            Else
                clientname = "DUE NOW"
                Printing.PrintText(e, clientname, 345, OT + 16, True)


            End If
            Printing.PFontBold = False

        End If
        Printing.PFontBold = True

        OT = 1092   ' was 1044 increased to 1085 to help more information in shole formating !
        Printing.PFontSize = 10
        ' do I here put before or after the box down the bottom say outstanding balance or job cost text note
        ' DUAL PURPOSE NOTE command dependant for over 30 days overdue or less that 30 days
        If (InStr("NHLJ", ivtoprec0.Stat0) > 0) Then

            ' put the overdue thing in here !

            Dim TotalDaysToDate As Double

            ' Builds an approximate day number from a 360-day year and 30-day months. For example,
            ' 15/3/2024 on 30-day terms gives 728640 + 90 + 30 + 15 = 728775. todaynumber has to
            ' be on the same scale for the comparison to hold.
            TotalDaysToDate = Val(ivtoprec0.IYear0) * 360 + Val(ivtoprec0.IMonth0) * 30 + Val(ivtoprec0.term0)
            ' With md0 "M", a whole 30 days is added instead of the invoice day, so terms count
            ' from the month boundary rather than the invoice date.
            If ivtoprec0.md0 = "M" Then
                TotalDaysToDate += 30
            Else
                TotalDaysToDate += Val(ivtoprec0.IDay0)
            End If
            ' Status J passes the check above but has no note in either branch.
            If todaynumber > TotalDaysToDate Then ' see if the day number corresponds to the day number of the due date increased
                If ivtoprec0.Stat0 = "N" Then Printing.PrintText(e, CompSetup0.overDueNote0, 18, OT, True)
                If ivtoprec0.Stat0 = "L" Then Printing.PrintText(e, CompSetup0.LaybuyNote0, 18, OT, True)
                If ivtoprec0.Stat0 = "H" Then Printing.PrintText(e, CompSetup0.HireNote0, 18, OT, True)
            Else
                If ivtoprec0.Stat0 = "L" Then Printing.PrintText(e, CompSetup0.LaybuyNote0, 18, OT, True)
                If ivtoprec0.Stat0 = "N" Then Printing.PrintText(e, CompSetup0.notPaidNote0, 18, OT, True)
                If ivtoprec0.Stat0 = "H" Then Printing.PrintText(e, CompSetup0.HireNote0, 18, OT, True)

            End If
        End If
        If ivtoprec0.Stat0 = "P" Then
            Printing.PrintText(e, CompSetup0.paidNote0, 18, OT, True)

        End If
        If ivtoprec0.Stat0 = "Q" Then
            Printing.PrintText(e, CompSetup0.QuoteNote0, 18, OT, True)

        End If
        If ivtoprec0.Stat0 = "E" Then
            Printing.PrintText(e, CompSetup0.EstNote0, 18, OT, True)

        End If
        ' The backorder note is fixed text, not taken from setup.
        If ivtoprec0.Stat0 = "B" Then
            clientname = "Please Wait For Invoice Before Payment"
            Printing.PrintText(e, clientname, 18, OT, True)

        End If
        Printing.PFontBold = False

        '        ###########################################################################################################################
        'we might need the box to start at a certain point when printing to terminal
        'so lets see how it goes
        pageNum = 0
        '###########################################################################################################################

    End Sub
    ''' <summary>
    ''' Works out the tax in one unit's price. With nogst 0 the tax is taken out of the
    ''' tax-inclusive price: 110 at 10% gives 110 / 110 * 10 = 10. With any other nogst value the
    ''' tax is added on top of cost: cost 50 at 10% gives 5. With zero cost and nogst 1 no branch
    ''' assigns, so the result is 0.
    ''' </summary>
    Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal
        If costPrice = 0 And nogst = 1 Then
            '# Taxation not Needed for this Transaction
        ElseIf nogst = 0 Then
            GetTaxF = FullPrice / (100 + TaxPer) * TaxPer

        Else
            GetTaxF = costPrice * (TaxPer / 100)
        End If

    End Function

End Module
End Namespace
