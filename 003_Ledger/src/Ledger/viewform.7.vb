Imports RareFind.DigitalDocumentCreation

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws two bars for month I: the yy array's row 153 in LYstyle, then the current array's row
    ''' 153 in TYstyle. Each bar is labelled with its currency value, and the month name follows. T
    ''' advances 27 + 27 + 15 = 69 per month. The BL argument is ignored because it is recomputed
    ''' from the totals.
    ''' </summary>
    Public Sub YYlineGraphTot(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal LYstyle As Integer, ByVal TYstyle As Integer)
        Dim J$

        ' nopt = 6 switches every series to the catXtot arrays, the figures the titles call
        ' "Personal & Tax Removed"; any other value uses cattot.
        If nopt = 6 Then
            ' BL is an Integer, so amount times scale is rounded on assignment: with bigest 0.5, a
            ' net of -250.4 gives BL = -125.
            BL = yycatXtot(153, I) * bigest
            If grafstyle = 0 Then
                PForeColor = Color.SaddleBrown
            Else
                PForeColor = Color.Black
            End If

            ' Only bars of -2 px or less count as negative; -1 is drawn like a positive bar.
            ' Negative bars get a 10-px marker just left of the origin, and the bar itself
            ' switches to red in colour mode.
            If BL < -1 Then
                PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                If grafstyle = 0 Then
                    PForeColor = Color.Red
                Else
                    PForeColor = Color.Black
                End If
            End If

            ' Bars always extend rightwards from L; the sign is shown only by the marker and the
            ' formatted label.
            BL = Math.Abs(BL)

            ' Enforces a minimum length of 4 px, so zero or tiny amounts still draw a visible
            ' stub.
            If BL > 4 Then
            Else
                BL = 4
            End If
            PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
            PForeColor = Color.Black
            J = Format(yycatXtot(153, I), "currency")

            ' The label starts 10 px past the bar's end and 5 px down, so it sits within the 20-px
            ' bar height.
            PrintText(e, J, L + BL + 10, T + 5, True)

            ' 27 = a 20-px bar plus a 7-px gap. L is reset to 50, the common bar origin.
            T = T + 27
            L = 50
            BL = catXtot(153, I) * bigest
            If grafstyle = 0 Then
                PForeColor = Color.Goldenrod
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

            If BL > 4 Then
            Else
                BL = 4
            End If
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            PForeColor = Color.Black
            J = Format(catXtot(153, I), "currency")

            PrintText(e, J, L + BL + 10, T + 5, True)

            T = T + 27
            L = 50
        Else
            BL = yycattot(153, I) * bigest
            If grafstyle = 0 Then
                PForeColor = Color.SaddleBrown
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

            If BL > 4 Then
            Else
                BL = 4
            End If
            PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
            PForeColor = Color.Black
            J = Format(yycattot(153, I), "currency")

            PrintText(e, J, L + BL + 10, T + 5, True)

            T = T + 27
            L = 50
            BL = cattot(153, I) * bigest
            If grafstyle = 0 Then
                PForeColor = Color.Goldenrod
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

            If BL > 4 Then
            Else
                BL = 4
            End If
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            PForeColor = Color.Black
            J = Format(cattot(153, I), "currency")

            PrintText(e, J, L + BL + 10, T + 5, True)

            T = T + 27
            L = 50
        End If
        PForeColor = Color.Black
        ' The month name goes at x 0 on the row of the last bar: T - 23 is 4 px below that bar's
        ' top.
        PrintText(e, myr(I), 0, T - 23, True)
        ' Adds 15 px of spacing between month groups.
        T = T + 15
    End Sub

    Public Sub graphTot(ByVal e As Object)
        ' Any runtime error jumps to L0, which reports it and skips the remaining months but still
        ' clears pageNum.
        On Error GoTo L0
        Dim L%, T%, BL%, Jx%, Kx%, q$
        ' Kx is the bar style passed to PrintRectangle: 1 in colour mode (grafstyle 0), 7
        ' otherwise.
        If grafstyle = 0 Then
            Kx = 1
        Else
            Kx = 7
        End If

        ' J acts as a shared first-time flag: month names, row 153 and the scale are computed only
        ' while J is 0. Later redraws reuse them, so new totals are not picked up until J is
        ' cleared.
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

            ' Column 13 holds the year total, and net = row 152 minus row 151; for example, 5000
            ' and 3200 give 1800.
            catXtot(153, 13) = catXtot(152, 13) - catXtot(151, 13)
            cattot(153, 13) = cattot(152, 13) - cattot(151, 13)

            For I = 1 To 12
                catXtot(153, I) = catXtot(152, I) - catXtot(151, I)
                cattot(153, I) = cattot(152, I) - cattot(151, I)

                ' Only the series that will be drawn raises bigest, and column 13 is excluded, so
                ' the year total never sets the scale. bigest is only raised here, so whatever it
                ' held on entry also counts as a candidate maximum.
                If nopt = 6 Then
                    If bigest < Math.Abs(catXtot(153, I)) Then bigest = Math.Abs(catXtot(153, I))
                Else
                    If bigest < Math.Abs(cattot(153, I)) Then bigest = Math.Abs(cattot(153, I))
                End If
            Next I

            ' Converts the maximum into pixels per unit so the longest bar stays under 630 px: a
            ' max of 1260.4 gives 630 / 1261 ≈ 0.4996, and 1260 draws as 629 px. The + 1 keeps the
            ' divisor nonzero when every month is zero.
            bigest = 630 / (Int(bigest) + 1)
        End If

        Rub = "Year Totals for " & taxyear
        If nopt = 6 Then Rub = Rub & " Personal & Tax Removed"
        PFontName = "times new roman"
        PFontUnderline = False

        PForeColor = Color.Black
        PFontItalic = False

        PFontSize = 14
        PFontBold = True

        Jx = TextWidth(e, Rub)


        ' Centres the title on x 390: a 200-px-wide title starts at 290.
        PrintText(e, Rub, 390 - (Jx / 2), 20, True)
        PFontSize = 8
        PFontBold = False
        ' The first header record's text is measured at 8 pt and centred under the title at y 42.
        q = Trim(HEAD0(1).textdata0)
        Jx = TextWidth(e, q)

        q = Trim(HEAD0(1).textdata0)
        PrintText(e, q, 390 - (Jx / 2), 42, True)

        q = Format(Now(), "Long Date")
        PrintText(e, q, 735, 5, False)
        PFontName = "Arial"

        PFontSize = 8

        PFontBold = True
        PFontItalic = False

        T = 60
        L = 50


        PDrawWidth = 1
        ' Draws a 765-px rule at y 60; the first bar starts 12 px below it.
        PrintLine(e, 0, T, 765, T)
        PFontBold = True

        T = T + 12
        ' Months run from firstmonth through December, then January through lastmonth. A year
        ' starting in July therefore plots JULY..DEC, then JAN..lastmonth. When firstmonth is 1,
        ' only this loop runs and lastmonth is ignored. Each call moves T down 42 px.
        For I = firstmonth To 12
            lineGraphTot(e, L, T, BL, Kx)
        Next I
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                lineGraphTot(e, L, T, BL, Kx)
            Next I
        End If

        PDrawWidth = 1
        ' The closing rule is drawn at whatever T the month loops left, under the last label.
        PrintLine(e, 0, T, 765, T)

        PFontBold = True
        pageNum = 0
        Exit Sub
