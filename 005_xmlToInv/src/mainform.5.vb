' Draws the fixed frames and fills the per-document data for three page layouts: a standard full
' page, a cut form with a strip below a dotted line, and a small form. Each data routine prints
' the letterhead when enabled, gets the document name from InvoiceStatus and draws the matching
' frame, or only a divider line when boxes are off. It then centres the title in the title box and
' hands the page to printinvoicebody with a page-bottom limit in invModule.Q. A Q of 0 on return
' means the body broke the page, so the routine only advances pageNum; otherwise it prints the
' closing footer and sets pageNum to 0. The y positions in each frame line up with where
' printinvoicebody and the address routines place their text.
Namespace xmlToInv
Partial Public Class mainform
    Inherits System.Windows.Forms.Form

#Region "print address"
    ''' <summary>
    ''' Fills the single address box at y 225 to 325. It uses 18-unit row spacing rather than 14,
    ''' since this box is 100 high.
    ''' </summary>
    Private Sub print1address(ByVal e As Object, ByRef T As Integer, ByRef L As Integer)
        L = 5
        T = 225
        Printing.PFontSize = 12
        Printing.PFontName = "Times New Roman"
        Printing.PFontBold = False
        Printing.PFontItalic = False
        T = T + 5
        Dim Temp As String
        Temp = "To: "
        Printing.PrintText(e, Temp, 65, T, True)
        If Trim(invModule.IvTopRec0.first0) = "" Then
            Temp = Trim(invModule.IvTopRec0.name0)
            Printing.PrintText(e, Temp, 100, T, True)
        Else
            Temp = Trim(invModule.IvTopRec0.first0) + "  " + Trim(invModule.IvTopRec0.name0)
            Printing.PrintText(e, Temp, 100, T, True)
        End If

        'address clientphone
        If Trim(invModule.IvTopRec0.contact0) <> "" Then
            T = T + 18
            Temp = Trim(invModule.IvTopRec0.contact0)
            Printing.PrintText(e, Temp, 100, T, True)
        End If

        T = T + 18
        ' An add2tag0 of 0 picks add0, city0 and post0; any other value picks the D-prefixed
        ' fields.
        If Val(invModule.IvTopRec0.add2tag0) = 0 Then
            Temp = Trim(invModule.IvTopRec0.add0)
            Printing.PrintText(e, Temp, 100, T, True)
            T = T + 18
            Temp = Trim(invModule.IvTopRec0.city0)
            ' When the city alone renders wider than 300, the postcode drops to the next row at x
            ' 350.
            If Printing.TextWidth(e, Temp) > 300.0F Then
                Dim dummy As String
                dummy = Trim(invModule.IvTopRec0.city0)
                Printing.PrintText(e, dummy, 100, T, True)
                T = T + 18
                dummy = Trim(invModule.IvTopRec0.post0)
                Printing.PrintText(e, dummy, 350, T, True)
            Else
                Dim dummy As String
                dummy = Trim(invModule.IvTopRec0.city0) + "  " + Trim(invModule.IvTopRec0.post0)
                Printing.PrintText(e, dummy, 100, T, True)
            End If
        Else
            Dim dummy As String
            dummy = Trim(invModule.IvTopRec0.Dadd0)
            Printing.PrintText(e, dummy, 100, T, True)
            T = T + 18
            dummy = Trim(invModule.IvTopRec0.Dcity0)
            If Printing.TextWidth(e, dummy) > 300.0F Then
                Temp = Trim(invModule.IvTopRec0.Dcity0)
                Printing.PrintText(e, Temp, 100, T, True)
                T = T + 18
                dummy = Trim(invModule.IvTopRec0.Dpost0)
                Printing.PrintText(e, dummy, 350, T, True)
            Else
                dummy = Trim(invModule.IvTopRec0.Dcity0) + "  " + Trim(invModule.IvTopRec0.Dpost0)
                Printing.PrintText(e, dummy, 100, T, True)
            End If
        End If

        ' The phone row sits at y 337, below the box's bottom edge at 325. Each number that is
        ' present pushes the next one right: with all three, phone is at 31, fax at 205 and mobile
        ' at 355; with no phone, fax starts at 25 and mobile at 175.
        T = 337
        L = 25
        Printing.PFontSize = 10
        If Trim(invModule.IvTopRec0.ph0) <> "" Then
            Dim dummy As String
            dummy = "Client Ph " + Trim(invModule.IvTopRec0.ph0)
            Printing.PrintText(e, dummy, L + 6, T, True)
            L = L + 180
        End If
        If Trim(invModule.IvTopRec0.fax0) <> "" Then
            Dim dummy As String
            dummy = "Fax " + Trim(invModule.IvTopRec0.fax0)
            Printing.PrintText(e, dummy, L, T, True)
            L = L + 150
        End If
        If Trim(invModule.IvTopRec0.MOB0) <> "" Then
            Dim dummy As String
            dummy = "Mob " + Trim(invModule.IvTopRec0.MOB0)
            Printing.PrintText(e, dummy, L, T, True)
        End If
        Printing.PFontSize = 11
    End Sub
