' Draws a creditor remittance advice onto a print target passed as an untyped object, using shared
' helpers that read the form-level PFont*, PForeColor and PDrawWidth fields as the current pen and
' font. PrintSTDformData fills one page: optional letterhead and boxes, the payee address and
' contact numbers, the header block, the payment rows reached through paynum, then totals and bank
' or card details. Row progress lives in the shared J and pageNum, so a page that overflows
' returns early with J pointing at the next unprinted row, and a later call resumes from there.
' PrintcutformBoxs draws a separate ruled layout with an upper list area and a lower box pair
' below a dotted line.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub PrintSTDformData(ByVal e As Object)
        Dim rhday As Integer, rhday1, rhmonth, rhyear As Integer

        rhday = Val(inputform.daybox.Text) ' set up date to print
        rhmonth = Val(inputform.MonthBox.Text)
        rhyear = Val(inputform.YearBox.Text)
        ' Setting exportboxs to 1 forces the letterhead and form boxes whatever the company
        ' settings say.
        If Val(CompSetup0.printLheadcred0) = 1 Or exportboxs = 1 Then
            PrintLetterhead(e)
        End If

        If Val(CompSetup0.printboxcred0) = 1 Or exportboxs = 1 Then
            PrintSTDformBoxs(e)
        End If


        PFontName = Trim(CompSetup0.PrintFont0)
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        ' The title is offset 40 across and 5 down from the first HEAD0 entry's width and height
        ' values, so it tracks the header box drawn from the same values.
        PrintText(e, "Remittance Advice", CInt(Val(HEAD0(1).width0)) + 40, CInt(Val(HEAD0(1).height0)) + 5)
        ' From here any runtime error jumps to L1, which shows a message and resets pageNum to 0
        ' without printing the rest of the page.
        On Error GoTo L1

        Dim i, z As Integer
        Dim Rubb As String

        ' i and z are the x and y print positions; z is bumped by 15 before use, so "To:" lands at
        ' 240.
        i = 5
        z = 225

        PFontSize = 12
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontBold = False
        PFontItalic = False
        z = z + 15
        PrintText(e, "To: ", 65, z)
        If Trim(custrec0.First0) = "" Then
            PrintText(e, Trim(custrec0.Name0), 100, z)
        Else
            PrintText(e, Trim(custrec0.First0) & "  " & Trim(custrec0.Name0), 100, z)
        End If
        ' contactnum is used as 1-based; a value of 0 indexes -1 and, under the error handler,
        ' ends at L1.
        If Trim(contactaray0.cline0(contactnum - 1).contactName0) <> "" Then
            z = z + 18
            PrintText(e, Trim(contactaray0.cline0(contactnum - 1).contactName0), 100, z)
        End If
        z = z + 18
        ' A zero add2Tag0 prints the main address; any other value prints the D-prefixed alternate
        ' address fields.
        If Val(custrec0.add2Tag0) = 0 Then
            PrintText(e, Trim(custrec0.Add0), 100, z)
            z = z + 18

            ' A city wider than 300 units pushes the postcode to the next line at x 350; otherwise
            ' it follows the city after two spaces.
            If TextWidth(e, Trim(custrec0.City0)) > 300 Then
                PrintText(e, Trim(custrec0.City0), 100, z)
                z = z + 18
                PrintText(e, Trim(custrec0.Post0), 350, z)
            Else
                PrintText(e, Trim(custrec0.City0) & "  " & Trim(custrec0.Post0), 100, z)
            End If

        Else

            PrintText(e, Trim(custrec0.Dadd0), 100, z)
            z = z + 18

            If TextWidth(e, Trim(custrec0.Dcity0)) > 300 Then
                PrintText(e, Trim(custrec0.Dcity0), 100, z)
                z = z + 18
                PrintText(e, Trim(custrec0.Dpost0), 350, z)

            Else
                PrintText(e, Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0), 100, z)
            End If
        End If

        ' Contact numbers share row 337, and i moves 150 after each one printed, so the ones
        ' present pack to the left: with no phone, the fax prints at x 25.
        z = 337
        i = 25
        PFontSize = 10
        If Trim(contactaray0.cline0(contactnum - 1).cph0) <> "" Then
            Rubb = "Ph " & Trim(contactaray0.cline0(contactnum - 1).cph0)
            PrintText(e, Rubb, i + 6, z)
            i = i + 150
        End If
        If Trim(Trim(contactaray0.cline0(contactnum - 1).cfax0)) <> "" Then
            Rubb = "Fax " & Trim(contactaray0.cline0(contactnum - 1).cfax0)
            PrintText(e, Rubb, i, z)
            i = i + 150
        End If
        If Trim(contactaray0.cline0(contactnum - 1).cMOB0) <> "" Then
            Rubb = "Mob " & Trim(contactaray0.cline0(contactnum - 1).cMOB0)
            PrintText(e, Rubb, i, z)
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
        PrintText(e, Trim(custrec0.Credact0), 645, 304)
        PrintText(e, "ABN / Tax Number", 500, 329)
        PrintText(e, Trim(custrec0.taxnum0), 645, 329)
        PFontSize = 10

        PrintText(e, "Date", 30, 360)
        PrintText(e, "Description", 210, 360)
        PrintText(e, "Invoice", 480, 360)
        PrintText(e, "Order", 565, 360)
        PrintText(e, "Amount", 695, 360)

        PFontSize = 10
        z = 385

        ' J is the next paynum index to print; 0 means a fresh start at 2, because paynum(1) is
        ' kept for the cheque row printed after the list.
        If J = 0 Then
            J = 2
        End If
        Do Until J > payendi
            On Error GoTo L1

            ' The year shows only characters 3 and 4 of year0, the last two digits of a
            ' four-character year.
            Rub = Trim(rec0(paynum(J)).day0) + "-" + Trim(rec0(paynum(J)).mon0) + "-" + Mid(rec0(paynum(J)).year0, 3, 2)
            PrintText(e, Rub, 17, z)
            ' The description replaces the name only when the row's name equals the creditor's
            ' "Name First" ignoring case, the description is non-empty and PrintDescription0 is
            ' "1".
            If UCase(Trim(rec0(paynum(J)).nam0)) = UCase(Trim(Trim(custrec0.Name0) + " " + Trim(custrec0.First0))) And Trim(rec0(paynum(J)).dis0) <> "" And CompSetup0.PrintDescription0 = "1" Then
                PrintText(e, rec0(paynum(J)).dis0, 83, z)
            Else
                PrintText(e, rec0(paynum(J)).nam0, 83, z)
            End If
            PrintText(e, rec0(paynum(J)).inv0, 465, z)
            PrintText(e, rec0(paynum(J)).order0, 555, z)
            PrintText(e, Format(rec0(paynum(J)).RecTot0, "currency"), 768, z, False)
            z = z + 15
            J = J + 1
            ' Rows start at 385 and step 15, so after 30 rows z reaches 835 and the page ends; J
            ' already points at the next row for the following page.
            If z > 830 Then
                pageNum = pageNum + 1
                GoTo nextpage2
            End If
        Loop

        ' Cheque
        If J = payendi + 1 Then
            ' Once every row is out, J stays at payendi + 1, so a resumed call skips the loop and
            ' prints only this cheque section; a part payment needs two lines, so it moves to a
            ' new page when z is past 790.
            If z > 790 And partpay = 1 Then
                pageNum = pageNum + 1
                GoTo nextpage2
            End If
            Rub = Trim(rec0(paynum(1)).day0) + "-" + Trim(rec0(paynum(1)).mon0) + "-" + Mid(rec0(paynum(1)).year0, 3, 2)
            PrintText(e, Rub, 17, z)
            If UCase(Trim(rec0(paynum(1)).nam0)) = UCase(Trim(Trim(custrec0.Name0) + " " + Trim(custrec0.First0))) And Trim(rec0(paynum(1)).dis0) <> "" And CompSetup0.PrintDescription0 = "1" Then
                PrintText(e, rec0(paynum(1)).dis0, 83, z)
            Else
                PrintText(e, rec0(paynum(1)).nam0, 83, z)
            End If
            PrintText(e, rec0(paynum(1)).inv0, 465, z)
            PrintText(e, rec0(paynum(1)).order0, 555, z)
            PrintText(e, Format(rec0(paynum(1)).RecTot0, "currency"), 768, z, False)
            z = z + 15
            ' A part payment adds a line naming the withheld amount from CHECK0, with zero in the
            ' amount column.
            If partpay = 1 Then
                Rub = Trim(rec0(paynum(1)).day0) + "-" + Trim(rec0(paynum(1)).mon0) + "-" + Mid(rec0(paynum(1)).year0, 3, 2)
                PrintText(e, Rub, 17, z)
                PrintText(e, "Amount Adjusted or Withheld from payment. " + Format(CHECK0.RecTot0, "currency"), 83, z)
                PrintText(e, rec0(paynum(1)).inv0, 465, z)
                PrintText(e, rec0(paynum(1)).order0, 555, z)
                PrintText(e, Format("0", "currency"), 768, z, False)
            End If

        End If
        PFontSize = 12
        z = 850
        PrintText(e, "Ex-Tax Total", 480, z)
        ' Values come from the input form through Val, so non-numeric text counts as 0; an amount
        ' of 110 with tax of 10 prints 100 here.
        PrintText(e, Format(Val(inputform.amtbox.Text) - Val(inputform.taxbox.Text), "currency"), 768, z, False)
        z = z + 51
        PrintText(e, "Tax Total", 480, z)
        PrintText(e, Format(Val(inputform.taxbox.Text), "currency"), 768, z, False)
        z = z + 52
        PrintText(e, "Remittance Total", 480, z)
        PrintText(e, Format(Val(inputform.amtbox.Text), "currency"), 768, z, False)
        ' bank
        z = 890
        PFontSize = 10
        ' The BSB line needs chequetype exactly "DDEPOSIT", a BSB whose numeric value exceeds 1
        ' and AbaChk set to 1.
        If chequetype = "DDEPOSIT" And Val(BSBnum) > 1 And AbaChk = 1 Then

            PrintText(e, "Direct Deposit", 30, 867)
            PrintText(e, "To BSB = ", 240, 867)
            PrintText(e, BSBnum, 305, 867)
        End If

        PFontSize = 10
        ' Card details need a card number whose numeric value exceeds 10 and cardChk set to 1.
        If Trim(chequetype) = "CARD" And Val(bank0(banknum).bankactnum0) > 10 And cardChk = 1 Then
            PrintText(e, "Card No.  ", 55, 860)
            PrintText(e, Trim(bank0(banknum).bankactnum0), 25, 877)
            PrintText(e, "Exp. " & bank0(banknum).Expiry0, 190, 867)
            PrintText(e, bank0(banknum).Cardname0, 320, 867)
        End If

        ' The two note texts print at y 900 and 930, below the bank details row.
        TextLongprint(e, CompSetup0.crednote10, 410, 30, z + 10, 2, 16, 0)
        z = z + 40
        TextLongprint(e, CompSetup0.crednote20, 410, 30, z, 2, 16, 0)
        ' Resetting pageNum marks the advice as finished, so the next one numbers from the start.
        pageNum = 0
        Exit Sub
