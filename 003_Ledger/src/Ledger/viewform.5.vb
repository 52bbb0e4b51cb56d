' Builds the totals for a BAS report from ledger records. getbas zeroes every accumulator, takes
' any fixed G21, T7, T2 and F1 figures from the setup row for endmonth, and then feeds records one
' at a time into addBAScodes through the shared temprec0. addBAScodes adds each record's RecTot0,
' or an amount adjusted for tax, to every code its category carries, using one set of codes for
' categories up to 100 and another for those above. HasGcodeF tells whether the current temprec0's
' category lists a code, so temprec0 must be assigned before either method is called. When
' gstaccrual0 is "1", records are filtered by date and extra included and not-included totals are
' kept; when it is "0", every temp0 record is added.
Imports Microsoft.VisualBasic.ControlChars
Namespace Ledger
Partial Public Class viewform
    Inherits Form

    Sub getbas()
        ' Category 151 is fixed to carry G1, G4 and T1, so any record posted to it counts towards
        ' those codes; the blank fourth field trims to an empty string and matches none of the
        ' codes queried here.
        cat0(151).catper0 = "0"
        cat0(151).catgroup0 = "2"
        cat0(151).Field10 = "G1"
        cat0(151).Field20 = "G4"
        cat0(151).Field30 = "T1"
        cat0(151).Field40 = " "

        ' Every accumulator starts at zero because addBAScodes only ever adds to them, so each
        ' call builds a fresh report.
        G1 = 0
        G2 = 0
        G3 = 0
        G4 = 0
        G7 = 0
        G10 = 0
        G11 = 0
        G13 = 0
        G14 = 0
        G15 = 0
        G18 = 0
        G21 = 0
        D7 = 0
        W1 = 0
        W2 = 0
        W3 = 0
        W4 = 0
        W5 = 0

        T1 = 0
        T2 = 0
        T7 = 0
        F1 = 0
        a1C = 0
        a1D = 0
        a1E = 0
        a1F = 0
        exnotincdTot = 0
        notincdTot = 0
        exincdTot = 0
        incdTot = 0
        incdTot2 = 0
        exincdTot2 = 0
        wagemon = 0
        ' A single-day range skips the wage-month prompt and leaves wagemon at 0, so wages from
        ' every record are counted.
        If StartDateNum = EndDateNum Then
        Else
