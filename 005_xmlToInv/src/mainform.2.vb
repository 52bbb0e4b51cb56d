' Prints XML purchase orders as invoice-style pages and keeps a few settings for the XML
' conversion form. The print button reads each selected file into textstr, picks a layout by the
' file name and starts PrintDoc1. The PrintPage handler then dispatches on viewtype and keeps
' asking for pages until pageNum is 0. printxml pulls fields out of the raw text with gettextf, a
' plain tag-to-tag string search that advances a shared position, not an XML parser. The print
' routines share the Printing font and colour settings, so each sets what it needs before drawing;
' the rest rewrites a sales file with zeros and saves option changes at once.
Option Strict Off
Option Explicit On
Imports RareFind.Office.Word, System.IO, Microsoft.VisualBasic.FileIO
Namespace xmlToInv
Partial Public Class mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one page of a PO_ order from textstr. With pageNum 1 it draws the header, addresses,
    ''' line items, totals, notes and then four barcodes. If the text ran past y=850 it raises
    ''' pageNum and returns, and the next PrintPage call skips straight to the barcodes. Setting
    ''' pageNum to 0 tells printdoc1_PrintPage to stop.
    ''' </summary>
    Sub printxml(ByVal e As Object)
        Dim lng As String
        Dim i As Integer
        Dim ws1 As String
        Dim ws2 As String
        ' ws3 and rn are kept for page 2, which prints only the barcodes.
        Static ws3 As String
        Dim nextLine As Integer
        Dim n As Integer
        Dim ordnum As Integer
        Dim leftside As Integer
        Static rn As Integer
        Dim headSold As String
        headSold = ""
        On Error GoTo Err_Handler
        ' On the overflow page only the barcode block runs, and nextLine is overwritten there
        ' before it is used.
        If pageNum = 2 Then
            nextLine = 100
            GoTo PrintCodes
        End If
        ' These are reset here, not at declaration, because ws3 and rn are Static and would
        ' otherwise carry the previous order's values into this one.
        ws1 = " "
        ws3 = " "
        rn = 0
        ws2 = " "

        Printing.PForeColor = System.Drawing.Color.Black
        PrintTopBox(e, "XML ORDER " & xmlName & " / INVOICE " & Pre & InvNumber.ToString, 0)
        Printing.PFontBold = True
        Printing.PFontItalic = True
        leftside = 5
        ' Vertical layout: nextLine goes from 70 to 105, where the rule is drawn, then to 110,
        ' where the address blocks begin.
        nextLine = 70
        Printing.PFontName = "times new roman"
        Printing.PFontUnderline = False
        Printing.PFontItalic = False
        Printing.PFontSize = 10
        nextLine = nextLine + 35
        Printing.PFontBold = False
        Printing.PDrawWidth = 0.5
        Printing.PDrawWidth = 0.25
        Printing.PrintLine(e, 0, nextLine, 765, nextLine)
        nextLine = nextLine + 5

        i = 1
        ' i is passed ByRef, and gettextf moves it past each match, so setting i before a search
        ' chooses where that search starts.
        ws2 = gettextf(i, textstr, "<sh:InstanceIdentifier>", "</sh:InstanceIdentifier>")
        i = InStr(textstr, "<orderIdentification>")
        ' The order number is searched only after the first orderIdentification tag. If that tag
        ' is absent, InStr gives 0, which gettextf treats as 1, so the search starts at the top.
        ws3 = gettextf(i, textstr, "<uniqueCreatorIdentification>", "</uniqueCreatorIdentification>")

        'print date
        i = InStr(textstr, "<sh:CreationDateAndTime>")
        If i > 0 Then
            ' The tag is 24 characters long, so i+24 is the first character of its content. The
            ' first 10 characters are printed as the date at x=10, and the 5 starting at i+35 (one
            ' past the date) are printed as the time at x=100.
            Rub = Mid(textstr, i + 24, 10)
            Printing.PrintText(e, Rub, 10, 85)
            Rub = Mid(textstr, i + 35, 5)
            Printing.PrintText(e, Rub, 100, 85)

        End If
        ' If the creation tag was found, this search starts from it; otherwise i is 0 and the
        ' search starts from the top.
        ws1 = gettextf(i, textstr, "<requestedDeliveryDate>", "</requestedDeliveryDate>")
        If Trim(ws1) > "" Then
            i = 1
            Rub = gettextf(i, ws1, "<date>", "</date>")
            ' Reorders a value laid out as year-month-day: characters 9-10, then 6-7, then 1-4,
            ' joined with dashes, give day-month-year.
            lng = "Delivery Date :   " + Mid(Rub, 9, 2) & "-" & Mid(Rub, 6, 2) & "-" & Mid(Rub, 1, 4)
            Printing.PrintText(e, lng, 550, 85)
        End If
        ' ordnum keeps the y position (110) where both address blocks start, so the ship-to block
        ' can sit beside the bill-to block and the item table can be placed below both.
        ordnum = nextLine
        i = "1"
        ws1 = gettextf(i, textstr, "<billTo>", "</billTo>")
        i = 1
        lng = "ORDER No. " + ws3
        Printing.PrintText(e, lng, 300, 85)

        If Trim(ws1) > "" Then
            i = "1"
            Rub = gettextf(i, ws1, "<gln>", "</gln>")
            lng = "Bill To:   " + Rub
            Printing.PrintText(e, lng, 10, nextLine)
            nextLine = nextLine + 15

            i = "1"
            ' Prints every identification value in the bill-to block, one per line. When none are
            ' left, gettextf returns an empty string and sets i to 0, so one blank line is still
            ' printed and 15 added before the loop ends.
            While i <> 0
                Rub = gettextf(i, ws1, "<additionalPartyIdentificationValue>", "</additionalPartyIdentificationValue>")
                Rub = Rub.Replace("&amp;", "&")
                ' Only the first identification is kept in headSold, for the customer match below.
                If headSold = "" Then
                    headSold = Trim(Rub)
                End If
                Printing.PrintText(e, Rub, 10, nextLine)
                nextLine = nextLine + 15
            End While

        End If

        n = 0
        For n = 2 To custendi
            ' Matches on the numeric value of the first four characters of the first bill-to
            ' identification. When no customer from row 2 to custendi matches, rn stays 0, and
            ' the first barcode is left blank.
            If Val(Mid(custaray0(n).code0 + "   ", 1, 4)) = Val(Mid(headSold & "    ", 1, 4)) Then
                rn = n
                Exit For
            End If
        Next
        ' Returns to the top of the address area so the ship-to lines sit at x=400 beside the
        ' bill-to lines.
        nextLine = ordnum
        i = "1"
        ws1 = gettextf(i, textstr, "<shipTo>", "</shipTo>")
        If Trim(ws1) > "" Then
            i = 1
            Rub = gettextf(i, ws1, "<gln>", "</gln>")
            lng = "Ship To :   " + Rub
            Printing.PrintText(e, lng, 400, nextLine)
            nextLine = nextLine + 15

            i = "1"
            While i <> 0
                Rub = gettextf(i, ws1, "<additionalPartyIdentificationValue>", "</additionalPartyIdentificationValue>")
                Rub = Rub.Replace("&amp;", "&")
                Printing.PrintText(e, Rub, 400, nextLine)
                nextLine = nextLine + 15
            End While
        End If

        i = 1
        ' A non-commercial delivery address goes under the ship-to lines in the same column, with
        ' name, street, city and postal code each on its own line.
        ws1 = gettextf(i, textstr, "<shipToNonCommercial>", "</shipToNonCommercial>")
        If Trim(ws1) > "" Then
            i = 1
            Rub = gettextf(i, ws1, "<name>", "</name>")
            lng = "Special Ship To :   " + Rub
            Printing.PrintText(e, lng, 400, nextLine)
            nextLine = nextLine + 15

            i = 1
            Rub = gettextf(i, ws1, "<streetAddressOne>", "</streetAddressOne>")
            Printing.PrintText(e, Rub, 400, nextLine)
            nextLine = nextLine + 15

            i = 1
            Rub = gettextf(i, ws1, "<city>", "</city>")
            Printing.PrintText(e, Rub, 400, nextLine)
            nextLine = nextLine + 15

            i = 1
            Rub = gettextf(i, ws1, "<postalCode>", "</postalCode>")
            Printing.PrintText(e, Rub, 400, nextLine)
            nextLine = nextLine + 15
        End If

        Printing.PFontSize = 8
        ' The item table always starts 120 below the address start (230 on page 1), however many
        ' lines the address blocks used.
        nextLine = ordnum + 120
        Printing.PrintLine(e, 0, nextLine, 765, nextLine)
        nextLine = nextLine + 5
        lng = "Qty. "
        Printing.PrintText(e, lng, 10, nextLine)
        lng = "Part No. "
        Printing.PrintText(e, lng, 60, nextLine)
        lng = "Description "
        Printing.PrintText(e, lng, 150, nextLine)
        lng = "Unit"
        Printing.PrintText(e, lng, 650, nextLine, False)
        lng = "Total"
        Printing.PrintText(e, lng, 750, nextLine, False)
        nextLine = nextLine + 15
        Printing.PrintLine(e, 0, nextLine, 765, nextLine)
        nextLine = nextLine + 10
        ' ordnum is reused from here on as the search position in textstr, so each pass picks up
        ' the item after the previous one.
        ordnum = 1
        While True
            ' The opening tag is given without its closing bracket, so an item tag that carries
            ' attributes still matches.
            ws1 = gettextf(ordnum, textstr, "<multiShipmentOrderLineItem", "</multiShipmentOrderLineItem")

            If Trim(ws1) > "" Then
                'quantity
                i = "1"
                ' Each field search restarts at 1 within this item's own text in ws1, so a field
                ' is never taken from another item.
                Rub = gettextf(i, ws1, "<value>", "</value>")
                Printing.PrintText(e, Rub, 10, nextLine)
                'Partno
                i = "1"
                Rub = gettextf(i, ws1, "<additionalTradeItemIdentificationValue>", "</additionalTradeItemIdentificationValue>")
                Printing.PrintText(e, Rub, 60, nextLine)
                ' i is not reset, so these two calls step on to the second and third
                ' identification values in the item; the third is printed at x=120.
                Rub = gettextf(i, ws1, "<additionalTradeItemIdentificationValue>", "</additionalTradeItemIdentificationValue>")
                Rub = gettextf(i, ws1, "<additionalTradeItemIdentificationValue>", "</additionalTradeItemIdentificationValue>")
                Printing.PrintText(e, Rub, 120, nextLine)
                'unit price
                i = "1"
                Rub = gettextf(i, ws1, "<netPrice>", "</netPrice>")
                i = 1
                ' Two-step search: first the netPrice block, then the amount inside it, so an
                ' amount from another part of the item is not picked up.
                Rub = gettextf(i, Rub, "<monetaryAmount>", "</monetaryAmount>")
                Printing.PrintText(e, Rub, 650, nextLine, False)
                'total price
                i = "1"
                Rub = gettextf(i, ws1, "<netAmount>", "</netAmount>")
                i = 1
                Rub = gettextf(i, Rub, "<monetaryAmount>", "</monetaryAmount>")
                Printing.PrintText(e, Rub, 750, nextLine, False)

            Else
                ' The loop ends at the first item search that finds nothing, and also when an
                ' item's closing tag is missing.
                Exit While
            End If
            nextLine = nextLine + 15
        End While
        Printing.PrintLine(e, 0, nextLine, 765, nextLine)
        nextLine = nextLine + 20
        ' i holds whatever the last item-field search left; a 0 here makes gettextf start from the
        ' top.
        ws1 = gettextf(i, textstr, "<totalMonetaryAmountOfOrder>", "</totalMonetaryAmountOfOrder>")
        If Trim(ws1) > "" Then
            i = "1"
            Rub = gettextf(i, ws1, "<monetaryAmount>", "</monetaryAmount>")
            ' Val reads the leading number and Format "c" shows it as currency in the current
            ' culture, so "12.5" prints as 12.50 with the currency symbol.
            lng = "Total = " & Format(Val(Rub), "c")
            Printing.PrintText(e, lng, 750, nextLine, False)

        End If

        ' The instruction blocks print their longText entries one per line from x=10, starting on
        ' the same line as the total.
        ws1 = gettextf(i, textstr, "<additionalOrderLineInstruction>", "</additionalOrderLineInstruction>")

        If Trim(ws1) > "" Then
            i = 1
            While i <> 0
                Rub = gettextf(i, ws1, "<longText>", "</longText>")
                Printing.PrintText(e, Rub, 10, nextLine)
                nextLine = nextLine + 15
            End While
        End If
        ws1 = gettextf(i, textstr, "<additionalOrderInstruction>", "</additionalOrderInstruction>")
        If Trim(ws1) > "" Then
            i = 1
            While i <> 0
                Rub = gettextf(i, ws1, "<longText>", "</longText>")
                Printing.PrintText(e, Rub, 10, nextLine)
                nextLine = nextLine + 15
            End While
        End If

        ' The barcodes are drawn at 900 and 1000, so text that runs past 850 pushes them onto a
        ' second page.
        If nextLine > 850 Then
            pageNum = pageNum + 1
            GoTo ExitSub
        End If
