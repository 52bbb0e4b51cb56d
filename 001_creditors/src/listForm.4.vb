' Prints a creditor remittance advice onto a printing surface passed in as an untyped object, and
' draws a ruled box layout for such a form. PrintcutformData builds one page from shared state:
' the creditor record custrec0, the selected contact, the payment lines reached through paynum
' into rec0, and totals read from inputform. The row counter J and pageNum outlive each call, so
' calling it again continues the remaining lines on the next page. PrintsmallformBoxs uses the
' same coordinates as the printed labels, so the two line up. Both set shared pen and font
' settings before each drawing call.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The exportboxs flag forces both the letterhead and the boxes even when the setup flags are
    ''' off. The error handler is only set after the heading, so failures in the letterhead, boxes
    ''' or heading are not caught here.
    ''' </summary>
    Private Sub PrintcutformData(ByVal e As Object) '---------making cut-off slip for page ---------
        Dim Y, x As Integer
        If Val(CompSetup0.printLheadcred0) = 1 Or exportboxs = 1 Then
            PrintLetterhead(e)
        End If
        If Val(CompSetup0.printboxcred0) = 1 Or exportboxs = 1 Then
            PrintcutformBoxs(e)
        End If
        PFontName = Trim(CompSetup0.PrintFont0)  '------ Slip No.
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        PrintText(e, "Remittance Advice", Val(HEAD0(1).width0) + 40, Val(HEAD0(1).height0) + 5, True)
        On Error GoTo L1
        ' Y is the vertical position of the payee block. Later, x is reused as a vertical position
        ' for the rows and totals.
        x = 5 '  cut out part of bottom form
        Y = 225 'top
        PFontSize = 12
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontBold = False
        PFontItalic = False
        Y = Y + 15
        PrintText(e, "To: ", 65, Y, True)   '---------- customer Name joint and tax invoice
        If Trim(custrec0.first0) = "" Then
            PrintText(e, Trim(custrec0.name0), 100, Y, True)
        Else
            PrintText(e, Trim(custrec0.first0) + "  " + Trim(custrec0.name0), 100, Y, True)
        End If
        ' contactnum is 1-based, so the selected contact is at index contactnum - 1. A blank
        ' contact name adds no line and no extra spacing.
        If Trim(contactaray0.cLine0(contactnum - 1).contactname0) <> "" Then
            Y = Y + 18
            PrintText(e, Trim(contactaray0.cLine0(contactnum - 1).contactname0), 100, Y, True)
        End If
        Y = Y + 18
        ' When add2Tag0 is 0 the postal fields are used; any other value uses the D-prefixed
        ' fields. A city wider than 300 units pushes the postcode onto its own line at 350.
        If Val(custrec0.add2Tag0) = 0 Then
            PrintText(e, Trim(custrec0.add0), 100, Y, True) ' postal address
            Y = Y + 18
            If TextWidth(e, Trim(custrec0.city0)) > 300 Then
                PrintText(e, Trim(custrec0.city0), 100, Y, True)
                Y = Y + 18
                PrintText(e, Trim(custrec0.post0), 350, Y, True)
            Else
                PrintText(e, Trim(custrec0.city0) + "  " + Trim(custrec0.post0), 100, Y, True)
            End If
        Else
            PrintText(e, Trim(custrec0.Dadd0), 100, Y, True)
            Y = Y + 18
            If TextWidth(e, Trim(custrec0.Dcity0)) > 300 Then
                PrintText(e, Trim(custrec0.Dcity0), 100, Y, True)
                Y = Y + 18
                PrintText(e, Trim(custrec0.Dpost0), 350, Y, True)
            Else
                PrintText(e, Trim(custrec0.Dcity0) + "  " + Trim(custrec0.Dpost0), 100, Y, True)
            End If
        End If
        Y = 337
        x = 25
        PFontSize = 10
        ' Phone, fax and mobile run left to right on one line. Each one that is present moves the
        ' next one 150 units right, so blank entries leave no gap.
        If Trim(contactaray0.cLine0(contactnum - 1).cph0) <> "" Then

            PrintText(e, "Ph " + Trim(contactaray0.cLine0(contactnum - 1).cph0), x + 6, Y, True)
            x = x + 150
        End If
        If Trim(contactaray0.cLine0(contactnum - 1).cfax0) <> "" Then

            PrintText(e, "Fax " + Trim(contactaray0.cLine0(contactnum - 1).cfax0), x, Y, True)
            x = x + 150

        End If
        If Trim(contactaray0.cLine0(contactnum - 1).cMOB0) <> "" Then
            PrintText(e, "Mob " + Trim(contactaray0.cLine0(contactnum - 1).cMOB0), x, Y, True)
        End If

        '------ Slip date

        PFontSize = 11
        ' These values sit at 25-unit steps from 204 to 329, inside the rows ruled at 225 to 325
        ' in PrintsmallformBoxs.
        PrintText(e, "Page Number", 500, 204, True)
        PrintText(e, Str(pageNum), 655, 204, True)
        PrintText(e, "Remittance No.", 500, 229, True)
        PrintText(e, remitNum, 645, 229, True)
        PrintText(e, "Remittance Date", 500, 254, True)
        PrintText(e, inputform.daybox.Text.Trim() + "-" _
                + inputform.MonthBox.Text.Trim() + "-" _
                + inputform.YearBox.Text.Trim(), 645, 254, True)
        PrintText(e, "Cheque / Payment", 500, 279, True)
        PrintText(e, chequetype, 645, 279, True)
        PrintText(e, "Account Number", 500, 304, True)
        PrintText(e, Trim(custrec0.credact0), 645, 304, True)
        PrintText(e, "ABN / Tax Number", 500, 329, True)
        PrintText(e, Trim(custrec0.taxnum0), 645, 329, True)

        '-------------- Column headings   DATE DESCRIP  INVOICE  ORDER  AMOUNT --------------

        PFontSize = 10

        PrintText(e, "Date", 30, 360, True)
        PrintText(e, "Description", 210, 360, True)
        PrintText(e, "Invoice", 480, 360, True)
        PrintText(e, "Order", 565, 360, True)
        PrintText(e, "Amount", 695, 360, True)

        '---------------- lines for order,description per page   x=y+15---------------

        PFontSize = 10

        x = 385
        ' J is shared and not reset here. A value of 0 means a fresh remittance, which starts at
        ' entry 2 because entry 1 is printed last, after the loop. A nonzero J resumes where the
        ' previous page stopped.
        If J = 0 Then J = 2
        Do While J <= payendi
            ' ~------------  print info per page -------
            On Error GoTo L1
            ' Mid(year0, 3, 2) keeps the third and fourth characters, so a four-digit year prints
            ' as two digits.
            Rub = Trim(rec0(paynum(J)).day0) _
                + "-" + Trim(rec0(paynum(J)).mon0) _
                + "-" + Mid(rec0(paynum(J)).year0, 3, 2)
            PrintText(e, Rub, 17, x, True)
            ' The description replaces the name only when three things hold: the line's name
            ' equals "name first" of the creditor (ignoring case and outer spaces), the
            ' description is non-blank, and PrintDescription0 is "1".
            If UCase(Trim(rec0(paynum(J)).nam0)) = UCase(Trim(Trim(custrec0.name0) + " " + Trim(custrec0.first0))) _
            And Trim(rec0(paynum(J)).dis0) <> "" And CompSetup0.PrintDescription0 = "1" Then
                PrintText(e, rec0(paynum(J)).dis0, 83, x, True)
            Else
                PrintText(e, rec0(paynum(J)).nam0, 83, x, True)
            End If
            PrintText(e, rec0(paynum(J)).inv0, 465, x, True)
            PrintText(e, rec0(paynum(J)).order0, 555, x, True)
            PrintText(e, Format(rec0(paynum(J)).RecTot0, "currency"), 768, x, False)
            x = x + 15
            J = J + 1
            ' Rows start at 385 and step by 15, so rows print at 385 through 700, which is 22 per
            ' page. After the row at 700, x becomes 715 and the page ends, with J already pointing
            ' at the next line.
            If x > 705 Then
                pageNum = pageNum + 1
                GoTo NEWPages
            End If
        Loop

        ' This runs only after all lines from 2 to payendi are printed. Note that the loop can
        ' also leave through NEWPages exactly when J reaches payendi + 1, so the next call finds
        ' the loop empty and prints only this closing part.
        If J = payendi + 1 Then
            ' A part payment needs two more rows. Since x is always 385 + 15k, values above 686
            ' mean x is at least 700, and the second row would reach the totals area at 724. At x
            ' = 685, rows at 685 and 700 still fit.
            If x > 686 And partpay = 1 Then
                pageNum = pageNum + 1
                GoTo NEWPages
            End If
            Rub = Trim(rec0(paynum(1)).day0) _
               + "-" + Trim(rec0(paynum(1)).mon0) _
             + "-" + Mid(rec0(paynum(1)).year0, 3, 2)
            PrintText(e, Rub, 17, x, True)
            If UCase(Trim(rec0(paynum(1)).nam0)) = UCase(Trim(Trim(custrec0.name0) + " " + Trim(custrec0.first0))) _
              And Trim(rec0(paynum(1)).dis0) <> "" And CompSetup0.PrintDescription0 = "1" Then
                PrintText(e, rec0(paynum(1)).dis0, 83, x, True)
            Else
                PrintText(e, rec0(paynum(1)).nam0, 83, x, True)
            End If
            PrintText(e, rec0(paynum(1)).inv0, 465, x, True)
            PrintText(e, rec0(paynum(1)).order0, 555, x, True)
            PrintText(e, Format(rec0(paynum(1)).RecTot0, "currency"), 768, x, False)
            x = x + 15
            If partpay = 1 Then
                Rub = Trim(rec0(paynum(1)).day0) _
               + "-" + Trim(rec0(paynum(1)).mon0) _
               + "-" + Mid(rec0(paynum(1)).year0, 3, 2)
                PrintText(e, Rub, 17, x, True)
                ' This extra row states the adjusted or withheld amount from CHECK0 but shows zero
                ' in the amount column, so the column still adds up to the remittance total.
                PrintText(e, "Amount Adjusted or Withheld from payment. " + Format(CHECK0.RecTot0, "currency"), 83, x, True)
                PrintText(e, rec0(paynum(1)).inv0, 465, x, True)
                PrintText(e, rec0(paynum(1)).order0, 555, x, True)
                PrintText(e, Format("0", "currency"), 768, x, False)

            End If
        End If


        '-------------- totals close-to-bottom  TAX  TOtal  EX-TAX  --------------

        PFontSize = 10

        x = 724
        PrintText(e, "Tax Total", 480, x, True)
        ' The totals come from inputform's text boxes, not from summing the printed rows. Val
        ' reads a non-numeric box as 0.
        PrintText(e, Format(Val(inputform.taxbox.Text), "currency"), 768, x, False)
        x = x + 17
        PrintText(e, "Remittance Total", 480, x, True)
        PrintText(e, Format(Val(inputform.amtbox.Text), "currency"), 768, x, False)
        PFontSize = 12

        x = 787
        PrintText(e, "Ex-Tax Total", 480, x, True)
        ' The ex-tax figure is the amount minus the tax; for example, an amount of 110 and tax of
        ' 10 prints 100.
        PrintText(e, Format(Val(inputform.amtbox.Text) - Val(inputform.taxbox.Text), "currency"), 768, x, False)

        x = x + 30
        PrintText(e, "Tax Total", 480, x, True)
        PrintText(e, Format(Val(inputform.taxbox.Text), "currency"), 768, x, False)
        x = x + 41
        PrintText(e, "Remittance Total", 480, x, True)
        PrintText(e, Format(Val(inputform.amtbox.Text), "currency"), 768, x, False)


        TextLongprint(e, CompSetup0.crednote10, 430, 30, 725, 2, 20, 0)
        x = x + 20
        TextLongprint(e, CompSetup0.crednote20, 300, 470, 1010, 3, 20, 0)

        PFontSize = 10
        ' Bank details appear only for a direct deposit with a BSB value above 1 and AbaChk set.
        ' Card details appear only for a card payment with a card number above 0 and cardChk set.
        If chequetype = "DDEPOSIT" And Val(BSBnum) > 1 And AbaChk = 1 Then
            PrintText(e, "Direct Deposit", 30, 782, True)
            PrintText(e, "To BSB = ", 240, 782, True)
            PrintText(e, BSBnum, 305, 782, True)
        End If
        PFontSize = 10
        If Trim(chequetype) = "CARD" And Val(bank0(banknum).bankactnum0) > 0 And cardChk = 1 Then
            PrintText(e, "Card No.  ", 55, 775, True)
            PrintText(e, Trim(bank0(banknum).bankactnum0), 25, 790, True)
            PrintText(e, "Exp. " + bank0(banknum).Expiry0, 190, 783, True)
            PrintText(e, bank0(banknum).cardname0, 320, 783, True)
        End If

        PFontSize = 12
        PrintText(e, "Remittance No: " + remitNum, 20, 815, True)
        PrintText(e, "Cheque No. or Payment Type = " + chequetype, 20, 850, True)
        '--------------- Copy Receipt -----------------------
        x = 890
        PFontSize = 10
        PrintText(e, "Return this portion as", 35, x, True)
        x = x + 20
        PFontSize = 16
        PrintText(e, "RECEIPT OF PAYMENT ", 35, x, True)
        PFontSize = 12
        x = x + 4
        PrintText(e, "( Tax Invoice Receipt )", 285, x, True)
        x = x + 25

        PrintText(e, "From  : " + Trim(custrec0.name0), 35, x, True)

        x = x + 25
        PrintText(e, "Name : ", 35, x, True)
        PrintText(e, "Signature : ", 370, x, True)
        x = 1000
        PrintText(e, "To:", 65, x, True)
        x = x + 18
        PrintText(e, Trim(HEAD0(1).textdata0), 100, x, True)
        x = x + 18
        PrintText(e, Trim(HEAD0(2).textdata0), 100, x, True)
        x = x + 18
        PrintText(e, Trim(HEAD0(3).textdata0), 100, x, True)

        ' Reaching here means the last page is done, so pageNum goes back to 0 for the next
        ' remittance. J is not reset here.
        pageNum = 0

        Exit Sub
' The page-break exit keeps pageNum, which was already advanced, so the next call prints the
' correct page number.
NEWPages:
        PrintText(e, "TOTAL ON NEXT PAGE", 470, 860, True)
        Exit Sub
' On an error pageNum is reset, but J keeps its value.
L1:
        MsgBox("An Error was made Printing")
        pageNum = 0

    End Sub

    ''' <summary>
    ''' The pen colour becomes blue only when Blueboxcred0 is 1. It is set back to black at the end,
    ''' so later text is not drawn in blue.
    ''' </summary>
    Private Sub PrintsmallformBoxs(ByVal e As Object)
        If Val(CompSetup0.Blueboxcred0) = 1 Then
            PForeColor = Color.RoyalBlue
        End If
        '  outer box
        PDrawWidth = 0.8 ' thickness of lines
        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)


        ' The payee box spans 225 to 325, around the address printed from Y = 240. The details box
        ' spans 200 to 350, with its divider at 630 between the labels and the values.
        PrintRectangle(e, 15, 225, 455, 100, 0, 5)
        PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        PDrawWidth = 0.4
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)

        PDrawWidth = 0.8 ' thickness of lines
        ' The line table spans 367 to 700, holding rows from 385 up to 700. Its column dividers at
        ' 75, 460, 550, 630 and 675 separate date, description, invoice, order and amount.
        PrintRectangle(e, 15, 367, 755, 333, 0, 0)
        PDrawWidth = 0.4
        PrintLine(e, 75, 380, 75, 700)
        PrintLine(e, 460, 380, 460, 700)
        PrintLine(e, 550, 380, 550, 700)
        PrintLine(e, 630, 380, 630, 700)
        PrintLine(e, 675, 380, 675, 700)


        PDrawWidth = 0.8 ' thickness of lines
        ' The totals box spans 700 to 810. It sits under the lowest row position and contains the
        ' totals printed from 724.
        PrintRectangle(e, 15, 700, 755, 110, 0, 0)
        PrintLine(e, 460, 700, 460, 810)
        PDrawWidth = 0.4
        PrintLine(e, 15, 740, 460, 740)
        PrintLine(e, 163, 700, 163, 740)
        PrintLine(e, 311, 700, 311, 740)
        PrintLine(e, 460, 785, 770, 785)
        PrintLine(e, 630, 700, 630, 810)
        PDrawWidth = 0.8 ' thickness of lines
        PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        PDrawWidth = 0.5
        PFontSize = 5
        PrintText(e, "Software Copyright www.accounts-software.example", 0, 1095, True)
        PFontSize = 10
        ' These ">" marks sit just outside the left margin at the table heading and the bottom
        ' totals area.
        PrintText(e, ">", -4, 370, True)
        PrintText(e, ">", -4, 780, True)
        PFontName = Trim(CompSetup0.PrintFont0)
        PForeColor = Color.Black


    End Sub

End Class
