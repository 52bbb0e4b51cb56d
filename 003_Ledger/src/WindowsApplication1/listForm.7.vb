' Draws three paged printouts onto the print argument e by placing text and rules through
' PrintText and PrintLine: a deposit slip, a table of past deposit totals, and a transaction list.
' Each routine continues from the shared row index J, setting it to 1 when it is 0, so consecutive
' calls pick up where the last page stopped. When a row pushes the vertical position TT past 1050,
' the routine increments pageNum, draws the column rules, prints a continuation marker and
' returns. J is left at the next row. When rows run out, pageNum returns to 0 and the totals are
' printed. Running totals and counters are shared fields that persist between page calls.
Option Strict Off
Option Explicit On
Namespace WindowsApplication1
Partial Public Class listForm
	Inherits System.Windows.Forms.Form
	Sub PrintDepositList(ByVal e As Object)
		
		
		' J = 0 marks a fresh print, so the row counter CNT restarts. On later pages J and CNT
		' carry over from the previous call.
		If J = 0 Then
			J = 1
			CNT = 0
		End If
		
		On Error GoTo ERR0
		Dim T, TT As Integer
		
		' The title names the deposit and its bank. Any nonzero copys adds the "Bank Copy-"
		' prefix.
		Rub = "Deposit No." & deposit0(deposrec).deposnum0 & " - " & CStr(banknum) & ": " & Trim(bank0(banknum).bankname0) & " - Act.=" & Trim(bank0(banknum).bankactnum0)
		If copys > 0 Then
			Rub = "Bank Copy-" & Rub
		End If
		
		viewform.PrintTopBox((e), Rub, 0)
		
		PFontSize = 10
		PFontBold = True
		PFontItalic = True
		
		T = 5
		TT = 70
		
		PrintText(e, "Cheque No.", 35, TT, True)
		PrintText(e, "Cheque Details", 280, TT, True)
		PrintText(e, "Date", 585, TT, False)
		PrintText(e, "Invoice", 660, TT, False)
		PrintText(e, "Amount", 750, TT, False)
		
		TT = TT + 20
		PDrawWidth = 1.5
		PrintLine(e, 0, TT, 765, TT)
		
		PDrawWidth = 1
		PFontName = "Arial"
		PFontSize = 8
		PFontBold = False
		PFontItalic = False
		
		TT = TT + 5
		PDrawWidth = 0.25
		
		
		' Writes a sentinel row just past tempENDI so the look-ahead at J + 1 on the last real row
		' never matches. "@@" is neither "CASH" nor a positive number, so the final cheque or cash
		' group is always flushed. temp0 must have room for index tempENDI + 1.
		temp0(tempENDI + 1).RecTot0 = "0"
		temp0(tempENDI + 1).chk0 = "@@"
		temp0(tempENDI + 1).accountdep0 = "=="
		
		Do Until J > tempENDI
			
			' With copys = 0 every row prints as stored. Otherwise rows are filtered by the check
			' boxes and consecutive duplicates are merged.
			If copys = 0 Then
				temprec0 = temp0(J)
			Else
				' A checked box excludes that kind of row by jumping to L1. CASH rows follow
				' CashCK, rows whose chk0 has a positive value follow ChequeCK, and all other rows
				' follow OtherCK. An unchecked box falls through to printing.
				If UCase(Trim(temp0(J).chk0)) = "CASH" And Not CashCK.Checked = True Then
					
				ElseIf UCase(Trim(temp0(J).chk0)) = "CASH" And CashCK.Checked = True Then 
					GoTo L1
				ElseIf Val(temp0(J).chk0) > 0 And Not ChequeCK.Checked = True Then
					
				ElseIf Val(temp0(J).chk0) > 0 And ChequeCK.Checked = True Then 
					GoTo L1
				ElseIf Not OtherCK.Checked = True Then
					
				ElseIf OtherCK.Checked = True Then 
					GoTo L1
				End If
				
				' A cheque row whose number and account match the next row is added to subtot and
				' skipped. The last row of the run is printed with subtot added when subtot is
				' positive. For example, rows of 10, 20 and 30 under the same cheque and account
				' print once as 60.
				If Val(temp0(J).chk0) > 0 Then
					If Trim(UCase(temp0(J).chk0)) = Trim(UCase(temp0(J + 1).chk0)) And Trim(UCase(temp0(J).accountdep0)) = Trim(UCase(temp0(J + 1).accountdep0)) Then
						subtot = subtot + CDec(Val(temp0(J).RecTot0))
						GoTo L1
					Else
						temprec0 = temp0(J)
						If subtot > 0 Then
							temprec0.RecTot0 = Val(temprec0.RecTot0) + subtot
						End If
						subtot = 0
					End If
				Else
					' Consecutive CASH rows are merged the same way, but without comparing
					' accounts.
					If UCase(Trim(temp0(J).chk0)) = "CASH" Then
						If Trim(UCase(temp0(J).chk0)) = Trim(UCase(temp0(J + 1).chk0)) Then
							subtot = subtot + CDec(Val(temp0(J).RecTot0))
							GoTo L1
						Else
							temprec0 = temp0(J)
							If subtot > 0 Then
								temprec0.RecTot0 = Val(temprec0.RecTot0) + subtot
							End If
							subtot = 0
						End If
					Else
						temprec0 = temp0(J)
					End If
				End If
			End If
			
			' Gtot gets every printed row. tot gets cheques, temptot gets cash, and postot gets
			' everything else.
			Gtot = Gtot + CDec(Val(temprec0.RecTot0))
			If Val(temprec0.chk0) > 0 Then
				tot = tot + CDec(Val(temprec0.RecTot0))
			Else
				If UCase(Trim(temprec0.chk0)) = "CASH" Then
					temptot = temptot + CDec(Val(temprec0.RecTot0))
				Else
					postot = postot + CDec(Val(temprec0.RecTot0))
				End If
			End If
			
			' CNT numbers printed rows and keeps counting across pages, so a continued page does
			' not restart at 1.
			CNT = CNT + 1
			PrintText(e, Str(CNT), 30, TT, False)
			PrintText(e, temprec0.chk0, 105, TT, False)
			PrintText(e, UCase(temprec0.accountdep0), 115, TT, True)
			' Shows the day and month, then characters 3–4 of year0, so a four-digit year prints
			' as its last two digits.
			PrintText(e, temprec0.day0 & "-" & temprec0.mon0 & "-" & Mid(temprec0.year0, 3, 2), 590, TT, False)
			PrintText(e, Trim(temprec0.inv0), 670, TT, False)
			PrintText(e, Format(temprec0.RecTot0, "currency"), 760, TT, False)
			
			TT = TT + 12
			PrintText(e, UCase(Trim(temprec0.bankname0) & "   /   " & temprec0.branchdep0), 115, TT, True)
			
			TT = TT + 15
			PrintLine(e, 0, TT, 765, TT)
			
			' The page is full. J is advanced here because the jump skips the increment at L1. The
			' jump to L11 still draws the column rules for the rows already printed.
			If TT > 1050 Then
				pageNum = pageNum + 1
				J = J + 1
				GoTo L11
			End If
			TT = TT + 3
			
