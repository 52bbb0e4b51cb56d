' Prints a remittance advice page through a print event argument and draws the ruled frame of a
' longer form. PrintsmallformData optionally lays down a letterhead and boxes, then prints the
' payee block, a details column, a table of payment rows read from rec0 through the paynum index,
' and totals read from inputform's amount and tax boxes. The shared fields J and pageNum carry
' paging between calls. When the table passes y = 675, the routine prints a carry-forward note and
' returns with J on the next row, so a later call resumes there. Text style comes from the shared
' PFont and PForeColor fields, which are set before the PrintText calls.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub PrintsmallformData(ByVal e)

        Dim daynow, monthnow, yearnow As Integer
        daynow = Val(inputform.daybox.Text)
        monthnow = Val(inputform.MonthBox.Text)
        yearnow = Val(inputform.YearBox.Text)
        ' The letterhead and boxes print when their setup flag is 1, or whenever exportboxs is 1,
        ' so an export always includes them.
        If Val(CompSetup0.printLheadcred0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        If Val(CompSetup0.printboxcred0) = 1 Or exportboxs = 1 Then PrintsmallformBoxs(e)
        PFontName$ = Trim(CompSetup0.PrintFont0)
        PFontSize = 16 : PFontBold = True : PFontItalic = False : PFontUnderline = False : PForeColor = Color.Black
        ' The heading is placed relative to the HEAD0(1) position: 40 units right and 5 units
        ' down.
        PrintText(e, "Remittance Advice", CInt(Val(HEAD0(1).width0)) + 40, CInt(Val(HEAD0(1).height0)) + 5)

        ' Any error from here on shows one message and resets the page count.
        On Error GoTo Tryagain
        Dim x As Integer
        Dim y As Integer
        x = 5
        y = 225
        PFontSize = 12 : PFontName$ = Trim(CompSetup0.PrintFont0) : PFontBold = False : PFontItalic = False
        y = y + 15
        PrintText(e, "To: ", 50 + 15, y)

        ' When the first name is blank, only name0 prints. Otherwise the first name comes first,
        ' followed by two spaces and name0.
        If Trim(custrec0.first0) = "" Then
            PrintText(e, Trim(custrec0.name0), 100, y)
        Else
            PrintText(e, Trim(custrec0.first0) & "  " & Trim(custrec0.name0), 100, y)
        End If
        ' contactnum is used one-based, so contact 1 reads element 0. A contact name line is
        ' printed only when the name is not blank, and it pushes the address down 18.
        If Trim(contactaray0.cLine0(contactnum - 1).contactname0) <> "" Then
            y = y + 18
            PrintText(e, Trim(contactaray0.cLine0(contactnum - 1).contactname0), 100, y)
        End If
        y = y + 18
        Dim addline As String
        ' A zero add2Tag0 selects the main address fields. Any other value selects the D-prefixed
        ' fields.
        If Val(custrec0.add2Tag0) = 0 Then
            PrintText(e, Trim(custrec0.add0), 100, y)
            y = y + 18
            addline = Trim(custrec0.city0)
            ' A city wider than 300 units pushes the postcode onto its own line at x = 350. A
            ' short city keeps the postcode on the same line after two spaces.
            If TextWidth(e, addline) > 300 Then
                PrintText(e, Trim(custrec0.city0), 100, y)
                y = y + 18
                PrintText(e, Trim(custrec0.post0), 350, y)
            Else
                PrintText(e, Trim(custrec0.city0) & "  " & Trim(custrec0.post0), 100, y)
            End If
        Else
            PrintText(e, Trim(custrec0.Dadd0), 100, y)
            y = y + 18
            addline = Trim(custrec0.Dcity0)
            If TextWidth(e, addline) > 300 Then
                PrintText(e, Trim(custrec0.Dcity0), 100, y)
                y = y + 18
                addline = Trim(custrec0.Dpost0)
                PrintText(e, addline, 350, y)
            Else
                PrintText(e, Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0), 100, y)
            End If
        End If

        ' y is reset to 337 however many address lines were printed, so the phone row always sits
        ' at the same height.
        y = 337

        x = 25
        PFontSize = 10
        ' Each non-blank number moves x right by 150, so the numbers that are present pack to the
        ' left.
        If Trim(contactaray0.cLine0(contactnum - 1).cph0) <> "" Then
            PrintText(e, "Ph " & Trim(contactaray0.cLine0(contactnum - 1).cph0), x + 6, y)
            x = x + 150
        End If
        If Trim(contactaray0.cLine0(contactnum - 1).cfax0) <> "" Then
            PrintText(e, "Fax " & Trim(contactaray0.cLine0(contactnum - 1).cfax0), x, y)
            x = x + 150
        End If
        If Trim(contactaray0.cLine0(contactnum - 1).cMOB0) <> "" Then
            PrintText(e, "Mob " & Trim(contactaray0.cLine0(contactnum - 1).cMOB0), x, y)
        End If



        PFontSize = 11
        PrintText(e, "Page Number", 500, 204)
        PrintText(e, Str(pageNum), 655, 204)
        PrintText(e, "Remittance No.", 500, 229)
        PrintText(e, remitNum, 645, 229)
        PrintText(e, "Remittance Date", 500, 254)
        PrintText(e, inputform.daybox.Text.Trim & "-" & inputform.MonthBox.Text.Trim & "-" & inputform.YearBox.Text.Trim, 645, 254)
        PrintText(e, "Cheque / Payment", 500, 279)
        PrintText(e, chequetype, 645, 279)
        PrintText(e, "Account Number", 500, 304)
        PrintText(e, Trim(custrec0.credact0), 645, 304)
        PrintText(e, "ABN / Tax Number", 500, 329)
        PrintText(e, Trim(custrec0.taxnum0), 645, 329)
        PFontSize = 10

        PrintText(e, "Date", 30, 360)
        PrintText(e, "Description", 210, 360)
        PrintText(e, "Invoice", 480, 360)
        PrintText(e, "Order", 565, 360)

        PrintText(e, "Amount", 695, 360)

        PFontSize = 10

        y = 385
        ' A J of 0 means a fresh remittance. Table rows start at index 2 because paynum(1) is kept
        ' for the final row printed after the loop.
        If J = 0 Then J = 2
        While J <= payendi
            On Error GoTo Tryagain
            ' The date prints as day-month-year using characters 3 and 4 of year0, so a four-digit
            ' year keeps its last two digits.
            Rub = Trim(rec0(paynum(J)).day0) & "-" & Trim(rec0(paynum(J)).mon0) & "-" & Mid(rec0(paynum(J)).year0, 3, 2)
            PrintText(e, Rub, 17, y)
            ' The description replaces the name only when all three hold: the row name matches
            ' "name first" ignoring case, the description is not blank, and PrintDescription0 is
            ' "1".
            If UCase(Trim(rec0(paynum(J)).nam0)) = UCase(Trim(Trim(custrec0.name0) & " " & Trim(custrec0.first0))) And Trim(rec0(paynum(J)).dis0) <> "" And CompSetup0.PrintDescription0 = "1" Then : PrintText(e, rec0(paynum(J)).dis0, 83, y)
            Else : PrintText(e, rec0(paynum(J)).nam0, 83, y) : End If
            PrintText(e, rec0(paynum(J)).inv0, 465, y)
            PrintText(e, rec0(paynum(J)).order0, 555, y)
            PrintText(e, Format(rec0(paynum(J)).RecTot0, "currency"), 768, y, False)

            ' Rows step 15 from y = 385. After the 20th row y reaches 685, which exceeds 675 and
            ' triggers a page break.
            y = y + 15

            J = J + 1

            ' J has already advanced, so the next call starts on the following row. The page
            ' number is raised before the jump.
            If y > 675 Then pageNum = pageNum + 1 : GoTo MoveP
        End While

        ' This block runs only when the loop finished rather than breaking. With partpay set, two
        ' rows are needed, so past y = 660 the final row moves to the next page.
        If J = payendi + 1 Then
            If y > 660 And partpay = 1 Then : pageNum = pageNum + 1 : GoTo MoveP
            End If
            Rub = Trim(rec0(paynum(1)).day0) & "-" & Trim(rec0(paynum(1)).mon0) & "-" & Mid(rec0(paynum(1)).year0, 3, 2)

            PrintText(e, Rub, 17, y)
            If UCase(Trim(rec0(paynum(1)).nam0)) = UCase(Trim(Trim(custrec0.name0) & " " & Trim(custrec0.first0))) And Trim(rec0(paynum(1)).dis0) <> "" And CompSetup0.PrintDescription0 = "1" Then : PrintText(e, rec0(paynum(1)).dis0, 83, y)
            Else : PrintText(e, rec0(paynum(1)).nam0, 83, y) : End If

            PrintText(e, rec0(paynum(1)).inv0, 465, y)
            PrintText(e, rec0(paynum(1)).order0, 555, y)

            PrintText(e, Format(rec0(paynum(1)).RecTot0, "currency"), 768, y, False)
            y = y + 15
            ' A part payment adds a second row for paynum(1). It shows CHECK0.RecTot0 in the text
            ' and a zero amount.
            If partpay = 1 Then

                Rub = Trim(rec0(paynum(1)).day0) & "-" & Trim(rec0(paynum(1)).mon0) & "-" & Mid(rec0(paynum(1)).year0, 3, 2)
                PrintText(e, Rub, 17, y)
                PrintText(e, "Amount Adjusted or Withheld from payment. " & Format(CHECK0.RecTot0, "currency"), 83, y)

                PrintText(e, rec0(paynum(1)).inv0, 465, y)
                PrintText(e, rec0(paynum(1)).order0, 555, y)

                PrintText(e, Format("0", "currency"), 768, y, False)
            End If
        End If

        PFontSize = 12
        y = 720
        PrintText(e, "Ex-Tax Total", 480, y)
        ' Ex-tax equals amount minus tax. For example, 110 and 10 give 100.
        PrintText(e, Format((Val(inputform.amtbox.Text) - Val(inputform.taxbox.Text)), "currency"), 768, y, False)
        y = y + 30
        PrintText(e, "Tax Total", 480, y)
        PrintText(e, Format(Val(inputform.taxbox.Text), "currency"), 768, y, False)

        y = y + 39
        PrintText(e, "Remittance Total", 480, y)
        PrintText(e, Format(Val(inputform.amtbox.Text), "currency"), 768, y, False)


        ' y goes back to 713 so payment details print on the left at the same height as the
        ' totals.
        y = 713
        PFontSize = 10
        ' The direct deposit line needs all three: type DDEPOSIT, a BSBnum value above 1, and
        ' AbaChk equal to 1.
        If chequetype = "DDEPOSIT" And Val(BSBnum) > 1 And AbaChk = 1 Then
            PrintText(e, "Direct Deposit", 30, y)
            PrintText(e, "To BSB = ", 240, y)
            PrintText(e, BSBnum, 315, y)
        End If
        PFontSize = 10
        ' Card details need type CARD, an account number whose numeric value exceeds 100, and
        ' cardChk equal to 1.
        If Trim(chequetype) = "CARD" And Val(bank0(banknum).bankactnum0) > 100 And cardChk = 1 Then
            PrintText(e, "Card No.  ", 55, y - 7)
            PrintText(e, Trim(bank0(banknum).bankactnum0), 25, y + 6)


            PrintText(e, "Exp. " & bank0(banknum).Expiry0, 190, y)

            PrintText(e, bank0(banknum).cardname0, 320, y)
        End If
        y = y + 30

        TextLongprint(e, CompSetup0.crednote10, 410, 30, y, 2, 16, 0)
        y = y + 18
        TextLongprint(e, CompSetup0.crednote20, 410, 30, y, 2, 16, 0)
        ' A finished remittance resets pageNum to 0. The MoveP path keeps it so the next page
        ' continues the count.
        pageNum = 0
        Exit Sub
