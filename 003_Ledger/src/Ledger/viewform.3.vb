' Prints one page of a report per call, listing ledger records that carry BAS code C and resuming
' where the previous page stopped. BAScodeReport draws the title and headings, then walks record
' arrays from the shared cursor H, with J as a phase counter. It hands each record with code C to
' PrintGcodeReportLine, which works out the code amount, prints the row and adds to the shared
' totals tot, tax and Gtot. A full page raises pageNum and ends with a continuation note. Once
' every phase is done, pageNum returns to 0 and the totals print.
Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation
Namespace Ledger
Partial Public Class viewform
    Inherits Form

    Sub BAScodeReport(e As Object)
        On Error GoTo err0
        Dim L, D As Integer
        Dim taxper As Decimal

        ' Factor that grosses a GST-only amount up to its full value. For example, a rate of 10
        ' gives (100 + 10) / 10 = 11. A zero rate leaves it at 0.
        If Val(AllSetup0.taxdefault0) <> 0 Then taxper = (100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)
        Rub = "BAS Code " & C & " Report For "
        A = Trim(Str(StartDateNum))
        B = Trim(Str(EndDateNum))
        ' Characters 5–6 and 1–4 of each date number form the title period, so a number that
        ' starts with a four-digit year shows as month-year.
        Rub = Rub & Mid(A, 5, 2) & "-" & Mid(A, 1, 4) & " to " & Mid(B, 5, 2) & "-" & Mid(B, 1, 4)

        PrintTopBox(e, Rub, 0)
        PFontSize = 8
        PFontBold = False
        PFontItalic = True

        ' L is the vertical print position; rows step by 12 and the page counts as full once L
        ' passes 1050.
        L = 70
        PFontBold = True
        If C = "G13" Or C = "G14" Or C = "G3" Or C = "G4" Then
            Rub = "This Code Total has a Personal amount remove from it = # "
            PrintText(e, Rub, 760, L, False)
        End If
        If C = "G18" Or C = "G7" Or C = "GST" Then
            Rub = "If this Code Total has amounts of Pure GST the code amount will be times " & taxper.ToString & " Shown with = # "
            PrintText(e, Rub, 560, L, False)
        End If
        PFontSize = 10
        D = 5 : L = 85

        Rub = "Date" : PrintText(e, Rub, 5, L, True)
        Rub = "Created" : PrintText(e, Rub, 50, L, True)
        Rub = "Category" : PrintText(e, Rub, 120, L, True)
        Rub = "Name" : PrintText(e, Rub, 270, L, True)
        Rub = "Invoice" : PrintText(e, Rub, 408, L, True)
        Rub = "Amount" : PrintText(e, Rub, 475, L, True)
        Rub = "Tax" : PrintText(e, Rub, 620, L, True)
        Rub = "Cheque" : PrintText(e, Rub, 545, L, True)
        Rub = "Bk." : PrintText(e, Rub, 660, L, True)
        Rub = "Code Amt." : PrintText(e, Rub, 695, L, True)
        L = L + 15 : PDrawWidth = 1.5F : PrintLine(e, 0, L, 770, L) : PDrawWidth = 1

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        L = L + 5

        ' J = 0 starts a new report: H goes to the first record and tot and tax are cleared, while
        ' Gtot and notincdTot are not touched here.
        If J = 0 Then
            cat0(151).catper0 = "0"
            cat0(151).catgroup0 = "2"
            cat0(151).Field10 = "G1" : cat0(151).Field20 = "G4"
            cat0(151).Field30 = "T1" : cat0(151).Field40 = " "

            H = 1
            J = 1
            tot = 0 : tax = 0
        End If
        ' Accrual mode runs two passes, temp20 and then temp0, both filtered by creation date.
        If AllSetup0.gstaccrual0 = "1" Then
            If J = 1 Then
                Do While H <= temp2ENDI
                    ' Comparing against StartDateNum − 1 and EndDateNum + 1 keeps records on both
                    ' end dates when the dates are whole numbers.
                    If Val(temp20(H).crdate0) > StartDateNum - 1 And Val(temp20(H).crdate0) < EndDateNum + 1 Then
                        temprec0 = temp20(H)
                        If HasGcodeF(C) = 1 Then
                            PrintGcodeReportLine(e, D, L) : L = L + 12
                        End If
                    End If
                    H = H + 1
                    ' The row that crosses 1050 is already printed and H has already moved past
                    ' it, so the next page resumes at the following record.
                    If L > 1050 Then Exit Do
                Loop
                If H > temp2ENDI Then
                    PrintLine(e, 0, L, 770, L)
                    PFontBold = True
                    L = L + 5
                    ' The digits after the first letter choose the label: "G1" gives 1 (Debtors),
                    ' "G13" gives 13 (Creditors), and "GST" gives 0 (Debtors).
                    If Val(C.Substring(1)) < 10 Then
                        Rub = " TOTAL  Debtors for accrual period"
                        PrintText(e, Rub, 370, L, False)
                    Else
                        Rub = "TOTAL  Creditors for accrual period "
                        PrintText(e, Rub, 380, L, False)
                    End If

                    Rub = Format(tot, "currency") : PrintText(e, Rub, 535, L, False)
                    Rub = Format(tax, "currency") : PrintText(e, Rub, 655, L, False)
                    Rub = Format(Gtot, "currency") : PrintText(e, Rub, 765, L, False)
                    PDrawWidth = 0.25
                    PFontBold = False
                    L = L + 15 : PrintLine(e, 0, L, 770, L)
                    ' H restarts at 1 so the second pass begins at temp0's first record.
                    H = 1 : J = 2
                Else
                    ' Raising pageNum and jumping to L1 skips the reset to 0 below, so this page
                    ' ends with the continuation note instead of the totals.
                    pageNum = pageNum + 1
                    GoTo L1
                End If
            End If
            If J = 2 Then
                Do While H <= tempENDI
                    If Val(temp0(H).crdate0) > StartDateNum - 1 And Val(temp0(H).crdate0) < EndDateNum + 1 Then
                        temprec0 = temp0(H)
                        If HasGcodeF(C) = 1 Then
                            PrintGcodeReportLine(e, D, L) : L = L + 12
                        End If
                    Else
                        ' Records outside the period are not printed, but those with code C add
                        ' their totals to notincdTot, which the final accrual line reports.
                        temprec0 = temp0(H)
                        If HasGcodeF(C) = 1 Then
                            notincdTot = notincdTot + CDec(Val(temprec0.RecTot0))
                        End If
                    End If
                    H = H + 1
                    If L > 1050 Then Exit Do
                Loop
                If H > tempENDI Then
                    H = 1 : J = 3
                Else
                    pageNum = pageNum + 1
                    GoTo L1
                End If

            End If
        End If
        'for the not being tested for date
        If AllSetup0.gstaccrual0 = "0" Then
            ' Cash mode makes a single pass over temp0 with no date filter.
            If J = 1 Then
                Do While H <= tempENDI
                    temprec0 = temp0(H)
                    If HasGcodeF(C) = 1 Then
                        PrintGcodeReportLine(e, D, L) : L = L + 12
                    End If
                    H = H + 1
                    If L > 1050 Then Exit Do
                Loop
                ' In this one-line If, the statements after Else raise pageNum and jump to L1 only
                ' while records remain.
                If H > tempENDI Then H = 1 : J = 2 Else pageNum = pageNum + 1 : GoTo L1
            End If
        End If

        ' Reached only when every phase finished within this call, which marks this as the last
        ' page.
        pageNum = 0

