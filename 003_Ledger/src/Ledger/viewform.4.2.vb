' Draws month-by-month horizontal bar charts onto the print page passed in as e, comparing the
' previous tax year with taxyear for income, expenses or their difference. YYgraphIncExp and
' YYgraphTot each draw the legend, titles and rule lines. On a pass where J is 0 they also work
' out a shared width scale in bigest. They then walk the months of the tax year through the shared
' index I, and for each month a row routine draws the two bars and the month label and moves the
' vertical position forward through a ByRef argument. All output goes through form-level pen state
' such as PForeColor, PFontSize and PFontBold, so colour and font are set just before the output
' that needs them.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports RareFind.DigitalDocumentCreation
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Strings
Imports System.Drawing.Printing

Namespace Ledger
    Partial Public Class viewform
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Draws the income page (viewtype 15, row 152) or the expense page (viewtype 16, row 151).
        ''' When nopt is 6 the values come from catXtot and yycatXtot and the title gets a suffix;
        ''' any other nopt uses cattot and yycattot.
        ''' </summary>
        Sub YYgraphIncExp(e)

            ' a and b are passed by reference into linegraphYYIncExp as the row's left edge and
            ' top, so b keeps growing month by month. g only fills the bar-length parameter, which
            ' is passed by value.
            Dim ua, ub, a, b, g As Integer

            Try
                Dim x As Integer
                Dim y As Integer
                Dim S5 As String

                Dim lstyle As Integer
                Dim tstyle As Integer
                ' Colour output uses fill style 1 for both years and tells them apart by colour.
                ' Any nonzero grafstyle prints everything in black, so the two years get the
                ' distinct fill styles 3 and 7 instead.
                If grafstyle = 0 Then
                    lstyle = 1
                    tstyle = 1
                Else
                    lstyle = 3
                    tstyle = 7
                End If

                ' The month names and the scale are set up only while J is 0, after which J
                ' becomes 1. Later calls reuse myr and bigest as they stand, so J must be 0 again
                ' for the scale to follow changed totals.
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

                    ' Scans all 12 months of both years, whatever firstmonth is, for the largest
                    ' absolute value of the plotted row. The comparison starts from whatever
                    ' bigest already holds.
                    For I = 1 To 12

                        If nopt = 6 Then

                            If viewtype = 15 Then
                                If bigest < Math.Abs(catXtot(152, I)) Then
                                    bigest = Math.Abs(catXtot(152, I))
                                End If
                                If bigest < Math.Abs(yycatXtot(152, I)) Then
                                    bigest = Math.Abs(yycatXtot(152, I))
                                End If
                            End If
                            If viewtype = 16 Then
                                If bigest < Math.Abs(catXtot(151, I)) Then
                                    bigest = Math.Abs(catXtot(151, I))
                                End If
                                If bigest < Math.Abs(yycatXtot(151, I)) Then
                                    bigest = Math.Abs(yycatXtot(151, I))
                                End If
                            End If

                        Else

                            If viewtype = 15 Then
                                If bigest < Math.Abs(cattot(152, I)) Then
                                    bigest = Math.Abs(cattot(152, I))
                                End If
                                If bigest < Math.Abs(yycattot(152, I)) Then
                                    bigest = Math.Abs(yycattot(152, I))
                                End If
                            End If
                            If viewtype = 16 Then
                                If bigest < Math.Abs(cattot(151, I)) Then
                                    bigest = Math.Abs(cattot(151, I))
                                End If
                                If bigest < Math.Abs(yycattot(151, I)) Then
                                    bigest = Math.Abs(yycattot(151, I))
                                End If
                            End If
                        End If
                    Next
                    ' Turns the largest value into a scale so the widest bar is just under 630
                    ' units. For example, a largest value of 314 gives 630 / (314 + 1) = 2, so 100
                    ' draws 200 wide and 314 draws 628 wide. The + 1 also keeps the divisor above
                    ' zero when every value is 0.
                    bigest = 630 / (Int(bigest) + 1)
                End If

                ' Legend: a swatch at y 5 for the previous year and one at y 32 for taxyear. Each
                ' uses the same colour and fill style as the matching bars that linegraphYYIncExp
                ' draws.
                If viewtype = 15 Then
                    If grafstyle = 0 Then
                        PForeColor = Color.CornflowerBlue
                    Else
                        PForeColor = Color.Black
                    End If
                    PrintRectangle(e, 0, 5, 30, 20, lstyle, 4)
                    PForeColor = Color.Black
                    Dim R As Integer

                    ' val reads the leading number in taxyear, so a taxyear of 15 labels this
                    ' swatch 14. STR adds a leading sign space, which Trim strips.
                    S5 = Trim(STR(val(taxyear) - 1))
                    PrintText(e, S5, 35, 9, True)

                    If grafstyle = 0 Then
                        PForeColor = Color.Blue
                    Else
                        PForeColor = Color.Black
                    End If
                    PrintRectangle(e, 0, 32, 30, 20, tstyle, 4)
                    PForeColor = Color.Black
                    PrintText(e, taxyear, 35, 37, True)

                End If

                If viewtype = 16 Then
                    If grafstyle = 0 Then
                        PForeColor = Color.YellowGreen
                    Else
                        PForeColor = Color.Black
                    End If
                    PrintRectangle(e, 0, 5, 30, 20, lstyle, 4)
                    PForeColor = Color.Black
                    Dim R As Integer

                    S5 = Trim(STR(val(taxyear) - 1))
                    PrintText(e, S5, 35, 9, True)

                    If grafstyle = 0 Then
                        PForeColor = Color.LimeGreen
                    Else
                        PForeColor = Color.Black
                    End If
                    PrintRectangle(e, 0, 32, 30, 20, tstyle, 4)
                    PForeColor = Color.Black
                    PrintText(e, taxyear, 35, 37, True)

                End If

                ' If viewtype is neither 15 nor 16, Rub keeps its earlier text before the nopt
                ' suffix is added.
                If viewtype = 15 Then
                    Rub = "Income for " + Trim(STR(val(taxyear) - 1)) + " / " + taxyear + " Tax Years"
                End If
                If viewtype = 16 Then
                    Rub = "Expenses for " + Trim(STR(val(taxyear) - 1)) + " / " + taxyear + " Tax Years"
                End If

                If nopt = 6 Then
                    Rub = Rub + " Personal & Tax Removed"
                End If

                PFontName = "times new roman"
                PFontUnderline = False
                PForeColor = Color.Black
                PFontItalic = False
                PFontSize = 14
                PFontBold = True
                ' Centres the title on x 390 by measuring it in the current font. The font
                ' settings above must come before TextWidth, or the measured width will not match
                ' the printed text.
                x = TextWidth(e, Rub)

                PrintText(e, Rub, 390 - x / 2, 20, True)

                PFontSize = 8
                PFontBold = False
                ' The subtitle from HEAD0(1).textdata0 is centred the same way, measured in the
                ' smaller non-bold font just set.
                x = TextWidth(e, Trim(HEAD0(1).textdata0))
                PrintText(e, Trim(HEAD0(1).textdata0), 390 - x / 2, 42, True)

                PrintText(e, Format(Now(), "Long Date"), 735, 5, False)

                PFontName = "Arial"
                PFontSize = 8
                PFontBold = True
                PFontItalic = False

                ' The top rule sits at y 60 and the first month row starts 12 below it, at 72.
                ' Bars start at x 50, which leaves the left strip for month labels.
                b = 60
                a = 50
                PDrawWidth = 1
                PrintLine(e, 0, b, 765, b)
                PFontBold = True
                b = b + 12

                For I = firstmonth To 12
                    linegraphYYIncExp(e, a, b, g, lstyle, tstyle)
                Next

                If firstmonth > 1 Then
                    For I = 1 To lastmonth
                        linegraphYYIncExp(e, a, b, g, lstyle, tstyle)
                    Next
                End If

                ' b now lies below the last month row, so this closing rule marks the bottom of
                ' the chart.
                PDrawWidth = 1
                PrintLine(e, 0, b, 765, b)
                PFontBold = True

                ' pageNum is set to 0 whether drawing finishes or fails.
                pageNum = 0

            Catch ex As Exception
                ' The error is shown together with J, the error number and its description, and is
                ' not rethrown, so whatever was already drawn stays on the page.
                MsgBox("line" & STR(J) & " Error in document " & STR(Err.Number) & Err.Description)
                pageNum = 0
            End Try

        End Sub

        ''' <summary>
        ''' Draws one month's pair of bars for month I. The previous year comes from the yy array at
        ''' LYstyle, then taxyear at TYstyle, each bar 20 high and placed one 27-unit row apart,
        ''' followed by the month label. T is advanced by reference for the caller. L is reset to 50
        ''' after each bar, and the incoming BL is overwritten before it is read.
        ''' </summary>
        Sub linegraphYYIncExp(e As Object, ByRef L As Integer, ByRef T As Integer, BL As Integer, LYstyle As Integer, TYstyle As Integer)

            Dim S1, S2, S3, S4, S5, S6 As String

            If nopt = 6 Then

                If viewtype = 15 Then

                    ' The bar length is the value times the scale in bigest, stored in the Integer
                    ' BL, so it is rounded to whole units. With a scale of 2, a value of -40 gives
                    ' a length of -80.
                    BL = yycatXtot(152, I) * bigest
                    If grafstyle = 0 Then
                        PForeColor = Color.CornflowerBlue
                    Else
                        PForeColor = Color.Black
                    End If
                    ' A negative length gets a 10-wide block just left of the bar start, at L -
                    ' 10, and in colour mode the bar itself turns red. The bar is still drawn
                    ' rightward using the absolute length. A scaled length of exactly -1 gets no
                    ' marker.
                    If BL < -1 Then
                        PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                        If grafstyle = 0 Then
                            PForeColor = Color.Red
                        Else
                            PForeColor = Color.Black
                        End If
                    End If
                    BL = Math.Abs(BL)
                    ' A minimum length of 4 keeps zero and tiny values visible, so a month of 0
                    ' still shows a 4-wide bar with its amount beside it.
                    If BL <= 4 Then
                        BL = 4
                    End If
                    PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                    PForeColor = Color.Black
                    S3 = Format(yycatXtot(152, I), "currency")
                    ' The amount is printed 10 past the bar's end and 5 below its top, so it moves
                    ' with the bar length.
                    PrintText(e, S3, L + BL + 10, T + 5, True)

                    ' Moves down one row, a 20-high bar plus a 7 gap, before the taxyear bar. L
                    ' goes back to the bar origin.
                    T = T + 27
                    L = 50

                    BL = catXtot(152, I) * bigest

                    If grafstyle = 0 Then
                        PForeColor = Color.Blue
                    Else
                        PForeColor = Color.Black
                    End If
                    If BL < -1 Then
                        PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                        If grafstyle = 0 Then
                            PForeColor = Color.Red
                        Else
                            PForeColor = Color.Black
                        End If
                    End If
                    BL = Math.Abs(BL)
                    If BL <= 4 Then
                        BL = 4
                    End If
                    PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                    PForeColor = Color.Black
                    S4 = Format(catXtot(152, I), "currency")
                    PrintText(e, S4, L + BL + 10, T + 5, True)

                    T = T + 27
                    L = 50

                End If

                ' Expense bars follow the same steps as the income pair, using row 151 and the
                ' green legend colours.
                If viewtype = 16 Then

                    BL = yycatXtot(151, I) * bigest

                    If grafstyle = 0 Then
                        PForeColor = Color.YellowGreen
                    Else
                        PForeColor = Color.Black
                    End If
                    If BL < -1 Then
                        PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                        If grafstyle = 0 Then
                            PForeColor = Color.Red
                        Else
                            PForeColor = Color.Black
                        End If
                    End If
                    BL = Math.Abs(BL)
                    If BL <= 4 Then
                        BL = 4
                    End If
                    PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                    PForeColor = Color.Black
                    S3 = Format(yycatXtot(151, I), "currency")
                    PrintText(e, S3, L + BL + 10, T + 5, True)

                    T = T + 27
                    L = 50

                    BL = catXtot(151, I) * bigest

                    If grafstyle = 0 Then
                        PForeColor = Color.LimeGreen
                    Else
                        PForeColor = Color.Black
                    End If
                    If BL < -1 Then
                        PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                        If grafstyle = 0 Then
                            PForeColor = Color.Red
                        Else
                            PForeColor = Color.Black
                        End If
                    End If
                    BL = Math.Abs(BL)
                    If BL <= 4 Then
                        BL = 4
                    End If
                    PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                    PForeColor = Color.Black
                    S4 = Format(catXtot(151, I), "currency")
                    PrintText(e, S4, L + BL + 10, T + 5, True)

                    T = T + 27
                    L = 50

                End If
            Else

                ' When nopt is not 6, the same two bars are drawn from yycattot and cattot.
                If viewtype = 15 Then

                    BL = yycattot(152, I) * bigest
                    If grafstyle = 0 Then
                        PForeColor = Color.CornflowerBlue
                    Else
                        PForeColor = Color.Black
                    End If
                    If BL < -1 Then
                        PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                        If grafstyle = 0 Then
                            PForeColor = Color.Red
                        Else
                            PForeColor = Color.Black
                        End If
                    End If
                    BL = Math.Abs(BL)
                    If BL <= 4 Then
                        BL = 4
                    End If
                    PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                    PForeColor = Color.Black
                    S3 = Format(yycattot(152, I), "currency")
                    PrintText(e, S3, L + BL + 10, T + 5, True)

                    T = T + 27
                    L = 50

                    BL = cattot(152, I) * bigest

                    If grafstyle = 0 Then
                        PForeColor = Color.Blue
                    Else
                        PForeColor = Color.Black
                    End If
                    If BL < -1 Then
                        PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                        If grafstyle = 0 Then
                            PForeColor = Color.Red
                        Else
                            PForeColor = Color.Black
                        End If
                    End If
                    BL = Math.Abs(BL)
                    If BL <= 4 Then
                        BL = 4
                    End If
                    PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                    PForeColor = Color.Black
                    S4 = Format(cattot(152, I), "currency")
                    PrintText(e, S4, L + BL + 10, T + 5, True)

                    T = T + 27
                    L = 50

                End If

                If viewtype = 16 Then

                    BL = yycattot(151, I) * bigest
                    If grafstyle = 0 Then
                        PForeColor = Color.YellowGreen
                    Else
                        PForeColor = Color.Black
                    End If
                    If BL < -1 Then
                        PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                        If grafstyle = 0 Then
                            PForeColor = Color.Red
                        Else
                            PForeColor = Color.Black
                        End If
                    End If
                    BL = Math.Abs(BL)
                    If BL <= 4 Then
                        BL = 4
                    End If
                    PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                    PForeColor = Color.Black
                    S3 = Format(yycattot(151, I), "currency")
                    PrintText(e, S3, L + BL + 10, T + 5, True)

                    T = T + 27
                    L = 50

                    BL = cattot(151, I) * bigest

                    If grafstyle = 0 Then
                        PForeColor = Color.LimeGreen
                    Else
                        PForeColor = Color.Black
                    End If
                    If BL < -1 Then
                        PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                        If grafstyle = 0 Then
                            PForeColor = Color.Red
                        Else
                            PForeColor = Color.Black
                        End If
                    End If
                    BL = Math.Abs(BL)
                    If BL <= 4 Then
                        BL = 4
                    End If
                    PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                    PForeColor = Color.Black
                    S4 = Format(cattot(151, I), "currency")
                    PrintText(e, S4, L + BL + 10, T + 5, True)

                    T = T + 27
                    L = 50

                End If
            End If

            PForeColor = Color.Black
            ' After both bars, T is 54 past the row start, so the label lands 17 below the start
            ' when showincexp is 0 and 31 below otherwise. For example, starting at 72, the bars
            ' sit at 72 and 99 and the label at 89 or 103.
            If showincexp = 0 Then
                PrintText(e, myr(I), 0, T - 37, True)
            Else
                PrintText(e, myr(I), 0, T - 23, True)
            End If

            ' A 15 gap separates months, so each month takes 69 units. Twelve months starting at
            ' 72 leave T at 900 for the closing rule. If viewtype is neither 15 nor 16, only these
            ' 15 are added.
            T = T + 15

        End Sub

        ''' <summary>
        ''' Draws the year-totals page, where each month's value is row 153 for both years, and
        ''' passes each month to YYlineGraphTot with the same position and fill-style arguments the
        ''' income and expense page uses.
        ''' </summary>
        Sub YYgraphTot(e)

            Dim ua, ub, a, b, g As Integer

            Try
                Dim x As Integer
                Dim y As Integer
                Dim S5 As String

                Dim lstyle As Integer
                Dim tstyle As Integer
                If grafstyle = 0 Then
                    lstyle = 1
                    tstyle = 1
                Else
                    lstyle = 3
                    tstyle = 7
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
                    For I = 1 To 12

                        ' Row 153 is income row 152 minus expense row 151, filled for all four
                        ' arrays whatever nopt is. For example, 500 income and 620 expenses give
                        ' -120. This happens only on the pass where J is 0; later calls draw
                        ' whatever row 153 then holds.
                        catXtot(153, I) = catXtot(152, I) - catXtot(151, I)
                        cattot(153, I) = cattot(152, I) - cattot(151, I)

                        yycatXtot(153, I) = yycatXtot(152, I) - yycatXtot(151, I)
                        yycattot(153, I) = yycattot(152, I) - yycattot(151, I)

                        If nopt = 6 Then
                            If bigest < Math.Abs(catXtot(153, I)) Then
                                bigest = Math.Abs(catXtot(153, I))
                            End If
                            If bigest < Math.Abs(yycatXtot(153, I)) Then
                                bigest = Math.Abs(yycatXtot(153, I))
                            End If
                        Else
                            If bigest < Math.Abs(cattot(153, I)) Then
                                bigest = Math.Abs(cattot(153, I))
                            End If
                            If bigest < Math.Abs(yycattot(153, I)) Then
                                bigest = Math.Abs(yycattot(153, I))
                            End If
                        End If
                    Next
                    ' Same scaling as the income and expense page, taken from absolute net values.
                    ' For example, a largest net of -314 counts as 314 and gives a scale of 2.
                    bigest = 630 / (Int(bigest) + 1)
                End If

                ' Totals legend colours, with the same fill styles and positions as the income and
                ' expense legend.
                If grafstyle = 0 Then
                    PForeColor = Color.SaddleBrown
                Else
                    PForeColor = Color.Black
                End If

                PrintRectangle(e, 0, 5, 30, 20, lstyle, 4)
                PForeColor = Color.Black
                Dim R As Integer

                S5 = Trim(STR(val(taxyear) - 1))
                PrintText(e, S5, 35, 9, True)

                If grafstyle = 0 Then
                    PForeColor = Color.Goldenrod
                Else
                    PForeColor = Color.Black
                End If
                PrintRectangle(e, 0, 32, 30, 20, tstyle, 4)
                PForeColor = Color.Black
                PrintText(e, taxyear, 35, 37, True)
                Rub = "Year Totals for " + Trim(STR(val(taxyear) - 1)) + " / " + taxyear + " Tax Years"
                If nopt = 6 Then
                    Rub = Rub + " Personal & Tax Removed"
                End If

                PFontName = "times new roman"
                PFontUnderline = False
                PForeColor = Color.Black
                PFontItalic = False
                PFontSize = 14
                PFontBold = True
                x = TextWidth(e, Rub)

                PrintText(e, Rub, 390 - x / 2, 20, True)

                PFontSize = 8
                PFontBold = False
                x = TextWidth(e, Trim(HEAD0(1).textdata0))
                PrintText(e, Trim(HEAD0(1).textdata0), 390 - x / 2, 42, True)

                PrintText(e, Format(Now(), "Long Date"), 735, 5, False)

                PFontName = "Arial"
                PFontSize = 8
                PFontBold = True
                PFontItalic = False

                b = 60
                a = 50
                PDrawWidth = 1
                PrintLine(e, 0, b, 765, b)
                PFontBold = True
                b = b + 12

                For I = firstmonth To 12
                    YYlineGraphTot(e, a, b, g, lstyle, tstyle)
                Next

                If firstmonth > 1 Then
                    For I = 1 To lastmonth
                        YYlineGraphTot(e, a, b, g, lstyle, tstyle)
                    Next
                End If

                PDrawWidth = 1
                PrintLine(e, 0, b, 765, b)
                PFontBold = True

                ' pageNum is set to 0 both here and in the error path below.
                pageNum = 0

            Catch ex As Exception
                MsgBox("line" & STR(J) & " Error in document " & STR(Err.Number) & Err.Description)
                pageNum = 0
            End Try

        End Sub

    End Class
End Namespace
