' Works out the posted amount for one ledger record from tax settings and G-code flags, and prints
' the record as one report line at vertical position T. The posted amount builds up in the shared
' Gtot. Only printed lines add their raw total and tax to tot and tax. The method relies on C,
' temprec0, cat0 and AllSetup0 being set before the call.
Imports System.Math


Namespace Ledger
Partial Public Class viewform
    Inherits Form

    Public Sub PrintGcodeReportLine(ByVal e As Object, ByVal L As Integer, ByRef T As Integer)
        Dim temptax As Decimal = 0
        ' A zero rate leaves the factor at zero, so no tax is removed. A rate of 10 gives
        ' (100+10)/10 = 11, so a tax of 5 removes 55.
        If Val(AllSetup0.taxdefault0) <> 0 Then
            temptax = (100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)
        End If
        temptot = 0
        temprub = 0
        postot = 0
        subtot = 0

        D = " "
        If C = "G13" Or C = "G14" Or C = "G3" Or C = "G4" Then
            ' When G15 applies, only the part of RecTot above RecPer is posted, less the tax share
            ' on that part.
            If HasGcodeF("G15") <> 0 And Val(temprec0.RecPer0) <> 0 Then
                D = "#"
                temprub = Val(temprec0.RecTot0) - Val(temprec0.RecPer0)

                If temprub <> 0 And Val(temprec0.RecTot0) <> 0 Then
                    ' With RecTot 100, RecPer 40 and tax 10, this gives 10/2.5 = 4, and the next
                    ' line gives 6, the tax on the remaining 60.
                    subtot = Val(temprec0.tax0) / (Val(temprec0.RecTot0) / Val(temprec0.RecPer0))
                    subtot = (Val(temprec0.tax0) - subtot)
                Else
                    subtot = 0
                End If

                temptot = temprub - (subtot * temptax)
                ' Fix truncates toward zero, so results between -1 and 1 are not posted and are
                ' treated as zero.
                If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                    postot = temptot
                    Gtot = Gtot + postot
                End If
            Else
                temptot = Val(temprec0.RecTot0) - (Val(temprec0.tax0) * temptax)
                If Fix(temptot) >= 1 Or Fix(temptot) <= -1 Then
                    postot = temptot
                    Gtot = Gtot + postot
                End If
            End If

        Else
            ' GST combined with G18 or G7 grosses the total up by the tax factor and marks the
            ' line with "#".
            If (HasGcodeF("G18") <> 0 And HasGcodeF("GST") <> 0) Or (HasGcodeF("G7") <> 0 And HasGcodeF("GST") <> 0) Then
                postot = Val(temprec0.RecTot0) * temptax
                Gtot = Gtot + postot
                D = "#"
            Else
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

        ' A zero amount prints nothing and moves T back by 12.
        If postot = 0 Then
            T = T - 12
            Exit Sub
        End If
        I = 0
        PrintText(e, temprec0.day0 & "-" & temprec0.mon0 & "-" & Mid(temprec0.year0, 3, 2), 5, T, True)
        PrintText(e, Mid(temprec0.crdate0, 5, 2) & "-" & Mid(temprec0.crdate0, 3, 2), 90, T)
        ' A category named "XXX" prints as dots, and other names are cut to 15 characters.
        If Trim(cat0(Val(temprec0.cat0)).catnam0) <> "XXX" Then
            A = Mid(cat0(Val(temprec0.cat0)).catnam0, 1, 15)
        Else
            A = " . . . . . . . ."
        End If
        PrintText(e, Trim(temprec0.cat0) & " " & A, 93, T, True)
        PrintText(e, temprec0.nam0, 210, T, True)
        PrintText(e, Trim(temprec0.inv0), 465, T)
        PrintText(e, Format(temprec0.RecTot0, "currency"), 535, T)
        PrintText(e, temprec0.chk0, 600, T)
        PrintText(e, Format(temprec0.tax0, "currency"), 655, T)
        If Val(temprec0.bkrec0) = 1 Then
            A = "Y"
        Else
            A = "N"
        End If
        PrintText(e, temprec0.BANK0 & "-" & A, 685, T)
        PrintText(e, Format(postot, "currency"), 763, T)
        PrintText(e, D, 771, T)
        ' These totals add the raw record amounts, not postot.
        tot = tot + CDec(Val(temprec0.RecTot0))
        tax = tax + CDec(Val(temprec0.tax0))

    End Sub
End Class
End Namespace