L1:     L = L + 5 : PDrawWidth = 1
        ' Column rules run from y = 100 down to the last row, at the same x positions as the
        ' headings.
        PrintLine(e, 1, 100, 1, L)
        PDrawWidth = 0.5
        PrintLine(e, 55, 100, 55, L)
        PrintLine(e, 90, 100, 90, L)
        PrintLine(e, 207, 100, 207, L)
        PrintLine(e, 385, 100, 385, L)
        PrintLine(e, 465, 100, 465, L)
        PrintLine(e, 535, 100, 535, L)
        PrintLine(e, 600, 100, 600, L)
        PrintLine(e, 655, 100, 655, L)
        PrintLine(e, 685, 100, 685, L)
        PDrawWidth = 1
        PrintLine(e, 770, 100, 770, L)

        If pageNum > 0 Then
            PDrawWidth = 0.25 : PrintLine(e, 0, L, 770, L) : L = L + 10
            Rub = "*** MORE ON NEXT PAGE ***" : PrintText(e, Rub, 5, L, True)
        Else
            PrintLine(e, 0, L, 770, L) : PFontBold = True : L = L + 5
            Rub = "TOTALS" : PrintText(e, Rub, 380, L, False)
            Rub = Format(tot, "currency") : PrintText(e, Rub, 535, L, False)
            Rub = Format(tax, "currency") : PrintText(e, Rub, 655, L, False)
            Rub = Format(Gtot, "currency") : PrintText(e, Rub, 765, L, False)
            If AllSetup0.gstaccrual0 = "1" Then
                L = L + 12
                ' Only accrual mode reports the amount that fell outside the period.
                Rub = "Current data not in accrual period Removed from " & C & " Total         " & Format(notincdTot, "currency") : PrintText(e, Rub, 765, L, False)
            End If
            PDrawWidth = 0.25
        End If
        Exit Sub