tryagain:
            ' And binds tighter than Or, so this reads (wagemon > 0 And below the start month) Or
            ' above the end month. On first entry wagemon is 0, so the prompt is shown; after an
            ' out-of-range entry jumps back here the test is true, wagemon is reset to 0 and a
            ' warning replaces a second prompt.
            If wagemon > 0 And wagemon < Val(Mid(Trim(StartDateNum.ToString()), 5, 2)) Or wagemon > Val(Mid(Trim(EndDateNum.ToString()), 5, 2)) Then
                wagemon = 0
                Beep()
                Beep()
                Beep()
                MsgBox("ALL MONTHS OF SELECTED WAGES WILL SHOW ! ", MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Critical, "BAS WAGES")
            Else
                ' The month is characters 5 and 6 of each date number's text, and the end month is
                ' offered as the default; Cancel returns an empty string, whose Val is 0, meaning
                ' all months.
                wagemon = Val(InputBox("List Wages on this BAS for 1 month Only " + CR + "Please enter the month " + Mid(Trim(StartDateNum.ToString()), 5, 2) + " - " + Mid(Trim(EndDateNum.ToString()), 5, 2) + (CR + CR) + "Press Cancel to see ALL in Selected (Year/Quarter).", "SELECT MONTH FOR WAGES", Mid(Trim(Str(EndDateNum)), 5, 2), -1, -1))

                If wagemon > 0 Then
                    If wagemon < Val(Mid(Trim(StartDateNum.ToString()), 5, 2)) Or wagemon > Val(Mid(Trim(EndDateNum.ToString()), 5, 2)) Then
                        GoTo tryagain
                    End If

                End If
            End If

        End If
        ' A nonzero G21 amount replaces the summed figures, because addBAScodes adds to the G, 1
        ' and 7D codes only while G21amount0 is zero.
        If Val(basSetup0(endmonth).G21amount0) <> 0 And basSetup0(endmonth).BasTic0 = "1" Then G21 = Val(basSetup0(endmonth).G21amount0)

        ' T7 takes a fixed amount when one is set; otherwise T2 takes the rate and T1 is summed
        ' record by record in addBAScodes.
        If basSetup0(endmonth).T1orT7Tic0 = "1" Then
            If Val(basSetup0(endmonth).T7amount0) <> 0 Then
                T7 = Val(basSetup0(endmonth).T7amount0)
            Else
                T2 = Val(basSetup0(endmonth).T2rate0)
            End If
        End If

        If basSetup0(endmonth).FBTTic0 = "1" And Val(basSetup0(endmonth).F1amount0) <> 0 Then F1 = Val(basSetup0(endmonth).F1amount0)

        If AllSetup0.gstaccrual0 = "1" Then

            For I = 1 To temp2ENDI
                ' The range is inclusive, since > Start − 1 and < End + 1 accept both end dates
                ' for whole-number dates.
                If Val(temp20(I).crdate0) > StartDateNum - 1 And Val(temp20(I).crdate0) < EndDateNum + 1 Then
                    temprec0 = temp20(I)
                    addBAScodes()
                    ' HasGcodeF reads temprec0, so these checks rely on the assignment above.
                    If HasGcodeF("G1") = 1 Then
                        incdTot = incdTot + CDec(Val(temprec0.RecTot0))
                        If Trim(temprec0.chk0) = "NP Invoice" Then
                            incdTot2 = incdTot2 + CDec(Val(temprec0.RecTot0))
                        End If
                    End If
                    If HasGcodeF("G10") = 1 Or HasGcodeF("G11") = 1 Then
                        exincdTot = exincdTot + CDec(Val(temprec0.RecTot0))
                        If Trim(temprec0.chk0) = "NPCreditor" Then
                            exincdTot2 = exincdTot2 + CDec(Val(temprec0.RecTot0))
                        End If
                    End If
                End If

            Next

            For I = 1 To tempENDI

                If Val(temp0(I).crdate0) > StartDateNum - 1 And Val(temp0(I).crdate0) < EndDateNum + 1 Then
                    temprec0 = temp0(I)
                    addBAScodes()
                Else
                    ' Out-of-range records are not added to the BAS codes, but their G1 and
                    ' G10/G11 totals are kept as not-included amounts; temprec0 is set first
                    ' because HasGcodeF reads it.
                    temprec0 = temp0(I)
                    If HasGcodeF("G1") = 1 Then notincdTot = notincdTot + CDec(Val(temprec0.RecTot0))
                    If HasGcodeF("G10") = 1 Or HasGcodeF("G11") = 1 Then exnotincdTot = exnotincdTot + CDec(Val(temprec0.RecTot0))
                End If

            Next

        End If


        If AllSetup0.gstaccrual0 = "0" Then
            ' Here there is no date check, so every temp0 record is added. A gstaccrual0 value
            ' other than "0" or "1" adds no records at all.
            For I = 1 To tempENDI

                temprec0 = temp0(I)
                addBAScodes()

            Next

        End If

    End Sub
    Sub addBAScodes()
        Dim x As Decimal
        ' With a tax rate of 10, x = 110 / 10 = 11, so a GST-tagged total of 50 adds 550 to G7 or
        ' G18. A zero rate leaves x at 0.
        If Val(AllSetup0.taxdefault0) <> 0 Then x = (100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)
        ' Categories up to 100 feed 1D, 1F, G10–G15 and the wage codes, and those above 100 feed
        ' 1C, 1E, 7D, G1–G4 and T1; both feed G7 and G18.
        If Val(temprec0.cat0) < 101 Then


            If basSetup0(endmonth).BasTic0 = "1" And Val(basSetup0(endmonth).G21amount0) = 0 Then
                If HasGcodeF("1D") = 1 Then a1D = a1D + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("1F") = 1 Then a1F = a1F + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G10") = 1 Then G10 = G10 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G11") = 1 Then G11 = G11 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G13") = 1 Then
                    If HasGcodeF("G15") <> 0 And Val(temprec0.RecPer0) <> 0 Then

                        ' temprub is the part of the total outside RecPer0, and tot becomes the
                        ' tax on that part, tax × (1 − RecPer/RecTot). With total 220, RecPer 110,
                        ' tax 10 and x 11: temprub is 110, tot is 10 − 5 = 5, and temptot is 110 −
                        ' 55 = 55.
                        temprub = Val(temprec0.RecTot0) - Val(temprec0.RecPer0)
                        ' A zero total would divide by zero here, so tot falls back to 0 in that
                        ' case, and also when temprub is 0.
                        If temprub <> 0 And Val(temprec0.RecTot0) <> 0 Then
                            tot = Val(temprec0.tax0) / (Val(temprec0.RecTot0) / Val(temprec0.RecPer0))
                            tot = Val(temprec0.tax0) - tot
                        Else : tot = 0
                        End If
                        temptot = temprub - tot * x
                        ' Fix drops the fraction, so any result between −1 and 1 is treated as
                        ' rounding residue and not added.
                        If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then G13 = G13 + temptot
                    Else
                        ' The tax grossed up by x is taken off the total. With x 11, a total of
                        ' 150 with tax 10 gives 40, while a fully taxed 110 gives 0 and is
                        ' skipped.
                        temptot = Val(temprec0.RecTot0) - Val(temprec0.tax0) * x
                        If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then G13 = G13 + temptot
                    End If
                End If
                ' Same split and gross-up as G13, applied to G14.
                If HasGcodeF("G14") = 1 Then
                    If HasGcodeF("G15") <> 0 And Val(temprec0.RecPer0) <> 0 Then

                        temprub = Val(temprec0.RecTot0) - Val(temprec0.RecPer0)
                        If temprub <> 0 And Val(temprec0.RecTot0) <> 0 Then
                            tot = Val(temprec0.tax0) / (Val(temprec0.RecTot0) / Val(temprec0.RecPer0))
                            tot = CDec(Val(temprec0.tax0)) - tot
                        Else : tot = 0
                        End If
                        temptot = temprub - tot * x
                        If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then G14 = G14 + temptot
                    Else
                        temptot = Val(temprec0.RecTot0) - Val(temprec0.tax0) * x
                        If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then G14 = G14 + temptot
                    End If
                End If


                ' G15 takes the RecPer0 share, not the full total.
                If HasGcodeF("G15") = 1 Then G15 = G15 + CDec(Val(temprec0.RecPer0))
                If HasGcodeF("G7") = 1 Then
                    If HasGcodeF("GST") = 1 Then
                        G7 = G7 + (CDec(Val(temprec0.RecTot0)) * x)
                    Else
                        G7 = G7 + CDec(Val(temprec0.RecTot0))
                    End If
                End If
                If HasGcodeF("G18") = 1 Then
                    If HasGcodeF("GST") = 1 Then
                        G18 = G18 + (CDec(Val(temprec0.RecTot0)) * x)
                    Else
                        G18 = G18 + CDec(Val(temprec0.RecTot0))

                    End If
                End If
            End If


            ' With no month chosen every wage-coded record is added; otherwise only records dated
            ' in wagemon are added. W1 to W4 are the only wage codes summed here.
            If basSetup0(endmonth).WagesTic0 = "1" And wagemon = 0 Then
                If HasGcodeF("W1") = 1 Then W1 = W1 + CDec(Val(temprec0.RecTot0))

                If HasGcodeF("W2") = 1 Then W2 = W2 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("W3") = 1 Then W3 = W3 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("W4") = 1 Then W4 = W4 + CDec(Val(temprec0.RecTot0))
            End If
            If basSetup0(endmonth).WagesTic0 = "1" And wagemon > 0 Then
                ' Characters 5 and 6 of crdate0 give the month, matching how getbas reads
                ' StartDateNum and EndDateNum.
                If CInt(Val(Mid(temprec0.crdate0, 5, 2))) = wagemon Then
                    If HasGcodeF("W1") = 1 Then W1 = W1 + CDec(Val(temprec0.RecTot0))

                    If HasGcodeF("W2") = 1 Then W2 = W2 + CDec(Val(temprec0.RecTot0))
                    If HasGcodeF("W3") = 1 Then W3 = W3 + CDec(Val(temprec0.RecTot0))
                    If HasGcodeF("W4") = 1 Then W4 = W4 + CDec(Val(temprec0.RecTot0))
                End If
            End If


        End If
        If Val(temprec0.cat0) > 100 Then

            If basSetup0(endmonth).BasTic0 = "1" And Val(basSetup0(endmonth).G21amount0) = 0 Then
                If HasGcodeF("1C") = 1 Then a1C = a1C + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("1E") = 1 Then a1E = a1E + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("7D") = 1 Then D7 = D7 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G1") = 1 Then G1 = G1 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G2") = 1 Then G2 = G2 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G7") = 1 Then
                    If HasGcodeF("GST") = 1 Then
                        G7 = G7 + (CDec(Val(temprec0.RecTot0)) * x)
                    Else
                        G7 = G7 + CDec(Val(temprec0.RecTot0))
                    End If
                End If
                If HasGcodeF("G18") = 1 Then
                    If HasGcodeF("GST") = 1 Then
                        G18 = G18 + (CDec(Val(temprec0.RecTot0)) * x)
                    Else
                        G18 = G18 + CDec(Val(temprec0.RecTot0))

                    End If
                End If




                ' G3 and G4 use the same gross-up and residue rule as the plain G13 case.
                If HasGcodeF("G3") = 1 Then
                    temptot = Val(temprec0.RecTot0) - Val(temprec0.tax0) * x
                    If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then G3 = G3 + temptot
                End If
                If HasGcodeF("G4") = 1 Then
                    temptot = Val(temprec0.RecTot0) - Val(temprec0.tax0) * x
                    If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then G4 = G4 + temptot
                End If

            End If
            ' T1 is summed only while no fixed T7 amount is set, and adds the total less the tax
            ' without any gross-up. For example, a total of 110 with tax 10 adds 100.
            If basSetup0(endmonth).T1orT7Tic0 = "1" And Val(basSetup0(endmonth).T7amount0) = 0 Then
                If HasGcodeF("T1") = 1 Then T1 = T1 + CDec(Val(temprec0.RecTot0) - (Val(temprec0.tax0)))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks up the category numbered by temprec0.cat0 and checks its four code fields in order,
    ''' returning 1 on the first trimmed match and 0 if none match.
    ''' </summary>
    Function HasGcodeF(ByVal gcode As String) As Integer
        cat = Val(temprec0.cat0)
        If Trim(cat0(cat).Field10) = gcode Then
            Return 1
        Else
            If Trim(cat0(cat).Field20) = gcode Then
                Return 1
            Else
                If Trim(cat0(cat).Field30) = gcode Then
                    Return 1
                Else
                    If Trim(cat0(cat).Field40) = gcode Then
                        Return 1
                    Else
                        Return 0
                    End If
                End If
            End If
        End If
    End Function
End Class
End Namespace