PrintCodes:
        ' One control makes all four barcodes: its Text is set, an image is taken and drawn, then
        ' the next value is set. The left column holds the index of the matching custaray0 entry
        ' at 900 and a blank at 1000. The right column holds the order number at 900 and the
        ' invoice prefix plus record number at 1000.
        If rn = 0 Then C1BarCode1.Text = " " Else C1BarCode1.Text = Trim(rn.ToString)
        nextLine = 900
        leftside = 10
        PrintImage(e, C1BarCode1.GetImage(System.Drawing.Imaging.ImageFormat.Bmp), leftside, nextLine, 280, 60)
        C1BarCode1.Text = " "
        nextLine = 1000
        leftside = 10
        PrintImage(e, C1BarCode1.GetImage(System.Drawing.Imaging.ImageFormat.Bmp), leftside, nextLine, 280, 60)
        C1BarCode1.Text = Trim(ws3)
        nextLine = 900
        leftside = 485
        PrintImage(e, C1BarCode1.GetImage(System.Drawing.Imaging.ImageFormat.Bmp), leftside, nextLine, 280, 60)
        C1BarCode1.Text = IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)
        nextLine = 1000
        leftside = 485
        PrintImage(e, C1BarCode1.GetImage(System.Drawing.Imaging.ImageFormat.Bmp), leftside, nextLine, 280, 60)
        ' Setting pageNum to 0 ends the print job. The error path does the same, so a failed order
        ' does not request more pages.
        pageNum = 0