MoveP:
        ' This path prints the carry-forward footer and returns without totals. The totals come on
        ' the page where the table ends.
        PrintText(e, "TOTAL ON NEXT PAGE", 470, 790)
        Exit Sub
Tryagain:
        MsgBox("An Error was made Printing")
        ' The error path shows one message and zeroes the page count.
        pageNum = 0
    End Sub
    Private Sub PrintlongformBoxs(ByVal e)
        ' Setting Blueboxcred0 to 1 draws the frame in royal blue. The colour goes back to black
        ' at the end, so later text prints black.
        If Val(CompSetup0.Blueboxcred0) = 1 Then PForeColor = Color.RoyalBlue
        PDrawWidth = 0.8

        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5) 'co names

        PrintRectangle(e, 15, 225, 455, 100, 0, 5) 'address

        PrintRectangle(e, 485, 200, 285, 150, 0, 0) 'tax
        PDrawWidth = 0.4
        ' Five rules 25 apart split the 200–350 box into six rows. The vertical rule at 630
        ' separates labels from values, matching the text positions in PrintsmallformData.
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)
        PDrawWidth = 0.8

        ' The body box runs from 367 to 1000. The column rules below run from 380 to 1000 at x =
        ' 75, 460, 550, 630 and 675.
        PrintRectangle(e, 15, 367, 755, 633, 0, 0) 'whole form

        PDrawWidth = 0.4
        PrintLine(e, 75, 380, 75, 1000)
        PrintLine(e, 460, 380, 460, 1000)

        PrintLine(e, 550, 380, 550, 1000)
        PrintLine(e, 630, 380, 630, 1000)
        PrintLine(e, 675, 380, 675, 1000)
        PDrawWidth = 0.8

        ' The footer box spans 1000 to 1110. Its left half is split at 1040, and the upper part
        ' has three cells.
        PrintRectangle(e, 15, 1000, 755, 110, 0, 0)

        PrintLine(e, 460, 1000, 460, 1110)
        PDrawWidth = 0.4
        PrintLine(e, 15, 1040, 460, 1040)
        PrintLine(e, 163, 1000, 163, 1040)
        PrintLine(e, 311, 1000, 311, 1040)
        PrintLine(e, 460, 1085, 770, 1085)
        PrintLine(e, 630, 1000, 630, 1110)

        PDrawWidth = 0.8
        PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        PDrawWidth = 0.5

        PFontSize = 5
        PrintText(e, "Software Copyright www.vendor.example", 15, 1110)
        PFontSize = 10
        PrintText(e, ">", -4, 370)
        PrintText(e, ">", -4, 780)
        ' The font name is restored for text printed after the frame.
        PFontName$ = Trim(CompSetup0.PrintFont0)
        PForeColor = Color.Black

    End Sub

End Class
