' Prints one page of a standard invoice form and draws the box layout for a cut form.
' PrintSTDformData optionally draws the letterhead and boxes, then prints the status heading and
' hands the line items to printinvoicebody. If that routine returns Y as 0, the page only says the
' totals follow. Otherwise the page gets totals, payment lines, loyalty points, terms,
' status-based notes, payment images or a signature, and the record is marked printed when K is 1.
' QutAjust, set at the start, is read by PrintcutformBoxs to move the quantity column line.
Option Strict Off
Option Explicit On

Imports System.IO
Imports VB = Microsoft.VisualBasic
Namespace Point
Partial Public Class listForm
    Inherits System.Windows.Forms.Form
    Sub PrintSTDformData(ByVal e As Object)

        Dim ivStatus As String
        Dim ivText As String
        ivStatus = " "
        ' Reset on every call, then 60 when QtyAdjust0 is "1"; PrintcutformBoxs then draws the
        ' quantity divider at 75 - 60 = 15 instead of 75.
        QutAjust = 0
        If ivCompSetup0.QtyAdjust0 = "1" Then QutAjust = 60
        ' An exportboxs value of 1 forces both the letterhead and the boxes, whatever the setup
        ' flags say.
        If Val(posCompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then PrintSTDformBoxs(e)
        Printing.PFontName = Trim(posCompSetup0.printfont0)
        Printing.PFontSize = 16
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black
        Call InvoiceStatus(ivStatus)
        Dim TextWidth, Y As Integer
        TextWidth = Printing.TextWidth(e, Rub)
        ' Centres Rub in a 250-wide span starting at HEAD0(1).width0, used here as an x position;
        ' for example, width0 500 and a text width of 90 give x = 500 + 80 = 580.
        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - TextWidth) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
        Y = 815
        printinvoicebody(e, ivStatus, Y)
        ' A returned Y of 0 means the items continue on another page, so only the carry-over
        ' notice is printed and every total, note and signature is skipped.
        If Y = 0 Then
            pageNum = pageNum + 1
            ivText = "TOTAL ON NEXT PAGE"
            Printing.PrintText(e, ivText, 470, 880, True)
        Else
            Printing.PFontSize = 12
            Y = 850
            ivText = "Ex-" & taxL & " Total"
            Printing.PrintText(e, ivText, 625, Y, False)
            ' The ex-tax figure is derived: an invTotal0 of 115 with an invtaxtot0 of 15 prints
            ' 100 in the current culture's currency format.
            ivText = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
            Printing.PrintText(e, ivText, 768, Y, False)
            Y = Y + 26
            ivText = taxL & " Total"
            Printing.PrintText(e, ivText, 625, Y, False)
            ivText = Format(Val(IvTopRec0.invtaxtot0), "currency")
            Printing.PrintText(e, ivText, 768, Y, False)
            Y = Y + 26
            ivText = "Total With " & taxL
            Printing.PrintText(e, ivText, 625, Y, False)
            ivText = Format(Val(IvTopRec0.invTotal0), "currency")
            Printing.PrintText(e, ivText, 768, Y, False)
            Y = Y + 26
            ' Status "P" shows the full total as paid and zero outstanding, ignoring PartPaid0. A
            ' part payment shows the paid sum and the remainder, so a total of 200 with 50 paid
            ' prints 150.
            If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
                If IvTopRec0.Stat0 = "P" Then
                    ivText = "Paid Amount"
                    Printing.PrintText(e, ivText, 625, Y, False)
                    ivText = Format(Val(IvTopRec0.invTotal0), "currency")
                    Printing.PrintText(e, ivText, 768, Y, False)
                    Y = Y + 25
                    ivText = "Outstanding Total "
                    Printing.PrintText(e, ivText, 625, Y, False)
                    ivText = Format(0, "currency")
                    Printing.PrintText(e, ivText, 768, Y, False)
                Else
                    ivText = "Paid Amount"
                    Printing.PrintText(e, ivText, 625, Y, False)
                    ivText = Format(Val(IvTopRec0.PartPaid0), "currency")
                    Printing.PrintText(e, ivText, 768, Y, False)
                    Y = Y + 25
                    ' Statuses L, H, N, J and B label the remainder "Outstanding Total"; any other
                    ' status uses its status word. An empty Stat0 also matches, because InStr
                    ' returns 1 for an empty search string.
                    If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                        ivText = "Outstanding Total "
                        Printing.PrintText(e, ivText, 625, Y, False)
                    Else
                        ivText = ivStatus + " Total "
                        Printing.PrintText(e, ivText, 625, Y, False)
                    End If
                    ivText = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                    Printing.PrintText(e, ivText, 768, Y, False)
                End If
            Else
                ' With nothing paid, one row is skipped and the remainder printed is the full
                ' total, since Val(PartPaid0) is 0 here.
                Y = Y + 25
                ivText = ivStatus + " Total "
                Printing.PrintText(e, ivText, 625, Y, False)
                ivText = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                Printing.PrintText(e, ivText, 768, Y, False)
            End If

            Printing.PFontSize = 10
            ' The footer block starts at 860, and the loyalty line sits 31 above it at 829, just
            ' under the totals column.
            Y = 860
            If custrec0.pointYN0 = "1" Then
                Printing.PFontSize = 10
                Printing.PFontBold = True
                If IvTopRec0.Stat0 = "P" Then
                    ivText = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0)
                    Printing.PrintText(e, ivText, 85, Y - 31, True)

                Else
                    ' Unpaid documents show the customer's current balance plus the points this
                    ' document adds once it is paid.
                    ivText = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & ivStatus & " When Paid"
                    Printing.PrintText(e, ivText, 24, Y - 31, True)
                End If
                Printing.PFontBold = False
            End If
            ivText = Trim(IvTopRec0.job0)
            Printing.PrintText(e, ivText, 20, Y, True)
            ivText = "Time " & Trim(IvTopRec0.Time0)
            Printing.PrintText(e, ivText, 20, Y + 16, True)
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                ivText = "PAYMENT TERMS"
                Printing.PrintText(e, ivText, 310, Y, True)
                Printing.PFontBold = True
                ' Terms above 6 print as a number of days; 6 or fewer, including blank, print "DUE
                ' NOW".
                If Val(IvTopRec0.term0) > 6 Then
                    ivText = Trim(IvTopRec0.term0) & " DAYS"
                    Printing.PrintText(e, ivText, 340, Y + 16, True)
                Else
                    ivText = "DUE NOW"
                    Printing.PrintText(e, ivText, 335, Y + 16, True)
                End If
                Printing.PFontBold = False
            End If

            Y = 895
            Printing.PFontSize = 10
            Printing.TextLongprint(e, posCompSetup0.invnote10, 425, 18, Y, 2, 12, 0)
            Y = 920
            Printing.PFontSize = 10
            Printing.TextLongprint(e, posCompSetup0.invnote20, 425, 18, Y, 2, 12, 0)
            Printing.PFontBold = True
            Y = 945
            Printing.PFontSize = 10
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                Dim payDate As Double
                ' Builds an approximate day count using 360-day years and 30-day months. For
                ' example, IYear0 10, IMonth0 2 and term0 14 give 3600 + 60 + 14 = 3674.
                ' todaynumber is compared against this directly, so it must use the same scale.
                payDate = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)

                ' Mode "M" adds a whole month (31 when dateday0 exceeds 30, else 30) instead of
                ' the invoice day.
                If IvTopRec0.md0 = "M" Then
                    If CInt(Val(dateday0)) > 30 Then
                        payDate = payDate + 31
                    Else
                        payDate = payDate + 30
                    End If
                Else
                    payDate = payDate + Val(IvTopRec0.IDay0)
                End If
                ' Once overdue, only laybuy and hire notes print, so status N loses its not-paid
                ' note; status J gets no note on either branch.
                If todaynumber > payDate Then
                    If IvTopRec0.Stat0 = "L" Then Printing.TextLongprint(e, posCompSetup0.LaybuyNote0, 425, 18, Y, 2, 12, 0)
                    If IvTopRec0.Stat0 = "H" Then Printing.TextLongprint(e, posCompSetup0.HireNote0, 425, 18, Y, 2, 12, 0)

                Else
                    If IvTopRec0.Stat0 = "L" Then Printing.TextLongprint(e, posCompSetup0.LaybuyNote0, 425, 18, Y, 2, 12, 0)

                    If IvTopRec0.Stat0 = "N" Then Printing.TextLongprint(e, posCompSetup0.notPaidNote0, 425, 18, Y, 2, 12, 0)
                    If IvTopRec0.Stat0 = "H" Then Printing.TextLongprint(e, posCompSetup0.HireNote0, 425, 18, Y, 2, 12, 0)
                End If
            End If
            If IvTopRec0.Stat0 = "P" Then Printing.TextLongprint(e, posCompSetup0.paidNote0, 425, 18, Y, 2, 12, 0)
            If IvTopRec0.Stat0 = "Q" Then Printing.TextLongprint(e, ivCompSetup0.QuoteNote0, 425, 18, Y, 2, 12, 0)
            If IvTopRec0.Stat0 = "E" Then Printing.TextLongprint(e, ivCompSetup0.EstNote0, 425, 18, Y, 2, 12, 0)
            If IvTopRec0.Stat0 = "B" Then Printing.TextLongprint(e, "Please Wait For Invoice Before Payment", 425, 18, Y, 2, 12, 0)
            Printing.PFontBold = False

            ' F is a form field; adding "QE" lets quotes and estimates show the payment options
            ' and signature area as well.
            If ivCompSetup0.PayOptOnQuote0 = "1" Then
                F = "QE"
            Else
                F = ""
            End If
            If InStr("NHLJS" & F, IvTopRec0.Stat0) > 0 Then

                ' The boldtype0 fields of HEAD0(13) to HEAD0(16) act as on/off switches for four
                ' payment slots; slot 14 shares its space with the signature.
                If Trim(HEAD0(13).boldtype0) = "1" Then
                    PrintImage(e, payImage1, 30, 985, 50, 40)
                    PrintPaymenttext(e, 9, 30, 985)
                End If
                Dim signPic As Integer
                Dim signImage As Bitmap = Nothing
                ' A signature is used only when Sign40 is 1 and the status is not S. The file path
                ' is NetPath, the first four characters of crdate0, "/", Pre, and the number
                ' padded to four digits, so InvNumber 57 ends in "0057.gif".
                signPic = Val(posCompSetup0.Sign40)
                If IvTopRec0.Stat0 = "S" Then signPic = 0
                If signPic = 1 Then
                    Dim sign As String
                    sign = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "/" & Pre & Format(InvNumber, "0000") & ".gif"
                    If File.Exists(sign) Then
                        signImage = New Bitmap(sign)
                    Else
                        ' When the image file is missing the signature is dropped, which lets
                        ' payment slot 14 print in its place.
                        signPic = 0
                    End If
                End If
                ' If slot 14 is off or a signature exists, the "Signature " label prints, with the
                ' image above it when one was loaded.
                If Trim(HEAD0(14).boldtype0) = "1" And signPic = 0 Then
                    PrintImage(e, payImage2, 30, 1035, 50, 40)
                    PrintPaymenttext(e, 10, 30, 1035)
                Else
                    If signPic = 1 Then
                        PrintImage(e, signImage, 90, 1030, 200, 50)
                        ' Disposed right after drawing so the bitmap does not keep the signature
                        ' file open.
                        signImage.Dispose()
                    End If
                    Printing.PFontBold = True
                    ivText = "Signature "
                    Printing.PrintText(e, ivText, 20, 1045, True)
                    Printing.PFontBold = False
                End If
                If Trim(HEAD0(15).boldtype0) = "1" Then
                    PrintImage(e, payImage3, 420, 985, 50, 40)
                    PrintPaymenttext(e, 11, 420, 985)
                End If
                If Trim(HEAD0(16).boldtype0) = "1" Then
                    PrintImage(e, payImage4, 420, 1035, 50, 40)
                    PrintPaymenttext(e, 12, 420, 1035)
                End If
            End If
            ' Restores the font state and clears pageNum so the next document starts at its first
            ' page.
            Printing.PFontSize = 10
            Printing.PFontName = Trim(posCompSetup0.printfont0)
            Printing.PFontBold = False
            Printing.PFontItalic = False
            pageNum = 0

            ' Marks the record as printed only when K is 1 and IPre0 is a letter or digit. The
            ' record at recordnum0 is read from that prefix's invtop.iv3 file and saved back to
            ' the same position.
            If K = 1 And InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", IvTopRec0.IPre0) > 0 Then
                Dim strPath As String
                Dim strlen, fileLen As Integer
                strPath = Trim(IvTopRec0.IPre0) + "invtop.iv3"
                strlen = 0
                fileLen = Val(IvTopRec0.recordnum0)
                loadone(strPath, strlen, fileLen, 20, IvTopLn)
                IvTopRec0.printStat0 = "1" ' printed
                ' The path and position are set again before saveone so it writes the same record
                ' that loadone read.
                strPath = Trim(IvTopRec0.IPre0) + "invtop.iv3"
                strlen = 0
                fileLen = Val(IvTopRec0.recordnum0)
                saveone(strPath, strlen, fileLen, 20, IvTopLn)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws the fixed outline of the cut form: the title box, address and header grids, item area,
    ''' totals, a perforation, and delivery, terms and payment boxes. The outline is drawn in blue
    ''' when blueBox0 is 1.
    ''' </summary>
    Sub PrintcutformBoxs(ByVal e As Object)
        Dim ivText As String
        If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        Printing.PDrawWidth = 0.8
        ' The title box is 255 wide at the HEAD0(1) position, enclosing the 250-wide span that
        ' PrintSTDformData centres the heading in.
        Printing.PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, , 5)

        Printing.PrintRectangle(e, 15, 225, 455, 100, , 5) ' name
        Printing.PrintRectangle(e, 485, 200, 285, 150, , 0) 'header
        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 485, 225, 770, 225)
        Printing.PrintLine(e, 485, 250, 770, 250)
        Printing.PrintLine(e, 485, 275, 770, 275)
        Printing.PrintLine(e, 485, 300, 770, 300)
        Printing.PrintLine(e, 485, 325, 770, 325)
        Printing.PrintLine(e, 630, 200, 630, 350)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 367, 755, 353, , 0)
        Printing.PDrawWidth = 0.4

        ' The quantity column divider is left out when noPrintQty0 is "1", and is shifted left by
        ' QutAjust otherwise.
        If ivCompSetup0.noPrintQty0 <> "1" Then Printing.PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 720) 'Qty
        Printing.PrintLine(e, 550, 380, 550, 720) 'Part Number
        Printing.PrintLine(e, 630, 380, 630, 720) 'description
        Printing.PrintLine(e, 675, 380, 675, 720)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 460, 720, 310, 40, , 0)

        Printing.PrintLine(e, 630, 720, 630, 760)
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 20, 357, 742, 21, , 4)
        Printing.PDrawWidth = 0.4

        ' A dotted line at 765 separates the invoice body from the tear-off sections printed below
        ' it.
        Printing.PrintdotLine(e, 15, 765, 800, 765) 'Perforations
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 770, 430, 110, , 5) 'delivery date
        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 15, 810, 445, 810)
        Printing.PrintLine(e, 158, 770, 158, 810)
        Printing.PrintLine(e, 301, 770, 301, 810)
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 460, 770, 310, 110, , 0) 'footer
        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 460, 855, 770, 855)
        Printing.PrintLine(e, 630, 770, 630, 880)
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 995, 430, 90, , 5) 'Terms of trade
        Printing.PrintRectangle(e, 460, 995, 310, 90, , 0) 'payment
        Printing.PDrawWidth = 0.5
        Printing.PFontSize = 5
        ivText = "Software Copyright garronex.example"
        Printing.PrintText(e, ivText, 0, 1095, True)

        ' Drawing the Wingdings marker can fail if the font is missing; the handler redraws both
        ' markers as ">" in Times New Roman.
        On Error GoTo L0
        Printing.PFontSize = 12
        Printing.PFontName = "Wingdings"
        ivText = "ý"
        Printing.PrintText(e, ivText, -4, 753, True)
        Printing.PFontSize = 10
        Printing.PFontName = "Times New Roman"
        ivText = ">"
        Printing.PrintText(e, ivText, -4, 370, True)
        ' Resets the colour to black so text printed after the boxes is not blue.
        Printing.PForeColor = Color.Black
        Exit Sub
L0:
        Printing.PFontName = "Times New Roman"
        ivText = ">"
        ' In the fallback the lower marker becomes the same ">" glyph as the upper one.
        Printing.PrintText(e, ivText, -4, 753, True)
        ivText = ">"
        Printing.PrintText(e, ivText, -4, 370, True)
        Printing.PForeColor = Color.Black
    End Sub
End Class
End Namespace