L1: J = J + 1
		Loop 
		' Reaching here means every row was printed, so pageNum 0 lets the totals print below.
		pageNum = 0
L11: 
		PDrawWidth = 1
		' Column rules start at 90, the header underline (70 + 20), and run down to the last row
		' drawn.
		PrintLine(e, 1, 90, 1, TT)
		
		PDrawWidth = 0.25
		PrintLine(e, 35, 90, 35, TT)
		PrintLine(e, 110, 90, 110, TT)
		PrintLine(e, 535, 90, 535, TT)
		PrintLine(e, 590, 90, 590, TT)
		PrintLine(e, 670, 90, 670, TT)
		
		
		PDrawWidth = 1
		PrintLine(e, 765, 90, 765, TT)
		
		If pageNum > 0 Then
			TT = TT + 10
			PrintText(e, "*** MORE ON NEXT PAGE ***", 5, TT, True)
			Exit Sub
		End If
		
		PrintLine(e, 0, TT, 765, TT)
		PFontBold = True
		
		' Each total line appears only when the deposit's stored total for that kind is nonzero.
		' Without the cheque line, TT moves up 4 so the next line does not leave a gap.
		If deposchqtot <> 0 Then
			TT = TT + 8
			PrintText(e, "TOTAL CHEQUES =", 640, TT, False)
			PrintText(e, Format(tot, "currency"), 760, TT, False)
		Else
			TT = TT - 4
		End If
		
		If deposcashtot <> 0 Then
			TT = TT + 12
			PrintText(e, "TOTAL CASH =", 640, TT, False)
			PrintText(e, Format(temptot, "currency"), 760, TT, False)
		End If
		
		If deposOthertot <> 0 Then
			TT = TT + 12
			PrintText(e, "TOTAL OTHER =", 640, TT, False)
			PrintText(e, Format(postot, "currency"), 760, TT, False)
		End If
		
		TT = TT + 15
		PrintText(e, "TOTAL =", 640, TT, False)
		PrintText(e, Format(Gtot, "currency"), 760, TT, False)
		
		' Clears the running totals so the next copy starts from zero.
		temptot = 0
		negtot = 0
		postot = 0
		tot = 0
		subtot = 0
		Gtot = 0
		
		' When copys is 6, copys and J return to 0 and pageNum is set to 1. The next call then
		' restarts from the first row, resetting CNT at the top.
		If copys = 6 Then
			copys = 0
			pageNum = 1
			J = 0
		End If
		
		Exit Sub
