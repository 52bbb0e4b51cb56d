Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Imaging

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Charts income when viewtype is 15 (row 152 of the totals arrays) and expenses when it is 16
    ''' (row 151). The yy arrays hold the previous year and the plain arrays the current year. When
    ''' nopt is 6 the X arrays are used instead and the title notes that personal and tax items are
    ''' removed.
    ''' </summary>
    Public Sub YYgraphIncExp(ByVal e As Object)
        On Error GoTo errorhand
        Dim T, L, BL, LYstyle, TYstyle As Integer
        Dim WORK As String
        ' Colour mode draws both years with style 1 and tells them apart by colour. Otherwise
        ' everything is black, and the two years are told apart by fill styles 3 and 7.
        If grafstyle = 0 Then
            LYstyle = 1
            TYstyle = 1
        Else
            LYstyle = 3
            TYstyle = 7
        End If
        ' This runs only while J is 0, so the scale comes from whatever viewtype and nopt were in
        ' force on that first call. A later call with a different selection reuses the old bigest
        ' until J is reset to 0.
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
            '    -----------------
            '     MAX
            '    -----------------
            For I = 1 To 12
                ' The scale covers all twelve months and both years, whichever months are printed.
                ' Absolute values are used so that a negative month counts by its size.
                If nopt = 6 Then
                    If viewtype = 15 Then
                        If bigest < System.Math.Abs(catXtot(152, I)) Then bigest = System.Math.Abs(catXtot(152, I))
                        If bigest < System.Math.Abs(yycatXtot(152, I)) Then bigest = System.Math.Abs(yycatXtot(152, I))
                    End If
                    If viewtype = 16 Then
                        If bigest < System.Math.Abs(catXtot(151, I)) Then bigest = System.Math.Abs(catXtot(151, I))
                        If bigest < System.Math.Abs(yycatXtot(151, I)) Then bigest = System.Math.Abs(yycatXtot(151, I))
                    End If
                Else
                    If viewtype = 15 Then
                        If bigest < System.Math.Abs(cattot(152, I)) Then bigest = System.Math.Abs(cattot(152, I))
                        If bigest < System.Math.Abs(yycattot(152, I)) Then bigest = System.Math.Abs(yycattot(152, I))
                    End If
                    If viewtype = 16 Then
                        If bigest < System.Math.Abs(cattot(151, I)) Then bigest = System.Math.Abs(cattot(151, I))
                        If bigest < System.Math.Abs(yycattot(151, I)) Then bigest = System.Math.Abs(yycattot(151, I))
                    End If
                End If
            Next I
            ' This turns the largest amount into pixels per currency unit, with the longest bar
            ' kept under 630 pixels. For example, a maximum of 1234.5 gives Int 1234, plus 1 is
            ' 1235, so bigest is 630 / 1235 ≈ 0.51. An all-zero year still divides by 1.
            bigest = 630 / (Int(bigest) + 1)
        End If

        ' Legend: a swatch at the top left for each year, drawn in that year's colour and style,
        ' with the year printed beside it.
        If viewtype = 15 Then
            If grafstyle = 0 Then
                PForeColor = Color.CornflowerBlue
            Else
                PForeColor = Color.Black
            End If
            PrintRectangle(e, 0, 5, 30, 20, LYstyle, 4)
            PForeColor = Color.Black
            ' Str puts a leading space before a positive number, and Trim removes it. A taxyear of
            ' "2010" yields "2009".
            WORK = Trim(Str(Val(taxyear) - 1))
            PrintText(e, WORK, 35, 9, True)
            If grafstyle = 0 Then
                PForeColor = Color.Blue
            Else
                PForeColor = Color.Black
            End If
            PrintRectangle(e, 0, 32, 30, 20, TYstyle, 4)
            PForeColor = Color.Black
            PrintText(e, taxyear, 35, 37, True)
        End If

        If viewtype = 16 Then
            If grafstyle = 0 Then
                PForeColor = Color.YellowGreen
            Else
                PForeColor = Color.Black
            End If
            PrintRectangle(e, 0, 5, 30, 20, LYstyle, 4)
            PForeColor = Color.Black
            WORK = Trim(Str(Val(taxyear) - 1))
            PrintText(e, WORK, 35, 9, True)
            If grafstyle = 0 Then
                PForeColor = Color.LimeGreen
            Else
                PForeColor = Color.Black
            End If
            PrintRectangle(e, 0, 32, 30, 20, TYstyle, 4)
            PForeColor = Color.Black
            PrintText(e, taxyear, 35, 37, True)
        End If

        If viewtype = 15 Then
            Rub = "Income for " & Trim(Str(Val(taxyear) - 1)) & " / " & taxyear & " Tax Years"
        End If
        If viewtype = 16 Then
            Rub = "Expenses for " & Trim(Str(Val(taxyear) - 1)) & " / " & taxyear & " Tax Years"
        End If
        If nopt = 6 Then
            Rub = Rub & " Personal & Tax Removed"
        End If

        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14
        PFontBold = True
        ' The title is centred on x = 390. It is measured in the 14-point bold font, so the width
        ' matches what is printed.
        L = TextWidth(e, Rub)
        PrintText(e, Rub, 390 - (L / 2), 20, True)
        PFontSize = 8
        PFontBold = False

        WORK = Trim(HEAD0(1).textdata0)
        L = TextWidth(e, WORK)
        WORK = Trim(HEAD0(1).textdata0)
        PrintText(e, WORK, 390 - (L / 2), 42, True)
        ' The long-date text is the only call here passing False as the last argument of
        ' PrintText.
        WORK = Format(Now, "Long Date")
        PrintText(e, WORK, 735, 5, False)

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = True
        PFontItalic = False
        ' Bars start at x = 50, leaving the left margin for the month names. T starts under a rule
        ' drawn across the page at y = 60.
        T = 60
        L = 50
        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)
        PFontBold = True
        T = T + 12

        For I = firstmonth To 12
            linegraphYYIncExp(e, L, T, BL, LYstyle, TYstyle)
        Next I
        ' When firstmonth is 1, only the first loop runs, and lastmonth is not used.
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                linegraphYYIncExp(e, L, T, BL, LYstyle, TYstyle)
            Next
        End If
        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)
        PFontBold = True
        ' pageNum is set to 0 on both the normal exit and the error exit.
        pageNum = 0
        Exit Sub
