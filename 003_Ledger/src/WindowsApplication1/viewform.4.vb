' Prints a paged tax-code report for the code held in C over the StartDateNum to EndDateNum range,
' drawing one page for each call to BAScodeReport. The shared counters J (stage) and H (array
' pointer) carry progress from one call to the next. When a page fills past y 1050, pageNum is
' raised and the same stage resumes on the next call. In accrual mode the temp20 records are
' listed first and then temp0, while in the other mode only temp0 is walked. Each record carrying
' the code goes through PrintGcodeReportLine, which works out its code amount, adds it to Gtot,
' prints the row and adds to tot and tax.
Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one page. H, J, pageNum, tot, tax, Gtot and notincdTot must keep their values between
    ''' calls so that a later page carries on where this one stopped.
    ''' </summary>
    Public Sub BAScodeReport(ByVal e)
        '	Accrual Report - Every category
        '	Total, Personal, Pure
        '-----------------------

        '****	Accounting Code Report  **************
        On Error GoTo Err0
        Dim i, y As Integer
        ' Turns the default tax rate into a multiplier of (100 + rate) / rate, so a rate of 10
        ' gives 110 / 10 = 11, and a zero rate gives 0 instead of dividing by zero.
        Dim gst As Decimal = If(Val(AllSetup0.taxdefault0) <> 0, CDec((100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)), 0D)
        Rub = "BAS Code " & C & " Report For "
        A = Trim(Str(StartDateNum))
        B = Trim(Str(EndDateNum))
        ' Each bound is shown as its characters 5–6, a dash, then characters 1–4.
        Rub = Rub & Mid(A, 5, 2) & "-" & Mid(A, 1, 4) & " to " & Mid(B, 5, 2) & "-" & Mid(B, 1, 4)
        PrintTopBox(e, Rub, 0)
        PFontSize = 8
        PFontBold = False
        PFontItalic = True
        y = 70
        PFontBold = True
        ' These four codes can have a personal share taken out, and PrintGcodeReportLine marks
        ' such rows with #.
        If C = "G13" Or C = "G14" Or C = "G3" Or C = "G4" Then _
            PrintText(e, "This Code Total has a Personal amount remove from it = # ", 760, y)
        ' Explains the # marker that PrintGcodeReportLine puts on rows scaled by the gst
        ' multiplier.
        If C = "G18" Or C = "G7" Or C = "GST" Then _
            PrintText(e, "If this Code Total has amounts of Pure GST the code amount will be times " & gst.ToString & " Shown with = # ", 560, y)

        PFontSize = 10
        i = 5
        y = 85
        PrintText(e, "Date", 5, y, True)
        PrintText(e, "Created", 50, y, True)
        PrintText(e, "Category", 120, y, True)
        PrintText(e, "Name", 270, y, True)
        PrintText(e, "Invoice", 408, y, True)
        PrintText(e, "Amount", 475, y, True)
        PrintText(e, "Tax", 620, y, True)
        PrintText(e, "Cheque", 545, y, True)
        PrintText(e, "Bk.", 660, y, True)
        PrintText(e, "Code Amt.", 695, y, True)
        y = y + 15
        PDrawWidth = 1.5
        PrintLine(e, 0, y, 770, y)
        PDrawWidth = 1

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        y = y + 5
        ' J is 0 only before the first page, so this setup and the zeroing of tot and tax happen
        ' once per report.
        If J = 0 Then
            cat0(151).catper0 = "0"
            cat0(151).catgroup0 = "2"
            cat0(151).Field10 = "G1"
            cat0(151).Field20 = "G4"
            cat0(151).Field30 = "T1"
            cat0(151).Field40 = " "
            H = 1
            J = 1
            tot = 0       'Zero totals
            tax = 0
        End If
        If AllSetup0.gstaccrual0 = "1" Then
            If J = 1 Then
                Do Until H > temp2ENDI
                    ' Since the dates are whole numbers, the test keeps records dated from
                    ' StartDateNum to EndDateNum, both ends included.
                    If Val(temp20(H).crdate0) > StartDateNum - 1 And Val(temp20(H).crdate0) < EndDateNum + 1 Then
                        temprec0 = temp20(H)
                        If HasGcodeF(C) = 1 Then
                            PrintGcodeReportLine(e, i, y)
                            y = y + 12      ' + or - Gcode Report line on relivent filed in Tax reports
                        End If
                    End If
                    H = H + 1    ' pointer in temp2 array
                    ' H has already moved past the last record printed, so the next call starts
                    ' with the following record.
                    If y > 1050 Then Exit Do    'Bottom of current page
                Loop
                If H > temp2ENDI Then
                    PrintLine(e, 0, y, 770, y)
                    PFontBold = True
                    y = y + 5
                    ' Uses the number after the first letter: "G3" gives 3 and is labelled
                    ' Debtors, "G13" gives 13 and is labelled Creditors, and "GST" gives 0 and is
                    ' labelled Debtors.
                    If Val(C.Substring(1)) < 10 Then
                        PrintText(e, " TOTAL  Debtors for accrual period", 370, y)
                    Else
                        PrintText(e, "TOTAL  Creditors for accrual period ", 380, y)
                    End If
                    PrintText(e, Format(tot, "currency"), 535, y)
                    PrintText(e, Format(tax, "currency"), 655, y)
                    PrintText(e, Format(Gtot, "currency"), 765, y)
                    PDrawWidth = 0.25
                    PFontBold = False
                    y = y + 15
                    PrintLine(e, 0, y, 770, y)
                    ' Resets the pointer and moves to stage 2, so temp0 begins on this same page
                    ' if there is still room.
                    H = 1
                    J = 2
                Else
                    pageNum = pageNum + 1
                    GoTo EndPage
                End If
            End If
            If J = 2 Then
                Do Until H > tempENDI
                    If Val(temp0(H).crdate0) > StartDateNum - 1 And Val(temp0(H).crdate0) < EndDateNum + 1 Then
                        temprec0 = temp0(H)
                        If HasGcodeF(C) = 1 Then
                            PrintGcodeReportLine(e, i, y)
                            y = y + 12      ' + or - Gcode Report line on relivent filed in Tax reports
                        End If
                    Else
                        temprec0 = temp0(H)
                        If HasGcodeF(C) = 1 Then
                            notincdTot = notincdTot + Val(temprec0.RecTot0)
                        End If
                    End If
                    H = H + 1    ' pointer in temp array
                    If y > 1050 Then Exit Do
                Loop
                If H > tempENDI Then
                    H = 1
                    ' Stage 3 matches neither block, so a later call falls straight through to the
                    ' totals.
                    J = 3
                Else
                    pageNum = pageNum + 1
                    GoTo EndPage
                End If
            End If
        End If
        ' In this mode temp0 is listed with no date test at all.
        If AllSetup0.gstaccrual0 = "0" Then
            If J = 1 Then
                Do Until H > tempENDI
                    temprec0 = temp0(H)
                    If HasGcodeF(C) = 1 Then
                        PrintGcodeReportLine(e, i, y)
                        y = y + 12      ' + or - Gcode Report line on relivent filed in Tax reports
                    End If
                    H = H + 1    ' pointer in temp array
                    If y > 1050 Then Exit Do    'Bottom of current page
                Loop
                If H > tempENDI Then
                    H = 1
                    J = 2
                Else
                    pageNum = pageNum + 1
                    GoTo EndPage
                End If
            End If
        End If

        ' This line is reached only when every stage has finished, and pageNum 0 marks this page
        ' as the last one.
        pageNum = 0
