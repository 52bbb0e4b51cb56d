' Adds up a period's records into named report totals such as G1, G13, W1 and T1. getbas clears
' the totals, copies fixed amounts from the setup row for endmonth, then picks records and, for
' each one, sets the shared field temprec0 and calls addBAScodes. addBAScodes asks HasGcodeF which
' codes the record's category carries. HasGcodeF reads temprec0 directly, so temprec0 must be set
' before either is called. The results are left in form-level fields.
Imports RareFind.DigitalDocumentCreation
Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Sub getbas()

        ' Category 151 gets codes G1, G4 and T1, so records under 151 go through the above-100
        ' branch of addBAScodes and feed those three totals.
        cat0(151).catper0 = "0"
        cat0(151).catgroup0 = "2"
        cat0(151).Field10 = "G1"
        cat0(151).Field20 = "G4"
        cat0(151).Field30 = "T1"
        cat0(151).Field40 = " "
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

        ' These side totals hold G1 and G10/G11 amounts, split by whether the record fell inside
        ' the period. Only the accrual path fills them.
        exnotincdTot = 0
        notincdTot = 0
        exincdTot = 0
        incdTot = 0

        ' When a G21 amount is entered, it is used as it stands. addBAScodes then skips its whole
        ' BasTic block, because that block needs G21amount0 to be zero.
        If Val(basSetup0(endmonth).G21amount0) <> 0 And basSetup0(endmonth).BasTic0 = "1" Then
            G21 = (Val(basSetup0(endmonth).G21amount0))
        End If

        ' T7 and T2 are exclusive. A nonzero T7 amount is used and T2 stays 0; otherwise the T2
        ' rate is copied.
        If basSetup0(endmonth).T1orT7Tic0 = "1" Then
            If Val(basSetup0(endmonth).T7amount0) <> 0 Then
                T7 = (Val(basSetup0(endmonth).T7amount0))
            Else
                T2 = (Val(basSetup0(endmonth).T2rate0))
            End If
        End If

        If basSetup0(endmonth).FBTTic0 = "1" And Val(basSetup0(endmonth).F1amount0) <> 0 Then
            F1 = (Val(basSetup0(endmonth).F1amount0))
        End If

        ' With "1", both record lists are filtered by date. With "0", every temp0 record is coded
        ' without a date check. Any other value leaves all coded totals at zero.
        If AllSetup0.gstaccrual0 = "1" Then
            For I = 1 To temp2ENDI
                ' For whole-number dates, this range includes both ends, since x > Start-1 means x
                ' >= Start.
                If Val(temp20(I).crdate0) > StartDateNum - 1 And Val(temp20(I).crdate0) < EndDateNum + 1 Then
                    temprec0 = temp20(I)
                    addBAScodes()

                    If HasGcodeF("G1") = 1 Then incdTot = incdTot + CDec(Val(temprec0.RecTot0))
                    If HasGcodeF("G10") = 1 Or HasGcodeF("G11") = 1 Then exincdTot = exincdTot + CDec(Val(temprec0.RecTot0))
                End If
            Next
            For I = 1 To tempENDI
                If Val(temp0(I).crdate0) > StartDateNum - 1 And Val(temp0(I).crdate0) < EndDateNum + 1 Then
                    temprec0 = temp0(I)
                    addBAScodes()
                Else
                    temprec0 = temp0(I)

                    If HasGcodeF("G1") = 1 Then notincdTot = notincdTot + CDec(Val(temprec0.RecTot0))
                    If HasGcodeF("G10") = 1 Or HasGcodeF("G11") = 1 Then exnotincdTot = exnotincdTot + CDec(Val(temprec0.RecTot0))
                End If
            Next
        End If
        If AllSetup0.gstaccrual0 = "0" Then
            For I = 1 To tempENDI
                temprec0 = temp0(I)
                addBAScodes()
            Next
        End If
    End Sub
    ''' <summary>
    ''' Adds temprec0's amounts to each total whose code its category carries, so one record can
    ''' feed several totals. Categories up to 100 and those above 100 use separate sets of codes.
    ''' </summary>
    Sub addBAScodes()
        ' The multiplier is (100+rate)/rate. For example, rate 10 gives 110/10 = 11, so a record
        ' of 5 adds 55 to G7 or G18 when its category also has the GST code. A zero rate gives 0
        ' instead of dividing by zero.
        Dim GST As Decimal = If(Val(AllSetup0.taxdefault0) <> 0, CDec((100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)), 0D)

        If Val(temprec0.cat0) < 101 Then
            ' These codes are summed only when BasTic0 is "1" and no fixed G21 amount was entered.
            If basSetup0(endmonth).BasTic0 = "1" And Val(basSetup0(endmonth).G21amount0) = 0 Then

                If HasGcodeF("1D") = 1 Then a1D = a1D + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("1F") = 1 Then a1F = a1F + CDec(Val(temprec0.RecTot0))

                If HasGcodeF("G10") = 1 Then G10 = G10 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G11") = 1 Then G11 = G11 + CDec(Val(temprec0.RecTot0))

                If HasGcodeF("G13") = 1 Then

                    ' When G15 is also on the category and RecPer0 is nonzero, only the part of
                    ' the total outside RecPer0 is tested, and the tax is cut down to that part's
                    ' share.
                    If HasGcodeF("G15") <> 0 And Val(temprec0.RecPer0) <> 0 Then
                        temprub = Val(temprec0.RecTot0) - Val(temprec0.RecPer0)
                        If temprub <> 0 And Val(temprec0.RecTot0) <> 0 Then
                            ' tot is the tax minus tax*RecPer/RecTot. Example: RecTot 110, RecPer
                            ' 22, tax 10 gives 110/22 = 5, then 10/5 = 2, so tot = 8 and temprub =
                            ' 88.
                            tot = (Val(temprec0.tax0) / (Val(temprec0.RecTot0) / Val(temprec0.RecPer0)))
                            tot = Val(temprec0.tax0) - tot
                        Else : tot = 0
                        End If
                        ' This is what is left after taking away the tax grossed up by (rate+1).
                        ' With rate 10 and the numbers above, 88 - (80 + 8) = 0, so nothing is
                        ' added.
                        temptot = temprub - (tot * CDec(Val(AllSetup0.taxdefault0)) + tot)
                        ' Fix truncates toward zero, so a leftover between -1 and 1 (such as 0.6
                        ' or -0.9) is ignored. A larger leftover is added in full.
                        If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                            G13 = G13 + (temprub - (tot * CDec(Val(AllSetup0.taxdefault0)) + tot))
                        End If
                    Else
                        ' Without the G15 split, the whole total is tested. RecTot 100 with tax 0
                        ' adds 100, while RecTot 110 with tax 10 at rate 10 leaves 0.
                        temptot = Val(temprec0.RecTot0) - (Val(temprec0.tax0) * (Val(AllSetup0.taxdefault0)) + Val(temprec0.tax0))
                        If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                            G13 = G13 + CDec(Val(temprec0.RecTot0) - (Val(temprec0.tax0) * (Val(AllSetup0.taxdefault0)) + Val(temprec0.tax0)))
                        End If
                    End If

                End If
                ' This is the same calculation as G13, but it feeds G14. A category with both
                ' codes adds to both.
                If HasGcodeF("G14") = 1 Then 'G14
                    If HasGcodeF("G15") <> 0 And Val(temprec0.RecPer0) <> 0 Then

                        temprub = Val(temprec0.RecTot0) - Val(temprec0.RecPer0)
                        If temprub <> 0 And Val(temprec0.RecTot0) <> 0 Then
                            tot = (Val(temprec0.tax0) / (Val(temprec0.RecTot0) / Val(temprec0.RecPer0)))
                            tot = CDec(Val(temprec0.tax0)) - tot
                        Else : tot = 0
                        End If

                        temptot = temprub - (tot * CDec(Val(AllSetup0.taxdefault0)) + tot)

                        If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                            G14 = G14 + (temprub - (tot * CDec(Val(AllSetup0.taxdefault0)) + tot))
                        End If

                    Else

                        temptot = Val(temprec0.RecTot0) - (Val(temprec0.tax0) * (Val(AllSetup0.taxdefault0)) + Val(temprec0.tax0))

                        If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                            G14 = G14 + CDec(Val(temprec0.RecTot0) - (Val(temprec0.tax0) * (Val(AllSetup0.taxdefault0)) + Val(temprec0.tax0)))
                        End If
                    End If
                End If
                If HasGcodeF("G15") = 1 Then G15 = G15 + CDec(Val(temprec0.RecPer0))
                If HasGcodeF("G7") = 1 Then
                    If HasGcodeF("GST") = 1 Then
                        G7 = G7 + (CDec(Val(temprec0.RecTot0)) * GST)
                    Else
                        G7 = G7 + CDec(Val(temprec0.RecTot0))
                    End If
                End If
                If HasGcodeF("G18") = 1 Then
                    If HasGcodeF("GST") = 1 Then
                        G18 = G18 + (CDec(Val(temprec0.RecTot0)) * GST)
                    Else
                        G18 = G18 + CDec(Val(temprec0.RecTot0))
                    End If
                End If


            End If
            ' The wage totals depend only on WagesTic0, not on the BasTic0/G21 check, and cover
            ' only categories up to 100.
            If basSetup0(endmonth).WagesTic0 = "1" Then '1
                If HasGcodeF("W1") = 1 Then
                    W1 = W1 + CDec(Val(temprec0.RecTot0))
                End If
                If HasGcodeF("W2") = 1 Then
                    W2 = W2 + CDec(Val(temprec0.RecTot0))
                End If
                If HasGcodeF("W3") = 1 Then
                    W3 = W3 + CDec(Val(temprec0.RecTot0))
                End If
                If HasGcodeF("W4") = 1 Then
                    W4 = W4 + CDec(Val(temprec0.RecTot0))
                End If
            End If
        End If

        If Val(temprec0.cat0) > 100 Then
            If basSetup0(endmonth).BasTic0 = "1" And Val(basSetup0(endmonth).G21amount0) = 0 Then '1
                If HasGcodeF("1C") = 1 Then a1C = a1C + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("1E") = 1 Then a1E = a1E + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("7D") = 1 Then D7 = D7 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G1") = 1 Then G1 = G1 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G2") = 1 Then G2 = G2 + CDec(Val(temprec0.RecTot0))
                If HasGcodeF("G7") = 1 Then
                    If HasGcodeF("GST") = 1 Then
                        G7 = G7 + (CDec(Val(temprec0.RecTot0)) * GST)
                    Else
                        G7 = G7 + CDec(Val(temprec0.RecTot0))
                    End If
                End If
                If HasGcodeF("G18") = 1 Then
                    If HasGcodeF("GST") = 1 Then
                        G18 = G18 + (CDec(Val(temprec0.RecTot0)) * GST)
                    Else
                        G18 = G18 + CDec(Val(temprec0.RecTot0))
                    End If
                End If
                ' G3 and G4 use the same leftover test as the G13 else branch, with no G15 split.
                If HasGcodeF("G3") = 1 Then 'G3
                    temptot = Val(temprec0.RecTot0) - (Val(temprec0.tax0) * (Val(AllSetup0.taxdefault0)) + Val(temprec0.tax0))
                    If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                        G3 = G3 + CDec(Val(temprec0.RecTot0) - (Val(temprec0.tax0) * (Val(AllSetup0.taxdefault0)) + Val(temprec0.tax0)))
                    End If
                End If
                If HasGcodeF("G4") = 1 Then 'G4
                    temptot = Val(temprec0.RecTot0) - (Val(temprec0.tax0) * (Val(AllSetup0.taxdefault0)) + Val(temprec0.tax0))
                    If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                        G4 = G4 + CDec(Val(temprec0.RecTot0) - (Val(temprec0.tax0) * (Val(AllSetup0.taxdefault0)) + Val(temprec0.tax0)))
                    End If
                End If
            End If
            ' T1 adds the total less its tax; for example, 110 with tax 10 adds 100. This only
            ' happens when no T7 amount was entered.
            If basSetup0(endmonth).T1orT7Tic0 = "1" And Val(basSetup0(endmonth).T7amount0) = 0 Then 'T1
                If HasGcodeF("T1") = 1 Then
                    T1 = T1 + CDec(Val(temprec0.RecTot0) - Val(temprec0.tax0))
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns 1 when any of the four trimmed code fields of temprec0's category equals gcode, and
    ''' 0 otherwise. Because only these two values come back, callers can test "= 1" or "&lt;&gt; 0"
    ''' with the same effect.
    ''' </summary>
    Function HasGcodeF(ByVal gcode As String) As Integer

        ' The category comes from the current temprec0, and its value must index an existing cat0
        ' entry.
        cat = Val(temprec0.cat0)

        If Trim(cat0(cat).Field10) = gcode Then
            Return 1
        ElseIf Trim(cat0(cat).Field20) = gcode Then
            Return 1
        ElseIf Trim(cat0(cat).Field30) = gcode Then
            Return 1
        ElseIf Trim(cat0(cat).Field40) = gcode Then
            Return 1
        End If


        Return 0
    End Function

End Class
End Namespace