errorhand:
        ' J is at least 1 by this point, so the message shows the flag value, not a source line.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

    Public Sub linegraphYYIncExp(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal LYstyle As Integer, ByVal TYstyle As Integer)
        Dim WORK As String
        If nopt = 6 Then
            If viewtype = 15 Then
                ' Assigning to an Integer rounds the product. At bigest ≈ 0.51, an amount of 600
                ' gives a 306-pixel bar.
                BL = yycatXtot(152, I) * bigest
                If grafstyle = 0 Then PForeColor = Color.CornflowerBlue Else PForeColor = Color.Black
                ' A bar below -1 pixel is negative. Its year colour goes on a 10-pixel marker left
                ' of the axis, and the bar itself switches to red. A small negative amount that
                ' rounds to -1 or 0 keeps the normal colour.
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                ' Negative amounts are drawn to the right like positive ones, using their absolute
                ' length. A minimum of 4 pixels keeps a zero month visible.
                BL = System.Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                PForeColor = Color.Black
                WORK = Format(yycatXtot(152, I), "currency")
                ' The amount label sits 10 pixels past the bar's end and 5 pixels down, so it
                ' follows each bar's length.
                PrintText(e, WORK, L + BL + 10, T + 5, True)
                ' L is reset to 50 for the next bar, which keeps every bar on the same left edge.
                T = T + 27
                L = 50
                ' The current-year bar is drawn one step lower, using the same scale, so the two
                ' bars can be compared by length.
                BL = catXtot(152, I) * bigest
                If grafstyle = 0 Then PForeColor = Color.Blue Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = System.Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                PForeColor = Color.Black
                WORK = Format(catXtot(152, I), "currency")
                PrintText(e, WORK, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
            If viewtype = 16 Then
                BL = yycatXtot(151, I) * bigest
                If grafstyle = 0 Then PForeColor = Color.YellowGreen Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = System.Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                PForeColor = Color.Black
                WORK = Format(yycatXtot(151, I), "currency")
                PrintText(e, WORK, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
                BL = catXtot(151, I) * bigest
                If grafstyle = 0 Then PForeColor = Color.LimeGreen Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = System.Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                PForeColor = Color.Black
                WORK = Format(catXtot(151, I), "currency")
                PrintText(e, WORK, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
        Else
            ' When nopt is not 6, the same layout is drawn from cattot and yycattot.
            If viewtype = 15 Then
                BL = yycattot(152, I) * bigest
                If grafstyle = 0 Then PForeColor = Color.CornflowerBlue Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = System.Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                PForeColor = Color.Black
                WORK = Format(yycattot(152, I), "currency")
                PrintText(e, WORK, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
                BL = cattot(152, I) * bigest
                If grafstyle = 0 Then PForeColor = Color.Blue Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = System.Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                PForeColor = Color.Black
                WORK = Format(cattot(152, I), "currency")
                PrintText(e, WORK, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
            If viewtype = 16 Then
                BL = yycattot(151, I) * bigest
                If grafstyle = 0 Then PForeColor = Color.YellowGreen Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = System.Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                PForeColor = Color.Black
                WORK = Format(yycattot(151, I), "currency")
                PrintText(e, WORK, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
                BL = cattot(151, I) * bigest
                If grafstyle = 0 Then PForeColor = Color.LimeGreen Else PForeColor = Color.Black
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    If grafstyle = 0 Then PForeColor = Color.Red Else PForeColor = Color.Black
                End If
                BL = System.Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                PForeColor = Color.Black
                WORK = Format(cattot(151, I), "currency")
                PrintText(e, WORK, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
        End If
        PForeColor = Color.Black
        ' The month name is placed relative to the bottom of the pair: 37 pixels up when
        ' showincexp is 0, otherwise 23. That puts it about 17 or 31 pixels below where the first
        ' bar began.
        If showincexp = 0 Then PrintText(e, myr(I), 0, T - 37, True) Else PrintText(e, myr(I), 0, T - 23, True)
        ' This adds a 15-pixel gap before the next month.
        T = T + 15
    End Sub

    ''' <summary>
    ''' Charts each month's income minus expenses for both years. It follows the same layout and
    ''' setup-once rule as YYgraphIncExp, and draws the months with YYlineGraphTot.
    ''' </summary>
    Public Sub YYgraphTot(ByVal e As Object)
        On Error GoTo errorhand
        Dim T, L, BL, LYstyle, TYstyle As Integer
        Dim WORK As String
        If grafstyle = 0 Then
            LYstyle = 1
            TYstyle = 1
        Else
            LYstyle = 3
            TYstyle = 7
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
            '    -----------------
            '     MAX
            '    -----------------
            For I = 1 To 12
                ' Row 153 is filled in only inside the J = 0 block. Later calls keep the
                ' differences from that first call, even if rows 151 or 152 change.
                catXtot(153, I) = catXtot(152, I) - catXtot(151, I)
                cattot(153, I) = cattot(152, I) - cattot(151, I)
                yycatXtot(153, I) = yycatXtot(152, I) - yycatXtot(151, I)
                yycattot(153, I) = yycattot(152, I) - yycattot(151, I)
                If nopt = 6 Then
                    If bigest < System.Math.Abs(catXtot(153, I)) Then bigest = System.Math.Abs(catXtot(153, I))
                    If bigest < System.Math.Abs(yycatXtot(153, I)) Then bigest = System.Math.Abs(yycatXtot(153, I))
                Else
                    If bigest < System.Math.Abs(cattot(153, I)) Then bigest = System.Math.Abs(cattot(153, I))
                    If bigest < System.Math.Abs(yycattot(153, I)) Then bigest = System.Math.Abs(yycattot(153, I))
                End If
            Next I
            ' The differences can be negative, so the scale uses their largest absolute value. It
            ' follows the same 630 / (Int(max) + 1) rule as the income and expense chart.
            bigest = 630 / (Int(bigest) + 1)
        End If

        ' The totals chart uses brown and gold swatches, so it looks different from the blue
        ' income and green expense charts.
        If grafstyle = 0 Then
            PForeColor = Color.SaddleBrown
        Else
            PForeColor = Color.Black
        End If
        PrintRectangle(e, 0, 5, 30, 20, LYstyle, 4)
        PForeColor = Color.Black
        WORK = Trim(Str(Val(taxyear) - 1))
        PrintText(e, WORK, 35, 9, True)
        If grafstyle = 0 Then
            PForeColor = Color.Goldenrod
        Else
            PForeColor = Color.Black
        End If
        PrintRectangle(e, 0, 32, 30, 20, TYstyle, 4)
        PForeColor = Color.Black
        PrintText(e, taxyear, 35, 37, True)

        Rub = "Year Totals for " & Trim(Str(Val(taxyear) - 1)) & " / " & taxyear & " Tax Years"
        If nopt = 6 Then
            Rub = Rub & " Personal & Tax Removed"
        End If

        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14
        PFontBold = True
        L = TextWidth(e, Rub)
        PrintText(e, Rub, 390 - (L / 2), 20, True)
        PFontSize = 8
        PFontBold = False

        WORK = Trim(HEAD0(1).textdata0)
        L = TextWidth(e, WORK)
        WORK = Trim(HEAD0(1).textdata0)
        PrintText(e, WORK, 390 - (L / 2), 42, True)
        WORK = Format(Now, "Long Date")
        PrintText(e, WORK, 735, 5, False)

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = True
        PFontItalic = False
        T = 60
        L = 50
        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)
        PFontBold = True
        T = T + 12

        ' The same tax-year month order applies here. YYlineGraphTot reads the class-level I.
        For I = firstmonth To 12
            YYlineGraphTot(e, L, T, BL, LYstyle, TYstyle)
        Next I
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                YYlineGraphTot(e, L, T, BL, LYstyle, TYstyle)
            Next
        End If
        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)
        PFontBold = True
        ' This resets pageNum as in YYgraphIncExp. The error path below resets it too.
        pageNum = 0
        Exit Sub
errorhand:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

End Class
End Namespace
