' Prints several documents for a list form: a paged invoice listing with captions, column rules
' and totals, a back page with payment options and conditions text, a configurable letterhead, and
' a title chosen from an invoice's status code. printlist prints rows from J up to IvArayEndi and
' hands each one to PrintListLine, which moves the shared vertical position forward by reference.
' When that position passes 1050, printlist raises pageNum and stops with J on the next unprinted
' row, so a later call carries on from there. Pen and font settings (PFontName, PFontSize,
' PDrawWidth, PForeColor) are shared and stay set between calls, so each block sets them before it
' draws.
Namespace Point
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Sub printlist(ByVal e As Object)
        ' A J of 0 starts the listing at row 1; any other value carries on from where the previous
        ' page stopped.
        If J = 0 Then J = 1
        On Error GoTo L1
        Rub = toplabel.Text
        ' A CNT of 6 limits the listing to rows selected in Listall, and the title says so.
        If CNT = 6 Then Rub = "Selected " & Rub

        Call PrintTopBox(e, Rub, 0)
        PFontSize = 10 : PFontBold = True : PFontItalic = True

        Dim E1 As Integer, E2 As Integer

        Dim E4 As Integer
        ' E4 is the running vertical position; captions start 70 units down, below the top box.
        E1 = 5 : E4 = 70
        Call PrintText(e, "Inv.", 10, E4, True)

        Call PrintText(e, "Act.", 50, E4, True)
        Call PrintText(e, "Stat.", 90, E4, True)
        Call PrintText(e, "Term", 125, E4, True)
        Call PrintText(e, "Issued", 165, E4, True)
        Call PrintText(e, "PS", 212, E4, True)
        Call PrintText(e, "Name ", 290, E4, True) 'print only contact name
        Call PrintText(e, "Not Paid", 418, E4, True)
        Call PrintText(e, AllSetup0.InvjobName0, 490, E4, True)
        Call PrintText(e, "Phone", 620, E4, True)

        Call PrintText(e, "Totals", 710, E4, True)
        ' When P is 0 each row takes two text lines, so a second caption row goes 12 units lower.
        If P = 0 Then
            E4 = E4 + 12
            Call PrintText(e, "Created", 160, E4, True)
            Call PrintText(e, "Contact", 290, E4, True)
            Call PrintText(e, AllSetup0.InvOrderName0, 490, E4, True)
            Call PrintText(e, "Mobile", 620, E4, True)
        End If
        E4 = E4 + 20

        ' E2 holds the top of the table so the vertical column rules after q can run from here
        ' down to the final E4.
        PDrawWidth = 1.5 : E2 = E4  'draw hr above
        Call PrintLine(e, 0, E4, 765, E4)
        PDrawWidth = 1 : PFontName = "Arial"
        PFontSize = 8
        PFontBold = False : PFontItalic = False
        E4 = E4 + 5
        PFontSize = 8
        If CNT = 6 Then
            ' Listall items are indexed from zero while rows start at 1, hence J - 1. On overflow
            ' J is moved on here because the GoTo skips the increment below.
            Do Until J > IvArayEndi
                If Listall.Items(J - 1).Selected Then
                    Call PrintListLine(e, E4, J)
                    If E4 > 1050 Then J = J + 1 : pageNum = pageNum + 1 : GoTo q
                End If
                J = J + 1
            Loop
        Else
            ' J is moved on before the overflow check so the row just printed is not repeated on
            ' the next page.
            Do Until J > IvArayEndi
                Call PrintListLine(e, E4, J)
                J = J + 1
                If E4 > 1050 Then pageNum = pageNum + 1 : GoTo q
            Loop
        End If
        If P = 0 Then E4 = E4 - 2 Else E4 = E4 + 5
        PDrawWidth = 1 : Call PrintLine(e, 0, E4, 765, E4)
        PDrawWidth = 1
        ' A pageNum of 0 marks the last page, which makes the block after q print the totals
        ' instead of the continuation notice.
        pageNum = 0