EndPage:
        ' Draws vertical rules from y 100, the line under the headings, down to the last row, at
        ' the column boundaries used by the text positions.
        y = y + 5
        PDrawWidth = 1
        PrintLine(e, 1, 100, 1, y)
        PDrawWidth = 0.5
        PrintLine(e, 55, 100, 55, y)
        PrintLine(e, 90, 100, 90, y)
        PrintLine(e, 207, 100, 207, y)
        PrintLine(e, 385, 100, 385, y)
        PrintLine(e, 465, 100, 465, y)
        PrintLine(e, 535, 100, 535, y)
        PrintLine(e, 600, 100, 600, y)
        PrintLine(e, 655, 100, 655, y)
        PrintLine(e, 685, 100, 685, y)
        PDrawWidth = 1
        PrintLine(e, 770, 100, 770, y)
        ' A raised pageNum means records remain, so the page ends with a notice and the grand
        ' totals wait for the final page.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, y, 770, y)
            y = y + 10
            PrintText(e, ("*** MORE ON NEXT PAGE ***"), 5, y, True)
        Else
            PrintLine(e, 0, y, 770, y)
            PFontBold = True
            y = y + 5
            PrintText(e, "TOTALS", 380, y)
            PrintText(e, Format(tot, "currency"), 535, y)
            PrintText(e, Format(tax, "currency"), 655, y)
            PrintText(e, Format(Gtot, "currency"), 765, y)
            If AllSetup0.gstaccrual0 = "1" Then
                y = y + 12
                PrintText(e, "Current data not in accrual period Removed from " & C & " Total         " & Format(notincdTot, "currency"), 765, y)
            End If
            PDrawWidth = 0.25
        End If
        Exit Sub
