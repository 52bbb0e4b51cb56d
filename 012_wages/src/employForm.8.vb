' Draws one payee payment summary page onto the print target passed as e: first the blank form
' with its headings, rules, boxes and date slashes across three sections, then fills it from
' employrec0, the pay-period dates, the group totals and AllSetup0. Every drawing call goes
' through the shared PrintText, PrintRectangle and PrintLine helpers, which take their style from
' the form-level PFont*, PDrawWidth and colour properties set just before each call. Printinfill
' and its per-character variants reset the font to bold, non-italic 10 point, so text drawn after
' them keeps that style unless it is set again. AmountBoxs and totalAmountBoxs draw empty currency
' box groups at a given origin. When drawing ends, printGroupTotals sets pageNum from reduntot and
' gives focus back to the employee list.
Option Strict Off
Option Explicit On
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    'print group totals on A4 form
    Sub printGroupTotals(ByVal e As Object)
        ' x and y are the working left and top drawing positions; several blocks reset them to
        ' absolute values rather than stepping, so blocks can be moved independently.
        Dim x As Integer
        Dim y As Integer
        ' Holds the currency symbol plus a space, which is put before every money amount.
        Dim zerobalance As String

        PFontSize = 14
        PFontBold = True
        PFontItalic = False

        x = 40
        y = 50
        A = "PAYG payment Summary - individual non-business"
        ' The title is placed at a fixed left of 140 rather than at x.
        PrintText(e, A, 140, y, True)
        x = 40
        y = 80
        PFontSize = 9
        A = "NOTE: This is a Employee copy. DO NOT SEND TO THE TAX OFFICE!  Please check total on your ATO My gov. account."
        PrintText(e, A, x - 20, y, True)
        y = 130
        PFontName = "Arial"
        PFontSize = 10
        PFontBold = True
        A = "Payment summary for year ending 30 June "
        PrintText(e, A, x, y, True)
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.White

        ' This box follows the year label and is filled later by groupyear, drawn at 347,130
        ' inside it.
        Call PrintRectangle(e, 337, y - 3, 70, 20, 0, 0)
        y = 155
        ' Full-width rules at 765 separate the sections; the next one sits at 347.
        PrintLine(e, 0, y, 765, y)

        y = 160
        PFontSize = 10
        PrintText(e, "Section A: Payee details", x, y, True)

        y = 175
        PFontSize = 7
        PFontBold = False
        PFontItalic = True
        ' Each payee field uses the same layout: a 7 point italic label at y+1, a box 13 below,
        ' and a fill-in at about y+17. For example the surname uses y=175, so its box top is 188
        ' and the name is printed at 192.
        PrintText(e, "Payee's surname of Family name", x, y + 1, True)
        PrintRectangle(e, x, y + 13, 500, 20, 0, 0)


        y = 208
        PFontSize = 7
        PFontBold = False
        PFontItalic = True
        PrintText(e, "Payee's given name's", x, y + 1, True)
        PrintRectangle(e, x, y + 13, 240, 20, 0, 0)
        PrintRectangle(e, x + 255, y + 13, 245, 20, 0, 0)

        y = 241
        PFontSize = 7
        PFontBold = False
        PFontItalic = True
        PrintText(e, "Payee's residential address", x, y + 1, True)
        PrintRectangle(e, x, y + 13, 680, 20, 0, 0)

        y = 274
        PFontSize = 7
        PFontBold = False
        PFontItalic = True
        PrintText(e, "Suburb/Town/locaity", x, y + 1, True)
        PrintText(e, "State/territory", x + 500, y + 1, True)
        PrintText(e, "Postcode", x + 610, y + 1, True)

        PrintRectangle(e, x, y + 13, 460, 20, 0, 0)
        PrintRectangle(e, x + 500, y + 13, 60, 20, 0, 0)
        PrintRectangle(e, x + 600, y + 13, 80, 20, 0, 0)

        y = 307
        x = 40
        PFontSize = 7
        PFontBold = False
        PFontItalic = True
        PrintText(e, "Date of birth (If known)", x, y + 17, True)

        ' Date pattern: a 35-wide Day box at x, a slash from (x+40,y+32) to (x+49,y+14), a Month
        ' box at x+55, a second slash, and a 70-wide Year box at x+110. The same block repeats for
        ' the period start (x=300), the period end (x=500) and the signature date (x=500, y=1020).
        y = 307
        x = 150
        PrintText(e, "Day", x + 7, y + 1, True)
        PrintRectangle(e, x, y + 13, 35, 20, 0, 0)
        PrintLine(e, x + 40, y + 32, x + 49, y + 14)

        PrintText(e, "Month", x + 60, y + 1, True)
        PrintRectangle(e, x + 55, y + 13, 35, 20, 0, 0)
        PrintLine(e, x + 95, y + 32, x + 104, y + 14)


        PrintText(e, "Year", x + 130, y + 1, True)
        PrintRectangle(e, x + 110, y + 13, 70, 20, 0, 0)


        PrintLine(e, 0, 347, 765, 347)
        x = 40
        y = 350
        PFontSize = 10
        PFontBold = True
        PFontItalic = False
        PrintText(e, "Section B: Payment details", x, y, True)


        y = 350
        x = 40
        PFontSize = 8

        PrintText(e, "Period during which payments were made", x, y + 17, True)

        PFontSize = 7
        PFontBold = False
        PFontItalic = True
        x = 300
        y = 350
        PrintText(e, "Day", x + 7, y + 1, True)
        PrintRectangle(e, x, y + 13, 35, 20, 0, 0)
        PrintLine(e, x + 40, y + 32, x + 49, y + 14)

        PrintText(e, "Month", x + 60, y + 1, True)
        PrintRectangle(e, x + 55, y + 13, 35, 20, 0, 0)
        PrintLine(e, x + 95, y + 32, x + 104, y + 14)


        PrintText(e, "Year", x + 130, y + 1, True)
        PrintRectangle(e, x + 110, y + 13, 70, 20, 0, 0)

        x = 485
        y = 350
        PFontSize = 8
        PFontBold = True
        PFontItalic = False
        PrintText(e, "to", x, y + 17, True)
        PFontSize = 7
        PFontBold = False
        PFontItalic = True

        x = 500
        y = 350
        PrintText(e, "Day", x + 7, y + 1, True)
        PrintRectangle(e, x, y + 13, 35, 20, 0, 0)
        PrintLine(e, x + 40, y + 32, x + 49, y + 14)

        PrintText(e, "Month", x + 60, y + 1, True)
        PrintRectangle(e, x + 55, y + 13, 35, 20, 0, 0)
        PrintLine(e, x + 95, y + 32, x + 104, y + 14)


        PrintText(e, "Year", x + 130, y + 1, True)
        PrintRectangle(e, x + 110, y + 13, 70, 20, 0, 0)

        x = 40
        y = 395
        ' The two outer frames in this row pass 3 as the last argument, where the field boxes pass
        ' 0.
        PrintRectangle(e, x, y, 335, 30, 0, 3)
        y = 405
        PFontSize = 8
        PFontBold = True
        PFontItalic = False
        PrintText(e, " Payee's Tax File Number", x, y, True)
        x = 195
        y = 400
        PFontSize = 12
        PFontBold = True
        PFontItalic = False
        ' Three 50-wide tax file number boxes at 195, 255 and 315 with dashes between them; the
        ' digits are filled at 205, 265 and 325.
        PrintRectangle(e, x, y, 50, 20, 0, 0)
        PrintText(e, "-", x + 60, y + 2, False)
        PrintRectangle(e, x + 60, y, 50, 20, 0, 0)
        PrintText(e, "-", x + 120, y + 2, False)
        PrintRectangle(e, x + 120, y, 50, 20, 0, 0)

        x = 390
        y = 395
        PrintRectangle(e, x, y, 335, 30, 0, 3)
        y = 405
        PFontSize = 9
        PFontBold = True
        PFontItalic = False
        PrintText(e, " TOTAL TAX WITHHELD", x, y, True)
        ' Section C starts at 890, which leaves 425 to 890 free for the totals and the adjustment
        ' lines drawn further down.
        PrintLine(e, 0, 890, 765, 890)

        x = 40
        y = 895
        PFontSize = 10
        PFontBold = True
        PFontItalic = False
        PrintText(e, "Section C: Payer details", x, y, True)

        PFontSize = 8
        x = 370
        PFontBold = True
        PrintText(e, "Payer's (ABN) Number or (WPN) Number", x, y, True)

        x = 370
        y = 910
        PFontSize = 12
        PFontBold = True
        PFontItalic = False
        ' Four ABN boxes, the first 35 wide; they are filled later at 400, 460, 520 and 580 with
        ' 2, 3, 3 and 3 characters.
        PrintRectangle(e, x, y, 35, 20, 0, 0)
        PrintText(e, "-", x + 45, y + 2, False)
        PrintRectangle(e, x + 45, y, 50, 20, 0, 0)
        PrintText(e, "-", x + 105, y + 2, False)
        PrintRectangle(e, x + 105, y, 50, 20, 0, 0)
        PrintText(e, "-", x + 165, y + 2, False)
        PrintRectangle(e, x + 165, y, 50, 20, 0, 0)
        PFontSize = 8
        PFontBold = False
        PrintText(e, "Branch", x + 280, y - 1, False)
        PrintText(e, "Number", x + 280, y + 9, False)
        PrintRectangle(e, x + 280, y, 50, 20, 0, 0)

        x = 40
        y = 950
        PFontSize = 8
        PFontBold = False
        PrintText(e, "Payer's Name (Same Name as activity statement)", x, y - 15, True)
        PrintRectangle(e, x, y, 680, 20, 0, 0)
        ' A second box under the payer name gives room for a second line from TextLongprint.
        PrintRectangle(e, x, y + 30, 680, 20, 0, 0)
        x = 40
        y = 1015
        PFontSize = 8
        PFontBold = False
        PrintText(e, "Signature of", x, y + 5, True)
        PrintText(e, "Authorised", x, y + 16, True)
        PrintText(e, "Person", x, y + 27, True)

        PrintRectangle(e, x + 70, y, 360, 45, 0, 0)

        PFontSize = 7
        PFontBold = False
        PFontItalic = True
        x = 500
        y = 1020
        PrintText(e, "Day", x + 7, y + 1, True)
        PrintRectangle(e, x, y + 13, 35, 20, 0, 0)
        PrintLine(e, x + 40, y + 32, x + 49, y + 14)

        PrintText(e, "Month", x + 60, y + 1, True)
        PrintRectangle(e, x + 55, y + 13, 35, 20, 0, 0)
        PrintLine(e, x + 95, y + 32, x + 104, y + 14)


        PrintText(e, "Year", x + 130, y + 1, True)
        PrintRectangle(e, x + 110, y + 13, 70, 20, 0, 0)
        'fill in form

        Printinfill(e, groupyear, 347, 130, True)
        ' The fill-in positions sit about 4 to 17 points inside the boxes drawn above.
        Printinfill(e, employrec0.name0, 50, 192)
        Printinfill(e, employrec0.first0, 50, 225)
        Printinfill(e, employrec0.middle0, 305, 225)
        Printinfill(e, employrec0.add0, 50, 258)
        Printinfill(e, employrec0.city0, 50, 290)
        Printinfill(e, employrec0.State0, 550, 290)
        Printinfill(e, employrec0.post0, 650, 290)
        ' Splits datebirth0 by position 1-2, 4-2 and 7-4, so it expects two-digit day and month
        ' and a four-digit year with single separator characters, as in 05/11/1980 giving 05, 11
        ' and 1980.
        Printinfill(e, Mid(employrec0.datebirth0, 1, 2), 155, 323)
        Printinfill(e, Mid(employrec0.datebirth0, 4, 2), 210, 323)
        Printinfill(e, Mid(employrec0.datebirth0, 7, 4), 270, 323)
        ' CDate parses paydatestart under the current culture, and the "00" format pads the parts,
        ' so day 3 prints as 03.
        Printinfill(e, Format(CDate(paydatestart).Day, "00"), 307, 366)
        Printinfill(e, Format(CDate(paydatestart).Month, "00"), 362, 366)
        Printinfill(e, Format(CDate(paydatestart).Year, "0000"), 420, 366)

        Printinfill(e, Format(CDate(paydateEnd).Day, "00"), 507, 366)
        Printinfill(e, Format(CDate(paydateEnd).Month, "00"), 562, 366)
        Printinfill(e, Format(CDate(paydateEnd).Year, "0000"), 620, 366)
        ' The tax file number is trimmed and padded with nine spaces so each Mid call has
        ' characters to take. For 12345678 the pieces are 123, 456 and "78 ", and Printinfill
        ' trims the last one.
        Printinfill(e, Mid(Trim(employrec0.taxfileno0) & "         ", 1, 3), 205, 403)
        Printinfill(e, Mid(Trim(employrec0.taxfileno0) & "         ", 4, 3), 265, 403)
        Printinfill(e, Mid(Trim(employrec0.taxfileno0) & "         ", 7, 3), 325, 403)
        ' Int floors the tax total, so 1234.56 prints as 1234 with no cents.
        A = Int(Gtaxtot).ToString
        ' Formats zero as currency in the current culture and keeps only its first character. For
        ' "$0.00" this gives "$ ".
        zerobalance = Mid(Format(0, "c"), 1, 1) & " "
        Printinfill(e, zerobalance & A, 695, 403, False)
        PFontBold = True
        PFontItalic = False
        PFontSize = 9
        ' y becomes 425, so the frame spans 438 to 493 and encloses three rows in each of two
        ' columns.
        y = 410
        y = y + 15
        Call PrintRectangle(e, 10, y + 13, 715, 55, 0, 3)
        ' The left column rows sit at y 443, 458 and 473, each printed 3 lower.
        y = y + 18
        PrintText(e, ": TOTAL SUPER CON ", 15, y + 3, True)
        PFontSize = 10
        PrintText(e, zerobalance & Format(Gsupercon, "0"), 340, y + 3, False)

        y = y + 15
        PFontSize = 9
        PrintText(e, ": FRINGE BENEFIT TAX (Grossed up) ", 15, y + 3, True)
        PFontSize = 10
        PrintText(e, zerobalance & Format(fbtreportabletot, "0"), 340, y + 3, False)
        y = y + 15
        PFontSize = 9
        PrintText(e, ": TOTAL HOLIDAY LOADING ", 15, y + 3, True)
        PFontSize = 10
        PrintText(e, zerobalance & Format(Gloading, "0"), 340, y + 3, False)


        ' Steps back 30 from 473 to 443 so the right column lines up with the left column rows.
        y = y - 30
        PFontSize = 9
        PrintText(e, ": TOTAL STP GROSS ", 365, y + 3, True)
        PFontSize = 10
        PrintText(e, zerobalance & Format(GGross, "0"), 695, y + 3, False)

        y = y + 15
        PFontSize = 9
        PrintText(e, ": TOTAL BASE WAGE ", 365, y + 3, True)
        PFontSize = 10
        PrintText(e, zerobalance & Format(gbase, "0"), 695, y + 3, False)


        y = y + 15
        PFontSize = 9
        PrintText(e, ": TOTAL TAXABLE INCOME ", 365, y + 3, True)
        PFontSize = 10
        PrintText(e, zerobalance & Format(GtaxableIncTot, "0"), 695, y + 3, False)

        ' From 473 the heading lands at 506 and the first adjustment row at 526.
        y = y + 33

        PrintText(e, "ADJUSTMENT TO BASE WAGE", 250, y, True)
        y = y + 20
        ' The outer loop orders output by the numeric value of tuple0 from 0 to 9, so entries
        ' print grouped, and by index 1 to 20 within a group. Only positive amounts print, each on
        ' a new row 15 lower. Val turns non-numeric text into 0, so such entries fall into group
        ' 0.
        For H = 0 To 9
            For I = 1 To 20
                If Val(STP20(I).tuple0) = H And Val(STP20(I).amount0) > 0 Then
                    PFontBold = True
                    PFontItalic = False
                    PFontSize = 9
                    ' IndexOf is zero-based, so Mid(...,1,J) keeps exactly the text before the
                    ' colon and J+2 starts just past it. For "Overtime:Sat", J=8, giving
                    ' "Overtime" at x 20 and "Sat" at x 350. The Space(100) padding keeps the
                    ' start position inside the string.
                    J = STP20(I).Descript0.IndexOf(":")
                    PrintText(e, Trim(Mid(STP20(I).Descript0, 1, J)), 20, y, True)
                    PrintText(e, Trim(Mid(STP20(I).Descript0 & Space(100), J + 2, 100)), 350, y, True)
                    PFontBold = True
                    PFontItalic = True
                    PFontSize = 10
                    PrintText(e, zerobalance & Format(Val(STP20(I).amount0), "0"), 695, y, False)
                    y = y + 15
                End If
            Next
        Next

        ' The payer reference is reduced by cleannumber, left-padded to 11 characters and cut
        ' 2-3-3-3 into the four ABN boxes, so a short reference leaves the leading boxes blank.
        A = Trim(cleannumber(AllSetup0.TaxPayRef0)).PadLeft(11)
        Printinfill(e, Mid(A, 1, 2), 400, 913, False) 'displays text
        Printinfill(e, Mid(A, 3, 3), 460, 913, False) 'displays text
        Printinfill(e, Mid(A, 6, 3), 520, 913, False) 'displays text
        Printinfill(e, Mid(A, 9, 3), 580, 913, False) 'displays text
        ' The branch is left-padded to 3 so it fills the branch box from the right.
        A = Trim(AllSetup0.abnWageBranch0).PadLeft(3)
        Printinfill(e, Mid(A, 1, 3), 695, 913, False)
        ' Writes the business name into the payer name boxes that start at 953.
        Call TextLongprint(e, Trim(AllSetup0.BizName0), 480, 45, 953, 2, 30, 0)
        ' Joins the day, month and year parts and left-pads them to 8, then cuts them 2-2-4. This
        ' lines up only when day and month have two characters each; shorter parts shift every
        ' piece.
        A = (dateday0 & datemonth0 & dateyear0).PadLeft(8)

        Printinfill(e, Mid(A, 1, 2), 530, 1036, False)
        Printinfill(e, Mid(A, 3, 2), 586, 1036, False)
        Printinfill(e, Mid(A, 5, 4), 675, 1036, False)
        ' pageNum becomes 0 when reduntot is zero and 2 otherwise.
        If reduntot = 0 Then
            pageNum = 0
        Else
            pageNum = 2
        End If

        employlist.Focus()
    End Sub


    ''' <summary>
    ''' Draws an empty money field with rb at the left edge over a 35-wide box, then a comma and a
    ''' 50-wide box at l+45. When skp is 0 a third box at l+105 is added and ".XX" goes at l+155.
    ''' Otherwise ".XX" follows the second box at l+95.
    ''' </summary>
    Sub AmountBoxs(ByVal e As Object, ByVal l As Integer, ByVal T As Integer, Optional ByVal rb As String = "$", Optional skp As Integer = 0)

        PFontSize = 12
        PFontBold = True
        PFontItalic = False
        PrintText(e, rb, l, T + 2, False)
        PrintRectangle(e, l, T, 35, 20, 0, 0)
        PrintText(e, ",", l + 45, T + 2, False)
        PrintRectangle(e, l + 45, T, 50, 20, 0, 0)
        If skp = 0 Then
            PrintText(e, ",", l + 105, T + 2, False)
            PrintRectangle(e, l + 105, T, 50, 20, 0, 0)
            PFontSize = 10
            PrintText(e, ".XX", l + 155, T + 3, True)
        Else
            PFontSize = 10
            PrintText(e, ".XX", l + 95, T + 3, True)
        End If
    End Sub

    ''' <summary>
    ''' Like AmountBoxs but wider: three 50-wide boxes at l, l+60 and l+120, always followed by
    ''' ".XX" at l+170.
    ''' </summary>
    Sub totalAmountBoxs(ByVal e As Object, ByVal l As Integer, ByVal T As Integer, Optional ByVal rb As String = "$", Optional skp As Integer = 0)

        PFontSize = 12
        PFontBold = True
        PFontItalic = False
        PrintText(e, rb, l, T + 2, False)
        PrintRectangle(e, l, T, 50, 20, 0, 0)
        PrintText(e, ",", l + 60, T + 2, False)
        PrintRectangle(e, l + 60, T, 50, 20, 0, 0)
        PrintText(e, ",", l + 120, T + 2, False)
        PrintRectangle(e, l + 120, T, 50, 20, 0, 0)
        PFontSize = 10
        PrintText(e, ".XX", l + 170, T + 3, True)
    End Sub


    ''' <summary>
    ''' Trims and upper-cases the text. It also leaves the font set to bold 10 point for the next
    ''' drawing call.
    ''' </summary>
    Sub Printinfill(ByVal e As Object, ByVal rb As String, ByVal l As Integer, ByVal T As Integer, Optional ByVal lj As Boolean = True)

        PFontBold = True
        PFontItalic = False
        PFontSize = 10
        PrintText(e, UCase(Trim(rb)), l, T, lj)

    End Sub

    ''' <summary>
    ''' Prints one upper-cased character at a time, stepping 19.7 to the right so each character
    ''' lands in its own evenly spaced cell. For example with l=100 the third character goes at
    ''' 139.4.
    ''' </summary>
    Sub PrintinFill2(ByVal e As Object, ByVal rb As String, ByVal l As Integer, ByVal T As Integer, Optional ByVal lj As Boolean = True)
        'variant print 1 character at a time
        PFontBold = True
        PFontItalic = False
        PFontSize = 10
        Dim i As Integer
        Dim ll As Decimal
        ' A Decimal keeps the fractional steps from being rounded at each addition, which would
        ' happen with an Integer.
        ll = l
        For i = 1 To Len(rb)
            PrintText(e, UCase(Mid(rb, i, 1)), ll, T, lj)
            ll = ll + 19.7
        Next


    End Sub

    ''' <summary>
    ''' Same as PrintinFill2 but with a 19.97 step; across ten characters the last one sits 2.43
    ''' further right than in PrintinFill2.
    ''' </summary>
    Sub PrintinFill3(ByVal e As Object, ByVal rb As String, ByVal l As Integer, ByVal T As Integer, Optional ByVal lj As Boolean = True)
        'variant print 1 character at a time
        PFontBold = True
        PFontItalic = False
        PFontSize = 10
        Dim i As Integer
        Dim ll As Decimal
        ll = l
        For i = 1 To Len(rb)
            PrintText(e, UCase(Mid(rb, i, 1)), ll, T, lj)
            ll = ll + 19.97
        Next
    End Sub


End Class