ExitSub:
        Exit Sub
Err_Handler:
        ' Any runtime error shows its number and text and ends the job for this file.
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub

    End Sub
    ''' <summary>
    ''' Draws the grey title bar with its caption centred, then HEAD0 row 1 text under it, today's
    ''' long date on the right and the page number at the top left. w shifts all of it sideways.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        Printing.PDrawWidth = 0.5
        Printing.PForeColor = System.Drawing.Color.Black
        Printing.PFillColor = System.Drawing.Color.DarkGray
        Printing.PrintRectangle(e, 25 + w, 10, 720, 48, 0, 5)
        Printing.PFontName = "times new roman"
        Printing.PFontUnderline = False
        Printing.PForeColor = System.Drawing.Color.Black
        Printing.PFontItalic = False
        Printing.PFontSize = 16
        Printing.PFontBold = True
        Dim n As Integer
        ' Centring: the caption starts half its measured width to the left of w+390, so a width of
        ' 200 puts it at w+290.
        n = Printing.TextWidth(e, captions)
        Printing.PrintText(e, captions, w + 390 - n / 2, 18)
        Printing.PFontSize = 8
        Printing.PFontBold = False
        Dim lng As String
        lng = Trim(HEAD0(1).textdata0)
        Printing.PrintText(e, lng, w + 35, 42)
        lng = Format(Now, "Long Date")
        Printing.PrintText(e, lng, w + 735, 42, False)
        lng = "PAGE" & Str(pageNum)
        Printing.PrintText(e, lng, w + 35, 11)
    End Sub
    Sub PrintLetterhead(ByVal e As Object)
        On Error GoTo Err_Handler
        Dim n As String
        Dim x As Integer
        'This procedure prints the letter head.
        'It should be called from the start of the report.
        'It uses the printing text functions.
        If Val(HEAD0(17).width0) < 1 Then HEAD0(17).width0 = 5
        If Val(HEAD0(17).height0) < 1 Then HEAD0(17).height0 = 5
        PrintImage(e, LogoImage, Val(Trim(HEAD0(17).leftpos0)), Val(Trim(HEAD0(17).toppos0)), Val(Trim(HEAD0(17).width0)), Val(Trim(HEAD0(17).height0)))
        ' Rows 1 to 8 are the letterhead text lines, each with its own font, size, style, colour
        ' name and position. A size of 0 falls back to 8, and a style is on only when its value is
        ' 1.
        For x = 1 To 8
            Printing.PFontName = Trim(HEAD0(x).fontname0)
            Printing.PFontSize = Val(Trim(HEAD0(x).sizenum0))
            If Printing.PFontSize = 0 Then Printing.PFontSize = 8
            Printing.PFontBold = Val(Trim(HEAD0(x).boldtype0)) = 1
            Printing.PFontItalic = Val(Trim(HEAD0(x).ittype0)) = 1
            Printing.PFontUnderline = Val(Trim(HEAD0(x).underline0)) = 1
            Printing.PForeColor = System.Drawing.Color.FromName(Trim(HEAD0(x).colorname0))
            n = Trim(HEAD0(x).textdata0)
            Printing.PrintText(e, n, Val(HEAD0(x).leftpos0), Val(HEAD0(x).toppos0))
        Next
        Printing.PForeColor = System.Drawing.Color.Black
        Exit Sub

' After an error the fore colour is set back to black so later text is not printed in a letterhead
' colour.
Err_Handler:
        MsgBox(" Error in Letter Head " & Str(Err.Number) & Err.Description)
        Printing.PForeColor = System.Drawing.Color.Black

    End Sub
    Sub PrintImage(ByRef PrintArgs As Object, ByRef Image As Image, ByVal LeftPos As Integer, ByVal TopPos As Integer, ByVal Width As Integer, ByVal Height As Integer)
        'This procedure puts an image (bmp, gif, etc. on the printed report)
        On Error Resume Next
        ' Errors while drawing, such as a missing image, are ignored and nothing is drawn. The
        ' alinex and aliney offsets set by the print button move every image by the printer
        ' alignment.
        PrintArgs.Graphics.DrawImage(Image, LeftPos + Printing.alinex, TopPos + Printing.aliney, Width, Height)
    End Sub
    ''' <summary>
    ''' Prints HEAD0 row rcnum as up to three lines, split by SplitPayText, in that row's font and
    ''' colour, 65 to the right of leftpos.
    ''' </summary>
    Sub PrintPaymenttext(ByVal e As Object, ByVal rcnum As Integer, ByVal leftpos As Integer, ByVal toppos As Integer)
        Dim typs() As String
        Dim ty As String
        typs = SplitPayText(rcnum)
        ty = typs(1) & vbCrLf & typs(2) & vbCrLf & typs(3)
        Printing.PFontName = Trim(HEAD0(rcnum).fontname0)
        Printing.PFontSize = Val(Trim(HEAD0(rcnum).sizenum0))
        Printing.PFontBold = Val(Trim(HEAD0(rcnum).boldtype0)) = 1
        Printing.PFontItalic = Val(Trim(HEAD0(rcnum).ittype0)) = 1
        Printing.PFontUnderline = Val(Trim(HEAD0(rcnum).underline0)) = 1
        Printing.PForeColor = System.Drawing.Color.FromName(Trim(HEAD0(rcnum).colorname0))
        Printing.PrintText(e, ty, leftpos + 65, toppos)

    End Sub
    ''' <summary>
    ''' Cuts the row's text into 33-character pieces. For a 70-character text, element 1 is
    ''' characters 1-33, element 2 is 34-66 and element 3 is 67-70. Element 0 is left empty, and a
    ''' piece with no text becomes a single space so the join still gives three lines.
    ''' </summary>
    Function SplitPayText(ByVal rcnum As Integer) As String()
        Dim tx As String
        Dim typs(3) As String
        Dim strlen As Integer
        tx = Trim(HEAD0(rcnum).textdata0)
        strlen = tx.Length
        If strlen > 0 Then typs(1) = Trim(Mid(tx, 1, 33)) Else typs(1) = " "
        If strlen > 33 Then typs(2) = Trim(Mid(tx, 34, 33)) Else typs(2) = " "
        If strlen > 66 Then typs(3) = Trim(Mid(tx, 67, 33)) Else typs(3) = " "
        Return typs

    End Function
    Function gettextf(ByRef xs As Integer, ByVal mainstr As String, ByVal str1 As String, ByVal str2 As String) As String
        Dim y As String
        Dim y2 As Integer
        'This procedure searches Mainsting for text between the two passed strings
        'It returns this string.
        'Xs is incremented to search after teh text that is found.
        If xs < 1 Then xs = 1
        y2 = 1
        xs = InStr(xs, mainstr, str1)
        If xs = 0 Then
            gettextf = ""
            Exit Function
        End If
        ' Example: with mainstr "<a>x</a><a>y</a>" and str1 "<a>", a call from 1 finds the tag at
        ' 1, moves xs to 4, finds "</a>" at 5, returns "x" and leaves xs at 9. The next call
        ' returns "y" and leaves xs at 17. A third call finds no "<a>" and returns "" with xs set
        ' to 0.
        xs = xs + Len(str1)
        y2 = InStr(xs, mainstr, str2)
        ' InStr gives 0 when the closing tag is missing, which is below xs. In that case xs is
        ' also set to 0, so the While loops stop.
        If y2 < xs Then
            gettextf = ""
            xs = 0
            Exit Function
        End If
        y = Mid(mainstr, xs, y2 - xs)
        xs = y2 + Len(str2)
        gettextf = Trim(y)

    End Function

    ''' <summary>
    ''' Prints each selected file in the list. The form stays disabled, with the wait cursor and the
    ''' loading note shown, until all files are done.
    ''' </summary>
    Private Sub PrintBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintBut.Click
        If fileListBox1.SelectedIndex = -1 Or Trim(fileListBox1.Text) = "" Then
            MsgBox("No File was selected", MsgBoxStyle.Critical, )

            Exit Sub
        End If
        fileListBox1.Focus()
        Dim liney As String

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        loadnote.Visible = True
        Me.Enabled = False
        ' With Resume Next, a file that cannot be read leaves textstr as " ", so its page prints
        ' with no order data and the batch does not stop.
        On Error Resume Next
        Dim n As Integer
        For Each n In fileListBox1.SelectedIndices
            liney = fileListBox1.Items.Item(n).ToString
            ' The last four characters, the extension, are dropped to form the order name shown in
            ' the title bar.
            xmlName = BCaseF(Mid(liney, 1, Len(liney) - 4))
            Pre = " "
            InvNumber = 0
            textstr = " "
            textstr = My.Computer.FileSystem.ReadAllText(NetPath & filefolder & liney)
            J = 0
            ' The company setup's alignment values are scaled by 3.78 and stored on Printing;
            ' PrintImage adds them to every image position.
            Printing.alinex = Val(CompSetup0.LEFTaline0) * 3.78
            Printing.aliney = Val(CompSetup0.TOPaline0) * 3.78
            ' Names that start with PO_, in any case, go to printxml; all other names go to
            ' printwebxml.
            If UCase(Mid(xmlName, 1, 3)) = "PO_" Then
                viewtype = 8

            Else
                viewtype = 9
            End If

            ' pageNum must be 1 so printxml builds the full first page; it is also shown in the
            ' title bar.
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            My.Application.DoEvents()
            ' Print keeps calling the PrintPage handler until it reports no more pages, then the
            ' loop moves to the next file.
            PrintDoc1.Print()

        Next
        Me.Enabled = True
        loadnote.Visible = False
        Me.Activate()
        Me.BringToFront()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Runs the print routine for the current viewtype, then asks for another page while pageNum is
    ''' nonzero. printxml sets pageNum to 0 on its last page.
    ''' </summary>
    Private Sub printdoc1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc1.PrintPage
        If viewtype = 0 Then
            PrintSTDformData(e)
        End If
        If viewtype = 1 Then
            PrintcutformData(e)
        End If
        If viewtype = 2 Then
            PrintsmallformData(e)
        End If
        If viewtype = 3 Then
            PrintlongformData(e)
        End If
        If viewtype = 8 Then
            printxml(e)
        End If
        If viewtype = 9 Then
            printwebxml(e)
        End If
        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        Me.Activate()

    End Sub

    ''' <summary>
    ''' Overwrites every record of openname2 with twelve months of zeros. The record count comes
    ''' from the size of openname1 divided by 448, replacing the endi passed in; ln is the record
    ''' length of openname2.
    ''' </summary>
    Sub resetsalesFile(ByVal openname1 As String, ByVal openname2 As String, ByVal endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcnt As Integer
        Dim i As Integer
        Dim q As Integer
        errcnt = 0

        On Error GoTo Err_Handler
        FileOpen(2, NetPath & openname1, OpenMode.Random, , OpenShare.LockReadWrite, 448)
        ' Format with "0" rounds the quotient to a whole number, so a 4480-byte file gives 10
        ' records.
        endi = Format(LOF(2) / 448, "0")
        FileClose(2)
        'The record storage is built into the procedure because it needs to be consistant over time .

        'Initialize the record storage in the file header**
        salefileRec0.salesmonth0 = New salerec(12) {}
        CNT = 1
        'Delete all records from the current year file and reload all with zeros
        FileOpen(1, NetPath & openname2, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        For i = 1 To endi
            For q = 1 To 12
                ' Each field is "0" padded with spaces to 12 characters.
                salefileRec0.salesmonth0(q).partcost0 = "0" & Space(11)
                salefileRec0.salesmonth0(q).partSoldEx0 = "0" & Space(11)
                salefileRec0.salesmonth0(q).partsold0 = "0" & Space(11)
                salefileRec0.salesmonth0(q).partsoldQut0 = "0" & Space(11)
            Next
            FilePut(1, salefileRec0.salesmonth0, i)

        Next

        FileClose(1)
        Exit Sub
Err_Handler:
        ' Errors 70 and 75 are the runtime's permission-denied and path/file access errors. For
        ' these the handler waits, then uses Resume to retry the statement that failed.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(1)
            errcnt = errcnt + 1
            ' After six failed retries in a row the user chooses. Retry starts a new count of six;
            ' Cancel falls through to close the file and report which record was not reset.
            If errcnt = 6 Then
                'Msgbox was placed here to ensure that the wrong data record was not deleted
                'because the data was moved by another process. Pressing cancel will halt the process.
                If MsgBox(openname2 & " is " & Err.Description & " - " & Str(Err.Number), vbRetryCancel + vbSystemModal, "File locked") = vbRetry Then
                    errcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname2 & Str(i) & " Record could not be reset. " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' One handler serves all three option boxes, so after any change it recomputes all three flags
    ''' and saves the settings record at once.
    ''' </summary>
    Private Sub OptCk3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptCk3.CheckedChanged, OptCk2.CheckedChanged, OptCk1.CheckedChanged
        If OptCk1.Checked Then xmlUtilfil0.Invtyp0 = "1" Else xmlUtilfil0.Invtyp0 = "0"
        If OptCk2.Checked Then xmlUtilfil0.Jobtyp0 = "1" Else xmlUtilfil0.Jobtyp0 = "0"
        If OptCk3.Checked Then xmlUtilfil0.Qottyp0 = "1" Else xmlUtilfil0.Qottyp0 = "0"
        rwmod.saveone("xmlUtilfil.fil", 0, 1, 33, utln)
    End Sub

    ''' <summary>
    ''' A blank prefix is ignored, and the saved prefix stays as it was.
    ''' </summary>
    Private Sub prefixBox_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles prefixBox.Leave
        If Trim(prefixBox.Text) = "" Then Exit Sub
        xmlUtilfil0.xmlPrefix0 = prefixBox.Text
        rwmod.saveone("xmlUtilfil.fil", 0, 1, 33, utln)
    End Sub

    Private Sub pntCk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pntCk.CheckedChanged
        ' Stores the print-order flag as "1" or "0" and saves the settings record straight away.
        If pntCk.Checked Then xmlUtilfil0.printord0 = "1" Else xmlUtilfil0.printord0 = "0"
        rwmod.saveone("xmlUtilfil.fil", 0, 1, 33, utln)
    End Sub

    Private Sub KillCk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles KillCk.CheckedChanged
        ' Same pattern as the print flag, for the kill-order setting.
        If KillCk.Checked Then xmlUtilfil0.killord0 = "1" Else xmlUtilfil0.killord0 = "0"
        rwmod.saveone("xmlUtilfil.fil", 0, 1, 33, utln)

    End Sub


End Class
End Namespace