ERR0: 
		MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
	End Sub
	
	
	''' <summary>
	''' Lists deposits 1 to deposENDI with their number, date and amount, summing into Gtot. Gtot is
	''' cleared only when J is 0, so the sum accumulates across pages.
	''' </summary>
	Sub PrintOldDepositTotals(ByVal e As Object)
		If J = 0 Then
			J = 1
			Gtot = 0
		End If
		
		On Error GoTo ERR0
		
		Dim T, TT As Integer
		
		Rub = "Deposit Lists Totals for " & taxyear & " Taxyear - " & CStr(banknum) & ": " & Trim(bank0(banknum).bankname0)
		
		viewform.PrintTopBox((e), Rub, 0)
		
		PFontSize = 10
		PFontBold = True
		PFontItalic = True
		T = 5
		TT = 70
		
		
		PrintText(e, "Deposit No.", 85, TT, True)
		PrintText(e, "Date Deposited", 320, TT, False)
		PrintText(e, "Deposit Amount", 530, TT, False)
		
		TT = TT + 20
		PDrawWidth = 1.5
		PrintLine(e, 0, TT, 765, TT)
		
		PDrawWidth = 1
		PFontName = "Arial"
		PFontSize = 9
		PFontBold = False
		PFontItalic = False
		
		TT = TT + 5
		PDrawWidth = 0.25
		
		Do Until J > deposENDI
			PrintText(e, Str(J), 34, TT, False)
			PrintText(e, deposit0(J).deposnum0, 170, TT, False)
			
			' An all-zero deposit date is shown as "Current" instead of the raw value.
			If deposit0(J).deposdate0 = "0000-00-00" Then
				PrintText(e, "Current", 340, TT, False)
			Else
				PrintText(e, deposit0(J).deposdate0, 340, TT, False)
			End If
			
			PrintText(e, Format(deposit0(J).totaldep0, "currency"), 540, TT, False)
			
			Gtot = Gtot + CDec(Val(deposit0(J).totaldep0))
			
			TT = TT + 15
			
			' J is incremented before the jump because the normal increment below is skipped.
			If TT > 1050 Then
				pageNum = pageNum + 1
				J = J + 1
				GoTo L11
			End If
			
			J = J + 1
		Loop 
		
		pageNum = 0
		
L11: 
		' Closes the table with a bottom rule, then draws the column rules down to the same TT.
		TT = TT + 5
		PDrawWidth = 1
		PrintLine(e, 0, TT, 765, TT)
		
		PrintLine(e, 1, 90, 1, TT)
		PDrawWidth = 0.5
		PrintLine(e, 50, 90, 50, TT)
		PrintLine(e, 180, 90, 180, TT)
		PrintLine(e, 350, 90, 350, TT)
		PDrawWidth = 1
		PrintLine(e, 550, 90, 550, TT)
		
		If pageNum > 0 Then
			TT = TT + 10
			PrintText(e, "*** MORE ON NEXT PAGE ***", 5, TT, True)
			Exit Sub
		End If
		
		TT = TT + 15
		PFontBold = True
		PrintText(e, "TOTAL =", 380, TT, False)
		PrintText(e, Format(Gtot, "currency"), 540, TT, False)
		
		Exit Sub