#End Region

    ''' <summary>
    ''' Draws the standard page frame, whose y positions match a body limit of 815 and a footer that
    ''' starts at 845.
    ''' </summary>
    Public Sub PrintSTDformBoxs(ByVal e As Object, ByVal ivname As String)
        ' box lines
        Dim Temp As String
        If Val(invModule.CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        Printing.PDrawWidth = 0.8F
        ' The title box position comes from HEAD0(1). Its left edge and top are the reference
        ' points for centring the title in the data routine.
        Printing.PrintRectangle(e, CInt(Val(invModule.HEAD0(1).width0)), CInt(Val(invModule.HEAD0(1).height0)), 255, 34, 0, 5) 'Invoice
        ' A statement always gets the single address box, even when TwoAddress0 is set.
        If Val(invModule.CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            Printing.PrintRectangle(e, 15, 184, 460, 74, 0, 5) 'Address box 1
            Printing.PrintRectangle(e, 15, 260, 460, 74, 0, 5) 'Address box 2
            Printing.PFontName = "Times New Roman"
            Printing.PFontSize = 8
            Temp = "2>"
            ' Small markers are printed just off the left edge at x -4: two pairs in the
            ' two-address layout, and ">" at 370 and 780 in the single layout.
            Printing.PrintText(e, Temp, -4, 405, True)
            Temp = "2>"
            Printing.PrintText(e, Temp, -4, 780, True)
            Temp = "1>"
            Printing.PrintText(e, Temp, -4, 329, True)
            Temp = "1>"
            Printing.PrintText(e, Temp, -4, 755, True)
        Else
            Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5) 'Address box
            Printing.PFontName = "Times New Roman"
            Printing.PFontSize = 10
            Temp = ">"
            Printing.PrintText(e, Temp, -4, 370, True)
            Temp = ">"
            Printing.PrintText(e, Temp, -4, 780, True)
        End If
        ' The despatch panel is 150 high, split into six 25-high rows, with a divider at x 630
        ' that separates printinvoicebody's labels from their values.
        Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0) 'desp. Box
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 485, 225, 770, 225)
        Printing.PrintLine(e, 485, 250, 770, 250)
        Printing.PrintLine(e, 485, 275, 770, 275)
        Printing.PrintLine(e, 485, 300, 770, 300)
        Printing.PrintLine(e, 485, 325, 770, 325)
        Printing.PrintLine(e, 630, 200, 630, 350)
        Printing.PDrawWidth = 0.8F
        ' The lines box runs from 367 to 845. The column lines start at 380, below the header
        ' strip at 357 to 378. Its bottom, 845, is the body limit 815 plus 30.
        Printing.PrintRectangle(e, 15, 367, 755, 478, 0, 0) 'lines box
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 75, 380, 75, 845)
        Printing.PrintLine(e, 550, 380, 550, 845)
        Printing.PrintLine(e, 630, 380, 630, 845)
        Printing.PrintLine(e, 675, 380, 675, 845)
        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4) 'product line box
        ' The debit box spans 845 to 975, with rows every 26 and a value column from x 630.
        Printing.PrintRectangle(e, 460, 845, 310, 130, 0, 0)  'debit
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 460, 871, 770, 871)
        Printing.PrintLine(e, 460, 897, 770, 897)
        Printing.PrintLine(e, 460, 923, 770, 923)
        Printing.PrintLine(e, 460, 949, 770, 949)
        Printing.PrintLine(e, 630, 845, 630, 975)
        Printing.PDrawWidth = 0.8F
        ' The comment box runs from 855 to 972. Its top band, 855 to 895, is split at 158 and 301
        ' into cells about 143 wide, which hold the spare and code fields printed by
        ' PrintSTDformData.
        Printing.PrintRectangle(e, 15, 855, 430, 117, 0, 5)  'comment box
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 15, 895, 445, 895)
        Printing.PrintLine(e, 158, 855, 158, 895)
        Printing.PrintLine(e, 301, 855, 301, 895)
        Printing.PDrawWidth = 0.5F
        Printing.PFontSize = 5 'software ownership
        Temp = "Software Copyright www.invoicesoftware.example"
        Printing.PrintText(e, Temp, 0, 1095, True) 'software ownership
        Printing.PFontSize = 10
        Printing.PFontName = "Times New Roman"
        ' FromOle(0) is black, so this undoes the blue set for boxes.
        Printing.PForeColor = ColorTranslator.FromOle(&H0)
        Printing.PFontSize = 8
    End Sub

    Public Sub PrintSTDformData(ByVal e As Object)
        ' InvoiceStatus fills Temp before the box routine is called, so the box routine gets
        ' the document's name.
        Dim Temp As String = " "
        Dim dummy As String
        Dim dummylen As Integer
        Dim space As Integer

        'printletterhead
        If Val(invModule.CompSetup0.printLhead0) = 1 Or invModule.exportboxs = 1 Then PrintLetterhead(e)
        InvoiceStatus(Temp) 'this strval is file name for Rub eg Invoice or Statement
        If Val(invModule.CompSetup0.printBox0) = 1 Or invModule.exportboxs = 1 Then
            PrintSTDformBoxs(e, Temp) 'create boxs
        ElseIf Val(invModule.CompSetup0.TwoAddress0) = 1 Then
            Printing.PDrawWidth = 0.8F
            If Val(invModule.CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
            Printing.PrintLine(e, 20, 256, 465, 256)
            Printing.PForeColor = ColorTranslator.FromOle(&H0)
        End If

        'setting font for invoice rub
        Printing.PFontName = "Times New Roman"
        Printing.PFontSize = 16
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = ColorTranslator.FromOle(&H0) 'black

        'printing the invoice rub
        dummylen = CInt(Printing.TextWidth(e, invModule.Rub))
        Printing.PrintText(e, invModule.Rub, CInt(Val(invModule.HEAD0(1).width0) + (250 - dummylen) / 2), CInt(Val(invModule.HEAD0(1).height0)) + 5, True)
        invModule.Q = 815 'check if space available
        printinvoicebody(e, Temp, invModule.Q) 'print body
        ' Q is 0 only when the body broke the page, so more pages follow and pageNum moves on for
        ' the next call.
        If invModule.Q = 0 Then 'just one page print
            invModule.pageNum = invModule.pageNum + 1
        Else
            ' P 2 resets the fonts, sets pageNum to 0 and skips the footer.
            If invModule.P = 2 Then Printing.PFontSize = 10 : Printing.PFontName = "Times New Roman" : Printing.PFontBold = False : Printing.PFontItalic = False : invModule.pageNum = 0 : Return 'user choose to cancel the invoice
            Printing.PFontSize = 10

            space = 860
            ' The spare caption and value are centred in a 140-wide cell from x 15, using x = 15 +
            ' (140 - width) / 2; a text 60 wide lands at x 55. The caption prints at y 860 and the
            ' value 16 below it.
            If invModule.CompSetup0.PrintSpare0 = "1" And Trim(invModule.IvTopRec0.spare10) <> "" Then
                Dim TextCenter As Single = 140
                dummy = Trim(invModule.AllSetup0.InvSpareName0)
                dummylen = CInt((TextCenter - Printing.TextWidth(e, dummy)) / 2)
                dummy = Trim(invModule.AllSetup0.InvSpareName0)
                Printing.PrintText(e, dummy, 15 + dummylen, space, True)

                Dim TextCenter2 As Single = 140
                dummy = Trim(invModule.IvTopRec0.spare10)
                dummylen = CInt((TextCenter2 - Printing.TextWidth(e, dummy)) / 2)
                dummy = Trim(invModule.IvTopRec0.spare10)
                Printing.PrintText(e, dummy, 15 + dummylen, space + 16, True)
            End If

            'print loyalty point
            If invModule.custrec0.pointYN0 = "1" Then
                Printing.PFontSize = 10
                Printing.PFontBold = True
                If invModule.IvTopRec0.Stat0 = "P" Then
                    dummy = "Your Available Loyalty Points = " + Trim(invModule.custrec0.pointBAL0)
                    Printing.PrintText(e, dummy, 85, space - 31, True)
                Else
                    dummy = "Loyalty  Points Available = " + Trim(invModule.custrec0.pointBAL0) + " + " + Trim(invModule.IvTopRec0.pointBAL0) + " This " + Temp + " When Paid"
                    Printing.PrintText(e, dummy, 24, space - 31, True)
                End If
                Printing.PFontBold = False
            End If
            'print code word
            If invModule.CompSetup0.PrintCode0 = "1" And Trim(invModule.IvTopRec0.code0) <> "" Then
                Dim TextCenter As Single = 140
                dummy = Trim(invModule.AllSetup0.InvCodeName0)
                dummylen = CInt((TextCenter - Printing.TextWidth(e, dummy)) / 2)
                dummy = Trim(invModule.AllSetup0.InvCodeName0)
                Printing.PrintText(e, dummy, 160 + dummylen, space, True)

                Dim TextCenter2 As Single = 140
                dummy = Trim(invModule.IvTopRec0.code0)
                dummylen = CInt((TextCenter2 - Printing.TextWidth(e, dummy)) / 2)
                dummy = Trim(invModule.IvTopRec0.code0)
                Printing.PrintText(e, dummy, 160 + dummylen, space + 16, True)
            End If

            ' The delivery-slip signature block goes in the comment box's lower band, below its
            ' divider at 895.
            If invModule.P = 1 Then 'delivery slip
                Printing.PFontBold = True
                dummy = "GOODS RECEIVED"
                Printing.PrintText(e, dummy, 25, 920, True)
                dummy = "Date"
                Printing.PrintText(e, dummy, 25, 945, True)
                dummy = "Signature    "
                Printing.PrintText(e, dummy, 180, 945, True)
                invModule.pageNum = 0
                Printing.PFontBold = False
            Else
                Printing.PFontBold = True

                space = 945

                Printing.PFontSize = 10
                Printing.PFontName = "Times New Roman"
                Printing.PFontBold = False
                Printing.PFontItalic = False
                ' Setting pageNum to 0 in both branches marks the last page.
                invModule.pageNum = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws the cut-form frame. The upper part ends at y 760, and a full-width dotted line at 765
    ''' separates it from the strip below, which holds the terms, tax, comment and balance boxes.
    ''' </summary>
    Public Sub PrintcutformBoxs(ByVal e As Object, ByVal ivname As String)
        Dim Temp As String

        'box lines
        If Val(invModule.CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, CInt(Val(invModule.HEAD0(1).width0)), CInt(Val(invModule.HEAD0(1).height0)), 255, 34, 0, 5) 'Invoice
        If Val(invModule.CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            Printing.PrintRectangle(e, 15, 184, 460, 74, 0, 5) 'Address box 1
            Printing.PrintRectangle(e, 15, 260, 460, 74, 0, 5) 'Address box 2
            Printing.PFontName = "Times New Roman"
            Printing.PFontSize = 8
            Temp = "2>"
            Printing.PrintText(e, Temp, -4, 405, True)
            Temp = "1>"
            Printing.PrintText(e, Temp, -4, 329, True)
        Else
            Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5) 'Address box
            Printing.PFontName = "Times New Roman"
            Printing.PFontSize = 10
            Temp = ">"
            Printing.PrintText(e, Temp, -4, 370, True)
        End If
        Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0) 'desp. Box
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 485, 225, 770, 225)
        Printing.PrintLine(e, 485, 250, 770, 250)
        Printing.PrintLine(e, 485, 275, 770, 275)
        Printing.PrintLine(e, 485, 300, 770, 300)
        Printing.PrintLine(e, 485, 325, 770, 325)
        Printing.PrintLine(e, 630, 200, 630, 350)
        Printing.PDrawWidth = 0.8F
        ' The lines box runs from 367 to 720; 720 is the body limit 690 plus 30.
        Printing.PrintRectangle(e, 15, 367, 755, 353, 0, 0) 'lines box
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 75, 380, 75, 720)
        Printing.PrintLine(e, 550, 380, 550, 720)
        Printing.PrintLine(e, 630, 380, 630, 720)
        Printing.PrintLine(e, 675, 380, 675, 720)
        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, 460, 720, 310, 40, 0, 0) 'debit
        Printing.PrintLine(e, 630, 720, 630, 760)
        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4) 'product line box
        Printing.PDrawWidth = 0.4F

        Printing.PrintdotLine(e, 15, 765, 800, 765)

        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, 15, 770, 430, 110, 0, 5)  'terms box
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 15, 810, 445, 810)
        Printing.PrintLine(e, 158, 770, 158, 810)
        Printing.PrintLine(e, 301, 770, 301, 810)
        Printing.PDrawWidth = 0.8F

        Printing.PrintRectangle(e, 460, 770, 310, 110, 0, 0) 'tax
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 460, 855, 770, 855)
        Printing.PrintLine(e, 630, 770, 630, 880)
        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, 15, 995, 430, 90, 0, 5)  'comment box
        Printing.PrintRectangle(e, 460, 995, 310, 90, 0, 0) 'balance
        Printing.PDrawWidth = 0.5F
        Printing.PFontSize = 5 'software ownership
        Temp = "Software Copyright www.invoicesoftware.example"
        Printing.PrintText(e, Temp, 0, 1095, True) 'software ownership
        ' If the Wingdings call throws, the same position gets a plain ">" in Times New Roman
        ' instead.
        Try
            Printing.PFontSize = 12
            Printing.PFontName = "Wingdings"
            Temp = "#"
            Printing.PrintText(e, Temp, -4, 753, True)
            Printing.PFontSize = 10
            Printing.PForeColor = ColorTranslator.FromOle(&H0)
        Catch ex As Exception
            Printing.PFontSize = 10
            Printing.PFontName = "Times New Roman"
            Temp = ">"
            Printing.PrintText(e, Temp, -4, 753, True)
            Printing.PForeColor = ColorTranslator.FromOle(&H0)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same sequence as PrintSTDformData, with a limit of 690 and a footer that prints
    ''' the document number and account in the strip below the dotted line.
    ''' </summary>
    Public Sub PrintcutformData(ByVal e As Object)
        Dim Temp As String = " "
        Dim dummylen As Integer
        Dim space As Integer

        'printletterhead
        If Val(invModule.CompSetup0.printLhead0) = 1 Or invModule.exportboxs = 1 Then PrintLetterhead(e)
        InvoiceStatus(Temp) 'this strval is file name for Rub eg Invoice or Statement
        If Val(invModule.CompSetup0.printBox0) = 1 Or invModule.exportboxs = 1 Then
            PrintcutformBoxs(e, Temp) 'create boxs
        ElseIf Val(invModule.CompSetup0.TwoAddress0) = 1 Then
            Printing.PDrawWidth = 0.8F
            If Val(invModule.CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
            Printing.PrintLine(e, 20, 256, 465, 256)
            Printing.PForeColor = ColorTranslator.FromOle(&H0)
        End If

        'setting font for invoice rub
        Printing.PFontName = "Times New Roman"
        Printing.PFontSize = 16
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = ColorTranslator.FromOle(&H0) 'black

        'printing the invoice rub
        dummylen = CInt(Printing.TextWidth(e, invModule.Rub))
        Printing.PrintText(e, invModule.Rub, CInt(Val(invModule.HEAD0(1).width0) + (250 - dummylen) / 2), CInt(Val(invModule.HEAD0(1).height0)) + 5, True)
        invModule.Q = 690 'check if space available
        printinvoicebody(e, Temp, invModule.Q) 'print body
        If invModule.Q = 0 Then 'just one page print
            invModule.pageNum = invModule.pageNum + 1
        Else
            If invModule.P = 2 Then Printing.PFontSize = 10 : Printing.PFontName = "Times New Roman" : Printing.PFontBold = False : Printing.PFontItalic = False : invModule.pageNum = 0 : Return 'user choose to cancel the invoice
            Printing.PFontSize = 10

            'print invoice no. company name
            space = 813

            Printing.PFontSize = 10
            ' Val reads only a leading number, so a prefix such as "IV" gives 0 and the number is
            ' the prefix plus the record number. A prefix that starts with digits also gets
            ' datedash0, the third and fourth characters of dateyear0, then month and day.
            If Val(invModule.IvTopRec0.IPre0) = 0 Then
                invModule.Rub = invModule.IvTopRec0.IPre0 + Trim(invModule.IvTopRec0.recordnum0)
            Else
                invModule.Rub = invModule.IvTopRec0.IPre0 + Trim(invModule.IvTopRec0.recordnum0) + invModule.datedash0 + Mid(invModule.dateyear0, 3, 2) + invModule.datemonth0 + invModule.dateday0
            End If
            ' Temp still holds the document name from InvoiceStatus, so this line starts with that
            ' name.
            Temp = Temp + " No. = " + invModule.Rub + "     Account No. = " + Trim(invModule.IvTopRec0.Actnum0)
            ' The number line at y 813 and the account name at 828 sit just below the terms box
            ' divider at 810.
            Printing.PrintText(e, Temp, 18, space, True)
            Temp = "Account Name = " + invModule.IvTopRec0.name0
            Printing.PrintText(e, Temp, 18, space + 15, True)
            Printing.PFontBold = True

            'print goods recieved or authorised signatory box
            space = 846
            Printing.PFontSize = 10
            If invModule.P = 1 Then 'delivery slip
                Temp = "GOODS RECEIVED"
                Printing.PrintText(e, Temp, 18, 845, True)
                Temp = "Date"
                Printing.PrintText(e, Temp, 18, 862, True)
                Temp = "Signature    "
                Printing.PrintText(e, Temp, 180, 862, True)
            End If
            Printing.PFontBold = False
            Printing.PFontItalic = False
            ' The last page: pageNum 0 ends the print job.
            invModule.pageNum = 0
            Return
        End If
        ' This line is reached only when the body broke the page.
        Printing.PFontSize = 10
    End Sub

    ''' <summary>
    ''' Draws the small-form frame: a lines box from 367 to 700, then a 110-high box from 700 to
    ''' 810, split at x 460. Its left side has a top band cut into three cells at 163 and 311; its
    ''' right side has a row rule at 785 and a column at 630.
    ''' </summary>
    Public Sub PrintsmallformBoxs(ByVal e As Object, ByVal ivname As String)
        Dim Temp As String

        'box lines
        If Val(invModule.CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, CInt(Val(invModule.HEAD0(1).width0)), CInt(Val(invModule.HEAD0(1).height0)), 255, 34, 0, 5) 'Invoice
        If Val(invModule.CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            Printing.PrintRectangle(e, 15, 184, 460, 74, 0, 5) 'Address box 1
            Printing.PrintRectangle(e, 15, 260, 460, 74, 0, 5) 'Address box 2
            Printing.PFontName = "Times New Roman"
            Printing.PFontSize = 8
            Temp = "2>"
            Printing.PrintText(e, Temp, -4, 405, True)
            Temp = "2>"
            Printing.PrintText(e, Temp, -4, 780, True)
            Temp = "1>"
            Printing.PrintText(e, Temp, -4, 329, True)
            Temp = "1>"
            Printing.PrintText(e, Temp, -4, 755, True)
        Else
            Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5) 'Address box
            Printing.PFontName = "Times New Roman"
            Printing.PFontSize = 10
            Temp = ">"
            Printing.PrintText(e, Temp, -4, 370, True)
            Temp = ">"
            Printing.PrintText(e, Temp, -4, 780, True)
        End If
        Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0) 'desp. Box
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 485, 225, 770, 225)
        Printing.PrintLine(e, 485, 250, 770, 250)
        Printing.PrintLine(e, 485, 275, 770, 275)
        Printing.PrintLine(e, 485, 300, 770, 300)
        Printing.PrintLine(e, 485, 325, 770, 325)
        Printing.PrintLine(e, 630, 200, 630, 350)
        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, 15, 367, 755, 333, 0, 0) 'lines box
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 75, 380, 75, 700)
        Printing.PrintLine(e, 550, 380, 550, 700)
        Printing.PrintLine(e, 630, 380, 630, 700)
        Printing.PrintLine(e, 675, 380, 675, 700)
        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, 15, 700, 755, 110, 0, 0) 'in out freight box
        Printing.PrintLine(e, 460, 700, 460, 810)
        Printing.PDrawWidth = 0.4F
        Printing.PrintLine(e, 15, 740, 460, 740)
        Printing.PrintLine(e, 163, 700, 163, 740)
        Printing.PrintLine(e, 311, 700, 311, 740)
        Printing.PrintLine(e, 460, 785, 770, 785)
        Printing.PrintLine(e, 630, 700, 630, 810)
        Printing.PDrawWidth = 0.8F
        Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4) 'product line box
        Printing.PDrawWidth = 0.5F
        Printing.PFontSize = 5 'software ownership
        Temp = "Software Copyright www.invoicesoftware.example"
        Printing.PrintText(e, Temp, 15, 1095, True) 'software ownership
        Printing.PFontSize = 10
        Printing.PFontName = "Times New Roman"
        Printing.PForeColor = ColorTranslator.FromOle(&H0)
    End Sub
End Class
End Namespace
