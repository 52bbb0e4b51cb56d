' Draws horizontal bar charts of monthly ledger amounts onto a print surface, with one group of
' bars per month. graphTot and graphlist are the entry points. On their first pass (J = 0) they
' fill the month labels, derive any needed rows and turn the largest absolute amount into the
' pixel scale bigest. They then print a centred header and walk the months from firstmonth to 12,
' wrapping to 1 through lastmonth, calling a row routine for each month. The callers and row
' routines share the class-level I, bigest, nopt, grafstyle and myr, and the callers pass left and
' top ByRef so each row moves the next one down.
Imports RareFind.DigitalDocumentCreation
Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

#Region "new code for new charts"
    ''' <summary>
    ''' Draws two bars for month I, the row 153 value from the yy array and then from the current
    ''' array, then the month label and a gap. It shares the bar logic of lineGraphTot, so T
    ''' advances 27 + 27 + 15 = 69 per month. BL comes in ByVal and is only scratch space.
    ''' </summary>
    Sub YYlineGraphTot(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal LYstyle As Integer, ByVal TYstyle As Integer)

        'SUB PRINTS 2 BARS FOR  ONLY 2 yy values;

        Dim S As String

        ' nopt = 6 reads the catXtot arrays (title suffix "Personal & Tax Removed"); any other
        ' value reads cattot.
        If nopt = 6 Then
            ' The amount times bigest gives the bar length in pixels, and assigning it to the
            ' Integer BL rounds it. With bigest = 0.5, an amount of -301 gives BL = -150.
            BL = yycatXtot(153, I) * bigest
            If grafstyle = 0 Then Printing.PForeColor = Color.SaddleBrown Else Printing.PForeColor = Color.Black
            ' Only results below -1 count as negative. For those, a small 10-pixel box is drawn
            ' just left of the bar start and the bar colour switches to red. Amounts that scale to
            ' -1 or 0 get no marker.
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            ' A 4-pixel minimum keeps a visible stub for zero or tiny amounts, so the currency
            ' text never sits on the axis.
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
            Printing.PForeColor = Color.Black
            ' The label shows the unscaled amount and starts 10 pixels past the bar end, so long
            ' bars push their text right.
            S = Format(yycatXtot(153, I), "currency")
            PrintText(e, S, L + BL + 10, T + 5, True)
            ' Each bar is 20 high, and the extra 7 pixels leave a gap before the next bar. L goes
            ' back to 50 because the caller's a is ByRef and is reused for every bar.
            T = T + 27
            L = 50
            BL = catXtot(153, I) * bigest
            If grafstyle = 0 Then Printing.PForeColor = Color.Goldenrod Else Printing.PForeColor = Color.Black
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            Printing.PForeColor = Color.Black
            S = Format(catXtot(153, I), "currency")
            PrintText(e, S, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
        Else
            ' Same two-bar sequence as above, but using yycattot and cattot.
            BL = yycattot(153, I) * bigest
            If grafstyle = 0 Then Printing.PForeColor = Color.SaddleBrown Else Printing.PForeColor = Color.Black
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
            Printing.PForeColor = Color.Black
            S = Format(yycattot(153, I), "currency")
            PrintText(e, S, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
            BL = cattot(153, I) * bigest
            If grafstyle = 0 Then Printing.PForeColor = Color.Goldenrod Else Printing.PForeColor = Color.Black
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            Printing.PForeColor = Color.Black
            S = Format(cattot(153, I), "currency")
            PrintText(e, S, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
        End If

        Printing.PForeColor = Color.Black
        ' T has already moved past the bars, so T - 23 puts the month name level with the last bar
        ' drawn. The extra 15 pixels separate months.
        PrintText(e, myr(I), 0, T - 23, True)
        T = T + 15

    End Sub

    ''' <summary>
    ''' Prints the monthly net (row 152 minus row 151) as a single bar per month, titled as year
    ''' totals for taxyear.
    ''' </summary>
    Sub graphTot(ByVal e As Object)


        Dim a, b, BL As Integer, first As Integer, s As String
        On Error GoTo vbErrHandler

        Dim showtotalshere As Integer, showtotalsthere As Integer

        ' In colour mode the bar style is 1. Otherwise everything is black and style 7 is passed
        ' instead.
        If grafstyle = 0 Then showtotalshere = 1 Else showtotalshere = 7

        ' J doubles as a run-once flag: the labels, net rows and scale are only rebuilt while J is
        ' 0. J is also the "line" number in the error message.
        If J = 0 Then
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
            ' Row 153 holds income minus expenses per column, and column 13 is the TOTAL. Both
            ' arrays are filled whatever nopt is, but only the one nopt selects feeds the scale.
            catXtot(153, 13) = catXtot(152, 13) - catXtot(151, 13)
            cattot(153, 13) = cattot(152, 13) - cattot(151, 13)
            For I = 1 To 12
                catXtot(153, I) = catXtot(152, I) - catXtot(151, I)
                cattot(153, I) = cattot(152, I) - cattot(151, I)
                If nopt = 6 Then
                    ' bigest grows to the largest absolute monthly net. Column 13 is left out, so
                    ' the total never shrinks the monthly bars.
                    If bigest < Math.Abs(catXtot(153, I)) Then bigest = Math.Abs(catXtot(153, I))
                Else
                    If bigest < Math.Abs(cattot(153, I)) Then bigest = Math.Abs(cattot(153, I))
                End If
            Next
            ' This turns the maximum into pixels per unit so the longest bar is just under 630
            ' pixels. For example, a max of 1259.40 gives Int + 1 = 1260, so bigest = 0.5, and a
            ' net of 1000 becomes a 500-pixel bar. The + 1 also avoids division by zero when every
            ' month is 0.
            bigest = 630 / (Int(bigest) + 1)
        End If

        ' Rub is a shared field, and graphlist also sets it.
        Rub = "Year Totals for " & taxyear
        If nopt = 6 Then Rub = Rub & " Personal & Tax Removed"

        Printing.PFontName = "times new roman"
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black
        Printing.PFontItalic = False
        Printing.PFontSize = 14
        Printing.PFontBold = True
        first = TextWidth(e, Rub)
        ' The title is centred on x = 390 by moving its start left by half its measured width. The
        ' ledger name below uses the same method.
        PrintText(e, Rub, 390 - first / 2, 20, True)

        'LEDGER NAME:
        Printing.PFontSize = 8
        Printing.PFontBold = False
        s = Trim(HEAD0(1).textdata0)
        first = TextWidth(e, s)
        s = Trim(HEAD0(1).textdata0)
        PrintText(e, s, 390 - first / 2, 42, True)

        s = Format(Now, "Long Date")
        PrintText(e, s, 735, 5, False)

        Printing.PFontName = "Arial"
        Printing.PFontSize = 8
        Printing.PFontBold = True
        Printing.PFontItalic = False
        b = 60
        a = 50
        Printing.PDrawWidth = 1
        ' This rule under the header spans the 765-pixel chart width. The first row starts 12
        ' pixels below it.
        PrintLine(e, 0, b, 765, b)
        Printing.PFontBold = True

        b = b + 12
        'now the printing of data:

        For I = firstmonth To 12
            ' Each call draws month I, then advances b by 42 and resets a to 50. BL is passed
            ' ByVal and is never set here, so the row routine supplies its own bar length.
            lineGraphTot(e, a, b, BL, showtotalshere)
        Next
        ' For a year that does not start in January, months wrap around. For example, firstmonth =
        ' 7 and lastmonth = 6 print JULY to DEC, then JAN to JUNE.
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                lineGraphTot(e, a, b, BL, showtotalshere)
            Next
        End If

        Printing.PDrawWidth = 1
        ' Closing rule under the last row. With 12 months at 42 pixels each, starting at b = 72,
        ' it lands at y = 576.
        PrintLine(e, 0, b, 765, b)
        Printing.PFontBold = True
        ' pageNum is reset on both the normal and the error path, so either way the next print
        ' starts from 0.
        pageNum = 0
        Exit Sub

' Any runtime error in the drawing stops the chart, shows a message box with J and the error
' number and text, and then returns without rethrowing.
vbErrHandler:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub

    End Sub

    Sub lineGraphTot(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal TYstyle As Integer)

        Dim S As String

        If nopt = 6 Then
            BL = catXtot(153, I) * bigest
            If grafstyle = 0 Then Printing.PForeColor = Color.Goldenrod Else Printing.PForeColor = Color.Black
            ' A negative net gets the left marker box and a red bar in colour mode.
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            ' Same 4-pixel floor as in YYlineGraphTot, so zero months still show a stub.
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            Printing.PForeColor = Color.Black
            S = Format(catXtot(153, I), "currency")
            PrintText(e, S, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
        Else
            BL = cattot(153, I) * bigest
            If grafstyle = 0 Then Printing.PForeColor = Color.Goldenrod Else Printing.PForeColor = Color.Black
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
            End If
            BL = Math.Abs(BL)
            If BL <= 4 Then BL = 4
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            Printing.PForeColor = Color.Black
            S = Format(cattot(153, I), "currency")
            PrintText(e, S, L + BL + 10, T + 5, True)
            T = T + 27
            L = 50
        End If



        Printing.PForeColor = Color.Black
        ' With one bar per month, T - 23 is 4 pixels below that bar's top, in line with its amount
        ' text at T + 5.
        PrintText(e, myr(I), 0, T - 23, True)
        T = T + 15


    End Sub

    ''' <summary>
    ''' Prints income (row 152) and expenses (row 151) as separate bars per month. showincexp picks
    ''' 0 for both, 2 for income only or 1 for expenses only.
    ''' </summary>
    Sub graphlist(ByVal e As Object)


        Dim a, b, BL As Integer, first As Integer, s As String
        On Error GoTo vbErrHandler
        Dim showtotalshere As Integer, showtotalsthere As Integer

        ' In colour mode both series use style 1 and are told apart by blue and lime green. In
        ' black mode they are told apart only by the different style values 3 and 7.
        If grafstyle = 0 Then
            showtotalshere = 1
            showtotalsthere = 1
        Else
            showtotalshere = 3
            showtotalsthere = 7
        End If

        If J = 0 Then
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
            ' Column 13 totals for both rows are zeroed here. They are not used in the scale or
            ' drawn.
            catXtot(151, 13) = 0
            catXtot(152, 13) = 0
            cattot(151, 13) = 0
            cattot(152, 13) = 0
            For I = 1 To 12
                If nopt = 6 Then
                    ' Only the series that will be drawn feed the maximum, so a hidden series
                    ' cannot shrink the visible bars.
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

            Next
            ' Same scaling as graphTot: the largest visible amount maps to just under 630 pixels.
            bigest = 630 / (Int(bigest) + 1)
        End If

        Dim x As Integer
        ' Legend swatches in the top-left corner. They use the same colour and style as the bars,
        ' and a swatch is shown only when its series is drawn.
        If showincexp = 0 Or showincexp = 2 Then
            If grafstyle = 0 Then Printing.PForeColor = Color.Blue Else Printing.PForeColor = Color.Black
            PrintRectangle(e, 0, 5, 30, 20, showtotalshere, 4)
            Printing.PForeColor = Color.Black
            s = "Income"
            PrintText(e, s, 35, 9, True)
        End If

        If showincexp = 0 Or showincexp = 1 Then
            If grafstyle = 0 Then Printing.PForeColor = Color.LimeGreen Else Printing.PForeColor = Color.Black
            PrintRectangle(e, 0, 32, 30, 20, showtotalsthere, 4)
            Printing.PForeColor = Color.Black
            s = "Expenses"
            PrintText(e, s, 35, 37, True)
        End If
        ' The title depends on viewtype: 12 copies the list form's top label and 13 builds the
        ' year text. Any other value keeps whatever Rub already held.
        If viewtype = 12 Then Rub = listForm.toplabel.Text
        If viewtype = 13 Then Rub = "Income and Expenses for " & taxyear
        If nopt = 6 Then Rub = Rub & " Personal & Tax Removed"

        Printing.PFontName = "times new roman"
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black
        Printing.PFontItalic = False
        Printing.PFontSize = 14
        Printing.PFontBold = True
        x = TextWidth(e, Rub)
        PrintText(e, Rub, 390 - x / 2, 20, True)

        'LEDGER NAME:
        Printing.PFontSize = 8
        Printing.PFontBold = False
        s = Trim(HEAD0(1).textdata0)
        x = TextWidth(e, s)
        s = Trim(HEAD0(1).textdata0)
        PrintText(e, s, 390 - x / 2, 42, True)

        s = Format(Now, "Long Date")
        PrintText(e, s, 735, 5, False)


        Printing.PFontName = "Arial"
        Printing.PFontSize = 8
        Printing.PFontBold = True
        Printing.PFontItalic = False
        b = 60
        a = 50
        Printing.PDrawWidth = 1
        PrintLine(e, 0, b, 765, b)
        Printing.PFontBold = True

        b = b + 12
        'now the printing of data:

        For I = firstmonth To 12
            ' Each call advances b by 27 per drawn bar plus 15. That is 69 pixels per month when
            ' both series are shown and 42 when only one is.
            linegraphlist(e, a, b, BL, showtotalshere, showtotalsthere)
        Next

        If firstmonth > 1 Then
            For I = 1 To lastmonth
                linegraphlist(e, a, b, BL, showtotalshere, showtotalsthere)
            Next
        End If

        Printing.PDrawWidth = 1
        PrintLine(e, 0, b, 765, b)
        Printing.PFontBold = True
        pageNum = 0
        Exit Sub

vbErrHandler:
        ' Same handler as graphTot: it reports the error with J, resets pageNum and returns.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Draws month I's income bar and then its expense bar, each only if showincexp selects it. L
    ''' and T are shared with graphlist by reference.
    ''' </summary>
    Sub linegraphlist(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal incomestyle As Integer, ByVal Expensestyle As Integer)

        Dim S As String

        ' nopt = 6 takes both series from catXtot, otherwise from cattot. The drawing steps are
        ' identical.
        If nopt = 6 Then
            If showincexp = 0 Or showincexp = 2 Then
                BL = catXtot(152, I) * bigest
                If grafstyle = 0 Then Printing.PForeColor = Color.Blue Else Printing.PForeColor = Color.Black
                ' A negative amount adds the 10-pixel marker left of the bar and turns the bar red
                ' in colour mode.
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, incomestyle, 4)
                Printing.PForeColor = Color.Black
                S = Format(catXtot(152, I), "currency")
                PrintText(e, S, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
            ' The expense bar is drawn below the income bar, or at the income bar's place when
            ' income is hidden.
            If showincexp = 0 Or showincexp = 1 Then
                BL = catXtot(151, I) * bigest
                If grafstyle = 0 Then Printing.PForeColor = Color.LimeGreen Else Printing.PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, Expensestyle, 4)
                Printing.PForeColor = Color.Black
                S = Format(catXtot(151, I), "currency")
                PrintText(e, S, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
        Else
            If showincexp = 0 Or showincexp = 2 Then
                BL = cattot(152, I) * bigest
                If grafstyle = 0 Then Printing.PForeColor = Color.Blue Else Printing.PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, incomestyle, 4)
                Printing.PForeColor = Color.Black
                S = Format(cattot(152, I), "currency")
                PrintText(e, S, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
            If showincexp = 0 Or showincexp = 1 Then
                BL = cattot(151, I) * bigest
                If grafstyle = 0 Then Printing.PForeColor = Color.LimeGreen Else Printing.PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then Printing.PForeColor = Color.Red Else Printing.PForeColor = Color.Black
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, Expensestyle, 4)
                Printing.PForeColor = Color.Black
                S = Format(cattot(151, I), "currency")
                PrintText(e, S, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
        End If

        Printing.PForeColor = Color.Black
        ' The label lines up with how many bars were drawn. With both, T has moved 54, so T - 37
        ' is 17 pixels below the first bar's top, near the boundary between the two bars. With one
        ' bar, T - 23 aligns with that bar's text.
        If showincexp = 0 Then
            PrintText(e, myr(I), 0, T - 37, True)
        Else
            PrintText(e, myr(I), 0, T - 23, True)
        End If
        T = T + 15

    End Sub
#End Region
End Class
End Namespace