ERR0: 
		MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
		pageNum = 0
	End Sub
	
	
	''' <summary>
	''' Uses toplabel's text as the title. CNT = 6 switches to printing only the selected Listall
	''' items and the sub-list totals. P = 0 chooses the fuller headings and two-line rows built by
	''' PrintListLine.
	''' </summary>
	Sub printlist(ByVal e As Object)
		If J = 0 Then
			J = 1
		End If
		On Error GoTo ERR0
		Dim T, TT As Integer
		Rub = toplabel.Text
		If CNT = 6 Then
			Rub = "Selected " & Rub
		End If
		viewform.PrintTopBox((e), Rub, 0)
		
		PFontSize = 10
		PFontBold = True
		PFontItalic = True
		
		T = 5
		TT = 70
		
		PrintText(e, "Dates", 10, TT, True)
		If P = 0 Then
			PrintText(e, "Category/Remit-Depos", 60, TT, True)
			PrintText(e, "Name / Description", 235, TT, True)
			PrintText(e, "Invoice/Order", 452, TT, True)
		Else
			PrintText(e, "Category", 90, TT, True)
			PrintText(e, "Name ", 255, TT, True)
			PrintText(e, "Invoice", 475, TT, True)
		End If
		
		PrintText(e, "Personal", 385, TT, True)
		PrintText(e, "Bk.", 540, TT, True)
		PrintText(e, "Tax", 585, TT, True)
		PrintText(e, "Cheque", 630, TT, True)
		PrintText(e, "Amount", 700, TT, True)
		
		TT = TT + 20
		PDrawWidth = 1.5
		PrintLine(e, 0, TT, 765, TT)
		PDrawWidth = 1
		PFontName = "Arial"
		PFontSize = 8
		PFontBold = False
		PFontItalic = False
		TT = TT + 5
		PFontSize = 8
		
		If CNT = 6 Then
			
			Do Until J > tempENDI
				' Listall items are zero-based while temp0 rows start at 1, hence J - 1.
				If Listall.Items(J - 1).Selected = True Then
					PrintListLine((e), TT, J)
					If TT > 1050 Then
						J = J + 1
						pageNum = pageNum + 1
						GoTo L00
					End If
				End If
				J = J + 1
			Loop 
		Else
			' Here J is incremented before the page test, so the break needs no extra increment.
			' The selected branch has to increment inside its own break path instead.
			Do Until J > tempENDI
				PrintListLine((e), TT, J)
				J = J + 1
				If TT > 1050 Then
					pageNum = pageNum + 1
					GoTo L00
				End If
			Loop 
		End If
		
		' Two-line rows already end with a thin rule, so TT is pulled back 2 to draw the closing
		' rule over it. Single-line rows get 5 extra points instead.
		If P = 0 Then
			TT = TT - 2
		Else
			TT = TT + 5
		End If
		PDrawWidth = 1
		PrintLine(e, 0, TT, 765, TT)
		
		PDrawWidth = 1
		pageNum = 0
		
L00: 
		PDrawWidth = 1
		PrintLine(e, 0, 90, 0, TT)
		
		PDrawWidth = 0.25
		PrintLine(e, 55, 90, 55, TT)
		PrintLine(e, 198, 90, 198, TT)
		
		PrintLine(e, 375, 90, 375, TT)
		PrintLine(e, 455, 90, 455, TT)
		PrintLine(e, 535, 90, 535, TT)
		PrintLine(e, 565, 90, 565, TT)
		PrintLine(e, 625, 90, 625, TT)
		PrintLine(e, 680, 90, 680, TT)
		
		PDrawWidth = 1
		PrintLine(e, 765, 90, 765, TT)
		' On a continued page, a thin rule closes the last row before the marker.
		If pageNum > 0 Then
			PDrawWidth = 0.25
			PrintLine(e, 0, TT, 765, TT)
			TT = TT + 10
			PrintText(e, "*** MORE ON NEXT PAGE ***", 5, TT, True)
			Exit Sub
		End If
		
		PrintLine(e, 0, TT, 765, TT)
		PDrawWidth = 0.25
		TT = TT + 10
		PFontBold = True
		PrintText(e, "Total Personal =", 370, TT, False)
		PrintText(e, "Total Tax =", 555, TT, False)
		PrintText(e, "Total =", 675, TT, False)
		PrintText(e, "Total Less Personal & Tax =", 160, TT, False)
		PFontBold = False
		' Totals are printed from the sub-list or whole-list fields as they stand. This routine
		' does not compute them.
		If CNT = 6 Then
			
			PrintText(e, Format(sublisttax, "currency"), 625, TT, False)
			PrintText(e, Format(sublisttot, "currency"), 763, TT, False)
			PrintText(e, Format(sublistper, "currency"), 455, TT, False)
			PrintText(e, Format(sublistTotLessPerTax, "currency"), 160, TT, True)
		Else
			PrintText(e, Format(listtax, "currency"), 625, TT, False)
			PrintText(e, Format(listtot, "currency"), 763, TT, False)
			PrintText(e, Format(listper, "currency"), 455, TT, False)
			PrintText(e, Format(listTotLessPerTax, "currency"), 160, TT, True)
		End If
		
		Exit Sub
ERR0: 
		MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
		pageNum = 0
	End Sub
	
	
	''' <summary>
	''' Prints one temp0 row at vertical position T and advances T by reference, so the caller's TT
	''' moves. A single-line row adds 13. With P = 0, a second line and a rule make the total
	''' advance 13 - 1 + 14 + 2 = 28.
	''' </summary>
	Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
		Dim datestr As String
		datestr = temp0(AC).day0 & "-" & temp0(AC).mon0 & "-" & Mid(temp0(AC).year0, 3, 2)
		PrintText(e, datestr, 53, T, False)
		' The category name is looked up by the numeric value of cat0. A name of "XXX" is replaced
		' by a dotted filler, and only the first 20 characters are printed.
		If Trim(cat0(CInt(Val(temp0(AC).cat0))).catnam0) <> "XXX" Then
			A = cat0(CInt(Val(temp0(AC).cat0))).catnam0
		Else
			A = " . . . . . . . . . . . . . . . . . "
		End If
		datestr = Trim(temp0(AC).cat0) & " " & Strings.Left(A, 20)
		PrintText(e, datestr, 56, T, True)
		PrintText(e, temp0(AC).nam0, 200, T, True)
		
		datestr = Format(temp0(AC).RecPer0, "currency")
		PrintText(e, datestr, 455, T, False)
		datestr = Trim(temp0(AC).inv0)
		PrintText(e, datestr, 535, T, False)
		' The bank column shows BANK0 followed by "-Y" when bkrec0 is 1, and "-N" otherwise.
		If Val(temp0(AC).bkrec0) = 1 Then
			A = "Y"
		Else
			A = "N"
		End If
		datestr = temp0(AC).BANK0 & "-" & A
		PrintText(e, datestr, 565, T, False)
		datestr = Format(temp0(AC).tax0, "currency")
		PrintText(e, datestr, 625, T, False)
		PrintText(e, temp0(AC).chk0, 626, T, True)
		datestr = Format(temp0(AC).RecTot0, "currency")
		PrintText(e, datestr, 763, T, False)
		T = T + 13
		If P = 0 Then
			T = T - 1
			' Builds "cr." followed by characters 5–6, a dash and characters 3–4 of crdate0.
			datestr = "cr." & Mid(temp0(AC).crdate0, 5, 2) & "-" & Mid(temp0(AC).crdate0, 3, 2)
			PrintText(e, datestr, 53, T, False)
			' Categories above 100 show deposit0 when it is nonzero. Other categories show remit0
			' in the same column.
			If Val(temp0(AC).cat0) > 100 Then
				If Val(temp0(AC).deposit0) <> 0 Then
					PrintText(e, temp0(AC).deposit0, 197, T, False)
				End If
			Else
				PrintText(e, temp0(AC).remit0, 197, T, False)
			End If
			PrintText(e, temp0(AC).dis0, 200, T, True)
			datestr = Trim(temp0(AC).order0)
			PrintText(e, datestr, 535, T, False)
			T = T + 14
			PDrawWidth = 0.25
			PrintLine(e, 0, T, 765, T)
			T = T + 2
		End If
	End Sub
End Class
End Namespace