L0:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

    End Sub

    Public Sub lineGraphTot(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal TYstyle As Integer)
        Dim J$

        If nopt = 6 Then
            BL = catXtot(153, I) * bigest
            If grafstyle = 0 Then
                PForeColor = Color.Goldenrod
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

            If BL > 4 Then
            Else
                BL = 4
            End If
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            PForeColor = Color.Black
            J = Format(catXtot(153, I), "currency")

            PrintText(e, J, L + BL + 10, T + 5, True)

            T = T + 27
            L = 50
        Else
            BL = cattot(153, I) * bigest
            If grafstyle = 0 Then
                PForeColor = Color.Goldenrod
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

            If BL > 4 Then
            Else
                BL = 4
            End If
            PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
            PForeColor = Color.Black
            J = Format(cattot(153, I), "currency")

            PrintText(e, J, L + BL + 10, T + 5, True)

            T = T + 27
            L = 50
        End If
        PForeColor = Color.Black
        ' The month name is printed 4 px below the top of the bar just drawn, at x 0, left of the
        ' bar origin at 50.
        PrintText(e, myr(I), 0, T - 23, True)
        T = T + 15
    End Sub

    Public Sub graphlist(ByVal e As Object)
        On Error GoTo L0
        ' KX1 and KX2 are the income and expense bar styles: both 1 in colour mode, 3 and 7
        ' otherwise, so the two series differ without colour.
        Dim L%, T%, BL%, KX1%, KX2%
        If grafstyle = 0 Then
            KX1 = 1
            KX2 = 1
        Else
            KX1 = 3
            KX2 = 7
        End If

        ' The same one-time setup as the net chart, except the year-total column 13 of rows 151
        ' and 152 is zeroed and row 153 is not computed.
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
            catXtot(151, 13) = 0
            catXtot(152, 13) = 0
            cattot(151, 13) = 0
            cattot(152, 13) = 0
            For I = 1 To 12
                If nopt = 6 Then
                    ' showincexp selects the series: 0 shows both, 2 income only, 1 expenses only.
                    ' Only shown series feed the maximum, so a hidden large series cannot shrink
                    ' the visible bars.
                    If showincexp = 0 Or showincexp = 2 Then
                        If bigest < Math.Abs(catXtot(152, I)) Then bigest = Math.Abs(catXtot(152, I))
                    End If
                    If showincexp = 0 Or showincexp = 1 Then
                        If bigest < Math.Abs(catXtot(151, I)) Then bigest = Math.Abs(catXtot(151, I))
                    End If
                Else
                    If showincexp = 0 Or showincexp = 2 Then
                        If bigest < Math.Abs(cattot(152, I)) Then
                            bigest = Math.Abs(cattot(152, I))
                        End If
                    End If
                    If showincexp = 0 Or showincexp = 1 Then
                        If bigest < Math.Abs(cattot(151, I)) Then bigest = Math.Abs(cattot(151, I))
                    End If
                End If
            Next I

            ' Uses the same scale formula as the net chart, so the longest shown bar stays under
            ' 630 px.
            bigest = 630 / (Int(bigest) + 1)
        End If
        Dim Jx As Integer
        Dim Rubx As String
        ' Legend swatches at the top left, at y 5 for income and y 32 for expenses, use the same
        ' colours and styles as the bars.
        If showincexp = 0 Or showincexp = 2 Then
            If grafstyle = 0 Then
                PForeColor = Color.Blue
            Else
                PForeColor = Color.Black
            End If
            PrintRectangle(e, 0, 5, 30, 20, KX1, 4)
            PForeColor = Color.Black

            Rubx = "Income"
            PrintText(e, Rubx, 35, 9, True)
        End If
        If showincexp = 0 Or showincexp = 1 Then
            If grafstyle = 0 Then
                PForeColor = Color.LimeGreen
            Else
                PForeColor = Color.Black
            End If
            PrintRectangle(e, 0, 32, 30, 20, KX2, 4)
            PForeColor = Color.Black

            Rubx = "Expenses"
            PrintText(e, Rubx, 35, 37, True)
        End If

        ' viewtype 12 takes the title from the list form's top label, and 13 builds it from
        ' taxyear. Any other viewtype keeps whatever Rub already held.
        If viewtype = 12 Then Rub = listForm.toplabel.Text
        If viewtype = 13 Then Rub = "Income and Expenses for " & taxyear
        If nopt = 6 Then Rub = Rub & " Personal & Tax Removed"
        PFontName = "times new roman"
        PFontUnderline = False

        PForeColor = Color.Black
        PFontItalic = False

        PFontSize = 14
        PFontBold = True

        Jx = TextWidth(e, Rub)


        PrintText(e, Rub, 390 - (Jx / 2), 20, True)
        PFontSize = 8
        PFontBold = False
        Rubx = Trim(HEAD0(1).textdata0)
        Jx = TextWidth(e, Rubx)

        Rubx = Trim(HEAD0(1).textdata0)
        PrintText(e, Rubx, 390 - (Jx / 2), 42, True)

        Rubx = Format(Now(), "Long Date")
        PrintText(e, Rubx, 735, 5, False)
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
        ' Follows the same fiscal-order walk as graphTot; each call moves T down 42 px, or 69 px
        ' when both series are shown.
        For I = firstmonth To 12
            linegraphlist(e, L, T, BL, KX1, KX2)
        Next I
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                linegraphlist(e, L, T, BL, KX1, KX2)
            Next I
        End If

        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)

        PFontBold = True
        pageNum = 0
        Exit Sub