err0:
        ' The message includes J to show which phase failed, and pageNum is set back to 0.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description) : pageNum = 0
    End Sub

    ''' <summary>
    ''' Prints temprec0 as one row at height T and adds its code amount to Gtot. When the amount
    ''' comes out as 0, it takes back the 12 the caller adds to T.
    ''' </summary>
    Sub PrintGcodeReportLine(e As Object, L As Int32, ByRef T As Int32)
        Dim taxper As Decimal
        Dim Rub As String

        If Val(AllSetup0.taxdefault0) <> 0 Then taxper = (100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)

        'change to a temp Tot not the ledger total
        temptot = 0 : temprub = 0 : postot = 0 : subtot = 0 : D = " "
        If C = "G13" Or C = "G14" Or C = "G3" Or C = "G4" Then
            If HasGcodeF("G15") <> 0 And Val(temprec0.RecPer0) <> 0 Then
                D = "#"
                ' The personal part is removed. For example, a total of 110 with a personal part
                ' of 55 leaves 55.
                temprub = Val(temprec0.RecTot0) - Val(temprec0.RecPer0)
                If temprub <> 0 And Val(temprec0.RecTot0) <> 0 Then
                    ' Tax is split in proportion to the personal part: 10 / (110 / 55) = 5 is the
                    ' personal share, so 10 − 5 = 5 is left for the business part.
                    subtot = Val(temprec0.tax0) / (Val(temprec0.RecTot0) / Val(temprec0.RecPer0))
                    subtot = Val(temprec0.tax0) - subtot
                Else
                    subtot = 0
                End If
                ' Removes the tax-inclusive amount that the business tax implies (tax × taxper).
                ' For example, 55 − (5 × 11) = 0.
                temptot = temprub - (subtot * taxper)
                ' Only a whole part of at least 1 either way counts; 0.6 or −0.4 leaves postot at
                ' 0, so the row is skipped.
                If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                    postot = temptot
                    Gtot = Gtot + postot
                End If
            Else
                ' Code amount is the part of the total that carries no tax. For example,
                ' 220 − (10 × 11) = 110 at a rate of 10.
                temptot = Val(temprec0.RecTot0) - (Val(temprec0.tax0) * taxper)
                If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                    postot = temptot
                    Gtot = Gtot + postot
                End If
            End If
        Else
            ' A record that carries GST together with G18 or G7 is grossed up. For example, 10 ×
            ' 11 = 110 at a rate of 10, and the row is marked "#".
            If (HasGcodeF("G18") <> 0 And HasGcodeF("GST") <> 0) Or (HasGcodeF("G7") <> 0 And HasGcodeF("GST") <> 0) Then
                postot = Val(temprec0.RecTot0) * taxper

                Gtot = Gtot + postot
                D = "#"
            Else
                ' For G15 the code amount is the personal part alone; a zero personal part leaves
                ' postot at 0.
                If C = "G15" And HasGcodeF("G15") <> 0 Then
                    If Val(temprec0.RecPer0) <> 0 Then
                        postot = Val(temprec0.RecPer0)
                        Gtot = Gtot + postot
                    End If
                Else
                    postot = Val(temprec0.RecTot0)
                    Gtot = Gtot + postot
                End If
            End If
        End If

        ' Returning here also skips the tot and tax updates below, so those totals only count
        ' printed rows.
        If postot = 0 Then 'no change no print or total
            T = T - 12
            Exit Sub
        End If
        'end of change

        I = 0
        ' Day and month are printed with the last two digits of the year.
        Rub = temprec0.day0 & "-" & temprec0.mon0 & "-" & Mid(temprec0.year0, 3, 2)
        PrintText(e, Rub, 5, T, True)
        Rub = Mid(temprec0.crdate0, 5, 2) & "-" & Mid(temprec0.crdate0, 3, 2) : PrintText(e, Rub, 90, T, False)
        ' Category names equal to "XXX" print as dots, and others are cut to 15 characters.
        If Trim(cat0(CInt(Val(temprec0.cat0))).catnam0) <> "XXX" Then A = Mid(cat0(CInt(Val(temprec0.cat0))).catnam0, 1, 15) Else A = " . . . . . . . ."
        Rub = Trim(temprec0.cat0) & " " & A : PrintText(e, Rub, 93, T, True)
        PrintText(e, temprec0.nam0, 210, T, True)
        Rub = Trim(temprec0.inv0) : PrintText(e, Rub, 465, T, False)
        Rub = Format(temprec0.RecTot0, "currency") : PrintText(e, Rub, 535, T, False)
        PrintText(e, temprec0.chk0, 600, T, False)
        Rub = Format(temprec0.tax0, "currency") : PrintText(e, Rub, 655, T, False)
        ' The bank column ends in Y only when bkrec0 is 1, and in N otherwise.
        If Val(temprec0.bkrec0) = 1 Then A = "Y" Else A = "N"
        Rub = temprec0.BANK0 & "-" & A : PrintText(e, Rub, 685, T, False)
        Rub = Format(postot, "currency") : PrintText(e, Rub, 763, T, False)
        PrintText(e, D, 771, T, False)

        tot = tot + CDec(Val(temprec0.RecTot0))
        tax = tax + CDec(Val(temprec0.tax0))

    End Sub

End Class
End Namespace
