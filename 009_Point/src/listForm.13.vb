Namespace Point
Partial Public Class listForm
    Inherits Form

    ''' <summary>Layout 1, the cut form: the standard body above the perforation, totals beside it.</summary>
    Public Sub PrintcutformData(ByVal e As Object)
        ' QutAjust is form state that PrintlongformBoxs also reads. Its quantity column line sits
        ' at x 75 - QutAjust, so a QtyAdjust0 of "1" moves that line from 75 to 15.
        QutAjust = 0
        If ivCompSetup0.QtyAdjust0 = "1" Then QutAjust = 60
        ' The letterhead and the boxes are each drawn when either their setup flag or exportboxs
        ' is 1.
        If Val(posCompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then PrintcutformBoxs(e)
        ' The body may run down to y 700, and the totals start 25 below that, at 725.
        PrintShortformData(e, 700, 725)
    End Sub

    ''' <summary>Layout 2, the small form: a half page of lines, totals below them.</summary>
    Public Sub PrintsmallformData(ByVal e As Object)
        QutAjust = 0
        If ivCompSetup0.QtyAdjust0 = "1" Then QutAjust = 60
        If Val(posCompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
            Printing.PDrawWidth = 0.8
            Printing.PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, , 5)
            Printing.PrintRectangle(e, 15, 225, 455, 100, , 5)
            Printing.PrintRectangle(e, 485, 200, 285, 150, , 0)
            ' The lines box runs from y 367 to 580, and the totals box starts at 580 and ends at
            ' 660.
            Printing.PrintRectangle(e, 15, 367, 755, 213, , 0)
            Printing.PrintRectangle(e, 460, 580, 310, 80, , 0)
            Printing.PForeColor = Color.Black
        End If
        ' The body stops at 560, inside that lines box, and the totals at 585 fall inside the 580
        ' to 660 totals box.
        PrintShortformData(e, 560, 585)
    End Sub

    ''' <summary>The boxes of layout 3, the long form: the standard boxes with the lines down to 990.</summary>
    Public Sub PrintlongformBoxs(ByVal e As Object)
        If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, , 5)
        Printing.PrintRectangle(e, 15, 225, 455, 100, , 5)
        Printing.PrintRectangle(e, 485, 200, 285, 150, , 0)
        ' 367 + 623 = 990, the same bottom that the column lines below run to.
        Printing.PrintRectangle(e, 15, 367, 755, 623, , 0)
        Printing.PrintRectangle(e, 20, 357, 742, 21, , 4)
        Printing.PDrawWidth = 0.4
        ' QutAjust is not set here, so it keeps whatever value the last layout routine gave it.
        If ivCompSetup0.noPrintQty0 <> "1" Then Printing.PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 990)
        Printing.PrintLine(e, 550, 380, 550, 990)
        Printing.PrintLine(e, 630, 380, 630, 990)
        Printing.PrintLine(e, 675, 380, 675, 990)
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 460, 995, 310, 80, , 0)
        Printing.PForeColor = Color.Black
    End Sub

    ' Title, body to limit, and the totals block from y.
    Private Sub PrintShortformData(ByVal e As Object, ByVal limit As Integer, ByVal y As Integer)
        Dim ivStatus As String = " ", ivText As String
        Printing.PFontName = Trim(posCompSetup0.Printfont0)
        Printing.PFontSize = 16 : Printing.PFontBold = True : Printing.PFontItalic = False : Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black
        Call InvoiceStatus(ivStatus)
        ' The title is centred in 250 points from the box's left. With width0 100 and a text 80
        ' wide, x = 100 + 85 = 185.
        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - Printing.TextWidth(e, Rub)) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
        ' After printinvoicebody, a bottom of 0 is taken to mean the body did not end on this
        ' page, so the totals are left for the next page.
        Dim bottom As Integer = limit
        printinvoicebody(e, ivStatus, bottom)
        If bottom = 0 Then
            pageNum = pageNum + 1
            ivText = "TOTAL ON NEXT PAGE"
            Printing.PrintText(e, ivText, 470, y, True)
            Exit Sub
        End If
        Printing.PFontSize = 11
        ' With invTotal 110 and invtaxtot 10, the rows read 100, 10 and 110. The last row shows
        ' the full 110 when Stat0 is "P"; otherwise it shows 110 less PartPaid, e.g. 110 - 40 =
        ' 70.
        Dim rows As String(,) = {{"Ex-" & taxL & " Total", Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")},
                                 {taxL & " Total", Format(Val(IvTopRec0.invtaxtot0), "currency")},
                                 {"Total With " & taxL, Format(Val(IvTopRec0.invTotal0), "currency")},
                                 {If(IvTopRec0.Stat0 = "P", "Paid Amount", ivStatus & " Total "), Format(If(IvTopRec0.Stat0 = "P", Val(IvTopRec0.invTotal0), Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)), "currency")}}
        ' Rows are 18 apart, so from y 725 they fall at 725, 743, 761 and 779, with labels at x
        ' 625 and amounts at x 768.
        For r As Integer = 0 To 3
            Printing.PrintText(e, rows(r, 0), 625, y + r * 18, False)
            Printing.PrintText(e, rows(r, 1), 768, y + r * 18, False)
        Next
        ' pageNum counts continuation pages and goes back to 0 once the totals are printed.
        pageNum = 0
    End Sub

End Class
End Namespace
