' Prints a day-takings summary docket by writing text and printer control sequences to the
' late-bound writer e, which must accept Write and WriteLine. Layout comes from the shared
' posCompSetup0 settings: docket width, brand code, feed lines and cutter flag. Figures come from
' the shared DayTakeAy0 array. Entry 0 feeds the till-wide totals, entry 1 feeds the ledger
' amounts, and entries 2 through DayTaketop are invoice rows, listed only when CNT is 6. Any
' runtime error jumps to err1, which shows a message naming the printer port.
Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Sub escDaytakePrint(ByVal e)
        On Error GoTo err1
        ' Val turns a blank or non-numeric width into 0, which the next line lifts to 40. A width
        ' of 32 is kept, while 25 becomes 40.
        Dim CharLines As Integer = CInt(Val(posCompSetup0.DocketWD0))
        Dim Printstring As String = " "
        If CharLines < 30 Then CharLines = 40

        ' Brand codes "0" and "2" share one set of sequences and "1" uses its own. Any other brand
        ' value gets no control sequences, only plain text.
        e.Write(Chr(27) + "@")
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) + "!" + Chr(24))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + "h" + Chr(49))
        End If

        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + "E")
        End If
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) + "a" + Chr(1))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + Chr(29) + "a" + Chr(1))
        End If
        ' The date is built from the shared day, month and year strings rather than from Now. The
        ' company number is trimmed and appended to it.
        Dim DatePrint0 As String = dateday0 + "-" + datemonth0 + "-" + dateyear0 + " Co." + Trim(Utilfile0.CompanyNum0)
        e.WriteLine("Till " + computer + " Days Takings " + DatePrint0)
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) + "!" + Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + "h" + Chr(0))
        End If

        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + "F")
        End If

        e.WriteLine(Trim(HEAD0(1).textdata0))
        e.WriteLine(Format(Now, "Long Date"))
        ' J starts at 2 because entries 0 and 1 hold totals, not invoices. J is a shared variable,
        ' so it is left past DayTaketop after the loop.
        J = 2


        If CNT = 6 And J < DayTaketop + 1 Then
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
                e.Write(Chr(27) + "!" + Chr(8))
            End If
            If posCompSetup0.IDocketBrand0 = "1" Then
                e.Write(Chr(27) + "E")
            End If

            ' Each Mid(text + Space(CharLines), 1, CharLines) in this method pads short text and
            ' cuts long text to exactly CharLines characters, so every line fits the docket width.
            e.WriteLine("_".PadRight(CharLines, "_"c))
            e.WriteLine(Mid("Inv.     Day   Type         Paid" + Space(CharLines), 1, CharLines))
            e.WriteLine("_".PadRight(CharLines, "_"c))

            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
                e.Write(Chr(27) + "!" + Chr(0))
            End If
            If posCompSetup0.IDocketBrand0 = "1" Then
                e.Write(Chr(27) + "F")
            End If

            While J <= DayTaketop
                ' Rub is the amount paid now, total less on account. For example, a 50.00 invoice
                ' with 20.00 on account shows 30.00 in currency format.
                Rub = Format(Val(DayTakeAy0(J).total0) - Val(DayTakeAy0(J).onAccount0), "c")
                ' Rows with status "I" get a leading asterisk, which matches the "*Already in
                ' Ledger" label printed further down.
                If DayTakeAy0(J).Stat0 = "I" Then
                    A = "*"
                Else
                    A = ""
                End If

                ' The columns are the invoice number padded to 9, the day, a space, the cheque
                ' number padded to 10, and the amount right-aligned in 11.
                e.WriteLine(Mid((A + DayTakeAy0(J).invoiceNo0).PadRight(9) + DayTakeAy0(J).day0 + " " + DayTakeAy0(J).chequeNo0.PadRight(10) + Rub.PadLeft(11) + Space(CharLines), 1, CharLines))

                J = J + 1
            End While
        End If
        e.WriteLine("_".PadRight(CharLines, "_"c))
        e.WriteLine("_".PadRight(CharLines, "_"c))
        ' These four rows all read entry 0. Cash out is negated so that it prints as a deduction.
        e.WriteLine(Mid("Tax".PadRight(22) + Format(Val(DayTakeAy0(0).tottax0), "c").PadLeft(11) + Space(CharLines), 1, CharLines))
        e.WriteLine(Mid("Cash Out".PadRight(22) + Format(-Val(DayTakeAy0(0).cashout0), "c").PadLeft(11) + Space(CharLines), 1, CharLines))
        e.WriteLine(Mid("Received".PadRight(22) + Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).onAccount0), "c").PadLeft(11) + Space(CharLines), 1, CharLines))
        e.WriteLine(Mid("On Account".PadRight(22) + Format(Val(DayTakeAy0(0).onAccount0), "c").PadLeft(11) + Space(CharLines), 1, CharLines))
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) + "!" + Chr(8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + "E")
        End If

        e.WriteLine("_".PadRight(CharLines, "_"c))
        e.WriteLine(Mid("Day Gross".PadRight(22) + Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0), "c").PadLeft(11) + Space(CharLines), 1, CharLines))
        ' The sales-only figure also subtracts Val of Name0 from entry 0, treating that field as a
        ' number.
        e.WriteLine(Mid("All New Sales only".PadRight(22) + Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).Name0), "c").PadLeft(11) + Space(CharLines), 1, CharLines))
        ' For example, a total of 1000, cash out of 50, cost of 600 and tax of 90 gives a profit
        ' of 260.
        e.WriteLine(Mid("Profit on New - Tax =".PadRight(22) + Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).cost0) - Val(DayTakeAy0(0).tottax0), "c").PadLeft(11) + Space(CharLines), 1, CharLines))   'Day profit
        e.WriteLine("_".PadRight(CharLines, "_"c))
        e.WriteLine("AMOUNTS SENT TO LEDGER   ")
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) + "!" + Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + "F")
        End If
        ' Card and cheque rows print only when entry 1 has a nonzero amount. The first amount
        ' column is entry 1 and the second is entry 0.
        If Val(DayTakeAy0(1).card10) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card1name0.PadRight(10) + Format(Val(DayTakeAy0(1).card10), "c").PadLeft(11) + Format(Val(DayTakeAy0(0).card10), "c").PadLeft(12) + Space(CharLines), 1, CharLines))
        End If
        If Val(DayTakeAy0(1).card20) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card2name0.PadRight(10) + Format(Val(DayTakeAy0(1).card20), "c").PadLeft(11) + Format(Val(DayTakeAy0(0).card20), "c").PadLeft(12) + Space(CharLines), 1, CharLines))
        End If
        If Val(DayTakeAy0(1).card30) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card3name0.PadRight(10) + Format(Val(DayTakeAy0(1).card30), "c").PadLeft(11) + Format(Val(DayTakeAy0(0).card30), "c").PadLeft(12) + Space(CharLines), 1, CharLines))
        End If
        If Val(DayTakeAy0(1).card40) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card4name0.PadRight(10) + Format(Val(DayTakeAy0(1).card40), "c").PadLeft(11) + Format(Val(DayTakeAy0(0).card40), "c").PadLeft(12) + Space(CharLines), 1, CharLines))
        End If
        If Val(DayTakeAy0(1).card50) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card5name0.PadRight(10) + Format(Val(DayTakeAy0(1).card50), "c").PadLeft(11) + Format(Val(DayTakeAy0(0).card50), "c").PadLeft(12) + Space(CharLines), 1, CharLines))
        End If
        If Val(DayTakeAy0(1).Cheque0) <> 0 Then
            e.WriteLine(Mid("Cheque".PadRight(10) + Format(Val(DayTakeAy0(1).Cheque0), "c").PadLeft(11) + Format(Val(DayTakeAy0(0).Cheque0), "c").PadLeft(12) + Space(CharLines), 1, CharLines))
        End If


        ' Eftpos is always printed, even when both amounts are zero.
        e.WriteLine(Mid("Eftpos".PadRight(10) + Format(Val(DayTakeAy0(1).eftpos0), "c").PadLeft(11) + Format(Val(DayTakeAy0(0).eftpos0), "c").PadLeft(12) + Space(CharLines), 1, CharLines))
        ' Cash is shown net of cash out when entry 1 or entry 0 has cash out, and then both
        ' columns are netted. For example, 200 cash with 50 out shows 150.
        If Val(DayTakeAy0(1).cashout0) <> 0 Or Val(DayTakeAy0(0).cashout0) <> 0 Then
            e.WriteLine(Mid("Cash ".PadRight(10) + Format(Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0), "c").PadLeft(11) + Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "c").PadLeft(12) + Space(CharLines), 1, CharLines))
        Else
            e.WriteLine(Mid("Cash ".PadRight(10) + Format(Val(DayTakeAy0(1).cash0), "c").PadLeft(11) + Format(Val(DayTakeAy0(0).cash0), "c").PadLeft(12) + Space(CharLines), 1, CharLines))
        End If
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) + "!" + Chr(8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + "E")
        End If

        e.WriteLine("_".PadRight(CharLines, "_"c))


        ' Each ledger figure is the total less cash out less on account. The "Already in Ledger"
        ' figure is entry 0's figure minus entry 1's, so 500 and 300 give 200.
        e.WriteLine(Mid("Total to Ledger=".PadRight(20) + Format(Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0), "c").PadLeft(13) + Space(CharLines), 1, CharLines))
        e.WriteLine(Mid("*Already in Ledger=".PadRight(20) + Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0) - (Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0)), "c").PadLeft(13) + Space(CharLines), 1, CharLines))
        e.WriteLine(Mid("Till Total Ledger=".PadRight(20) + Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0), "c").PadLeft(13) + Space(CharLines), 1, CharLines))
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) + "!" + Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + "F")
        End If
        e.WriteLine(" ")
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) + "a" + Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) + Chr(29) + "a" + Chr(0))
        End If
        ' A docLines0 value of zero or a non-numeric value gives no feed lines, since the loop
        ' from 1 to 0 does not run.
        For H = 1 To CInt(Val(posCompSetup0.docLines0))
            e.WriteLine(" ")
        Next
        ' The cut command is sent only when the cutter flag is "1", and each brand has its own
        ' sequence. Other brand values get no cut.
        If posCompSetup0.IDCuter0 = "1" Then
            If posCompSetup0.IDocketBrand0 = "0" Then
                e.WriteLine(Chr(29) + "VB")
            End If
            If posCompSetup0.IDocketBrand0 = "1" Then
                e.WriteLine(Chr(27) + Chr(100) + Chr(49))
            End If


            If posCompSetup0.IDocketBrand0 = "2" Then
                e.WriteLine(Chr(27) + "V" + Chr(1))
            End If
        End If
        ' Exit Sub keeps a successful run from falling into the error handler.
        Exit Sub
err1:
        ' Any output already written before the failure stays in the writer, and nothing is
        ' retried.
        MsgBox("Error in printing to Docket Printer. codename (EscDaytakePrint) " + posCompSetup0.IDocketPort0, MsgBoxStyle.OkOnly, "Printing Error")
    End Sub
End Class
End Namespace
