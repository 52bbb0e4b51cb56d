' Keeps one invoice in shared module state, moves it between fixed-length record files, and prints
' it as a long-form page. `loadInvoice` fills the header `ivtoprec0` and the line list `ivlist0`,
' then `saveInvoice` writes them back. `InvoiceStatus` picks the document name and sets the title
' in `Rub`. `PrintlongformData` draws the frame through `PrintlongformBoxs`, prints the lines
' through `printinvoicebody`, then prints totals and notes. Printing runs over several pages: the
' line counter `J` keeps its value between calls, and a zero `bottom` tells the caller that more
' lines remain.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Namespace Ledger
Module invView
    ''' <summary>
    ''' One invoice line as fixed-width text fields. The widths add to 128 characters
    ''' (5+8+6+15+45+1+10+4+10+10+1+6+6+1), which is why the block lengths below are multiples of
    ''' 128.
    ''' </summary>
    Public Structure InvLine
        <VBFixedString(5)> Public recordNum0 As String
        <VBFixedString(8)> Public FileName0 As String
        <VBFixedString(6)> Public Qty0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(1)> Public Points0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(4)> Public tax0 As String
        <VBFixedString(10)> Public Sell0 As String
        <VBFixedString(10)> Public Retail0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(6)> Public bin0 As String
        <VBFixedString(6)> Public linkQty0 As String
        <VBFixedString(1)> Public spare0 As String
    End Structure
    ''' <summary>
    ''' Lengths passed to `loadone` and `saveone` for each file: 2560 is 20 lines × 128 and 7680 is
    ''' 60 lines × 128.
    ''' </summary>
    Public IvTopLn As Integer = 640
    Public IvbotLn As Integer = 2560
    Public Ivbot2Ln As Integer = 7680
    Public ivtoprec0 As InvTop
    ''' <summary>
    ''' Indexes 0 to 80. Load and save use only slots 1–20 (first block) and 21–80 (second block),
    ''' so slot 0 is never filled from file.
    ''' </summary>
    Public ivlist0(80) As invView.InvLine
    ''' <summary>
    ''' Both block structures are sized at run time by the `ReDim` in `loadInvoice`, so their arrays
    ''' have no elements until that runs.
    ''' </summary>
    Structure ivbot1
        <VBFixedString(2560)> Public line0() As InvLine
    End Structure
    Public IvBot10 As ivbot1
    Structure ivbot2
        <VBFixedString(7680)> Public line0() As InvLine
    End Structure
    Public IvBot20 As ivbot2
    Public plist0() As InvLine
    ''' <summary>
    ''' Currency symbol cut from the culture's currency format of zero, up to the first "0"; with a
    ''' format like "$0.00" this gives "$". It is put in front of amounts formatted with `CF`.
    ''' </summary>
    Public CY As String = Left(Format(0, "c"), Format(0, "c").IndexOf("0"))
    Public CF As String = "0.00"
    Public saleslistendi, InvEndi, InvNumber As Integer
    Public Pre As String
    Public newinvtag As Integer
    Public statName As String
    ''' <summary>
    ''' Resets a line to blanks of each field's fixed width. Points and the tax-before-markup flag
    ''' are not blanked but copied from the current setup, so a cleared line still carries those
    ''' defaults.
    ''' </summary>
    Public Sub cleanInvline(ByRef invLineClean0 As InvLine)
        invLineClean0.recordNum0 = Space(5)
        invLineClean0.FileName0 = Space(8)
        invLineClean0.Qty0 = Space(6)
        invLineClean0.partnum0 = Space(15)
        invLineClean0.partname0 = Space(45)
        invLineClean0.Points0 = Trim(AllSetup0.PointsPerDoll0)
        invLineClean0.cost0 = Space(10)
        invLineClean0.tax0 = Space(4)
        invLineClean0.Sell0 = Space(10)
        ' Retail starts as "0" padded to its 10-character width, not as all spaces.
        invLineClean0.Retail0 = "0" + Space(9)
        ' `Val` turns the setup flag into a number, so any non-numeric setup text is stored as
        ' "0".
        invLineClean0.TaxBeforMarkup0 = Val(AllSetup0.TaxBeforMarkup0).ToString
        invLineClean0.bin0 = Space(6)
        invLineClean0.linkQty0 = Space(6)
        invLineClean0.spare0 = " "
    End Sub
    Public Sub loadInvoice(ByVal Prefix As String, ByVal rcnum As Integer)
        ' Sizes the arrays to 20 and 60 elements before `loadone` fills them. The copy loops below
        ' rely on exactly these bounds.
        ReDim IvBot10.line0(19)
        ReDim IvBot20.line0(59)
        loadone(Prefix & "invtop.iv3", 0, rcnum, 20, IvTopLn)
        loadone(Prefix & "invbot.iv4", 0, rcnum, 21, IvbotLn)
        ' Shifts block element 0 to list slot 1, so line numbers in `ivlist0` start at 1.
        For I = 0 To 19
            ivlist0(I + 1) = IvBot10.line0(I)
        Next
        If Val(ivtoprec0.PageLen0) > 20 And Val(ivtoprec0.Page2recnum0) > 0 Then
            loadone(Prefix & "invbot2.iv4", 0, Val(ivtoprec0.Page2recnum0), 22, Ivbot2Ln)
            For I = 0 To 59
                ivlist0(I + 21) = IvBot20.line0(I)
            Next
        Else
            For I = 0 To 59
                cleanInvline(ivlist0(I + 21))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Writes the first block, then the second block if needed, and the header last. The header
    ''' goes last because it must carry `Page2recnum0` as set here and the number and prefix stamped
    ''' below.
    ''' </summary>
    Public Sub saveInvoice(ByVal Prefix As String, ByVal rcnum As Integer)
        Dim X As Integer = 0
        For X = 0 To 19
            IvBot10.line0(X) = ivlist0(X + 1)
        Next X
        saveone(Prefix & "invbot.iv4", 0, rcnum, 21, IvbotLn)
        ' The second block is written only when the page length is over 20. An invoice that
        ' shrinks to 20 or fewer keeps its old second-block record untouched.
        If Val(ivtoprec0.PageLen0) > 20 Then
            X = 0
            For X = 0 To 59
                IvBot20.line0(X) = ivlist0(X + 21)
            Next X
            ' A known second-block record is rewritten in place with mode 22.
            If Val(ivtoprec0.Page2recnum0) > 0 Then
                saveone(Prefix & "invbot2.iv4", 0, Val(ivtoprec0.Page2recnum0), 22, Ivbot2Ln)
            Else
                ' Without a second-block record, mode 23 is used with `J`, and `J` is then stored
                ' in the header. The next save therefore takes the mode-22 path with that record.
                saveone(Prefix & "invbot2.iv4", 0, J, 23, Ivbot2Ln)
                ivtoprec0.Page2recnum0 = J.ToString
            End If
        End If
        ' Record number is stored as four digits, e.g. 37 becomes "0037".
        ivtoprec0.recordnum0 = Format(rcnum, "0000")
        ivtoprec0.IPre0 = Prefix
        saveone(Prefix & "invtop.iv3", 0, rcnum, 20, IvTopLn)
    End Sub
    ''' <summary>
    ''' Sets `ivname` (short name) and `Rub` (printed title). The checks run in order and later ones
    ''' overwrite earlier ones. A negative balance turns an L/N/H invoice into a credit, status P,
    ''' Q, E, B or J then replaces that, and `P` = 1 or 2 overrides everything. A status matching
    ''' none of these leaves both values as they were.
    ''' </summary>
    Public Sub InvoiceStatus(ByRef ivname As String)
        If ivtoprec0.Stat0 = "L" Then
            ivname = "LayBuy"
            ' A setup flag of 0 adds "Tax" to the wording; any other value leaves it out.
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "LayBuy Tax Invoice"
            Else
                Rub = "LayBuy Invoice"
            End If
        End If
        If ivtoprec0.Stat0 = "N" Then
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice"
            Else
                Rub = "Invoice"
            End If
        End If
        If ivtoprec0.Stat0 = "H" Then
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Hire Tax Invoice"
            Else
                Rub = "Hire Invoice"
            End If
        End If
        ' Applies only to H, N and L, and overrides the title just set, e.g. status N with
        ' `InvStatement0` = "1" prints "Tax Invoice / Statement".
        If InStr("HNL", ivtoprec0.Stat0) > 0 And CompSetup0.InvStatement0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice / Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        End If
        ' Total 50 with 80 part-paid gives −30, so the document becomes a credit note whatever the
        ' earlier status title was.
        If Val(ivtoprec0.invTotal0) - Val(ivtoprec0.PartPaid0) < 0 Then
            ivname = "Credit"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Adjustment Credit Note"
            Else
                Rub = "Credit Note"
            End If
        End If
        If ivtoprec0.Stat0 = "P" Then
            ivname = "Receipt"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Receipt"
            Else
                Rub = "Receipt"
            End If
        End If
        If ivtoprec0.Stat0 = "Q" Then
            ivname = "Quote"
            Rub = "Quotation"
        End If
        If ivtoprec0.Stat0 = "E" Then
            ivname = "Estimate"
            Rub = "Estimation Only"
        End If
        If ivtoprec0.Stat0 = "B" Then
            ivname = "Backorder"
            Rub = "Backorder"
        End If
        If ivtoprec0.Stat0 = "J" Then
            ivname = "Job"
            Rub = "Job Card"
        End If
        ' `P` selects a docket (1) or pick slip (2) print, and its name wins over any status.
        If P = 1 Then
            ivname = "Docket"
            Rub = "Delivery Docket"
        End If
        If P = 2 Then
            ivname = "Pick Slip"
            Rub = "Pick Slip"
        End If
    End Sub
    ''' <summary>
    ''' Prints the address block, the header fields and the column titles. It then prints lines from
    ''' `J`+1 onward until `J` equals the page length or the next line would pass `bottom`. In that
    ''' second case it sets `bottom` to 0 and returns with `J` at the last printed line, so the next
    ''' page carries on from there.
    ''' </summary>
    Private Sub printinvoicebody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)
        ' Any run-time error jumps to the message at `L0` and ends the page's body.
        On Error GoTo L0
        Dim topdown, Interleave As Integer
        Dim rightside = 5
        Dim Y As Integer = 225
        PFontSize = 12
        PFontName = "Times New Roman"
        PFontBold = False
        PFontItalic = False
        Y = Y + 15
        PrintText(e, "To: ", 60, Y, True)
        If Trim(ivtoprec0.first0) = "" Then
            PrintText(e, Trim(ivtoprec0.name0), 90, Y, True)
        Else
            PrintText(e, Trim(ivtoprec0.first0) & "  " & Trim(ivtoprec0.name0), 90, Y, True)
        End If
        If Trim(ivtoprec0.contact0) <> "" Then
            Y = Y + 18
            PrintText(e, "" & Trim(ivtoprec0.contact0), 90, Y, True)
        End If
        Y = Y + 18
        ' A nonzero `add2tag0` prints the delivery address instead of the postal one.
        If Val(ivtoprec0.add2tag0) = 0 Then
            PrintText(e, "" & Trim(ivtoprec0.add0), 90, Y, True)
            Y = Y + 18
            PrintText(e, "" & Trim(ivtoprec0.city0) & "  " & Trim(ivtoprec0.post0), 90, Y, True)
        Else
            PrintText(e, "" & Trim(ivtoprec0.Dadd0), 90, Y, True)
            Y = Y + 18
            PrintText(e, "" & Trim(ivtoprec0.Dcity0) & "  " & Trim(ivtoprec0.Dpost0), 90, Y, True)
        End If
        ' Phone, fax and mobile share one row. Each item that prints moves the next one right
        ' (180, then 150), so missing items leave no gaps.
        Y = 337
        rightside = 25
        PFontSize = 10
        If Trim(ivtoprec0.ph0) <> "" Then
            PrintText(e, "Client Ph " & Trim(ivtoprec0.ph0), rightside + 6, Y, True)
            rightside = rightside + 180
        End If
        If Trim(ivtoprec0.fax0) <> "" Then
            PrintText(e, "Fax " & Trim(ivtoprec0.fax0), rightside, Y, True)
            rightside = rightside + 150
        End If
        If Trim(ivtoprec0.MOB0) <> "" Then
            PrintText(e, "Mob " & Trim(ivtoprec0.MOB0), rightside, Y, True)
        End If
        PFontSize = 11
        ' `Str` puts a leading space before a positive number, giving "Page 1".
        PrintText(e, "Page" & Str(pageNum), 15, 205, True)

        PrintText(e, ivname & " No.", 500, 204, True)
        PrintText(e, ivtoprec0.IPre0 & Trim(ivtoprec0.recordnum0), 645, 204, True)
        PrintText(e, ivname & " Date", 500, 229, True)
        PrintText(e, "" & ivtoprec0.IDay0 & datedash0 & ivtoprec0.IMonth0 & datedash0 & ivtoprec0.IYear0, 645, 229, True)
        PrintText(e, "Account Number", 500, 254, True)
        PrintText(e, ivtoprec0.Actnum0, 645, 254, True)
        PrintText(e, AllSetup0.InvjobName0, 500, 279, True)
        PrintText(e, Trim(ivtoprec0.job0), 645, 279, True)
        PrintText(e, AllSetup0.InvOrderName0, 500, 304, True)
        PrintText(e, Trim(ivtoprec0.order0), 645, 304, True)
        PrintText(e, "ABN / Tax Number", 500, 329, True)
        PrintText(e, Trim(ivtoprec0.taxnum0), 645, 329, True)
        PFontSize = 10
        PrintText(e, "Qty.", 30, 360, True)
        PrintText(e, "Description", 210, 360, True)
        PrintText(e, "Unit ExPrice", 550, 360, True)
        PrintText(e, "Tax", 640, 360, True)
        ' The header must match the value column chosen per line below: ex-tax totals (`B`) or
        ' totals with tax (`D`).
        If CompSetup0.printExTax0 = "1" Then
            PrintText(e, "Ex Total", 690, 360, True)
        Else
            PrintText(e, "Total", 700, 360, True)
        End If
        PFontSize = 10
        Dim unitcost, unitprice, price1, taxpercent As Decimal
        Dim nogst As Integer
        topdown = 385
        Interleave = 485
        ' `J` is not reset here. It must be 0 before the first page and is left at the last
        ' printed line when a page fills.
        While J <> CInt(Val(ivtoprec0.PageLen0))
            J = J + 1
            PrintText(e, ivlist0(J).Qty0, 73, topdown, False)
            unitprice = Val(ivlist0(J).Sell0)
            taxpercent = Val(ivlist0(J).tax0)
            unitcost = Val(ivlist0(J).cost0)
            nogst = Val(ivlist0(J).TaxBeforMarkup0)
            price1 = Val(ivlist0(J).Qty0)
            ' A blank quantity gives `Val` 0 but is not "0", so it is priced as one unit. An
            ' explicit "0" prices the line at zero.
            If price1 = 0 And Trim(ivlist0(J).Qty0) <> "0" Then
                price1 = 1
            End If
            ' Example: sell 110, tax 10%, `nogst` 0, qty 2 gives tax 10, `A` "$100.00", `B`
            ' "$200.00", `C` "10.00" and `D` "$220.00".
            tax = GetTaxF(unitcost, unitprice, taxpercent, nogst)
            A = CY & Format(unitprice - tax, CF)
            B = CY & Format((unitprice - tax) * price1, CF)
            C = Format(tax, "0.00")
            D = Format(unitprice * price1, "c")

            ' Drops to size 9 when the invoice total is 100000 or more either way, to narrow the
            ' amount text.
            If Math.Abs(Val(ivtoprec0.invTotal0)) < 100000 Then
                PFontSize = 10
            Else
                PFontSize = 9
            End If

            ' Lines with a zero sell price print no amounts at all.
            If Val(ivlist0(J).Sell0) <> 0 Then
                ' Total and sub-total rows are found by the text at the start of the part number.
                ' They print only a bold amount in the total column, taken from `cost0` when
                ' ex-tax printing is on and from `Sell0` otherwise.
                If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                    PrintText(e, A, 630, topdown, False)
                    If CompSetup0.PrintTaxPrice0 = "1" Then
                        PrintText(e, C, 675, topdown, False)
                    Else
                        PrintText(e, "" & Val(ivlist0(J).tax0).ToString & "%", 670, topdown, False)
                    End If
                End If
                If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                    If CompSetup0.printExTax0 = "1" Then
                        PrintText(e, B, 768, topdown, False)
                    Else
                        PrintText(e, D, 768, topdown, False)
                    End If
                Else
                    PFontBold = True
                    If CompSetup0.printExTax0 = "1" Then
                        PrintText(e, Format(Val(ivlist0(J).cost0), "c"), 768, topdown, False)
                    Else
                        PrintText(e, Format(Val(ivlist0(J).Sell0), "c"), 768, topdown, False)
                    End If
                    PFontBold = False
                End If
            End If
            PFontSize = 10
            If UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" Or UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                PFontBold = True
            End If
            ' With part numbers off, lines that have a file name or a part number starting with
            ' ">" print only the name. Other lines still print part number and name together.
            If CompSetup0.printNoPart0 = "1" Then
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(ivlist0(J).partname0)
                    TextLongprint(e, Rub, Interleave, 80, topdown, 2, 12, 0)
                Else
                    Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                    TextLongprint(e, Rub, Interleave, 80, topdown, 2, 12, 0)
                End If
            Else
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    ' The part number gets its own column only when the option is on and it is
                    ' under 100 wide. The name then starts at 180 with the wrap width cut by 100.
                    If CompSetup0.ColumnPart0 = "1" And TextWidth(e, RTrim(ivlist0(J).partnum0)) < 100 Then
                        PrintText(e, ivlist0(J).partnum0, 80, topdown, True)
                        TextLongprint(e, RTrim(ivlist0(J).partname0), Interleave - 100, 180, topdown, 2, 12, 0)
                    Else
                        Rub = RTrim(Trim(ivlist0(J).partnum0) & "  " & ivlist0(J).partname0)
                        TextLongprint(e, Rub, Interleave, 80, topdown, 2, 12, 180)
                    End If
                Else
                    Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                    TextLongprint(e, Rub, Interleave, 80, topdown, 2, 12, 0)
                End If
            End If
            PFontBold = False
            ' Adds a 4-unit gap after each line before the page-full test.
            topdown = topdown + 4
            ' The `J` < page-length check stops the page-break signal when the last line happens
            ' to pass `bottom`.
            If topdown > bottom And J < CInt(Val(ivtoprec0.PageLen0)) Then
                bottom = 0
                Return
            End If
        End While
        Return
L0:     MsgBox("An error Printing was made")
    End Sub
    ''' <summary>
    ''' Draws the fixed frame of the form in page units. The grey-line columns at 75, 550, 630 and
    ''' 675 separate the quantity, description, unit price, tax and total columns whose titles and
    ''' values `printinvoicebody` places.
    ''' </summary>
    Public Sub PrintlongformBoxs(ByVal e As Object)
        ' A `blueBox0` of 1 draws the frame in blue. The colour is set back to black at the end so
        ' later text is unaffected.
        If Val(CompSetup0.blueBox0) = 1 Then PForeColor = System.Drawing.Color.RoyalBlue
        PDrawWidth = 0.8

        PrintRectangle(e, Val(HEAD0(1).width0), 100, 255, 34, 0, 5)
        'Table
        PrintRectangle(e, 15, 225, 455, 100, 0, 5)
        'customer
        PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        'Box1
        PDrawWidth = 0.4
        ' Six rules and one divider split the right-hand box into the label and value rows at
        ' 204–329 that `printinvoicebody` fills.
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)
        PDrawWidth = 0.8
        PrintRectangle(e, 15, 367, 755, 633, 0, 0)
        'jobdetail
        PDrawWidth = 0.4
        PrintLine(e, 75, 380, 75, 1000)
        'QTY
        PrintLine(e, 550, 380, 550, 1000)
        'name
        PrintLine(e, 630, 380, 630, 1000)
        'tax amount
        PrintLine(e, 675, 380, 675, 1000)
        'total price
        PDrawWidth = 0.8
        ' The bottom box holds the spare and code fields on the left, the payment terms in the
        ' middle and the totals on the right. These are the areas `PrintlongformData` writes into
        ' from 1005 down.
        PrintRectangle(e, 15, 1000, 755, 110, 0, 0)
        'Blank Box  
        PrintLine(e, 460, 1000, 460, 1110)
        'Money  
        PDrawWidth = 0.4
        PrintLine(e, 15, 1040, 460, 1040)
        'cash total
        PrintLine(e, 163, 1000, 163, 1040)
        'cash total
        PrintLine(e, 311, 1000, 311, 1040)
        'cash total
        PrintLine(e, 460, 1085, 770, 1085)
        'payment details
        PrintLine(e, 630, 1000, 630, 1110)
        'paymeny data 
        PDrawWidth = 0.8
        PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        PDrawWidth = 0.5
        'IN OUT  
        PFontSize = 5
        Rub = "Copywrite (2017) Sample Software 0491570156"
        PrintText(e, Rub, 15, 1110, True)
        PFontSize = 10
        Rub = ">"
        PrintText(e, Rub, -4, 370, True)
        Rub = ">"
        PrintText(e, Rub, -4, 780, True)
        PFontName = "Times New Roman"
        PForeColor = Color.Black
        'Borders 
    End Sub
    ''' <summary>
    ''' Prints one page. It draws the title and frame, gets the document name, then prints the
    ''' lines. If the lines filled the page it ends with "TOTAL ON NEXT PAGE". Otherwise it prints
    ''' totals, terms and notes and resets `pageNum` to 0.
    ''' </summary>
    Public Sub PrintlongformData(ByVal e As Object)
        Dim ivname As String = " "
        PFontName = "Times New Roman"
        PFontSize = 20
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        Rub = "Ledger Copy Of Invoice " & Pre & InvNumber.ToString
        PrintText(e, Rub, 50, 102, True)
        PrintlongformBoxs(e)
        PFontName = "Times New Roman"
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        ' `InvoiceStatus` leaves the document title in `Rub`, which the next two lines measure and
        ' print.
        InvoiceStatus(ivname)
        Dim ivnamewid As Integer = TextWidth(e, Rub)
        ' Centres the title in the 250-wide box at `HEAD0(1).width0`, e.g. a 150-wide title starts
        ' 50 in.
        PrintText(e, Rub, Val(HEAD0(1).width0) + ((250 - ivnamewid) / 2), 105, True)
        ' 960 is the lowest line position before the totals box at 1000. `printinvoicebody` sets
        ' it to 0 when lines remain.
        Dim bottom As Integer = 960
        printinvoicebody(e, ivname, bottom)
        If bottom = 0 Then
            pageNum = pageNum + 1
        Else
            ' A pick slip ends without totals, terms or notes.
            If P = 2 Then
                PFontSize = 10
                PFontName = "Times New Roman"
                PFontBold = False
                PFontItalic = False
                pageNum = 0
                Return
            End If
            Dim topdown As Integer
            ' `AndAlso` asks the question only for a delivery docket. Answering No skips the money
            ' totals but still prints terms and notes.
            If Not (P = 1 AndAlso MsgBox("Do you wish to Show Total on Delivery Docket?" & Chr(13) & Chr(13), vbYesNo + vbQuestion, "Print Delivery") = vbNo) Then
                PFontSize = 12

                topdown = 1005
                Rub = "Ex-Tax Total"
                PrintText(e, Rub, 625, topdown, False)
                ' The ex-tax figure is the stored total minus the stored tax total, not a sum of
                ' the printed lines.
                Rub = Format(Val(ivtoprec0.invTotal0) - Val(ivtoprec0.invtaxtot0), "currency")
                PrintText(e, Rub, 768, topdown, False)
                topdown = topdown + 19
                Rub = "Tax Total"
                PrintText(e, Rub, 625, topdown, False)
                Rub = Format(Val(ivtoprec0.invtaxtot0), "currency")
                PrintText(e, Rub, 768, topdown, False)
                topdown = topdown + 19
                Rub = "Total With Tax"
                PrintText(e, Rub, 625, topdown, False)
                Rub = Format(Val(ivtoprec0.invTotal0), "currency")
                PrintText(e, Rub, 768, topdown, False)
                topdown = topdown + 19
                ' Status P is shown as fully paid (outstanding 0) whatever `PartPaid0` holds.
                ' Other part-paid statuses show total minus paid, labelled "Outstanding Total" for
                ' L, H, N, J and B.
                If Val(ivtoprec0.PartPaid0) <> 0 Or ivtoprec0.Stat0 = "P" Then
                    If ivtoprec0.Stat0 = "P" Then
                        Rub = "Paid Amount"
                        PrintText(e, Rub, 625, topdown, False)
                        Rub = Format(Val(ivtoprec0.invTotal0), "currency")
                        PrintText(e, Rub, 768, topdown, False)
                        topdown = topdown + 27
                        Rub = "Outstanding Total "
                        PrintText(e, Rub, 625, topdown, False)
                        Rub = Format(0, "currency")
                        PrintText(e, Rub, 768, topdown, False)
                    Else
                        Rub = "Paid Amount"
                        PrintText(e, Rub, 625, topdown, False)
                        Rub = Format(Val(ivtoprec0.PartPaid0), "currency")
                        PrintText(e, Rub, 768, topdown, False)
                        topdown = topdown + 27
                        If InStr("LHNJB", ivtoprec0.Stat0) > 0 Then
                            Rub = "Outstanding Total "
                            PrintText(e, Rub, 625, topdown, False)
                        Else
                            Rub = ivname & " Total "
                            PrintText(e, Rub, 625, topdown, False)
                        End If
                        Rub = Format(Val(ivtoprec0.invTotal0) - Val(ivtoprec0.PartPaid0), "currency")
                        PrintText(e, Rub, 768, topdown, False)
                    End If
                Else
                    topdown = topdown + 27
                    Rub = ivname & " Total "
                    PrintText(e, Rub, 625, topdown, False)
                    Rub = Format(Val(ivtoprec0.invTotal0) - Val(ivtoprec0.PartPaid0), "currency")
                    PrintText(e, Rub, 768, topdown, False)
                End If
            End If
            PFontSize = 10
            topdown = 1005
            ' The spare and code fields are each centred in a 140-wide slot starting at 15 or 170.
            ' For example, text 60 wide is offset by (140 − 60) / 2 = 40.
            If CompSetup0.PrintSpare0 = "1" And Trim(ivtoprec0.spare10) <> "" Then
                Dim TextCenter As Single = 140
                Rub = Trim(AllSetup0.InvSpareName0)
                Dim centeramount As Integer = (TextCenter - TextWidth(e, Rub)) / 2
                Rub = Trim(AllSetup0.InvSpareName0)
                PrintText(e, Rub, 15 + centeramount, topdown, True)
                Dim TextCenter2 As Single = 140
                Rub = Trim(ivtoprec0.spare10) & RTrim(ivtoprec0.spare20)
                Dim centeramount2 As Integer = (TextCenter2 - TextWidth(e, Rub)) / 2
                Rub = Trim(ivtoprec0.spare10) & RTrim(ivtoprec0.spare20)
                PrintText(e, Rub, 15 + centeramount2, topdown + 16, True)
            End If
            If CompSetup0.PrintCode0 = "1" And Trim(ivtoprec0.code0) <> "" Then
                Dim TextCenter As Single = 140
                Rub = Trim(AllSetup0.InvCodeName0)
                Dim centeramount As Integer = (TextCenter - TextWidth(e, Rub)) / 2
                Rub = Trim(AllSetup0.InvCodeName0)
                PrintText(e, Rub, 170 + centeramount, topdown, True)
                Dim TextCenter2 As Single = 140
                Rub = Trim(ivtoprec0.code0)
                Dim centeramount2 As Integer = (TextCenter2 - TextWidth(e, Rub)) / 2
                Rub = Trim(ivtoprec0.code0)
                PrintText(e, Rub, 170 + centeramount2, topdown + 16, True)
            End If
            If InStr("NHLJ", ivtoprec0.Stat0) > 0 Then
                Rub = "PAYMENT TERMS"
                PrintText(e, Rub, 320, topdown, True)
                PFontBold = True
                ' Terms of 6 days or fewer print "DUE NOW".
                If Val(ivtoprec0.term0) > 6 Then
                    Rub = "" & Trim(ivtoprec0.term0) & " DAYS"
                    PrintText(e, Rub, 350, topdown + 16, True)
                Else
                    Rub = "DUE NOW"
                    PrintText(e, Rub, 345, topdown + 16, True)
                End If
                PFontBold = False
            End If
            PFontBold = True
            topdown = 1092
            PFontSize = 10
            Dim invdayNum As Double
            If InStr("NHLJ", ivtoprec0.Stat0) > 0 Then
                ' Day count on a 360-day year with 30-day months. An "M" term adds a full 30 in
                ' place of the invoice day. Month 3, day 10 and term 14 give year × 360 + 90 + 14
                ' + 10. `todaynumber` must be built on the same scale for the overdue test to
                ' hold.
                invdayNum = (Val(ivtoprec0.IYear0) * 360) + (Val(ivtoprec0.IMonth0) * 30) + Val(ivtoprec0.term0)
                If ivtoprec0.md0 = "M" Then
                    invdayNum = invdayNum + 30
                Else
                    invdayNum = invdayNum + Val(ivtoprec0.IDay0)
                End If
                ' Past that day, status N gets the overdue note. Otherwise N gets the not-paid
                ' note, and L and H get their own note either way.
                If todaynumber > invdayNum Then
                    If ivtoprec0.Stat0 = "N" Then PrintText(e, CompSetup0.overDueNote0, 18, topdown, True)
                    If ivtoprec0.Stat0 = "L" Then PrintText(e, CompSetup0.LaybuyNote0, 18, topdown, True)
                    If ivtoprec0.Stat0 = "H" Then PrintText(e, CompSetup0.HireNote0, 18, topdown, True)
                Else
                    If ivtoprec0.Stat0 = "L" Then PrintText(e, CompSetup0.LaybuyNote0, 18, topdown, True)
                    If ivtoprec0.Stat0 = "N" Then PrintText(e, CompSetup0.notPaidNote0, 18, topdown, True)
                    If ivtoprec0.Stat0 = "H" Then PrintText(e, CompSetup0.HireNote0, 18, topdown, True)
                End If
            End If
            If ivtoprec0.Stat0 = "P" Then PrintText(e, CompSetup0.paidNote0, 18, topdown, True)
            If ivtoprec0.Stat0 = "Q" Then PrintText(e, CompSetup0.QuoteNote0, 18, topdown, True)
            If ivtoprec0.Stat0 = "E" Then PrintText(e, CompSetup0.EstNote0, 18, topdown, True)
            If ivtoprec0.Stat0 = "B" Then
                Rub = "Please Wait For Invoice Before Payment"
                PrintText(e, Rub, 18, topdown, True)
            End If
            PFontBold = False
            pageNum = 0
            Return
        End If
        ' Reached only when `bottom` came back as 0, meaning more lines remain for another page.
        Rub = "TOTAL ON NEXT PAGE"
        PrintText(e, Rub, 470, 1090, True)
    End Sub

    ''' <summary>
    ''' Returns the tax in one unit's price. With `nogst` 0 the tax is taken out of the full price:
    ''' 110 at 10% gives 110 / 110 × 10 = 10. With any other `nogst` it is a percentage of cost:
    ''' cost 50 at 10% gives 5.
    ''' </summary>
    Public Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal
        ' Zero cost with `nogst` 1 returns nothing, so the Decimal result is its default of 0.
        If costPrice = 0 And nogst = 1 Then
        ElseIf nogst = 0 Then
            Return FullPrice / (100 + TaxPer) * TaxPer
        Else
            Return costPrice * (TaxPer / 100)
        End If
    End Function

End Module
End Namespace
