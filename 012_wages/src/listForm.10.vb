' Builds one employee's financial-year pay totals and STP line items from the pay year records,
' then optionally starts printing. yeartotload clears the shared global totals, marks the employee
' record as paid and loads the adjustment list, whose Adjmain0 entries classify each of twenty
' adjustment slots. It then walks payyear0 and adds every record for employrecnum dated on or
' before rundate into the globals and into STP20: slots 1 to 20 for adjustments, 21 for leave and
' 22 for overtime. Afterwards the FBT total is grossed up against the setup thresholds. When
' STPprintCk is ticked, doctype is set to 2 and employForm.printtype is called.
Option Strict Off
Option Explicit On

Partial Public Class listForm
	Inherits System.Windows.Forms.Form

	Private Sub yeartotload()


        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		Dim pos As Integer
		Dim t As Integer
		Dim lastt As Integer
		Dim r As Integer
		Dim AmountTot As Decimal
		
		
		' Every year total is global, so each one is cleared here to keep sums from a previous
		' employee out of this load.
		Gnetwage = 0
		GGross = 0
		Gsupercon = 0
		Gsuper = 0
		Gdeduct = 0
		Gloading = 0
		Ghours1 = 0
		Govertime = 0
		Gsick = 0
		Gholidays = 0
		Gallowance = 0
		gbulk = 0
		gbulkTax = 0
		gbase = 0
		cdep = 0
		GchildD = 0
		GchildG = 0
		GtaxableIncTot = 0
		Gtaxtot = 0
		taxoffset = 0
		gbonuses = 0
		gdirector = 0
		fbtreportabletot = 0
        fbtSalSacTot = 0

        ' The record is reloaded, flagged with HasHadPay0 "1" and saved before any totals are
        ' built.
        Call rwmod.loadone("employdata7.bw1", 0, employrecnum, 10, employln)
        employrec0.HasHadPay0 = "1"
        Call rwmod.saveone("employdata7.bw1", 0, employrecnum, 10, employln)

        Call rwmod.loadAdjlist(employrec0.listdata0)
		' ReDim without Preserve zeroes these arrays, so adj(1) to adj(20) start each load at
		' zero; adj(0) only holds the current slot's amount.
		ReDim adj(22)
		ReDim deAdj(20)
		
		ReDim STP20(22)
		reduntot = 0
		reduntax = 0
		Atot = 0
		Btot = 0
		Dtot = 0
		Etot = 0
		Adjusttot = 0
		Givingtot = 0
		uniontot = 0
		givingName = ""
		
		fbtSactot = 0
		tot1 = 0
		tot2 = 0
		AmountTot = 0
		adjtCnt = 0
        ' get pay year records
        For r = 1 To tempendi
            ' FBT amounts from tempyear0 for this employee are summed first, and payyear0 records
            ' add to the same total below.
            If Val(tempyear0(r).employnum0) = employrecnum Then
                fbtSalSacTot = fbtSalSacTot + CDec(Val(tempyear0(r).fbtReportable0))
            End If
        Next

		For t = 1 To payyearendi
			
			' Records with zero gross, bulk and base wage add nothing, so they are skipped before
			' the employee match.
			If Val(payyear0(t).Gross0) = 0 And Val(payyear0(t).BulkAmt0) = 0 And Val(payyear0(t).BaseWage0) = 0 Then
				GoTo yeartotload_Next
			End If
			
			
			
			If Val(payyear0(t).employnum0) = employrecnum Then
				
				'check dates to correct length of pay if necessary
				
				
				If CDate(payyear0(t).Paydate0) = CDate(rundate) Then
					Try
						' The start is the pay date minus daystot-1 days, so daystot 7 gives a
						' seven-day span ending on the pay date; the end moves to a later paid-to
						' date but is capped at 30 June of listyear.
						paydatestart = Format(CDate(payyear0(t).Paydate0).AddDays(-(Val(payyear0(t).daystot0) - 1)), "yyyy-MM-dd")
						paydateEnd = Format(CDate(payyear0(t).Paydate0), "yyyy-MM-dd")
						If CDate(payyear0(t).PaidToDate0) > CDate(paydateEnd) Then
							paydateEnd = Format(CDate(payyear0(t).PaidToDate0), "yyyy-MM-dd")
						End If
						If CDate(payyear0(t).PaidToDate0) > CDate("30/06/" & listyear) Then
							paydateEnd = listyear & "-06-30"
						End If
					Catch ex As Exception
						' A bad date stops the whole program after the message instead of
						' continuing with wrong dates.
						MsgBox("Error in Pay Run Dates for " & Trim(payyear0(t).fname0) & " ** PROGRAM WILL END! FIX DATE ON RESTART OF WAGES YYYY-MM-DD  " & paydatestart & " TO " & paydateEnd, MsgBoxStyle.Critical)
						End
					End Try
				End If
				
				
				
				If CDate(payyear0(t).Paydate0) <= CDate(rundate) Then
					
					
					pos = 0
					I = 0
					
					For I = 1 To 20
						adj(0) = Val(payyear0(t).adjcost0.Substring(pos, 10))
						
						' Tuple type 6 slots get an STP entry even when zero, and other slots only
						' when this record has an amount.
						If adj(0) <> 0 Or Val(Adjmain0(I).TupleType0) = 6 Then
							STP20(I).tuple0 = Adjmain0(I).TupleType0
							adj(I) = adj(I) + adj(0)
							
							STP20(I).amount0 = Format(adj(I), "0.00")
							STP20(I).code0 = Adjmain0(I).AllowType0
							STP20(I).Descript0 = " : " & Adjmain0(I).DesAdjust0
							STP20(I).bulktax0 = Format(Val(Adjmain0(I).BulkTax0), "0.00")
							
							
							
							' Tuple type 9 amounts are also split into bonus (B), director (D) and
							' special type 7 totals, using this record's amount only.
							If Val(Adjmain0(I).TupleType0) = 9 And Adjmain0(I).AllowType0 = "B" Then
								gbonuses = gbonuses + adj(0)
							End If
							
							If Val(Adjmain0(I).TupleType0) = 9 And Adjmain0(I).AllowType0 = "D" Then
								gdirector = gdirector + adj(0)
							End If
							
							If Val(Adjmain0(I).TupleType0) = 9 And Val(Adjmain0(I).SpecialAlowType0) = 7 Then
								cdep = cdep + adj(0)
							End If
							
						End If
						
						
						pos = pos + 10
						
					Next I
					Try
						' Only pays dated by 31 March of listyear add FBT, and a date that fails
						' to convert is skipped silently.
						If CDate(payyear0(t).Paydate0) <= CDate("31/03/" & listyear.ToString) Then
							fbtSalSacTot += Val(payyear0(t).fbtReportable0)
						End If
					Catch ex As Exception
					End Try
					
					Gtaxtot = Gtaxtot + CDec(Val(payyear0(t).allTaxTot0))
					Gsupercon = Gsupercon + CDec(Val(payyear0(t).supercon0))
					Gsuper = Gsuper + CDec(Val(payyear0(t).super0))
					Gloading = Gloading + CDec(Val(payyear0(t).Holidayloading0))
					GchildG = GchildG + CDec(Val(payyear0(t).childG0))
					GchildD = GchildD + CDec(Val(payyear0(t).ChildD0))
					GtaxableIncTot = GtaxableIncTot + CDec(Val(payyear0(t).TaxableIncTot0))
					gbase = gbase + CDec(Val(payyear0(t).BaseWage0))
					
					' For example, 3 hours at 30 plus 2 hours at 40 gives 170 of overtime.
					tot1 = CDec(Val(payyear0(t).HoursWorkedOvT10) * Val(payyear0(t).OvTHrRate10)) + CDec(Val(payyear0(t).HoursWorkedOvT20) * Val(payyear0(t).OvTHrRate20))
					
					Govertime = Govertime + tot1
					
					' With no stored STPGross, gross is the base wage less overtime and leave pay:
					' rate 25 with 2 holiday days of 7.6 hours gives 380, so a base of 1500 adds
					' 950.
					If Trim(payyear0(t).STPGross) = "" Then
						
						tot2 = Val(payyear0(t).StdHrRate10) * (Val(payyear0(t).holiday0) * Val(employrec0.HoursPerDay0))
						tot2 = tot2 + CDec(Val(payyear0(t).StdHrRate10) * (Val(payyear0(t).LSerLeve0) * Val(employrec0.HoursPerDay0)))
						
						GGross = GGross + (CDec(Val(payyear0(t).BaseWage0)) - tot1) - tot2
					Else
						GGross = GGross + CDec(Val(payyear0(t).STPGross))
					End If
					
					taxoffset = taxoffset + CDec(Val(payyear0(t).taxoffset0))
					
					STP20(21).tuple0 = "1"
					' The leave pay is summed again here so slot 21 can report leave plus holiday
					' loading.
					AmountTot = AmountTot + CDec(Val(payyear0(t).StdHrRate10) * (Val(payyear0(t).holiday0) * Val(employrec0.HoursPerDay0)))
					AmountTot = AmountTot + CDec(Val(payyear0(t).StdHrRate10) * (Val(payyear0(t).LSerLeve0) * Val(employrec0.HoursPerDay0)))
					
					' Slots 21 and 22 are rewritten for each counted record, so they end up
					' holding the year totals.
					STP20(21).amount0 = Format(AmountTot + Gloading, "0.00")
                    STP20(21).code0 = "O"
                    STP20(21).Descript0 = "Leave Total"
                    STP20(21).bulktax0 = "0"
					
					
					'check for overtime amount
					
					STP20(22).tuple0 = "9"
					STP20(22).amount0 = Format(Govertime, "0.00")
                    STP20(22).code0 = "O"
                    STP20(22).Descript0 = "Overtime Total"
                    STP20(22).bulktax0 = "0"
					
					lastt = t
				End If
				
			End If
yeartotload_Next: 
		Next t
		
		
		' Annual FBT is added, then the gross-up applies only above the free minimum: 3000 with
		' minimum 2000 and gross-up 2 becomes 6000, while 1500 becomes 0.
		fbtreportabletot = fbtSalSacTot + CDec(Val(employrec0.AnnualFBT0))
		
		If fbtreportabletot > 0 Then
			' This only warns; the calculation below still runs with the zero settings.
			If Val(AllSetup0.FBTfreeMin0) = 0 Or Val(AllSetup0.FBTGrossup0) = 0 Then
				MsgBox("Your FBT settings in setup are not set please check")
			End If
		End If
		If (fbtreportabletot) > Val(AllSetup0.FBTfreeMin0) Then
			fbtreportabletot = fbtreportabletot * Val(AllSetup0.FBTGrossup0)
		Else
            fbtreportabletot = 0
		End If
		
		' The print counters and totals are reset before printing can start.
		J = 0
		exportboxs = 0
		temptot = 0
		tot = 0
		subtot = 0
		Gtot = 0
		
		If STPprintCk.Checked = True Then
			doctype = 2
            employForm.printtype()
		End If
		
	End Sub
End Class
