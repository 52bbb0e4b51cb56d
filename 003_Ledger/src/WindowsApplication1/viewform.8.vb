Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

#Region "graphing subr"

    ''' <summary>
    ''' Draws two bars for month I: first row 153 of yycatXtot or yycattot with LYstyle, then row
    ''' 153 of catXtot or cattot with TYstyle, each 20 high and 27 apart, then the month label and a
    ''' 15 gap. It needs bigest to already hold the scale factor as set by graphTot or graphlist;
    ''' the BL argument is overwritten before use.
    ''' </summary>
    Public Sub YYlineGraphTot(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal LYstyle As Integer, ByVal TYstyle As Integer)
        Dim Yy1 As String
        If nopt = 6 Then
            ' The Double product is rounded to a whole Integer on assignment, so BL is the bar
            ' width in drawing units; e.g. a value of -300 with bigest 0.5 gives -150.
            BL = yycatXtot(153, I) * bigest
            If grafstyle = 0 Then PForeColor = Color.SaddleBrown Else PForeColor = Color.Black
            ' A width below -1 marks a negative amount: a 10-wide block is drawn just left of the
            ' bar's start, and in colour style the bar itself turns red. Amounts that round to 0
            ' or -1 get no marker.
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            ' Bars always run right from L by their magnitude; widths of 4 or less, zero included,
            ' are raised to 4 so every month still shows a stub.
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
            PForeColor = Color.Black
            Yy1 = Format(yycatXtot(153, I), "currency")
            ' The amount is printed 10 units past the bar's end and 5 below its top.
            PrintText(e, Yy1, L + BL + 10, T + 5, True)
            ' Each bar row takes 27 units vertically, and L returns to the left margin of 50 for
            ' the next bar.
            T = T + 27
            L = 50
            BL = catXtot(153, I) * bigest
            If grafstyle = 0 Then PForeColor = Color.Goldenrod Else PForeColor = Color.Black
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            PForeColor = Color.Black
            Yy1 = Format(catXtot(153, I), "currency")
            PrintText(e, Yy1, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
        Else
            BL = yycattot(153, I) * bigest
            If grafstyle = 0 Then PForeColor = Color.SaddleBrown Else PForeColor = Color.Black
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
            PForeColor = Color.Black
            Yy1 = Format(yycattot(153, I), "currency")
            PrintText(e, Yy1, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
            BL = cattot(153, I) * bigest
            If grafstyle = 0 Then PForeColor = Color.Goldenrod Else PForeColor = Color.Black
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            PForeColor = Color.Black
            Yy1 = Format(cattot(153, I), "currency")
            PrintText(e, Yy1, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
        End If
        PForeColor = Color.Black
        ' After two bars T is 54 below the month's first row, so T - 23 puts the label at x 0, 4
        ' below the top of the second bar.
        PrintText(e, myr(I), 0, T - 23, True)
        'print month or whatever is in mylist(I))
        T = T + 15
    End Sub
    ''' <summary>
    ''' Prints the net chart: one bar per month of row 153 (row 152 minus row 151), taken from
    ''' catXtot when nopt = 6 and from cattot otherwise. Errors jump to the handler, and both exits
    ''' clear pageNum.
    ''' </summary>
    Public Sub graphTot(ByVal e As Object)
        On Error GoTo bdaddoc
        Dim i1 As Integer
        Dim oldl As Integer, l As Integer, w As Integer
        Dim BL As Integer
        ' i1 is the bar style handed to lineGraphTot: 1 in colour style (grafstyle 0), otherwise
        ' 7.
        If grafstyle = 0 Then i1 = 1 Else i1 = 7
        ' Runs only while J is 0. Once J is 1, later calls skip this block and reuse the existing
        ' labels, derived rows and scale factor.
        If J = 0 Then 'initialise
            J = 1
            myr(1) = "JAN"
            myr(2) = "FEB"
            myr(3) = "MARCH"
            myr(4) = "APRIL"
            myr(5) = "MAY"
            myr(6) = "JUNE"
            myr(7) = "JULY"
            myr(8) = "AUG"
            myr(9) = "SEPT"
            myr(10) = "OCT"
            myr(11) = "NOV"
            myr(12) = "DEC"
            myr(13) = "TOTAL"
            ' The year total in column 13 gets its net here but is left out of the scan below, so
            ' the TOTAL entry never affects the scale.
            catXtot(153, 13) = catXtot(152, 13) - catXtot(151, 13)
            cattot(153, 13) = cattot(152, 13) - cattot(151, 13)
            For I = 1 To 12
                catXtot(153, I) = catXtot(152, I) - catXtot(151, I)
                cattot(153, I) = cattot(152, I) - cattot(151, I)
                If nopt = 6 Then
                    ' The scan starts from whatever bigest already holds, so the scale reflects
                    ' only this data if bigest held zero or less beforehand.
                    If bigest < Math.Abs(catXtot(153, I)) Then bigest = Math.Abs(catXtot(153, I))
                Else
                    If bigest < Math.Abs(cattot(153, I)) Then bigest = Math.Abs(cattot(153, I))
                End If
            Next I
            ' Turns the largest magnitude into drawing units per currency amount, so the longest
            ' bar is just under 630 wide; e.g. a maximum of 1259.5 gives 630 / 1260 = 0.5, and an
            ' amount of 1000 then draws 500 wide.
            bigest = 630 / (Int(bigest) + 1)
        End If
        Rub = "Year Totals for " & taxyear
        If nopt = 6 Then Rub = Rub & " Personal & Tax Removed"
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14 : PFontBold = True
        ' Centres the title on x 390 by subtracting half its measured width; the header text below
        ' is centred the same way.
        w = TextWidth(e, Rub) : PrintText(e, Rub, 390 - w / 2, 20, True)
        PFontSize = 8 : PFontBold = False
        w = TextWidth(e, Trim(HEAD0(1).textdata0)) : PrintText(e, Trim(HEAD0(1).textdata0), 390 - w / 2, 42, True)
        PrintText(e, Format(Now, "Long Date"), 735, 5, False)
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = True
        PFontItalic = False
        ' Drawing starts under a full-width rule at y 60; the first bar sits 12 lower, with L at
        ' the left margin of 50.
        oldl = 60 : l = 50 : PDrawWidth = 1
        PrintLine(e, 0, oldl, 765, oldl) : PFontBold = True
        oldl = oldl + 12
        For I = firstmonth To 12
            lineGraphTot(e, l, oldl, BL, i1)
        Next I
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                lineGraphTot(e, l, oldl, BL, i1)
            Next I
        End If
        ' Closes the chart with a full-width rule under the last month, at the position T was left
        ' at.
        PDrawWidth = 1 : PrintLine(e, 0, oldl, 765, oldl) : PFontBold = True
        pageNum = 0
        Exit Sub
bdaddoc:
        ' The handler reports and returns without drawing the closing rule.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub
    End Sub
    Public Sub lineGraphTot(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal TYstyle As Integer)
        Dim Yy As String
        If nopt = 6 Then
            BL = catXtot(153, I) * bigest
            If grafstyle = 0 Then PForeColor = Color.Goldenrod Else PForeColor = Color.Black
            ' Same negative marker as above: a 10-wide block left of the bar, and a red bar in
            ' colour style.
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            PForeColor = Color.Black
            Yy = Format(catXtot(153, I), "currency")
            PrintText(e, Yy, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
        Else
            BL = cattot(153, I) * bigest
            If grafstyle = 0 Then PForeColor = Color.Goldenrod Else PForeColor = Color.Black
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            PForeColor = Color.Black
            Yy = Format(cattot(153, I), "currency")
            PrintText(e, Yy, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
        End If
        PForeColor = Color.Black
        ' With one bar, T - 23 puts the label 4 below that bar's top.
        PrintText(e, myr(I), 0, T - 23, True)
        'print month or whatever is in mylist(I))
        T = T + 15
    End Sub
    ''' <summary>
    ''' Prints the income and expense chart from rows 152 and 151 of catXtot (nopt = 6) or cattot.
    ''' showincexp 0 shows both rows, 2 only row 152 and 1 only row 151. A legend of sample bars
    ''' sits at the top left.
    ''' </summary>
    Public Sub graphlist(ByVal e As Object)
        On Error GoTo bdaddoc
        Dim i1 As Integer, i2 As Integer
        Dim oldl As Integer, l As Integer, w As Integer
        Dim BL As Integer
        ' Colour style uses style 1 for both bars and tells them apart by colour; otherwise both
        ' are black, with styles 3 and 7.
        If grafstyle = 0 Then i1 = 1 : i2 = 1 Else i1 = 3 : i2 = 7
        If J = 0 Then 'initialise
            J = 1
            myr(1) = "JAN"
            myr(2) = "FEB"
            myr(3) = "MARCH"
            myr(4) = "APRIL"
            myr(5) = "MAY"
            myr(6) = "JUNE"
            myr(7) = "JULY"
            myr(8) = "AUG"
            myr(9) = "SEPT"
            myr(10) = "OCT"
            myr(11) = "NOV"
            myr(12) = "DEC"
            myr(13) = "TOTAL"
            ' Column 13 of both rows is cleared in each array; the scan covers only months 1 to
            ' 12.
            catXtot(151, 13) = 0
            catXtot(152, 13) = 0
            cattot(151, 13) = 0
            cattot(152, 13) = 0
            For I = 1 To 12
                If nopt = 6 Then
                    ' Only rows that will be drawn feed the maximum, so hiding one kind lets the
                    ' other fill the full 630 width.
                    If showincexp = 0 Or showincexp = 2 Then
                        If bigest < Math.Abs(catXtot(152, I)) Then bigest = Math.Abs(catXtot(152, I))
                    End If
                    If showincexp = 0 Or showincexp = 1 Then
                        If bigest < Math.Abs(catXtot(151, I)) Then bigest = Math.Abs(catXtot(151, I))
                    End If
                Else
                    If showincexp = 0 Or showincexp = 2 Then
                        If bigest < Math.Abs(cattot(152, I)) Then bigest = Math.Abs(cattot(152, I))
                    End If
                    If showincexp = 0 Or showincexp = 1 Then
                        If bigest < Math.Abs(cattot(151, I)) Then bigest = Math.Abs(cattot(151, I))
                    End If
                End If
            Next I
            bigest = 630 / (Int(bigest) + 1)
        End If
        If showincexp = 0 Or showincexp = 2 Then
            If grafstyle = 0 Then PForeColor = Color.Blue Else PForeColor = Color.Black
            ' Legend boxes are 30 by 20 and use the same style and colour as the bars they stand
            ' for.
            PrintRectangle(e, 0, 5, 30, 20, i1, 4)
            PForeColor = Color.Black
            PrintText(e, "Income", 35, 9, True)
        End If
        If showincexp = 0 Or showincexp = 1 Then
            If grafstyle = 0 Then PForeColor = Color.LimeGreen Else PForeColor = Color.Black
            PrintRectangle(e, 0, 32, 30, 20, i2, 4)
            PForeColor = Color.Black
            PrintText(e, "Expenses", 35, 37, True)
        End If
        ' For any viewtype other than 12 or 13, Rub keeps whatever text it held before this call.
        If viewtype = 12 Then Rub = listForm.toplabel.Text
        If viewtype = 13 Then Rub = "Income and Expenses for " & taxyear
        If nopt = 6 Then Rub = Rub & " Personal & Tax Removed"
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14 : PFontBold = True
        w = TextWidth(e, Rub) : PrintText(e, Rub, 390 - w / 2, 20, True)
        PFontSize = 8 : PFontBold = False
        w = TextWidth(e, Trim(HEAD0(1).textdata0)) : PrintText(e, Trim(HEAD0(1).textdata0), 390 - w / 2, 42, True)
        PrintText(e, Format(Now, "Long Date"), 735, 5, False)
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = True
        PFontItalic = False
        oldl = 60 : l = 50 : PDrawWidth = 1
        PrintLine(e, 0, oldl, 765, oldl) : PFontBold = True
        oldl = oldl + 12
        For I = firstmonth To 12
            linegraphlist(e, l, oldl, BL, i1, i2)
        Next I
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                linegraphlist(e, l, oldl, BL, i1, i2)
            Next I
        End If
        PDrawWidth = 1 : PrintLine(e, 0, oldl, 765, oldl) : PFontBold = True
        pageNum = 0
        Exit Sub
bdaddoc:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Draws the income bar, the expense bar or both for month I, depending on showincexp, with the
    ''' same width, minimum and negative-marker rules as the net routines, then the month label. T
    ''' advances 27 per drawn bar plus a 15 gap.
    ''' </summary>
    Public Sub linegraphlist(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal incomestyle As Integer, ByVal Expensestyle As Integer)
        Dim Yy As String
        If nopt = 6 Then
            If showincexp = 0 Or showincexp = 2 Then
                BL = catXtot(152, I) * bigest 'income
                If grafstyle = 0 Then PForeColor = Color.Blue Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, incomestyle, 4)
                PForeColor = Color.Black
                Yy = Format(catXtot(152, I), "currency")
                PrintText(e, Yy, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
            If showincexp = 0 Or showincexp = 1 Then
                ' Row 151 is drawn second, in LimeGreen in colour style, matching the Expenses
                ' legend box.
                BL = catXtot(151, I) * bigest 'expenses
                If grafstyle = 0 Then PForeColor = Color.LimeGreen Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, Expensestyle, 4)
                PForeColor = Color.Black
                Yy = Format(catXtot(151, I), "currency")
                PrintText(e, Yy, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
        Else
            If showincexp = 0 Or showincexp = 2 Then
                BL = cattot(152, I) * bigest 'income
                If grafstyle = 0 Then PForeColor = Color.Blue Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, incomestyle, 4)
                PForeColor = Color.Black
                Yy = Format(cattot(152, I), "currency")
                PrintText(e, Yy, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
            If showincexp = 0 Or showincexp = 1 Then
                BL = cattot(151, I) * bigest 'expenses
                If grafstyle = 0 Then PForeColor = Color.LimeGreen Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, Expensestyle, 4)
                PForeColor = Color.Black
                Yy = Format(cattot(151, I), "currency")
                PrintText(e, Yy, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
        End If
        PForeColor = Color.Black
        ' With both bars T is 54 past the month's start, so T - 37 puts the label 17 down, across
        ' the gap between the bars. With one bar, T - 23 puts it 4 below that bar's top.
        If showincexp = 0 Then
            PrintText(e, myr(I), 0, T - 37, True)
        Else
            PrintText(e, myr(I), 0, T - 23, True)
        End If
        'print month or whatever is in mylist(I))
        T = T + 15
    End Sub
#End Region

End Class
End Namespace