L0:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

    End Sub
    ''' <summary>
    ''' Draws up to two bars for month I, income then expenses, as chosen by showincexp. It applies
    ''' the same rounding, negative marker, 4-px minimum and label placement as the net chart.
    ''' </summary>
    Public Sub linegraphlist(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal incomestyle As Integer, ByVal Expensestyle As Integer)
        Dim J$
        If nopt = 6 Then
            If showincexp = 0 Or showincexp = 2 Then
                ' Row 152 is income; for example, 2000 at a scale of 0.25 gives a 500-px bar.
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
                If BL > 4 Then
                Else
                    BL = 4
                End If
                PrintRectangle(e, L, T, BL, 20, incomestyle, 4)
                PForeColor = Color.Black
                J = Format(catXtot(152, I), "currency")

                PrintText(e, J, L + BL + 10, T + 5, True)

                T = T + 27
                L = 50
            End If
            If showincexp = 0 Or showincexp = 1 Then
                ' Row 151 is expenses, drawn 27 px below the income bar when both are shown.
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
                If BL > 4 Then
                Else
                    BL = 4
                End If
                PrintRectangle(e, L, T, BL, 20, Expensestyle, 4)
                PForeColor = Color.Black
                J = Format(catXtot(151, I), "currency")

                PrintText(e, J, L + BL + 10, T + 5, True)

                T = T + 27
                L = 50
            End If
        Else
            If showincexp = 0 Or showincexp = 2 Then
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
                If BL > 4 Then
                Else
                    BL = 4
                End If
                PrintRectangle(e, L, T, BL, 20, incomestyle, 4)
                PForeColor = Color.Black
                J = Format(cattot(152, I), "currency")

                PrintText(e, J, L + BL + 10, T + 5, True)

                T = T + 27
                L = 50
            End If
            If showincexp = 0 Or showincexp = 1 Then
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
                If BL > 4 Then
                Else
                    BL = 4
                End If
                PrintRectangle(e, L, T, BL, 20, Expensestyle, 4)
                PForeColor = Color.Black
                J = Format(cattot(151, I), "currency")

                PrintText(e, J, L + BL + 10, T + 5, True)

                T = T + 27
                L = 50
            End If
        End If
        PForeColor = Color.Black
        ' With both bars, T has moved 54 px, so T - 37 puts the label 17 px below the income bar's
        ' top, straddling the 7-px gap between the bars. With one bar, T - 23 matches the net
        ' chart.
        If showincexp = 0 Then
            PrintText(e, myr(I), 0, T - 37, True)
        Else
            PrintText(e, myr(I), 0, T - 23, True)
        End If

        ' Adds the 15-px gap between months, giving 69 px per month with both bars and 42 with
        ' one.
        T = T + 15
    End Sub


End Class
End Namespace