Err0:
        ' Shows the stage number with the error and clears pageNum, so no continuation page is
        ' signalled.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Works out the code amount postot for temprec0 according to C, adds it to Gtot and prints one
    ''' row at height T. If postot is zero, nothing is printed and T is lowered by 12.
    ''' </summary>
    Public Sub PrintGcodeReportLine(ByVal e As Object, ByVal L As Integer, ByRef T As Integer)
        '   Print Acc report lines
        '   Put Personal Amt and GST Amt into their Code Places
        Dim gst As Decimal = If(Val(AllSetup0.taxdefault0) <> 0, CDec((100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)), 0D)
        Dim Txt As String
        ' Clears the per-record working values so nothing is carried over from the previous row.
        temptot = 0
        temprub = 0
        postot = 0
        subtot = 0
        ' D stays blank unless the amount was adjusted, and it is printed after the code amount as
        ' #.
        D = " "                                           ' used for ENG>PURE>PERSONAL
        If C = "G13" Or C = "G14" Or C = "G3" Or C = "G4" Then      ' Tax Cat has Personal amount ----------
            If HasGcodeF("G15") <> 0 And Val(temprec0.RecPer0) <> 0 Then
                D = "#" : temprub = Val(temprec0.RecTot0) - Val(temprec0.RecPer0)           'Rec 15 has a personal amount removed ----------------------------
                If temprub <> 0 And Val(temprec0.RecTot0) <> 0 Then      'find gst in pers amt
                    ' Divides the tax by RecTot / RecPer to get the tax on the personal share,
                    ' then subtracts that to keep the tax on the rest. For example, with a total
                    ' of 200, a personal amount of 50 and tax of 10, this gives 10 / 4 = 2.5,
                    ' which leaves 7.5.
                    subtot = CDec(Val(temprec0.tax0) / (Val(temprec0.RecTot0) / Val(temprec0.RecPer0)))
                    subtot = Val(temprec0.tax0) - subtot
                Else : subtot = 0
                End If
                ' Takes the tax-inclusive value of that tax from the non-personal part. With a
                ' rate of 10: 150 − (7.5 × 10 + 7.5) = 67.5.
                temptot = temprub - (subtot * CDec(Val(AllSetup0.taxdefault0)) + subtot)
                ' Any result whose whole-number part is zero, meaning its size is below 1, leaves
                ' postot at 0, so the row is skipped.
                If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then     'don,t print zero or .01-.09
                    postot = temprub - (subtot * CDec(Val(AllSetup0.taxdefault0)) + subtot)
                    Gtot = Gtot + postot
                End If
            Else
                ' With no personal share, the whole total is reduced by tax × (rate + 1). A total
                ' of 150, tax of 10 and rate of 10 gives 150 − 110 = 40.
                temptot = Val(temprec0.RecTot0) - (Val(temprec0.tax0) * Val(AllSetup0.taxdefault0) + Val(temprec0.tax0))
                If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then     'don,t print zero or .01-.09
                    postot = Val(temprec0.RecTot0) - (Val(temprec0.tax0) * Val(AllSetup0.taxdefault0) + Val(temprec0.tax0))
                    Gtot = Gtot + postot
                End If
            End If
        Else                                    ' not a personal amount cat
            ' VB gives And a higher precedence than Or, so this holds when the record has GST
            ' together with either G18 or G7, whatever C is.
            If HasGcodeF("G18") <> 0 And HasGcodeF("GST") <> 0 _
            Or HasGcodeF("G7") <> 0 And HasGcodeF("GST") <> 0 Then       'Tax Cat Pure
                ' A total of 20 at a rate of 10 becomes 20 × 11 = 220.
                postot = Val(temprec0.RecTot0) * gst
                Gtot = Gtot + postot
                D = "#"
            ElseIf C = "G15" And HasGcodeF("G15") <> 0 Then      ' Personal amount 
                If Val(temprec0.RecPer0) <> 0 Then
                    postot = Val(temprec0.RecPer0)
                    Gtot = Gtot + postot
                End If
            Else                    'Total amount
                postot = Val(temprec0.RecTot0)
                Gtot = Gtot + postot
            End If
        End If
        ' Cancels the 12 that the caller adds after each call, so a skipped record takes no space
        ' on the page.
        If postot = 0 Then
            T = T - 12
            Exit Sub
        End If
        I = 0
        Txt = temprec0.day0 & "-" & temprec0.mon0 & "-" & (Mid(temprec0.year0, 3, 2))
        PrintText(e, Txt, 5, T, True)
        ' Shows characters 5–6 and 3–4 of crdate.
        Txt = Mid(temprec0.crdate0, 5, 2) & "-" & Mid(temprec0.crdate0, 3, 2)
        PrintText(e, Txt, 90, T)
        ' A category named XXX is shown as dots, and any other name is cut to 15 characters.
        If Trim(cat0(CInt(Val(temprec0.cat0))).catnam0) <> "XXX" Then
            A = Mid(cat0(CInt(Val(temprec0.cat0))).catnam0, 1, 15)
        Else : A = " . . . . . . . ."
        End If
        Txt = Trim(temprec0.cat0) & " " & A
        PrintText(e, Txt, 93, T, True)
        PrintText(e, temprec0.nam0, 210, T, True)
        Txt = Trim(temprec0.inv0)
        PrintText(e, Txt, 465, T)
        Txt = Format(temprec0.RecTot0, "currency")
        PrintText(e, Txt, 535, T)
        PrintText(e, temprec0.chk0, 600, T)
        Txt = Format(temprec0.tax0, "currency")
        PrintText(e, Txt, 655, T)
        ' A bkrec0 value of 1 shows Y after the bank, and anything else shows N.
        If Val(temprec0.bkrec0) = 1 Then
            A = "Y"
        Else : A = "N"
        End If
        Txt = temprec0.BANK0 & "-" & A
        PrintText(e, Txt, 685, T)
        Txt = Format(postot, "currency")
        PrintText(e, Txt, 763, T)
        PrintText(e, D, 771, T)
        ' Only printed rows add to tot and tax, while Gtot has already taken postot above.
        tot = tot + Val(temprec0.RecTot0)
        tax = tax + Val(temprec0.tax0)

    End Sub
End Class
End Namespace