q:
        PDrawWidth = 1
        ' The x positions of these rules sit between the caption columns above, e.g. 41 between
        ' "Inv." at 10 and "Act." at 50.
        Call PrintLine(e, 0, E2, 0, E4)
        PDrawWidth = 0.25
        Call PrintLine(e, 41, E2, 41, E4)
        Call PrintLine(e, 84, E2, 84, E4)
        Call PrintLine(e, 127, E2, 127, E4)
        Call PrintLine(e, 158, E2, 158, E4)
        Call PrintLine(e, 210, E2, 210, E4)
        Call PrintLine(e, 232, E2, 232, E4)
        Call PrintLine(e, 405, E2, 405, E4)
        Call PrintLine(e, 485, E2, 485, E4)
        Call PrintLine(e, 595, E2, 595, E4)
        Call PrintLine(e, 685, E2, 685, E4)
        PDrawWidth = 1
        Call PrintLine(e, 765, E2, 765, E4) 'draw hr below
        ' A pageNum above 0 means rows remain, so the page ends with a notice and no totals.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            Call PrintLine(e, 0, E4, 765, E4)
            E4 = E4 + 10
            Call PrintText(e, "*** MORE ON NEXT PAGE ***", 5, E4, True)
            Exit Sub
        Else
            Call PrintLine(e, 0, E4, 765, E4) : PDrawWidth = 0.25
        End If
        E4 = E4 + 10 : PFontBold = True
        ' Totals come from the selected-row sums when only selected rows were printed, otherwise
        ' from the whole-list sums.
        If CNT = 6 Then
            Call PrintText(e, "Not Paid =  " & Format(sublistNPaid, "currency"), 485, E4, False)
            Call PrintText(e, "Total =  " & Format(sublisttot, "currency"), 763, E4, False)
            Call PrintText(e, "Paid =  " & Format(sublistpaid, "currency"), 10, E4, True)
        Else
            Call PrintText(e, "Not Paid =  " & Format(listNPaid, "currency"), 485, E4, False)
            Call PrintText(e, "Total =  " & Format(listtot, "currency"), 763, E4, False)
            Call PrintText(e, "Paid =  " & Format(listpaid, "currency"), 10, E4, True)
        End If
        PFontBold = False


        Exit Sub
