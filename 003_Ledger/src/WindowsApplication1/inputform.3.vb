' Drives the form used to enter a new ledger record or change an existing one, picking its bank,
' category, working month and deposit-slip options. Each time the form is shown, the
' VisibleChanged handler fills the controls either with blanks and defaults (newrec = 1) or from
' temprec0, calling loadbanklist and catchangerefresh along the way. catchangerefresh switches the
' layout by whether catnum is above 100 and, for new records on the deposit path, reads the bank's
' deposit list file. Shared variables such as catnum, newrec, bank0, cat0, deposit0, datemonth0
' and dateyear0 are read and written across these handlers. Leaving the form clears the lock flag
' on a changed record and returns to listForm or abkform.
Imports VB = Microsoft.VisualBasic
Namespace WindowsApplication1
Partial Public Class inputform
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' VisibleChanged also fires when the form is hidden, so the early exit limits this setup to
	''' the moment it is shown.
	''' </summary>
	Private Sub inputform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		'------ Check if visible ---
		If Me.Visible = False Then Exit Sub
		'------- Initial set up ----------
		namebox.Focus()
		savename = 0
		savenamebut.BackColor = Color.Transparent
		Me.Width = 645 : Me.Height = 715
		datelabel.Text = datemonth0 + datedash0 + dateyear0
		filedate0 = datemonth0 + datedash0 + dateyear0
		If todayDate0 <> filedate0 Then datelabel.BackColor = Color.Yellow Else datelabel.BackColor = Color.White
		' Joins the category name and its four fields with " / ", trimming each, so blank fields
		' still leave their separators.
		catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
		catnumlabel.Text = Str(catnum)
		TaxLabel.Text = " The default Tax percentage = " & AllSetup0.taxdefault0
		personlabel.Text = " The default Personal percentage = " & cat0(catnum).catper0
		'--- new record set up ---
		If newrec = 1 Then
			' The month buttons are offered only for new records; the change branch hides them.
			dateMdnbut.Visible = True : dateMupbut.Visible = True
			lastlabel.Text = lastrecin
			topLabel.Text = "  New Record"
			deposlabel.Text = ""
			Call loadbanklist()
			' Bank numbers run 1 to 20, matching the 20 lines loadbanklist adds, and the list
			' index is zero-based, so bank 3 selects index 2; anything outside falls back to bank
			' 1.
			If banknum > 0 And banknum < 21 Then
				banklistindex = banknum - 1
				bankbox.Text = Trim(Str(banknum))
			Else
				banknum = 1 : banklistindex = 0
				bankbox.Text = "1"
			End If
			' Runs after bankbox is set because, for a category above 100 with depyesbut checked,
			' it builds the deposit file name from bankbox.
			catchangerefresh()
			banklist.Items(banklistindex).Focused = True
			banklist.Items(banklistindex).Selected = True
			' A bank whose reconlock0 is 1 gets its reconcile panel disabled and tinted.
			If Val(bank0(Val(bankbox.Text)).reconlock0) = 1 Then
				reconpanel.Enabled = False
				reconpanel.BackColor = RGB(247, 237, 202)
				recyesbut.Checked = False
			Else
				recyesbut.Checked = False
				reconpanel.Enabled = True
				reconpanel.BackColor = Color.White
			End If
			namebox.Text = "" : desbox.Text = "" : invbox.Text = "" : ordbox.Text = "" : recyesbut.Checked = False
			' Continues the cheque sequence: a previous value of 1045 becomes 1046, while 1 or
			' less, or text such as "CARD" (Val gives 0), clears the box.
			If Val(cqhbox.Text) > 1 Then cqhbox.Text = Val(cqhbox.Text) + 1 Else cqhbox.Text = ""
			' The day is kept from the previous entry; only a blank box gets today's day, padded
			' so 7 becomes "07".
			If Trim(daybox.Text) = "" Then daybox.Text = Format(Day(Now), "#00")
			amtbox.Text = ""
			If Val(cat0(catnum).catper0) <> 0 Then personbox.Text = "c" Else personbox.Text = "0"
			taxbox.Text = "c"
			creatbox.Text = dateyear0 + "-" + datemonth0
			' Str puts a leading space before positive numbers, so Mid from position 2 takes the
			' four-digit year; the box turns yellow when the working month differs from the
			' current calendar month.
			If creatbox.Text <> Mid(Str(Year(Now)), 2, 4) + "-" + VB.Right("0" + LTrim(Str(Month(Now))), 2) Then
				creatbox.BackColor = Color.Yellow
			Else
				creatbox.BackColor = SystemColors.ControlLight
			End If
			recyesbut.Checked = False
			bknamebox.Text = "" : bkbranchbox.Text = "" : bkacctbox.Text = ""
		Else
			dateMdnbut.Visible = False : dateMupbut.Visible = False : fundsbut.Enabled = False
			lastlabel.Text = " " : topLabel.Text = "  Change Record"
			fundsbut.Enabled = False
			' Set before catchangerefresh because that routine reads cqhbox for the "CARD" check.
			cqhbox.Text = Trim(temprec0.chk0)
			catchangerefresh()
			Call loadbanklist()
			If Val(temprec0.BANK0) > 0 And Val(temprec0.BANK0) < 21 Then
				banklistindex = CInt(Val(temprec0.BANK0)) - 1
				bankbox.Text = temprec0.BANK0
			Else
				banknum = 1 : banklistindex = 0
				bankbox.Text = Trim(Str(banknum))
			End If
			banklist.Items(banklistindex).Focused = True
			banklist.Items(banklistindex).Selected = True
			If Val(bank0(Val(bankbox.Text)).reconlock0) = 1 Then
				reconpanel.Enabled = False : reconpanel.BackColor = RGB(247, 237, 202)
			Else
				reconpanel.Enabled = True : reconpanel.BackColor = Color.White
			End If
			If temprec0.bkrec0 = "1" Then recyesbut.Checked = True Else recyesbut.Checked = False
			' Categories above 100 show the stored deposit number and set the deposit buttons; the
			' others show the remittance number.
			If catnum > 100 Then
				If Val(temprec0.deposit0) > 0 Then deposlabel.Text = temprec0.deposit0 : depyesbut.Checked = True Else deposlabel.Text = "" : depNObut.Checked = True
			Else
				deposlabel.Text = Trim(temprec0.remit0)
			End If
			namebox.Text = Trim(temprec0.nam0) : desbox.Text = Trim(temprec0.dis0) : invbox.Text = Trim(temprec0.inv0)
			ordbox.Text = Trim(temprec0.order0)
			daybox.Text = Trim(temprec0.day0)
			' Str(Val()) rewrites the stored amount as a plain number, so "12.50" shows as "12.5";
			' Trim removes the sign space Str adds.
			amtbox.Text = Trim(Str(Val(temprec0.RecTot0)))
			personbox.Text = Trim(Str(Val(temprec0.RecPer0)))
			taxbox.Text = Trim(Str(Val(temprec0.tax0)))
			' crdate0 holds the year in its first four characters and the month in the next two,
			' shown as year-month; here the highlight compares with the working month, not the
			' calendar month used for new records.
			creatbox.Text = Mid(Trim(temprec0.crdate0), 1, 4) & "-" & Mid(Trim(temprec0.crdate0), 5, 2) : If creatbox.Text <> dateyear0 + "-" + datemonth0 Then creatbox.BackColor = Color.Yellow Else creatbox.BackColor = SystemColors.ControlLight
			bknamebox.Text = Trim(temprec0.bankname0) : bkbranchbox.Text = Trim(temprec0.branchdep0) : bkacctbox.Text = Trim(temprec0.accountdep0)
		End If
		' When the bank name box holds text Val reads as nonzero, the two labels switch to card
		' wording.
		If Val(bknamebox.Text) = 0 Then Label19.Text = "Bank Branch" : Label18.Text = "Bank Name" Else Label19.Text = "Card Date && ID." : Label18.Text = "Card Number"

		namebox.Focus()

	End Sub
	''' <summary>
	''' Sets the deposit and bank-detail controls for the current catnum: above 100 takes the "To
	''' Bank" deposit layout, otherwise the "From Bank" remittance layout with the bank fields
	''' locked.
	''' </summary>
	Sub catchangerefresh()
		If catnum > 100 Then '--- Credit expense category ---
			fundsbut.Enabled = False : banklabel.Text = "To Bank No." : depospanel.Visible = True : DepRemitLabel.Text = "Include in the Deposit Slip" : depnotelabel.Visible = True : depospanel.Visible = True
			If depyesbut.Checked = True Then
				bknamebox.Enabled = True : bknamebox.BackColor = Color.White
				bkbranchbox.Enabled = True : bkbranchbox.BackColor = Color.White
				bkacctbox.Enabled = True : bkacctbox.BackColor = Color.White
				If newrec = 1 Then
					' "#00" pads the bank to two digits, so bank 3 reads the file taxyear &
					' "DL03.led", and the entry at deposENDI supplies the deposit number shown.
					bankbox.Text = Format(Val(bankbox.Text), "#00")
					Call LOADFile(taxyear + "DL" + Trim(bankbox.Text) + ".led", deposENDI, 7, depln)
					deposlabel.Text = deposit0(deposENDI).deposnum0
				End If
			Else
				bknamebox.Enabled = False : bknamebox.BackColor = RGB(247, 237, 202)
				bkbranchbox.Enabled = False : bkbranchbox.BackColor = RGB(247, 237, 202)
				bkacctbox.Enabled = False : bkacctbox.BackColor = RGB(247, 237, 202)
				If newrec = 1 Then deposlabel.Text = " "
			End If
			' A "CARD" entry keeps the bank-detail fields editable whether or not the deposit
			' option is chosen.
			If UCase(Trim(cqhbox.Text)) = "CARD" Then
				bknamebox.Enabled = True : bknamebox.BackColor = Color.White
				bkbranchbox.Enabled = True : bkbranchbox.BackColor = Color.White
				bkacctbox.Enabled = True : bkacctbox.BackColor = Color.White
			End If
		Else
			' Non-credit categories always clear the deposit choice.
			depNObut.Checked = True : depospanel.Visible = False : DepRemitLabel.Text = "Included in Remittance No." : depnotelabel.Visible = False
			If newrec = 1 Then fundsbut.Enabled = True
			banklabel.Text = "From Bank No."
			bknamebox.Enabled = False : bknamebox.BackColor = RGB(247, 237, 202)
			bkbranchbox.Enabled = False : bkbranchbox.BackColor = RGB(247, 237, 202)
			bkacctbox.Enabled = False : bkacctbox.BackColor = RGB(247, 237, 202)
		End If
	End Sub
	''' <summary>
	''' Reads 20 bank entries from "bank.fil" and lists each in order, so list position I-1 is bank
	''' I; locked banks are tinted salmon and marked "(locked)".
	''' </summary>
	Private Sub loadbanklist()
		Dim listitem As ListViewItem
		banklist.Items.Clear()
		Dim YFnum As String = "bank.fil"
		Dim BKnum% = 20
		LOADFile(YFnum, BKnum, 8, bkln)
		For I = 1 To 20
			If Val(bank0(I).reconlock0) = 0 Then
				With banklist
					' Str(3) is " 3", so Right("0 3", 2) yields " 3"; only two-digit banks such as
					' 12 show both digits.
					listitem = .Items.Add(VB.Right("0" + Str(I), 2) & " - " & Trim(bank0(I).bankname0))
					listitem.BackColor = Color.LightYellow
				End With
			Else
				With banklist
					listitem = .Items.Add(VB.Right("0" + Str(I), 2) & " - " & Trim(bank0(I).bankname0) & " (locked) ")
					listitem.BackColor = Color.LightSalmon
				End With
			End If
		Next
	End Sub
	Private Sub dateMupbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateMupbut.Click
		Cursor = Cursors.WaitCursor
		'--- increment month by one ---'
		datemonth0 = VB.Right("0" + LTrim(Str(Val(datemonth0) + 1)), 2)
		If Val(datemonth0) > 12 Then dateyear0 = LTrim(Str(Val(dateyear0) + 1)) : datemonth0 = "01"
		TaxYearSet()
		'--- reset the date label ---'
		datelabel.Text = datemonth0 + datedash0 + dateyear0
		filedate0 = datemonth0 + datedash0 + dateyear0
		If todayDate0 <> filedate0 Then datelabel.BackColor = Color.Yellow Else datelabel.BackColor = Color.White

		creatbox.Text = dateyear0 + "-" + datemonth0
		If creatbox.Text <> Mid(Str(Year(Now)), 2, 4) + "-" + VB.Right("0" + LTrim(Str(Month(Now))), 2) Then
			creatbox.BackColor = Color.Yellow
		Else
			creatbox.BackColor = SystemColors.ControlLight
		End If
		'--- check for new year record file ---'
		If Val(taxyear) <> loadedyear Then
			loadedyear = CInt(taxyear) : loadYearFile()
		End If
		namebox.Focus()
		Cursor = Cursors.Arrow
	End Sub
	Private Sub dateMdnbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateMdnbut.Click
		Cursor = Cursors.WaitCursor
		'--- decrement month by one ---'
		datemonth0 = VB.Right("0" + LTrim(Str(Val(datemonth0) - 1)), 2)
		If Val(datemonth0) < 1 Then dateyear0 = LTrim(Str(Val(dateyear0) - 1)) : datemonth0 = "12"
		TaxYearSet()

		datelabel.Text = datemonth0 + datedash0 + dateyear0
		filedate0 = datemonth0 + datedash0 + dateyear0
		If todayDate0 <> filedate0 Then datelabel.BackColor = Color.Yellow Else datelabel.BackColor = Color.White

		creatbox.Text = dateyear0 + "-" + datemonth0
		If creatbox.Text <> Mid(Str(Year(Now)), 2, 4) + "-" + VB.Right("0" + LTrim(Str(Month(Now))), 2) Then
			creatbox.BackColor = Color.Yellow
		Else
			creatbox.BackColor = SystemColors.ControlLight
		End If
		'--- check for new year record file ---'
		If Val(taxyear) <> loadedyear Then
			loadedyear = CInt(taxyear) : loadYearFile()
		End If
		namebox.Focus()
		Cursor = Cursors.Arrow
	End Sub
	Private Sub exitinbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitinbut.Click

		namebox.Focus()

		'--- unlock the record being changed ---
		If newrec = 0 Then
			Call loadone(filedate0 + ".led", 0, FILErecnum, 1, RCln)
			temprec0.locktag0 = "0"
			Call saveone(filedate0 + ".led", 0, FILErecnum, 1, RCln)
		End If

		savename = 0
		savenamebut.BackColor = Color.Transparent

		' listreturn picks the form to return to and is reset so a later exit goes to the main
		' window.
		If listreturn = 1 Then		'----- return to the search list form -----'
			listreturn = 0
			listForm.Show() : Me.Hide()
		Else						'--- return to the main window ---'
			abkform.Show() : Me.Hide()	'--- returning to main window ---'
		End If

	End Sub
	''' <summary>
	''' Opens the category picker modally with the main panel disabled; if catnum comes back 0, the
	''' earlier category is restored before the labels are refreshed.
	''' </summary>
	Private Sub catbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles catbut.Click
		Dim catnumsave%

		catnumsave = catnum
		mainpanel.Enabled = False
		catform.ShowDialog()
		Me.BringToFront() : mainpanel.Enabled = True
		If catnum = 0 Then catnum = catnumsave
		catchangerefresh()
		catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
		catnumlabel.Text = Str(catnum)
		TaxLabel.Text = " The default Tax percentage = " & AllSetup0.taxdefault0
		personlabel.Text = " The default Personal percentage = " & cat0(catnum).catper0
		namebox.Focus()

	End Sub
	''' <summary>
	''' Serves both deposit buttons and reads depyesbut to tell which one was chosen.
	''' </summary>
	Private Sub depyesbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles depyesbut.Click, depNObut.Click
		If depyesbut.Checked = True Then
			' If the record already carries a deposit number other than the latest in the list,
			' the user must confirm moving it; answering No leaves the fields untouched.
			If Trim(deposlabel.Text) <> "" And Val(deposit0(deposENDI).deposnum0) <> Val(deposlabel.Text) Then
				If MsgBox("Do you wish to change to the current deposit List", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Change deposit list") = MsgBoxResult.No Then Exit Sub
			End If
			bknamebox.Enabled = True : bknamebox.BackColor = Color.White
			bkbranchbox.Enabled = True : bkbranchbox.BackColor = Color.White
			bkacctbox.Enabled = True : bkacctbox.BackColor = Color.White
			' Only a warning; the deposit setup continues afterwards.
			If UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Or UCase(Trim(cqhbox.Text)) = "EFTPOS" Or UCase(Trim(cqhbox.Text)) = "CARD" Then MsgBox("It is not recommended to put Cards, Direct Deposits and EFTPOS on the Deposit list. ")
			bankbox.Text = Format(Val(bankbox.Text), "#00")
			Call LOADFile(taxyear + "DL" + Trim(bankbox.Text) + ".led", deposENDI, 7, depln)
			deposlabel.Text = deposit0(deposENDI).deposnum0
			' An empty account field defaults to the payee name.
			If Trim(bkacctbox.Text) = "" Then bkacctbox.Text = Trim(namebox.Text)
		Else
			' A "CARD" entry in a category above 100 keeps the bank fields editable even when the
			' deposit option is turned off.
			If UCase(Trim(cqhbox.Text)) <> "CARD" Or catnum < 101 Then
				bknamebox.Enabled = False : bknamebox.BackColor = RGB(247, 237, 202)
				bkbranchbox.Enabled = False : bkbranchbox.BackColor = RGB(247, 237, 202)
				bkacctbox.Enabled = False : bkacctbox.BackColor = RGB(247, 237, 202)
			End If
			deposlabel.Text = " "
		End If
	End Sub

	Private Sub fundsbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fundsbut.Click
		' Any runtime error in this handler is skipped and execution carries on with the next
		' statement.
		On Error Resume Next
		If Val(amtbox.Text) = 0 Then MsgBox(" You can not continue without an Amount ") : amtbox.Focus() : Exit Sub
		' Nonzero tax or personal values are zeroed and the handler stops, so the user has to
		' press the button again to open the transfer panel.
		If Val(taxbox.Text) <> 0 Or Val(personbox.Text) <> 0 Then MsgBox(" You must Not have an Amount in the Tax and Personal boxes, They will now be set to zero. ") : personbox.Text = "0" : taxbox.Text = "0" : taxbox.Focus() : Exit Sub
		If Trim(bankbox.Text) = "" Then MsgBox(" You must enter an Bank Number into the Bank Box. ") : bankbox.Focus() : Exit Sub
		personbox.Text = "0" : taxbox.Text = "0"
		If recyesbut.Checked = True Then
			MsgBox(" A Funds Transfer can not be Reconciled at this time. Please reconcile from Bank Reports later")
		End If
		recyesbut.Checked = False
		mainpanel.Enabled = False : fundspanel.Visible = True
		' Moves the bank list beside the transfer panel; bankbox_Enter puts it back beside
		' helpbox.
		banklist.Top = 281 : banklist.Left = 186 : banklist.Visible = True
		If bank2box.Text = "" Then bank2box.Text = "1"
		banklist.BringToFront() : bank2box.Focus()
	End Sub
	Private Sub exitfundsbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitfundsbut.Click
		mainpanel.Enabled = True : fundspanel.Visible = False : banklist.Visible = False
	End Sub
	Private Sub bankbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.Enter
		banklist.Top = 42 + helpbox.Top
		banklist.Left = helpbox.Left
		banklist.Visible = True
	End Sub
	Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
		If fundspanel.Visible = True Then
			' The called handlers ignore their sender, so 0 is passed in its place.
			exitfundsbut_Click(0, e)
		Else
			exitinbut_Click(0, e)
		End If
	End Sub
	''' <summary>
	''' Shared key handling for the entry boxes: leaving bankbox hides the bank list, F12 in bankbox
	''' moves focus into the list, Enter or Down goes to the next tab stop and Up to the previous
	''' one, wrapping at the ends.
	''' </summary>
	Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles namebox.KeyDown, desbox.KeyDown, invbox.KeyDown, ordbox.KeyDown, bankbox.KeyDown, amtbox.KeyDown, taxbox.KeyDown, personbox.KeyDown, creatbox.KeyDown, bknamebox.KeyDown, bkbranchbox.KeyDown, bkacctbox.KeyDown
		If sender.name.ToString <> "bankbox" Then banklist.Visible = False
		If sender.name.ToString = "bankbox" And e.KeyData = Keys.F12 Then e.SuppressKeyPress = True : banklist.Focus()
		If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(CType(sender, Control), True, True, True, True) : e.SuppressKeyPress = True
		If e.KeyData = Keys.Up Then Me.SelectNextControl(CType(sender, Control), False, True, True, True) : e.SuppressKeyPress = True
	End Sub


End Class
End Namespace