nextpage2:
        ' Overflow pages carry this marker in place of the totals, and skip the totals, bank
        ' details and notes entirely.
        PrintText(e, "TOTAL ON NEXT PAGE", 470, 880)
        Exit Sub

L1:     MsgBox("An Error was made Printing")
        pageNum = 0
        Exit Sub

    End Sub
    

    Private Sub PrintcutformBoxs(ByVal e As Object)
        ' Blue applies only when the setting is 1; the colour is returned to black at the end
        ' either way.
        If Val(CompSetup0.Blueboxcred0) = 1 Then PForeColor = Color.RoyalBlue
        PDrawWidth = 0.8
        ' The header box uses the same HEAD0(1) position that PrintSTDformData offsets its title
        ' from.
        PrintRectangle(e, CInt(Val(HEAD0(1).width0)), CInt(Val(HEAD0(1).height0)), 255, 34, 0, 5) ' Header Small
        PrintRectangle(e, 15, 225, 455, 100, 0, 5) ' Invoice no
        PrintRectangle(e, 485, 200, 285, 150, 0, 0) ' Remittance Advice Top
        PDrawWidth = 0.4
        ' Five rules 25 apart split the 150-high box into six rows, and the vertical at 630
        ' separates labels from values.
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)
        PDrawWidth = 0.8
        PrintRectangle(e, 15, 367, 755, 353, 0, 0) ' main invoice list
        PDrawWidth = 0.4
        ' These verticals split the item list into columns, stopping at the list's bottom edge of
        ' 720.
        PrintLine(e, 75, 380, 75, 720)
        PrintLine(e, 460, 380, 460, 720)
        PrintLine(e, 550, 380, 550, 720)
        PrintLine(e, 630, 380, 630, 720)
        PrintLine(e, 675, 380, 675, 720)
        PDrawWidth = 0.8
        PrintRectangle(e, 460, 720, 310, 40, 0, 0) ' Ex - tax total
        PrintLine(e, 630, 720, 630, 760)
        PDrawWidth = 0.8
        PrintRectangle(e, 20, 357, 742, 21, 0, 4) ' invoice headings
        PDrawWidth = 0.4
        ' A dotted rule across the full width at 765 separates the list and totals area from the
        ' boxes below.
        PrintdotLine(e, 5, 765, 800, 765)
        PDrawWidth = 0.8
        PrintRectangle(e, 15, 770, 430, 110, 0, 5) ' remitance bank banking info
        PDrawWidth = 0.4
        PrintLine(e, 15, 810, 445, 810)
        PrintLine(e, 158, 770, 158, 810)
        PrintLine(e, 301, 770, 301, 810)
        PDrawWidth = 0.8
        PrintRectangle(e, 460, 770, 310, 110, 0, 0) ' Remittance total
        PDrawWidth = 0.4
        PrintLine(e, 460, 855, 770, 855)
        PrintLine(e, 630, 770, 630, 880)

        PDrawWidth = 0.8
        PrintRectangle(e, 15, 995, 430, 90, 0, 5) ' remitance bank banking info
        PrintRectangle(e, 460, 995, 310, 90, 0, 0) ' REMIT INFO

        PDrawWidth = 0.5
        PFontSize = 5
        PrintText(e, "Software Copyright www.garronex.example", 0, 1095)
        ' An error during the font switch jumps to L0, which restores the print font, still draws
        ' the ">" marker and resets the colour to black.
        On Error GoTo L0
        PFontSize = 10
        PFontName = "Wingdings"
        PrintText(e, "#", -4, 753)
        PFontName = Trim(CompSetup0.PrintFont0)
        PrintText(e, ">", -4, 370)
        PForeColor = Color.Black
        Exit Sub
L0:     PFontName = Trim(CompSetup0.PrintFont0) ' Change back jic
        PrintText(e, ">", -4, 370)
        PForeColor = Color.Black
    End Sub

End Class