L1:
        ' Shows the row reached and the error, then clears pageNum so no continuation is
        ' signalled.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err().Number) & Err().Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Prints row AC at height T and leaves T past the row; T is ByRef, so printlist sees the new
    ''' position and can test it against the page limit.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim h As String
        h = IvAray0(AC).IPre0 & Val(IvAray0(AC).recordnum0).ToString()
        Call PrintText(e, h, 41, T, False)
        ' A row with a linked account number shows its own account number with a "#" in front.
        If Val(IvAray0(AC).LinkedActnum0) > 0 Then
            h = "#" & Val(IvAray0(AC).Actnum0).ToString()
            Call PrintText(e, h, 83, T, False)
        Else
            h = Val(IvAray0(AC).Actnum0).ToString()
            Call PrintText(e, h, 83, T, False)
        End If
        ' listage stays blank for unknown status codes; for N, H and L a hiretag0 of "O" picks the
        ' "O-" label.
        listage = ""
        If IvAray0(AC).Stat0 = "N" Then
            If IvAray0(AC).hiretag0 <> "O" Then listage = " Inv." Else listage = " O-Inv."
        End If
        If IvAray0(AC).Stat0 = "H" Then
            If IvAray0(AC).hiretag0 <> "O" Then listage = " Hire" Else listage = "O-Hire"
        End If
        If IvAray0(AC).Stat0 = "L" Then
            If IvAray0(AC).hiretag0 <> "O" Then listage = " Lbuy" Else listage = "O-LBuy"
        End If
        If IvAray0(AC).Stat0 = "P" Then listage = " Paid"
        If IvAray0(AC).Stat0 = "J" Then listage = " Job"
        If IvAray0(AC).Stat0 = "E" Then listage = " Est."
        If IvAray0(AC).Stat0 = "Q" Then listage = "Quote"
        If IvAray0(AC).Stat0 = "B" Then listage = "Border"
        Call PrintText(e, listage, 85, T, True)
        h = IvAray0(AC).term0 & "-" & IvAray0(AC).md0
        Call PrintText(e, h, 129, T, True)
        ' Only characters 3 and 4 of the year field are printed, giving a two-digit year.
        h = IvAray0(AC).IDay0 & "-" & IvAray0(AC).IMonth0 & "-" & Mid(IvAray0(AC).IYear0, 3, 2)
        Call PrintText(e, h, 161, T, True) 'year short
        ' A starts as two spaces so Right(A, 2) always gives two characters: blank, " P", " E" or
        ' "PE".
        A = "  "
        If Val(IvAray0(AC).printStat0) = 1 Then A = A & "P"
        If Val(IvAray0(AC).sentEmail0) = 2 Then A = A & "E"
        h = Strings.Right(A, 2)
        Call PrintText(e, h, 212, T, True)
        Call TextLongprint(e, Trim(IvAray0(AC).name0) & "  " & Trim(IvAray0(AC).first0), 175, 235, T, 1, 10, 0)
        T = T - 10
        ' The unpaid amount (invTotal0 minus PartPaid0) shows only for statuses N, H, L, B and J,
        ' so paid, estimate and quote rows leave that column blank.
        If InStr("NHLBJ", IvAray0(AC).Stat0) > 0 Then
            h = Format(Val(IvAray0(AC).invTotal0) - Val(IvAray0(AC).PartPaid0), "c") & " "
            Call PrintText(e, h, 484, T, False)
        End If
        h = Trim(IvAray0(AC).job0)

        Call PrintText(e, h, 487, T, True)


        h = Trim(IvAray0(AC).ph0)
        Call PrintText(e, h, 685, T, False)
        h = Format(Val(IvAray0(AC).invTotal0), "c")
        Call PrintText(e, h, 764, T, False)
        If P = 0 Then
            T = T + 12
            ' Characters 7-8, 5-6 and 3-4 of the trimmed creation date are printed in that order,
            ' split by dashes.
            h = Mid(Trim(IvAray0(AC).crdate0), 7, 2) & "-" & Mid(Trim(IvAray0(AC).crdate0), 5, 2) & "-" & Mid(Trim(IvAray0(AC).crdate0), 3, 2)
            Call PrintText(e, h, 161, T, True)
            h = Trim(IvAray0(AC).contact0)
            Call PrintText(e, h, 237, T, True)
            h = Trim(IvAray0(AC).order0)
            Call PrintText(e, h, 487, T, True)
            h = Trim(IvAray0(AC).MOB0)
            Call PrintText(e, h, 685, T, False)
            ' Two-line rows are split by a thin rule; single-line rows just move down 13.
            T = T + 14 : PDrawWidth = 0.25
            Call PrintLine(e, 0, T, 765, T)
            T = T + 2
        Else
            T = T + 13
        End If
    End Sub
    ''' <summary>
    ''' Prints a heading centred on x = 390 (the text's half width is taken off), an optional
    ''' payment options block, then a conditions heading and the text of poscondition.fil.
    ''' </summary>
    Public Sub Printbackpage(ByVal e As Object)

        Dim E2, E4 As Integer
        Dim h As String


        E4 = 50

        PFontName = "times new roman"
        PFontUnderline = False : PForeColor = Color.Black
        PFontItalic = False : PFontSize = 14 : PFontBold = True
        h = Trim(HEAD0(1).textdata0)
        E2 = TextWidth(e, h)
        h = Trim(HEAD0(1).textdata0) : PrintText(e, h, 390 - E2 / 2, 20, True)
        ' Up to four payment options are laid out two by two at x 30 and 420, one row 80 below the
        ' other. Each shows only when HEAD0(13) to HEAD0(16).boldtype0 is "1", and its text comes
        ' from HEAD0(9) to HEAD0(12).
        If payoptPrn = 1 Then
            PDrawWidth = 0.5
            PForeColor = Color.Black : PFillColor = Color.DarkGray
            PrintRectangle(e, 25, E4, 720, 40, 0, 5)
            PFontName = "times new roman"
            PFontUnderline = False : PForeColor = Color.Black
            PFontItalic = False : PFontSize = 14 : PFontBold = True
            h = "Payment Options"
            E2 = TextWidth(e, h)
            h = "Payment Options" : PrintText(e, h, 390 - E2 / 2, E4 + 8, True)
            PFontSize = 8 : PFontBold = False
            E4 = E4 + 80

            If Trim(HEAD0(13).boldtype0) = "1" Then
                PrintImage(e, payImage1, 30, E4, 60, 50)
                Call PrintPaymenttext(e, 9, 30, E4)
            End If
            If Trim(HEAD0(15).boldtype0) = "1" Then
                PrintImage(e, payImage3, 420, E4, 60, 50)
                Call PrintPaymenttext(e, 11, 420, E4)
            End If
            If Trim(HEAD0(14).boldtype0) = "1" Then
                PrintImage(e, payImage2, 30, E4 + 80, 60, 50)
                Call PrintPaymenttext(e, 10, 30, E4 + 80)
            End If
            If Trim(HEAD0(16).boldtype0) = "1" Then
                PrintImage(e, payImage4, 420, E4 + 80, 60, 50)
                Call PrintPaymenttext(e, 12, 420, E4 + 80)
            End If
            E4 = E4 + 180
        End If 'payoptprn

        PDrawWidth = 0.5
        PForeColor = Color.Black : PFillColor = Color.DarkGray
        PrintRectangle(e, 25, E4, 720, 40, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False : PForeColor = Color.Black
        PFontItalic = False : PFontSize = 14 : PFontBold = True
        h = Trim(posCompSetup0.condition0)
        E2 = TextWidth(e, h)
        h = Trim(posCompSetup0.condition0) : PrintText(e, h, 390 - E2 / 2, E4 + 8, True)
        PFontSize = 8 : PFontBold = False
        E4 = E4 + 65
        ' Rub carries the loaded file text into the wrapped Courier print below.
        loadfiletext("poscondition.fil", Rub, 0)

        PFontName = "Courier New"
        Call TextLongprint(e, Rub, 735, 30, E4, 60, 12, 0)
        pageNum = 0
    End Sub
    Public Sub PrintLetterhead(ByVal e As Object)

        Dim M As Integer
        On Error GoTo L0

        ' A width or height below 1 becomes 5, so the logo is still drawn at a small size.
        If Val(HEAD0(17).width0) < 1 Then HEAD0(17).width0 = "5"
        If Val(HEAD0(17).height0) < 1 Then HEAD0(17).height0 = "5"
        PrintImage(e, LogoImage, Val(Trim(HEAD0(17).leftpos0)), Val(Trim(HEAD0(17).toppos0)), Val(Trim(HEAD0(17).width0)), Val(Trim(HEAD0(17).height0)))
        For M = 1 To 8
            PFontName = Trim(HEAD0(M).fontname0)
            PFontSize = Val(Trim(HEAD0(M).sizenum0))
            ' A missing or non-numeric size gives 0 from Val, which falls back to 8 points.
            If PFontSize = 0 Then PFontSize = 8
            PFontBold = Val(Trim(HEAD0(M).boldtype0)) = 1
            PFontItalic = Val(Trim(HEAD0(M).ittype0)) = 1
            PFontUnderline = Val(Trim(HEAD0(M).underline0)) = 1
            PForeColor = Color.FromName(Trim(HEAD0(M).colorname0))
            PrintText(e, Trim(HEAD0(M).textdata0), Val(HEAD0(M).leftpos0), Val(HEAD0(M).toppos0), True)
        Next
        ' The colour goes back to black so later printing does not take the last letterhead
        ' colour.
        PForeColor = Color.Black

        Exit Sub
L0:
        MsgBox(" Error in Letter Head " & Str(Err().Number) & Err().Description)
        PForeColor = Color.Black
    End Sub
    Public Sub PrintImage(ByRef PrintArgs As Object, ByRef Image As Image, ByVal LeftPos As Integer, ByVal TopPos As Integer, ByVal Width As Integer, ByVal Height As Integer)
        On Error Resume Next
        ' alinex and aliney shift every image by the same offset; On Error Resume Next makes a
        ' failed draw, such as a missing image, leave nothing on the page instead of raising an
        ' error.
        PrintArgs.Graphics.DrawImage(Image, LeftPos + alinex, TopPos + aliney, Width, Height)


    End Sub
    ''' <summary>
    ''' Cuts the trimmed text of HEAD0(rcnum) into chunks of up to 33 characters in elements 1 to 3;
    ''' element 0 stays unused. A 70-character text gives characters 1-33, 34-66 and 67-70, and
    ''' anything past 99 characters is dropped.
    ''' </summary>
    Public Function SplitPayText(rcnum As Integer) As String()
        Dim Rcd As String
        Dim ahead(3) As String
        Rcd = Trim(HEAD0(rcnum).textdata0)

        If Rcd.Length > 0 Then ahead(1) = Trim(Mid(Rcd, 1, 33)) Else ahead(1) = ""
        If Rcd.Length > 33 Then ahead(2) = Trim(Mid(Rcd, 34, 33)) Else ahead(2) = ""
        If Rcd.Length > 66 Then ahead(3) = Trim(Mid(Rcd, 67, 33)) Else ahead(3) = ""
        Return ahead
    End Function
    Public Sub PrintPaymenttext(ByVal e As Object, rcnum As Integer, leftpos As Integer, toppos As Integer)
        Dim sp As String
        Dim ahead(3) As String
        ahead = SplitPayText(rcnum)
        ' The three chunks go on separate lines and print 65 units right of the 60-wide payment
        ' image.
        sp = ahead(1) & vbCrLf & ahead(2) & vbCrLf & ahead(3)
        PFontName = Trim(HEAD0(rcnum).fontname0)
        PFontSize = Val(Trim(HEAD0(rcnum).sizenum0))
        PFontBold = Val(Trim(HEAD0(rcnum).boldtype0)) = 1
        PFontItalic = Val(Trim(HEAD0(rcnum).ittype0)) = 1
        PFontUnderline = Val(Trim(HEAD0(rcnum).underline0)) = 1
        PForeColor = Color.FromName(Trim(HEAD0(rcnum).colorname0))
        PrintText(e, sp, leftpos + 65, toppos, True)
    End Sub
    ''' <summary>
    ''' Returns a short name through ivname and puts the printed title in the shared Rub. The checks
    ''' run in order and later matches overwrite earlier ones. A TaxBeforMarkup0 of 0 picks the
    ''' "Tax" wording.
    ''' </summary>
    Sub InvoiceStatus(ByRef ivname As String)



        If IvTopRec0.Stat0 = "L" Then
            ivname = "Lay By"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Lay By Tax Invoice" Else Rub = "Lay By Invoice"
        End If
        If IvTopRec0.Stat0 = "N" Then
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Tax Invoice" Else Rub = "Invoice"
        End If
        If IvTopRec0.Stat0 = "H" Then
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Hire Tax Invoice" Else Rub = "Hire Invoice"
        End If


        If InStr("N", IvTopRec0.Stat0) > 0 And posCompSetup0.InvStatement0 = "1" Then If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Tax Invoice / Statement" Else Rub = "Invoice / Statement"
        ' A negative balance turns an L, N or H document into a credit note; the P, Q, E, B and J
        ' checks below still override it.
        If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < 0 Then
            ivname = "Credit"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Adjustment Credit Note" Else Rub = "Credit Note"
        End If
        If IvTopRec0.Stat0 = "P" Then
            ivname = "Receipt"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then Rub = "Tax Invoice Receipt" Else Rub = "Receipt"
        End If
        If IvTopRec0.Stat0 = "Q" Then
            ivname = "Quote"
            Rub = "Quotation"
        End If
        If IvTopRec0.Stat0 = "E" Then
            ivname = "Estimate"
            Rub = "Estimation Only"
        End If
        If IvTopRec0.Stat0 = "B" Then
            ivname = "Backorder"
            Rub = "Backorder"
        End If
        ' In Visual Basic an empty status string equals Nothing, so a blank status also gives a
        ' Job Card.
        If IvTopRec0.Stat0 = "J" Or IvTopRec0.Stat0 = Nothing Then
            ivname = "Job"
            Rub = "Job Card"
        End If
    End Sub

End Class
End Namespace
