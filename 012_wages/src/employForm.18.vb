Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The pay calculation of the tagged employee (employrec0, Adjmain0 from loadAdjlist). With
    ''' sumeryPanel hidden it is a fresh pick: the manual boxes are cleared and the adjustments that
    ''' ask their amount are asked. With sumeryPanel showing it is a recalculation: a non-zero
    ''' paydataRec0.Tax0, supercon0 or allTaxTot0 replaces the calculated amount, and the asked
    ''' amounts and the RDO accrual are kept. The results go to the module totals that TagSaveBut
    ''' writes, and to the summary panel, which reads as a sum from the base wage down.
    ''' </summary>
    Public Sub adjustmentCalc(ByVal payWeeks As Decimal, ByVal rate1 As Decimal, ByVal rate2 As Decimal, ByVal rate3 As Decimal,
                              ByVal otRate1 As Decimal, ByVal otRate2 As Decimal, ByVal hrs1 As Decimal, ByVal hrs2 As Decimal,
                              ByVal hrs3 As Decimal, ByVal otHrs1 As Decimal, ByVal otHrs2 As Decimal, ByVal rdoHrs As Decimal)
        Dim recalc As Boolean = sumeryPanel.Visible
        If payWeeks < 1 Then payWeeks = 1
        If Not recalc Then
            TextBoxTax.Text = "" : TextBoxsuper.Text = "" : tottaxBox.Text = ""
        End If

        '---- base: rate-1 hours less the RDO share of leave and the RDO accrual (funded RDO types 1-3)
        Dim rate1Hours As Decimal = hrs1
        Dim RDOavH As Decimal = CDec(Val(employrec0.RdoPerweek0)) / 5
        Dim leaveRDO As Decimal = 0
        holidayRDOoffBox.Text = "0"
        If hrs1 > 0 Then leaveRDO = RDOavH * CDec(Val(holiBox.Text) + Val(Sickbox.Text) + Val(LSLbox.Text))
        If Val(employrec0.Rdotype0) > 0 And Val(employrec0.Rdotype0) < 4 And RDOavH > 0 And Val(employrec0.HoursPerDay0) > 0 Then
            If Not recalc Then
                Dim runRDOH As Decimal = hrs1 - CDec(Val(HoliHoursBox.Text) + Val(SickHoursBox.Text) + Val(lslhoursBox.Text))
                runRDOH = Int(runRDOH / CDec(Val(employrec0.HoursPerDay0)))
                rdoacrueBox.Text = (RDOavH * runRDOH).ToString
            End If
            holidayRDOoffBox.Text = leaveRDO.ToString
            rate1Hours = hrs1 - (leaveRDO + CDec(Val(rdoacrueBox.Text)))
        End If
        paydataRec0.rdoacrue0 = Val(rdoacrueBox.Text).ToString
        Dim pay1 As Decimal = cents(rate1 * rate1Hours)
        Dim pay2 As Decimal = cents(rate2 * hrs2)
        Dim pay3 As Decimal = cents(rate3 * hrs3)
        Dim payOT1 As Decimal = cents(otRate1 * otHrs1)
        Dim payOT2 As Decimal = cents(otRate2 * otHrs2)
        base = pay1 + pay2 + pay3 + payOT1 + payOT2
        ' Unpaid RDO hours stay in the base wage and come off the earnings, as the slip prints them.
        Dim rdoOff As Decimal = 0
        If Val(employrec0.Rdotype0) > 3 And Val(employrec0.Rdotype0) < 7 Then rdoOff = cents(rate1 * rdoHrs)
        Dim earn As Decimal = base - rdoOff
        holidayTot = CDec(Val(holiBox.Text)) : sickdays = CDec(Val(Sickbox.Text)) : lslholiday = CDec(Val(LSLbox.Text))

        '---- holiday loading on the holiday hours at rate 1
        holidayloading = cents(CDec(Val(HoliHoursBox.Text)) * rate1 * CDec(Val(employrec0.LevLoading0)) / 100)

        '---- adjustments 1 to 20
        Dim BFTallow, BFTdeduct, superBefore, superAfter, amount As Decimal
        allowance = 0 : bulk = 0 : bulkTax = 0 : Dlumpsum = 0 : fbtSalSacTot = 0 : super = 0 : superOther = 0
        taxadj = 0 : deduct = 0 : childG = 0 : childd = 0
        Dim superAllow As Decimal = 0
        For I = 1 To 20
            amount = 0
            If adjustActive(Adjmain0(I)) Then
                Select Case Val(Adjmain0(I).calcBy0)
                    Case 1 : amount = CDec(Val(Adjmain0(I).cost0)) * (earn - payOT1 - payOT2) / 100
                    Case 2 : amount = CDec(Val(Adjmain0(I).cost0)) * (hrs1 + hrs2 + hrs3)
                    Case 3 : amount = CDec(Val(Adjmain0(I).cost0)) * (hrs1 + hrs2 + hrs3 + otHrs1 + otHrs2)
                    Case 4 : amount = CDec(Val(Adjmain0(I).cost0)) * CDec(Val(employrec0.KlmRate0))
                    Case Else : amount = CDec(Val(Adjmain0(I).cost0))
                End Select
                amount = cents(amount)
                If Adjmain0(I).CheckAmount0 = "1" Then
                    If recalc Then
                        amount = CDec(Val(adjcost0(I)))
                    Else
                        amount = cents(CDec(Val(InputBox("Amount for " & Trim(Adjmain0(I).DesAdjust0), "ADJUSTMENT " & Format(I, "0"), Format(amount, "0.00")))))
                    End If
                End If
                If Adjmain0(I).AdjustType0 = "1" Then
                    Select Case Val(Adjmain0(I).SpecialAlowType0)
                        Case 0 : BFTallow += amount
                        Case 1
                            If Adjmain0(I).beforetax0 = "1" Then BFTallow += amount Else allowance += amount
                        Case 2, 3, 5, 6
                            bulk += amount : bulkTax += CDec(Val(Adjmain0(I).BulkTax0))
                        Case 4 : Dlumpsum += amount
                        Case Else : allowance += amount
                    End Select
                    If Adjmain0(I).calcinSuperCon0 = "1" Then superAllow += amount
                Else
                    Select Case Val(Adjmain0(I).SpecialDeduct0)
                        Case 0
                            If Adjmain0(I).beforetax0 = "1" Then BFTdeduct += amount Else deduct += amount
                        Case 1 : BFTdeduct += amount : fbtSalSacTot += amount
                        Case 2 : taxadj += amount
                        Case 3 : superBefore += amount : superOther += amount
                        Case 5 : superBefore += amount
                        Case 4 : superAfter += amount : superOther += amount
                        Case 6 : superAfter += amount
                        Case Else : deduct += amount
                    End Select
                    If Val(Adjmain0(I).SpecialDeduct0) = 0 And Adjmain0(I).beforetax0 <> "1" Or Val(Adjmain0(I).SpecialDeduct0) > 6 Then
                        If Adjmain0(I).TupleType0 = "6" And Adjmain0(I).AllowType0 = "G" Then childG += amount
                        If Adjmain0(I).TupleType0 = "6" And Adjmain0(I).AllowType0 = "D" Then childd += amount
                    End If
                End If
            End If
            adjcost0(I) = amount.ToString
        Next
        super = superBefore + superAfter

        '---- taxable income and PAYG withholding
        taxableInc = earn + holidayloading - BFTdeduct + BFTallow - superBefore
        Dim weekly As Decimal = Int(taxableInc / payWeeks) + 0.99D
        Dim withheld As Decimal = paygWithholding(taxableInc, payWeeks)
        taxoffset = 0
        If withheld > 0 And Val(employrec0.taxoffsetamt0) > 0 Then
            taxoffset = Math.Min(withheld, cents(CDec(Val(employrec0.taxoffsetamt0)) * payWeeks / 52))
            withheld -= taxoffset
        End If
        taxtot = withheld
        If recalc And Val(paydataRec0.Tax0) <> 0 Then taxtot = CDec(Val(paydataRec0.Tax0))

        '---- Medicare levy adjustment (scales 2, 6 and 7)
        medicare = -Math.Min(taxtot, medicareAdjustment(weekly, payWeeks))

        '---- totals
        alltax = taxtot + medicare + bulkTax + taxadj
        If recalc And Val(paydataRec0.allTaxTot0) <> 0 Then alltax = CDec(Val(paydataRec0.allTaxTot0))
        inhand = taxableInc - alltax + bulk + Dlumpsum - deduct + allowance - superAfter
        tottaxableInc = taxableInc + bulk
        Dim grossWage As Decimal = earn + holidayloading + BFTallow + allowance + bulk + Dlumpsum
        supercon = 0
        If employrec0.super0 = "1" Then
            Dim ordinary As Decimal = pay1 - rdoOff + superAllow
            If employrec0.rate2Calcsuper0 = "1" Then ordinary += pay2
            If employrec0.rate3Calcsuper0 = "1" Then ordinary += pay3
            If employrec0.addsuperOT0 = "1" Then ordinary += payOT1 + payOT2
            supercon = cents(ordinary * CDec(Val(AllSetup0.SuperCon0)) / 100)
        End If
        Dim superCalc As Decimal = supercon
        If recalc And Val(paydataRec0.supercon0) <> 0 Then supercon = CDec(Val(paydataRec0.supercon0))
        Gross = grossWage + supercon
        NewGross = base - payOT1 - payOT2 - cents((holidayTot + lslholiday) * CDec(Val(employrec0.HoursPerDay0)) * rate1)

        '---- the summary panel
        Me.rate1.Text = Format(rate1, "0.00") : Me.rate2.Text = Format(rate2, "0.00") : Me.rate3.Text = Format(rate3, "0.00")
        Me.OTrate1.Text = Format(otRate1, "0.00") : Me.OTrate2.Text = Format(otRate2, "0.00")
        rate1hrs.Text = rate1Hours.ToString : rate2hrs.Text = hrs2.ToString : rate3hrs.Text = hrs3.ToString
        OTrate1hrs.Text = otHrs1.ToString : OTrate2hrs.Text = otHrs2.ToString
        rate1Amt.Text = Format(pay1, "0.00") : rate2Amt.Text = Format(pay2, "0.00") : rate3Amt.Text = Format(pay3, "0.00")
        OTrate1Amt.Text = Format(payOT1, "0.00") : OTrate2Amt.Text = Format(payOT2, "0.00")
        LabelBaseW.Text = Format(earn, "0.00")
        LabelHolLoading.Text = Format(holidayloading, "0.00")
        BFTdeductTot.Text = Format(BFTdeduct, "0.00")
        BFTallowTot.Text = Format(BFTallow, "0.00")
        BeforeSuper.Text = Format(superBefore, "0.00")
        LabelTaxInc.Text = Format(taxableInc, "0.00")
        LabelWIncTax.Text = Format(withheld, "0.00")
        LabelMedicare.Text = Format(medicare, "0.00")
        LabelLumpSum.Text = Format(bulk + Dlumpsum, "0.00")
        LabelLumpTax.Text = Format(bulkTax, "0.00")
        LabelOtherTax.Text = Format(taxadj, "0.00")
        LabelTotTax.Text = Format(taxtot + medicare + bulkTax + taxadj, "0.00")
        LabelDeductions.Text = Format(deduct, "0.00")
        LabelAllowances.Text = Format(allowance, "0.00")
        AfterSuper.Text = Format(superAfter, "0.00")
        LabelInHand.Text = Format(inhand, "0.00")
        LabelGrossLessSup.Text = Format(grossWage, "0.00")
        LabelSupperCon.Text = Format(superCalc, "0.00")
        LabelgrossCost.Text = Format(Gross, "0.00")
        LabelWageTotTop.Text = Trim(employrec0.first0) & " " & Trim(employrec0.name0) & "   Gross Wage " & Format(grossWage, "c") & "   In-Hand " & Format(inhand, "c")
        sumeryPanel.Visible = True
        sumeryPanel.BringToFront()
        topPanel.Enabled = False
        employlist.Enabled = False
        payPanel.Enabled = False
    End Sub

    ''' <summary>Money to cents.</summary>
    Private Function cents(ByVal amount As Decimal) As Decimal
        Return Math.Round(amount, 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' An adjustment slot counts unless it is free (type "2"), deactivated, or past its stop date.
    ''' </summary>
    Private Function adjustActive(ByVal adj As AdjustLine) As Boolean
        If adj.AdjustType0 <> "0" And adj.AdjustType0 <> "1" Then Return False
        If adj.Deactivate0 = "1" Then Return False
        If adj.UseStopDate0 = "1" AndAlso IsDate(AllSetup0.PayRunDate0) AndAlso IsDate(adj.StopDate0) Then
            If CDate(AllSetup0.PayRunDate0) > CDate(adj.StopDate0) Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' PAYG withholding of the pay from the employee's tax scale (ATO Schedule 1): weekly earnings
    ''' x with the cents dropped plus 99 cents; the first row of taxscale(n).fil whose weekly income
    ''' is above x gives a and b; y = a x - b to the nearest dollar, times the weeks. Scale 4 is a
    ''' flat rate: row 0 for no tax file number (types 7, 8, 13), row 1 for horticulture and
    ''' shearers (9, 10), row 2 for working holiday and seasonal workers (11, 14).
    ''' </summary>
    Public Function paygWithholding(ByVal taxable As Decimal, ByVal payWeeks As Decimal) As Decimal
        Dim scaleNo As Integer = CInt(Val(employrec0.taxScale0))
        If scaleNo = 0 Or employrec0.notax0 = "1" Or taxable <= 0 Then Return 0
        Dim fname As String = "taxscale" & scaleNo.ToString & ".fil"
        If Not System.IO.File.Exists(fname) Then
            MsgBox("Tax table " & fname & " is missing, no tax has been worked out", MsgBoxStyle.Critical, "TAX TABLE")
            Return 0
        End If
        ReDim scale0.taxline0(11)
        loadNoPath(fname, 0, 1, 21, scaleln)
        If scaleNo = 4 Then
            Dim row As Integer = 0
            Select Case Val(employrec0.TAXindex0)
                Case 9, 10 : row = 1
                Case 11, 14 : row = 2
            End Select
            If Val(scale0.taxline0(row).A0) = 0 Then
                MsgBox("Tax table " & fname & " is empty, no tax has been worked out", MsgBoxStyle.Critical, "TAX TABLE")
                Return 0
            End If
            Return cents(taxable * CDec(Val(scale0.taxline0(row).A0)) / 100)
        End If
        Dim x As Decimal = Int(taxable / payWeeks) + 0.99D
        Dim a As Decimal = 0, b As Decimal = 0, found As Boolean = False, empty As Boolean = True
        For row = 0 To 11
            If Val(scale0.taxline0(row).amount0) > 0 Then empty = False
            If Not found And x < CDec(Val(scale0.taxline0(row).amount0)) Then
                a = CDec(Val(scale0.taxline0(row).A0)) : b = CDec(Val(scale0.taxline0(row).B0)) : found = True
            End If
        Next
        If empty Then
            MsgBox("Tax table " & fname & " is empty, no tax has been worked out", MsgBoxStyle.Critical, "TAX TABLE")
            Return 0
        End If
        Dim y As Decimal = Math.Floor(a * x - b + 0.5D)
        If y < 0 Then y = 0
        Return y * payWeeks
    End Function

    ''' <summary>
    ''' Medicare levy adjustment for scales 2, 6 and 7 when the employee claims it (Medicare.fil:
    ''' column scale 2, 6, 7; row 0 weekly low-income threshold, 1 weekly family threshold, 2 added
    ''' per child, 3 levy rate %, 4 shade-in rate %). Below the threshold T it is x times the levy
    ''' rate; from T to U = T S / (S - L) it shades out as (U - x)(S - L); to the dollar, per week.
    ''' </summary>
    Public Function medicareAdjustment(ByVal weekly As Decimal, ByVal payWeeks As Decimal) As Decimal
        Dim scaleNo As Integer = CInt(Val(employrec0.taxScale0))
        If employrec0.medicarelevy0 <> "1" Or (scaleNo <> 2 And scaleNo <> 6 And scaleNo <> 7) Or employrec0.notax0 = "1" Then Return 0
        ReDim medicare0.taxline0(11)
        loadNoPath("Medicare.fil", 0, 1, 22, scaleln)
        Dim col(4) As Decimal
        For row = 0 To 4
            If scaleNo = 2 Then col(row) = CDec(Val(medicare0.taxline0(row).amount0))
            If scaleNo = 6 Then col(row) = CDec(Val(medicare0.taxline0(row).A0))
            If scaleNo = 7 Then col(row) = CDec(Val(medicare0.taxline0(row).B0))
        Next
        Dim L As Decimal = col(3), S As Decimal = col(4)
        If S <= L Then Return 0
        Dim T As Decimal = col(0)
        If employrec0.spouse0 = "1" Or Val(employrec0.children0) > 0 Then T = col(1) + col(2) * CDec(Val(employrec0.children0))
        Dim U As Decimal = T * S / (S - L)
        Dim adj As Decimal = 0
        If weekly < T Then
            adj = weekly * L / 100
        ElseIf weekly < U Then
            adj = (U - weekly) * (S - L) / 100
        End If
        Return Math.Floor(adj + 0.5D) * payWeeks
    End Function


    ''' <summary>
    ''' The statement button: the same year loading as the payment summaries, with the statement
    ''' offsets and copies (formtype 1 makes Print on Blank print one statement, doctype 12).
    ''' </summary>
    Private Sub statmentBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles statmentBut.Click
        GroupPrintbut_Click(sender, e)
        formtype = 1
        If Val(CompSetup0.statementTaxCopys0) = 0 Then CompSetup0.statementTaxCopys0 = "1"
        alinetopbox.Text = Trim(CompSetup0.TOPalineStatement0)
        alineleftbox.Text = Trim(CompSetup0.LEFTalineStatement0)
        copysBox.Text = Trim(CompSetup0.statementTaxCopys0)
    End Sub

    ''' <summary>
    ''' Doctype 12: one page of the year totals of the listed employees (the selected ones when
    ''' CNT is Yes), one line each, from groupformload's totals (ato 20 loads without printing).
    ''' </summary>
    Sub printStatement(ByVal e As Object)
        Dim linep As Integer = 60
        Dim keepRec As Integer = employrecnum
        Dim ptext As String
        PrintTopBox(e, "Statement of Wages Paid - Year ending 30 June " & groupyear, 0)
        PFontSize = 9
        PFontBold = True
        PrintText(e, "Employee", 20, linep, True)
        PrintText(e, "Gross", 330, linep, False)
        PrintText(e, "PAYG", 420, linep, False)
        PrintText(e, "Super", 510, linep, False)
        PrintText(e, "Allowances", 610, linep, False)
        PrintText(e, "Deductions", 720, linep, False)
        PFontBold = False
        linep += 20
        ato = 20
        For row As Integer = 1 To employtempendi
            If CNT = vbYes AndAlso Not employlist.Items(row - 1).Selected Then Continue For
            employrecnum = Val(employtemparay0(row).employnum0)
            groupformload()
            ptext = Trim(employrec0.first0) & " " & Trim(employrec0.name0)
            PrintText(e, ptext, 20, linep, True)
            PrintText(e, Format(GGross, "c"), 330, linep, False)
            PrintText(e, Format(Gtaxtot, "c"), 420, linep, False)
            PrintText(e, Format(Gsupercon + Gsuper, "c"), 510, linep, False)
            PrintText(e, Format(Gallowance, "c"), 610, linep, False)
            PrintText(e, Format(Gdeduct, "c"), 720, linep, False)
            linep += 16
        Next
        ato = 0
        employrecnum = keepRec
        pageNum = 0
    End Sub

End Class
