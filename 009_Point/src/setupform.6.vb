' Lays out a till's day-takings docket on a print page, writing each line through the shared
' PrintText and PrintLine helpers after setting the font and pen fields they read. DayTakeAy0 rows
' 0 and 1 hold summary totals: row 0 prints in the right column and row 1 in the middle ledger
' column, while rows from 2 up to DayTaketop are invoice detail. The shared index J brings the
' next detail row into the call, and N is the running vertical position that each printed line
' moves down. A configured docket width chooses a narrow or a wide layout for the whole page.
Imports System.Windows.Forms.Control
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic


Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e is passed untyped straight to PrintText and PrintLine. The method draws one page and
    ''' returns, and it sets pageNum to 0 on both the normal and the error path.
    ''' </summary>
    Sub DaytakePrintDoc(ByVal e)

        ' A J of 0 is moved to 2 so the detail loop skips rows 0 and 1, which hold the summary
        ' totals.
        If J = 0 Then J = 2
        ' Any runtime error jumps to L0, which reports the current J.
        On Error GoTo L0

        Dim M As Integer, N As Integer, dayAndCompany As String
        ' Mid takes up to 10 characters of dayFileNameDate, starting at the ninth, for the
        ' heading.
        dayAndCompany = Mid(dayFileNameDate, 9, 10) & " Co." & Trim(Utilfile0.CompanyNum0)

        Dim X As Integer
        Dim Template As Integer = Val(posCompSetup0.DocketWD0)
        ' A blank or unreadable width reads as 0 and is taken as the default 40. From 30 to 39
        ' gives Template 40 and X 20, so the right edge is 230. 40 or more gives Template 0 and X
        ' 0, so the right edge is 250.
        If Template < 30 Then Template = 40
        If Template < 40 Then
            Template = 40
            X = 20
        Else
            Template = 0
            X = 0
        End If
        ' The narrow layout uses a 10 point title and the wide one uses 12.
        If Template = 40 Then
            PFontSize = 10
        Else
            PFontSize = 12
        End If

        PFontBold = True
        PFontItalic = False
        ' N starts at 10, and each printed line first adds its own gap to it, so the order of the
        ' steps fixes the layout.
        M = 5 : N = 10

        Dim S As String = "Till " & computer & " Days Takings " & dayAndCompany
        PrintText(e, S, 0, N, True)
        PFontSize = 8
        ' Heading lines are printed in 8 point at the column-1 left position.
        N = N + 20 : S = Trim(HEAD0(1).textdata0)
        PrintText(e, S, 1, N, True) 'left justified
        N = N + 15 : S = Format(Now, "Long Date")
        PrintText(e, S, 1, N, True)

        'print if day take invoice with cheque credit
        If CNT = 6 And J < DayTaketop + 1 Then
            ' Reached only when CNT is 6 and detail rows remain, that is, while J is at most
            ' DayTaketop.
            PFontName = "Arial"
            PFontSize = 8
            PFontBold = False : PFontItalic = False
            N = N + 18 : S = "Inv No."
            PrintText(e, S, 0, N, True) ' July 8 1999
            S = "Day" : PrintText(e, S, 65, N, True)
            S = "Type" : PrintText(e, S, 90, N, True)
            ' X moves every right-hand position 20 units left in the narrow layout.
            S = "Paid" : PrintText(e, S, 248 - X, N, False)
            PDrawWidth = 1.5
            N = N + 15 : PrintLine(e, 0, N, 250 - X, N)
            PDrawWidth = 1
            N = N + 5 : PFontSize = 8
            ' write invoice detail
            Do Until J > DayTaketop
                If DayTakeAy0(J).Stat0 = "I" Then A = "*" Else A = ""
                S = A & DayTakeAy0(J).invoiceNo0 : PrintText(e, S, 1, N, True)
                PrintText(e, DayTakeAy0(J).day0, 65, N, True)
                ' The Type column prints the row's chequeNo0 field.
                PrintText(e, DayTakeAy0(J).chequeNo0, 85, N, True)
                ' Paid is the total less the amount on account, so 120 with 20 on account prints
                ' as 100.
                S = Format(Val(DayTakeAy0(J).total0) - Val(DayTakeAy0(J).onAccount0), "c") : PrintText(e, S, 250 - X, N, False)
                N = N + 12 : J = J + 1
            Loop
            N = N + 5
            PDrawWidth = 1
            PrintLine(e, 0, N, 250 - X, N)
            PDrawWidth = 0.25
        End If

        ' The summary below reads only row 0.
        N = N + 18 : PDrawWidth = 1.5
        PrintLine(e, 0, N, 250 - X, N)
        PDrawWidth = 1
        'print day take non form summary figures 

        PFontName = "Arial"
        If Template = 40 Then PFontSize = 9 Else PFontSize = 10
        PFontBold = False : PFontItalic = False

        N = N + 5 : S = "Tax"
        PrintText(e, S, 0, N, True)
        S = Format(Val(DayTakeAy0(0).tottax0), "c") : PrintText(e, S, 250 - X, N, False)
        ' Cash Out is printed only when it is nonzero, and it is printed negated, so a cashout of
        ' 50 shows as minus 50.
        If Val(DayTakeAy0(0).cashout0) <> 0 Then
            N = N + 18 : S = "Cash Out" : PrintText(e, S, 0, N, True) ' July 8 1999
            S = Format(-Val(DayTakeAy0(0).cashout0), "c") : PrintText(e, S, 250 - X, N, False)
        End If

        N = N + 18 : S = "Received"
        PrintText(e, S, 0, N, True) ' July 8 1999
        ' Received is the total less the amount on account, so a total of 500 with 100 on account
        ' gives 400.
        S = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).onAccount0), "c") : PrintText(e, S, 250 - X, N, False)

        If Val(DayTakeAy0(0).onAccount0) <> 0 Then
            N = N + 18 : S = "On Account"
            PrintText(e, S, 0, N, True) ' July 8 1999
            S = Format(Val(DayTakeAy0(0).onAccount0), "c") : PrintText(e, S, 250 - X, N, False)
        End If

        N = N + 18 : PDrawWidth = 1.5
        PrintLine(e, 0, N, 250 - X, N)
        PDrawWidth = 1

        PFontBold = True : N = N + 8
        S = "Day Gross"
        PrintText(e, S, 0, N, True)
        ' Day Gross is the total less cashout, so a total of 500 with a cashout of 50 gives 450.
        S = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0), "c") : PrintText(e, S, 250 - X, N, False)

        N = N + 18 : S = "All New Sales only"
        PrintText(e, S, 0, N, True) ' July 8 1999
        ' Name0 is read as a number here and subtracted from the gross.
        S = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).Name0), "c") : PrintText(e, S, 250 - X, N, False)
        N = N + 18 : S = "Profit on New - Tax"
        PrintText(e, S, 0, N, True)
        ' The cashout cancels out, so this is total minus cost minus tax: a total of 500, cost of
        ' 300 and tax of 40 print 160.
        S = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - (Val(DayTakeAy0(0).cost0) - Val(DayTakeAy0(0).cashout0)) - Val(DayTakeAy0(0).tottax0), "c") : PrintText(e, S, 250 - X, N, False)

        PFontBold = False : N = N + 18 : PDrawWidth = 1.5
        PrintLine(e, 0, N, 250 - X, N)
        PDrawWidth = 1

        N = N + 18 : S = "    AMOUNTS SENT TO LEDGER"
        PrintText(e, S, 0, N, True)

        ' Each card line appears only when row 1's amount is nonzero, even if row 0 has one. Row 1
        ' prints at 170 - X and row 0 at the right edge.
        If Val(DayTakeAy0(1).card10) <> 0 Then
            N = N + 18 : PrintText(e, AllSetup0.card1name0, 0, N, True)
            S = Format(Val(DayTakeAy0(1).card10), "c") : PrintText(e, S, 170 - X, N, False)
            S = Format(Val(DayTakeAy0(0).card10), "c") : PrintText(e, S, 250 - X, N, False)
        End If
        If Val(DayTakeAy0(1).card20) <> 0 Then
            N = N + 18 : PrintText(e, AllSetup0.card2name0, 0, N, True)
            S = Format(Val(DayTakeAy0(1).card20), "c") : PrintText(e, S, 170 - X, N, False)
            S = Format(Val(DayTakeAy0(0).card20), "c") : PrintText(e, S, 250 - X, N, False)
        End If
        If Val(DayTakeAy0(1).card30) <> 0 Then
            N = N + 18 : PrintText(e, AllSetup0.card3name0, 0, N, True)
            S = Format(Val(DayTakeAy0(1).card30), "c") : PrintText(e, S, 170 - X, N, False)
            S = Format(Val(DayTakeAy0(0).card30), "c") : PrintText(e, S, 250 - X, N, False)
        End If
        If Val(DayTakeAy0(1).card40) <> 0 Then
            N = N + 18 : PrintText(e, AllSetup0.card4name0, 0, N, True)
            S = Format(Val(DayTakeAy0(1).card40), "c") : PrintText(e, S, 170 - X, N, False)
            S = Format(Val(DayTakeAy0(0).card40), "c") : PrintText(e, S, 250 - X, N, False)
        End If

        If Val(DayTakeAy0(1).card50) <> 0 Then
            N = N + 18 : PrintText(e, AllSetup0.card5name0, 1, N, True)
            S = Format(Val(DayTakeAy0(1).card50), "c") : PrintText(e, S, 170 - X, N, False)
            S = Format(Val(DayTakeAy0(0).card50), "c") : PrintText(e, S, 250 - X, N, False)
        End If

        If Val(DayTakeAy0(1).Cheque0) <> 0 Then
            N = N + 18 : S = "Cheque" : PrintText(e, S, 1, N, True)
            S = Format(Val(DayTakeAy0(1).Cheque0), "c") : PrintText(e, S, 170 - X, N, False)
            S = Format(Val(DayTakeAy0(0).Cheque0), "c") : PrintText(e, S, 250 - X, N, False)
        End If

        ' Eftpos always prints, even at zero.
        N = N + 18
        S = "Eftpos" : PrintText(e, S, 1, N, True)
        S = Format(Val(DayTakeAy0(1).eftpos0), "c") : PrintText(e, S, 170 - X, N, False)
        S = Format(Val(DayTakeAy0(0).eftpos0), "c") : PrintText(e, S, 250 - X, N, False)

        N = N + 18 : S = "Cash" : PrintText(e, S, 1, N, True)
        ' When either row has a cashout, both cash figures are net of that row's cashout, so cash
        ' of 300 with a cashout of 50 prints 250.
        If Val(DayTakeAy0(1).cashout0) <> 0 Or Val(DayTakeAy0(0).cashout0) <> 0 Then
            S = Format(Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0), "c")
            PrintText(e, S, 170 - X, N, False)
            S = Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "c")
            PrintText(e, S, 250 - X, N, False)
        Else
            S = Format(Val(DayTakeAy0(1).cash0), "c")
            PrintText(e, S, 170 - X, N, False)
            S = Format(Val(DayTakeAy0(0).cash0), "c")
            PrintText(e, S, 250 - X, N, False)
        End If

        N = N + 18 : PDrawWidth = 1
        PrintLine(e, 0, N, 250 - X, N)
        PDrawWidth = 0.25
        N = N + 5 : PFontBold = True

        S = "Total to Ledger =" : PrintText(e, S, 1, N, True)
        ' The ledger total uses row 1: total less cashout less the amount on account.
        S = Format(Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0), "c")
        PrintText(e, S, 250 - X, N, False)

        N = N + 15 : S = "* Already in Ledger =" : PrintText(e, S, 1, N, True)
        ' This is row 0's net less row 1's net. Row 0 at 500 - 50 - 100 = 350 and row 1 at 200
        ' leave 150.
        S = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - _
                   Val(DayTakeAy0(0).onAccount0) - (Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0)), "c")
        PrintText(e, S, 250 - X, N, False)

        N = N + 15 : S = "Till Total To Ledger =" : PrintText(e, S, 1, N, True)
        S = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0), "c")
        PrintText(e, S, 250 - X, N, False)

        ' Blank space is added, then a closing rule is drawn.
        N = N + 25
        PFontSize = 8
        PFontBold = False
        pageNum = 0 : PFontBold = False
        N = N + 15 : PrintLine(e, 0, N, 250 - X, N)
        ' J is reused as a counter here. It pushes N down 15 per docLines0 and is left one past
        ' that count, or at 1 when the count is below 1.
        For J = 1 To Val(posCompSetup0.docLines0)
            N = N + 15
        Next J
        PFontBold = False : PDrawWidth = 0.5
        ' The two dots mark the left and right edges at the final depth, so the printed area
        ' reaches down to that point.
        S = "." : PrintText(e, S, 10, N, True)
        S = "." : PrintText(e, S, 280 - X, N, False)
        ' DoEvents lets queued window messages run before the method returns.
        Application.DoEvents()
        ' Exit Sub keeps the normal path from running into the L0 handler.
        Exit Sub
L0:
        ' The message shows Err.Number and Err.Description, and the page keeps whatever was drawn
        ' before the error.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description())

        ' pageNum is reset here on the error path, just as it is on the normal path.
        pageNum = 0

    End Sub


End Class
End Namespace
