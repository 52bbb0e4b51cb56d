Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports RareFind.DigitalDocumentCreation
Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Row 152 of the totals arrays feeds viewtype 15 and row 151 feeds viewtype 16. The
    ''' yy-prefixed arrays are drawn first in each month pair, in the legend's prior-year colour and
    ''' style.
    ''' </summary>
    Public Sub YYgraphIncExp(ByVal e As Object)
        '******************************************************************************************************************
        '   DESCRIPTION:
        '       Displays people income or expenses in bar graph form, printing to  screen or printer, side by side bar
        '       graphs with prior year as well
        '******************************************************************************************************************


        Dim L, T As Integer
        ' ch and lg are fill styles handed to PrintRectangle for the prior-year and current-year
        ' bars. A grafstyle of 0 gives 1 for both, and colour tells them apart. Any other
        ' grafstyle gives 3 and 7; in that mode every bar is black, so only the style separates
        ' the two years.
        Dim bl, ls, ch, lg, ts As Integer
        Dim HL, VL, Rl As Integer
        Dim Text As String
        ' Any runtime error jumps to errhandler, which shows a message and still resets pageNum to
        ' 0.
        On Error GoTo errhandler
        If grafstyle = 0 Then
            ch = 1
            lg = 1
        Else
            ch = 3
            lg = 7
        End If
        ' Setup runs only while J is 0 and then sets J to 1, so month names and the scale are
        ' computed once. Because J is shared with YYgraphTot, whichever method runs first fixes
        ' bigest, and later calls of either method reuse that scale.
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
            'Monthly Data setup
            For I = 1 To 12
                If nopt = 6 Then
                    If viewtype = 15 Then
                        If bigest < Math.Abs(catXtot(152, I)) Then bigest = Math.Abs(catXtot(152, I))
                        If bigest < Math.Abs(yycatXtot(152, I)) Then bigest = Math.Abs(yycatXtot(152, I))
                    End If
                    If viewtype = 16 Then
                        If bigest < Math.Abs(catXtot(151, I)) Then bigest = Math.Abs(catXtot(151, I))
                        If bigest < Math.Abs(yycatXtot(151, I)) Then bigest = Math.Abs(yycatXtot(151, I))
                    End If
                Else
                    If viewtype = 15 Then
                        If bigest < Math.Abs(cattot(152, I)) Then bigest = Math.Abs(cattot(152, I))
                        If bigest < Math.Abs(yycattot(152, I)) Then bigest = Math.Abs(yycattot(152, I))
                    End If
                    If viewtype = 16 Then
                        If bigest < Math.Abs(cattot(151, I)) Then bigest = Math.Abs(cattot(151, I))
                        If bigest < Math.Abs(yycattot(151, I)) Then bigest = Math.Abs(yycattot(151, I))
                    End If
                End If
            Next I
            ' Converts the maximum into pixels per unit so the widest bar stays under 630 long.
            ' For example, a maximum of 1234.56 gives Int 1234, plus one is 1235, and 630 / 1235 ≈
            ' 0.51. Adding one also turns a zero maximum into 630 / 1 instead of a division by
            ' zero.
            bigest = 630 / (Int(bigest) + 1)
        End If

        'Draw Col1 (This year data)
        If viewtype = 15 Then
            If grafstyle = 0 Then
                PForeColor = Color.CornflowerBlue
            Else
                PForeColor = Color.Black
            End If
            ' The swatch at y 5 uses the prior-year style ch and is labelled with taxyear minus
            ' one. The swatch at y 32 uses lg and the current taxyear, matching the bar order in
            ' linegraphYYIncExp.
            PrintRectangle(e, 0, 5, 30, 20, ch, 4)
            PForeColor = Color.Black
            ' Val reads the leading number of taxyear. Str puts a leading space before a positive
            ' number, which Trim removes before printing.
            Text = Trim(Str(Val(taxyear) - 1))
            PrintText(e, Text, 35, 9, True)
            If grafstyle = 0 Then
                PForeColor = Color.Blue
            Else
                PForeColor = Color.Black
            End If
            PrintRectangle(e, 0, 32, 30, 20, lg, 4)
            PForeColor = Color.Black
            PrintText(e, taxyear, 35, 37, True)
        End If
        'Draw Col1 (This year data)
        If viewtype = 16 Then
            If grafstyle = 0 Then
                PForeColor = Color.YellowGreen
            Else
                PForeColor = Color.Black
            End If
            PrintRectangle(e, 0, 5, 30, 20, ch, 4)
            PForeColor = Color.Black
            Text = Trim(Str(Val(taxyear) - 1))
            PrintText(e, Text, 35, 9, True)
            If grafstyle = 0 Then
                PForeColor = Color.LimeGreen
            Else
                PForeColor = Color.Black
            End If
            PrintRectangle(e, 0, 32, 30, 20, lg, 4)
            PForeColor = Color.Black
            PrintText(e, taxyear, 35, 37, True)
        End If

        'Text Titles
        If viewtype = 15 Then
            Rub = "Income for " & Trim(Str(Val(taxyear) - 1)) & " / " & taxyear & " Tax Years"
        End If
        If viewtype = 16 Then
            Rub = "Expenses for " & Trim(Str(Val(taxyear) - 1)) & " / " & taxyear & " Tax Years"
        End If
        If nopt = 6 Then Rub = Rub & " Personal & Tax Removed"

        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14
        PFontBold = True
        ' Centres the title on x 390 by starting it half its measured width to the left. Rl is an
        ' Integer, but Rl / 2 is a Double, so odd widths keep the half unit.
        Rl = TextWidth(e, Rub)
        PrintText(e, Rub, 390 - Rl / 2, 20, True)

        PFontSize = 8
        PFontBold = False
        Text = Trim(HEAD0(1).textdata0)

        ' Measured with the 8-point non-bold font just set, so the subtitle is centred on x 390
        ' the same way at y 42.
        Rl = TextWidth(e, Text)
        Text = Trim(HEAD0(1).textdata0)
        PrintText(e, Text, 390 - Rl / 2, 42, True)
        Text = Format(Now, "Long Date")
        PrintText(e, Text, 735, 5, False)

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = True
        PFontItalic = False

        'Calculate Initial Data
        VL = 60 : HL = 50
        PDrawWidth = 1
        PrintLine(e, 0, VL, 765, VL)
        PFontBold = True
        VL = VL + 12
        For I = firstmonth To 12
            Call linegraphYYIncExp(e, HL, VL, L, ch, lg)
        Next I
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                Call linegraphYYIncExp(e, HL, VL, L, ch, lg)
            Next I
        End If
        PDrawWidth = 1
        ' Closing rule under the last month; with twelve months it lands at 72 + 12 × 69 = 900.
        PrintLine(e, 0, VL, 765, VL)
        PFontBold = True

        pageNum = 0

        Exit Sub
errhandler:
        ' The message reports J, which is already 1 once setup has run.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Draws one month: the prior-year bar at T in LYstyle, then the current-year bar 27 lower in
    ''' TYstyle, each followed by its currency amount, then the month name. L and T are updated for
    ''' the caller. BL arrives from the caller but is overwritten before use and serves only as the
    ''' working width.
    ''' </summary>
    Public Sub linegraphYYIncExp(ByVal e As Object, ByRef L As Integer, ByRef T As Integer, ByVal BL As Integer, ByVal LYstyle As Integer, ByVal TYstyle As Integer)
        Dim Text As String

        If nopt = 6 Then
            If viewtype = 15 Then
                ' The scaled width is value × bigest, stored in an Integer so the fraction is
                ' rounded. With bigest 0.5, a value of -200 gives -100.
                BL = (yycatXtot(152, I) * bigest)
                PForeColor = If(grafstyle = 0, Color.CornflowerBlue, Color.Black)
                'Draw un-rounded rectangle
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    PForeColor = If(grafstyle = 0, Color.Red, Color.Black)
                End If
                ' Negative bars are drawn rightward by their magnitude, and any width of 4 or less
                ' is widened to 4 so tiny or zero months stay visible. The amount then sits 10
                ' past the bar end, e.g. at 50 + 100 + 10 = 160 for a width of -100.
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                PForeColor = Color.Black
                Text = Format(yycatXtot(152, I), "currency")
                PrintText(e, Text, L + BL + 10, T + 5, True)
                ' Resetting L to 50 keeps every bar on the same start x. Since L is the caller's
                ' HL, it stays 50 between months.
                T = T + 27 ' HL
                L = 50
                BL = (catXtot(152, I) * bigest)
                PForeColor = If(grafstyle = 0, Color.Blue, Color.Black)
                'Draw un-rounded rectangle
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    PForeColor = If(grafstyle = 0, Color.Red, Color.Black)
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                PForeColor = Color.Black
                Text = Format(catXtot(152, I), "currency")
                PrintText(e, Text, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
            ' Same two-bar sequence for the expenses row 151, in yellow-green for the prior year
            ' and lime green for the current year.
            If viewtype = 16 Then
                BL = (yycatXtot(151, I) * bigest)
                PForeColor = If(grafstyle = 0, Color.YellowGreen, Color.Black)
                'Draw un-rounded rectangle
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    PForeColor = If(grafstyle = 0, Color.Red, Color.Black)
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                PForeColor = Color.Black
                Text = Format(yycatXtot(151, I), "currency")
                PrintText(e, Text, L + BL + 10, T + 5, True)
                T = T + 27 ' HL
                L = 50
                BL = (catXtot(151, I) * bigest)
                PForeColor = If(grafstyle = 0, Color.LimeGreen, Color.Black)
                'Draw un-rounded rectangle
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    PForeColor = If(grafstyle = 0, Color.Red, Color.Black)
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                PForeColor = Color.Black
                Text = Format(catXtot(151, I), "currency")
                PrintText(e, Text, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
        Else
            ' Without nopt 6, the same sequences read cattot and yycattot instead.
            If viewtype = 15 Then
                BL = (yycattot(152, I) * bigest)
                PForeColor = If(grafstyle = 0, Color.CornflowerBlue, Color.Black)
                'Draw un-rounded rectangle
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    PForeColor = If(grafstyle = 0, Color.Red, Color.Black)
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                PForeColor = Color.Black
                Text = Format(yycattot(152, I), "currency")
                PrintText(e, Text, L + BL + 10, T + 5, True)
                T = T + 27 ' HL
                L = 50
                BL = (cattot(152, I) * bigest)
                PForeColor = If(grafstyle = 0, Color.Blue, Color.Black)
                'Draw un-rounded rectangle
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    PForeColor = If(grafstyle = 0, Color.Red, Color.Black)
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                PForeColor = Color.Black
                Text = Format(cattot(152, I), "currency")
                PrintText(e, Text, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
            If viewtype = 16 Then
                BL = (yycattot(151, I) * bigest)
                PForeColor = If(grafstyle = 0, Color.YellowGreen, Color.Black)
                'Draw un-rounded rectangle
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    PForeColor = If(grafstyle = 0, Color.Red, Color.Black)
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, LYstyle, 4)
                PForeColor = Color.Black
                Text = Format(yycattot(151, I), "currency")
                PrintText(e, Text, L + BL + 10, T + 5, True)
                T = T + 27 ' HL
                L = 50
                BL = (cattot(151, I) * bigest)
                PForeColor = If(grafstyle = 0, Color.LimeGreen, Color.Black)
                'Draw un-rounded rectangle
                If BL < -1 Then
                    PrintRectangle(e, L - 10, T, 10, 20, 1, 4)
                    PForeColor = If(grafstyle = 0, Color.Red, Color.Black)
                End If
                BL = Math.Abs(BL)
                If BL <= 4 Then BL = 4
                PrintRectangle(e, L, T, BL, 20, TYstyle, 4)
                PForeColor = Color.Black
                Text = Format(cattot(151, I), "currency")
                PrintText(e, Text, L + BL + 10, T + 5, True)
                T = T + 27
                L = 50
            End If
        End If
        'Print Years
        PForeColor = Color.Black
        ' After two bars, T is 54 below where the month started. The month name goes 17 below the
        ' start, inside the prior-year bar's height, when showincexp is 0. Otherwise it goes 31
        ' below, beside the current-year bar.
        If showincexp = 0 Then
            PrintText(e, myr(I), 0, T - 37, True)
        Else
            PrintText(e, myr(I), 0, T - 23, True)
        End If
        ' The extra 15 separates months, giving 69 per month in total.
        T = T + 15 'additional line added
    End Sub
    ''' <summary>
    ''' Same layout as YYgraphIncExp, but for row 153, drawn through YYlineGraphTot with
    ''' saddle-brown and goldenrod legend swatches.
    ''' </summary>
    Public Sub YYgraphTot(ByVal e As Object)
        '******************************************************************************************************************
        '   DESCRIPTION:
        '       Displays people data in bar graph form, printing to  screen or printer, side by side bar
        '       graphs with prior year as well
        '******************************************************************************************************************

        Dim L, T As Integer
        Dim bl, ls, ch, lg, ts As Integer
        Dim HL, VL, Rl As Integer
        Dim Text As String
        On Error GoTo errhandler
        If grafstyle = 0 Then
            ch = 1
            lg = 1
        Else
            ch = 3
            lg = 7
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
            'Monthly Data setup
            For I = 1 To 12
                ' Row 153 is filled as row 152 minus row 151 for all four arrays, e.g. 5000 - 3200
                ' = 1800. This happens only inside the J guard, so if J is already set, row 153
                ' keeps whatever it held.
                catXtot(153, I) = catXtot(152, I) - catXtot(151, I)
                cattot(153, I) = cattot(152, I) - cattot(151, I)
                yycatXtot(153, I) = yycatXtot(152, I) - yycatXtot(151, I)
                yycattot(153, I) = yycattot(152, I) - yycattot(151, I)

                ' The scale uses the difference row, so a month whose row 151 exceeds row 152
                ' counts by its magnitude.
                If nopt = 6 Then
                    If bigest < Math.Abs(catXtot(153, I)) Then bigest = Math.Abs(catXtot(153, I))
                    If bigest < Math.Abs(yycatXtot(153, I)) Then bigest = Math.Abs(yycatXtot(153, I))
                Else
                    If bigest < Math.Abs(cattot(153, I)) Then bigest = Math.Abs(cattot(153, I))
                    If bigest < Math.Abs(yycattot(153, I)) Then bigest = Math.Abs(yycattot(153, I))
                End If
            Next I
            ' Same conversion as in YYgraphIncExp: pixels per unit, with the +1 avoiding division
            ' by zero.
            bigest = 630 / (Int(bigest) + 1)
        End If

        'Draw Col1 (This year data)
        If grafstyle = 0 Then
            PForeColor = Color.SaddleBrown
        Else
            PForeColor = Color.Black
        End If
        PrintRectangle(e, 0, 5, 30, 20, ch, 4)
        PForeColor = Color.Black
        Text = Trim(Str(Val(taxyear) - 1))
        PrintText(e, Text, 35, 9, True)
        If grafstyle = 0 Then
            PForeColor = Color.Goldenrod
        Else
            PForeColor = Color.Black
        End If
        PrintRectangle(e, 0, 32, 30, 20, lg, 4)
        PForeColor = Color.Black
        PrintText(e, taxyear, 35, 37, True)

        'Text Titles
        Rub = "Year Totals for " & Trim(Str(Val(taxyear) - 1)) & " / " & taxyear & " Tax Years"
        ' nopt 6 selects the catXtot arrays, and the title says so.
        If nopt = 6 Then Rub = Rub & " Personal & Tax Removed"
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14
        PFontBold = True
        Rl = TextWidth(e, Rub)
        PrintText(e, Rub, 390 - Rl / 2, 20, True)

        PFontSize = 8
        PFontBold = False
        Text = Trim(HEAD0(1).textdata0)
        Rl = TextWidth(e, Text)
        Text = Trim(HEAD0(1).textdata0)
        PrintText(e, Text, 390 - Rl / 2, 42, True)
        Text = Format(Now, "Long Date")
        PrintText(e, Text, 735, 5, False)
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = True
        PFontItalic = False

        'Calculate Initial Data
        VL = 60 : HL = 50
        PDrawWidth = 1
        PrintLine(e, 0, VL, 765, VL)
        PFontBold = True
        VL = VL + 12
        ' Same month order as YYgraphIncExp, with HL, VL, L, ch and lg passed in the same order as
        ' to linegraphYYIncExp.
        For I = firstmonth To 12
            Call YYlineGraphTot(e, HL, VL, L, ch, lg)
        Next I
        If firstmonth > 1 Then
            For I = 1 To lastmonth
                Call YYlineGraphTot(e, HL, VL, L, ch, lg)
            Next I
        End If
        PDrawWidth = 1
        PrintLine(e, 0, VL, 765, VL)

        PFontBold = True

        pageNum = 0

        Exit Sub

errhandler:
        ' As in YYgraphIncExp, the message shows J rather than the failing statement, and pageNum
        ' is reset to 0.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
#End Region
End Class
End Namespace
