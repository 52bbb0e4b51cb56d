' Handlers and print routines for the ledger list form: closing out the bank's current deposit
' list, changing the reconciled balance, toggling the reconciled flag on selected entries, and
' printing or exporting reports. Most state lives in shared fields such as banknum, deposit0,
' deposENDI, temp0, rec0, start0 and the counters K, I, J and pageNum, which handlers set before
' calling on. printtype is the single entry point for output: the caller sets doctype first, and
' the same page routines serve both the printer event and the export loop, signalling the last
' page by setting pageNum to 0.
Option Strict Off
Option Explicit On
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing

Namespace WindowsApplication1
Partial Public Class listForm
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

	Private Sub PrtResetbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrtResetbut.Click
		' An empty list means there is nothing to close out, so nothing is printed or saved.
		If Listall.Items.Count < 1 Then Beep() : Exit Sub
		' The open deposit's number is month, day, hour and bank, each two digits, taken when it
		' was opened; for March 5 at 14:00 on bank 2 that is "03051402". A match with the current
		' time means it was opened within the same clock hour.
		If deposit0(deposENDI).deposnum0 = Trim(Format(DateAndTime.Month(DateAndTime.Now), "#00") & Format(DateAndTime.Day(DateAndTime.Now), "#00") & Format(DateAndTime.Hour(DateAndTime.Now), "#00") & Format(banknum, "#00")) Then MsgBox("You can not reset the deposit list with in 1 hour of the last reset!", 16) : Exit Sub

		' The slip is printed before the total is stored and the next deposit opened, so it
		' reflects the list being closed.
		printslipBut_Click(0, e)

		' The open record is finalised with its total and date and written back to its slot in the
		' bank's deposit file before the index moves on.
		deposit0(deposENDI).totaldep0 = Format(Depostotal, "#00000000.00")
		deposit0(deposENDI).deposdate0 = Format(DateAndTime.Year(DateAndTime.Now), "#0000") & "-" & Format(DateAndTime.Month(DateAndTime.Now), "#00") & "-" & Format(DateAndTime.Day(DateAndTime.Now), "#00")
		saveone(taxyear & "DL" & Format(banknum, "#00") & ".led", 0, deposENDI, 13, depln)

		' A new, empty deposit is opened in the next slot, numbered from the current time, so the
		' hour check above applies to it on the next reset.
		deposENDI += 1

		deposit0(deposENDI).deposnum0 = Trim(Format(DateAndTime.Month(DateAndTime.Now), "#00") & Format(DateAndTime.Day(DateAndTime.Now), "#00") & Format(DateAndTime.Hour(DateAndTime.Now), "#00") & Format(banknum, "#00"))
		deposit0(deposENDI).totaldep0 = "000000000.00"
		deposit0(deposENDI).deposdate0 = "0000-00-00"
		saveone(taxyear & "DL" & Format(banknum, "#00") & ".led", 0, deposENDI, 13, depln)
		deposlist.BeginUpdate()
		' The virtual list's size is set from the last closed index, so the new open deposit is
		' not among its rows.
		deposlist.VirtualListSize = deposENDI
		deposlist.EndUpdate()
		depositlist()
	End Sub

	Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
		Me.WindowState = FormWindowState.Minimized
	End Sub

	Private Sub banktotLabel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banktotLabel.MouseClick
		If bank0(banknum).reconlock0 = "1" Then MsgBox(" THE BANK'S RECONCILE LOCK IS ON AND MUST BE TURNED OF TO CHANGE BALANCE ", 48, "BANK IS LOCKED") : Exit Sub
		' The prompt's default is the current reconciled balance, which is the reconciled total
		' plus the start balance.
		Rub = InputBox("To change the Reconciled balance for Bank, " & vbCr & "No." & Str(banknum) & " - " & Trim(bank0(banknum).bankname0) & vbCr & "The current Start Balance of " & Format(Val(start0(banknum)), "currency") & " will be changed automatically!" & vbCr & "ENTER NEW RECONCILED BALANCE BELOW.", "CHANGE RECONCILED BALANCE", bankrectot(banknum) + CDec(Val(start0(banknum))), -1, -1)
		If Trim(Rub) = "" Then Exit Sub
		' These two steps reduce to new start = entered balance - reconciled total; with total
		' 500, start 100 and entry 700, subtot is 600 - 700 = -100, then 100 - (-100) = 200,
		' giving 500 + 200 = 700.
		subtot = (bankrectot(banknum) + Val(start0(banknum)) - Val(Rub))
		subtot = (CDec(Val(start0(banknum))) - subtot)

		K = MsgBox("The Bank's old start balance was ........... " & (Format(Val(start0(banknum)), "currency")) _
	  & vbCr & "The Bank's new start balance will be ....... " & (Format(subtot, "currency")) _
	  & vbCr & vbCr & "The difference of the two totals is ......... " & (Format(subtot - Val(start0(banknum)), "currency")) _
   & vbCr & vbCr & "The Bank's new reconciled balance will be . " & Format((bankrectot(banknum) + Val(start0(banknum))) + (subtot - Val(start0(banknum))), "currency"), 1, "PLEASE CHECK AMOUNTS")
		' Style 1 shows OK and Cancel; Cancel returns 2 and leaves the start balance unchanged.
		If K = 2 Then Exit Sub
		start0(banknum) = Trim(Format(subtot, "0.00"))
		' Only the start balance is stored; the reconciled total itself is not written here.
		saveone(Trim(taxyear) & "START.LED", 0, banknum, 10, 15)
		banktotLabel.Text = Format(bankrectot(banknum) + Val(start0(banknum)), "currency")
	End Sub

	Private Sub changebalbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles changebalbut.Click
		' A synthetic left click lets the button reuse the label's handler, which reads neither
		' its sender nor the mouse arguments.
		Dim e1 As New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 0, 0, 0)
		banktotLabel_MouseClick(0, e1)
	End Sub

	Private Sub reconcileBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles reconcileBut.Click
		If bank0(banknum).reconlock0 = "1" Then MsgBox(" THE BANK'S RECONCILE LOCK IS ON AND MUST BE TURNED OF TO RECONCILE OR UN-RECONCILE. ", 48, "BANK IS LOCKED") : Exit Sub
		Beep()
		' SelectedIndices are zero-based while temp0 is indexed from 1, hence I + 1; araynum0
		' links the row to its slot in rec0.
		For Each I In Listall.SelectedIndices
			H = Val(temp0(I + 1).araynum0)
			filedate0 = temp0(I + 1).mon0 & "-" & temp0(I + 1).year0
			temprec0 = rec0(H)
			' Each selected entry's reconciled flag is flipped, so selecting reconciled and
			' unreconciled rows together inverts each one. The flag is changed in temprec0, the
			' temp0 row and rec0 alike so they agree before the save.
			If Val(temp0(I + 1).bkrec0) = 0 Then
				temprec0.bkrec0 = "1"
				temp0(I + 1).bkrec0 = "1"
				rec0(H).bkrec0 = "1"
			Else
				temprec0.bkrec0 = "0"
				temp0(I + 1).bkrec0 = "0"
				rec0(H).bkrec0 = "0"
			End If
			' The record goes back to the month-year ledger file its row came from, at its own
			' record number.
			saveone(filedate0 & ".led", 0, Val(temp0(I + 1).recnum0), 1, RCln)
			Listall.RedrawItems(I, I, False)
		Next
		' The reconciled total is recomputed after all toggles so the label shows the new balance
		' once.
		getbankrecbal()
		banktotLabel.Text = Format(bankrectot(banknum) + Val(start0(banknum)), "currency")
		Listall.Focus()
	End Sub

	Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles reconcileBut.MouseEnter, _
	  graphbut.MouseEnter, invbut.MouseEnter, findBut.MouseEnter, spreadbut.MouseEnter, printBut.MouseEnter, _
	  undeletebut.MouseEnter, movebut.MouseEnter, exitbut.MouseEnter, PrtResetbut.MouseEnter, invbut2.MouseEnter, _
	  olddeposbut.MouseEnter, printslipBut.MouseEnter, undeletebut2.MouseEnter, okdepbut.MouseEnter, moveokbut.MouseEnter, _
	  moveexitbut.MouseEnter, movednbut.MouseEnter, moveupbut.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter
		' Each listed control shows its own Tag text as hover help; Option Strict Off lets the Tag
		' be read from the untyped sender.
		helpbox.Text = sender.tag
	End Sub

	Private Sub exitbut_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles reconcileBut.Paint, graphbut.Paint, invbut.Paint, findBut.Paint, spreadbut.Paint, printBut.Paint, undeletebut.Paint, deletebut.Paint, movebut.Paint, changebut.Paint, addbut.Paint, exitbut.Paint
		' The absolute value of listtype picks the colour scheme: above 6 gets the green scheme
		' and bank panel background, anything else the gold scheme and main panel background.
		If Math.Abs(listtype) > 6 Then
			sender.forecolor = RGB(0, 64, 0)
			sender.FlatAppearance.BorderColor = RGB(166, 218, 103)
			sender.FlatAppearance.MouseDownBackColor = RGB(166, 218, 103)
			sender.FlatAppearance.MouseOverBackColor = RGB(228, 243, 209)
			listPanel.BackgroundImage = abkform.aBankpanel.BackgroundImage
		Else
			sender.forecolor = RGB(64, 0, 0)
			sender.FlatAppearance.BorderColor = RGB(222, 183, 92)
			sender.FlatAppearance.MouseDownBackColor = Color.DarkGoldenrod
			sender.FlatAppearance.MouseOverBackColor = RGB(247, 237, 202)
			listPanel.BackgroundImage = abkform.aMainpanel.BackgroundImage
		End If
	End Sub

	Private Sub printslipBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles printslipBut.Click
		Listall.Select()
		If Listall.Items.Count < 1 Then Beep() : Exit Sub
		' The first character of the old sort column's header, the "*" marker, is removed before
		' column 6 becomes the sort column and gets the marker.
		Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
		sort = 6
		Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
		' The focused row, or row 0 when none is focused, is kept and its rec0 slot taken from
		' temp0 before resetlistall runs.
		If Listall.FocusedItem Is Nothing Then listallindex = 0 Else listallindex = Listall.FocusedItem.Index
		listallnum = listallindex + 1
		recnum = Val(temp0(listallnum).araynum0)
		resetlistall()

		' Style 36 is Yes/No with a question icon; the answer is kept in copys for the printing
		' routines.
		copys = MsgBox("Do you need a full List office copy of this Deposit", 36, "PRINT OFFICE COPY")
		doctype = 1
		printtype()
		Activate()
	End Sub

	Private Sub olddepositbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles olddepositbut.Click
		doctype = 2
		printtype()
		Activate()
	End Sub

	Public Sub printtype()
		On Error GoTo errexit
begin:
		' K is cleared before the dialog so closing it without a choice leaves K = 0 and nothing
		' is output.
		K = 0
		P = 0
		If doctype = 3 Then utilform.condPrintbut.Visible = True

		utilform.PrintPanel.Visible = True
		utilform.ShowDialog()
		BringToFront()
		If K = 0 Then Exit Sub
		' K = 1 prints: counters and running totals are zeroed and the alignment offsets taken
		' from the company setup, then PrintDocument1 raises PrintPage until pageNum reaches 0.
		If K = 1 Then
			Me.Cursor = Cursors.WaitCursor
			J = 0
			I = 0
			pageNum = 1
			temptot = 0.0#
			negtot = 0.0#
			postot = 0.0#
			tot = 0.0#
			subtot = 0.0#
			Gtot = 0.0#
			alinex = Val(CompSetup0.LEFTaline0) * 3.935
			aliney = Val(CompSetup0.TOPaline0) * 3.935
			PrintDocument1.Print()
		End If
		If K = 2 Then
			Me.Cursor = Cursors.WaitCursor
			' K = 2 opens printer setup and then returns to the dialog so the user can print or
			' export with the new settings.
			pag = PrinterSetup(PrintDocument1, True, False, Drawing.Printing.PaperKind.A4, 1)
			Me.Cursor = Cursors.Default
			GoTo begin
		End If

		If K = 3 Then
			Dim graphdir As String

			I = 0
			utilform.formatPanel.Visible = True
			utilform.ShowDialog()
			BringToFront()
			If I = 0 Then Exit Sub
			' The current folder is captured before ApplCmdLnPath so ChDir can go back to it
			' before pages are drawn.
			graphdir = CurDir() & "\"

			Me.Cursor = Cursors.WaitCursor
			Dim Export As New RareFind.DigitalDocumentCreation.Graphics
			Dim graph As New PrintGraphicsWrapper(Export)
			Export.LicenseKey = "YOUR-LICENSE-KEY"
			ApplCmdLnPath()
			If I = 1 Then Export.SelectedFormat = DocumentFormats.DOC
			If I = 2 Then Export.SelectedFormat = DocumentFormats.HTML
			If I = 3 Then Export.SelectedFormat = DocumentFormats.JPG
			If I = 4 Then Export.SelectedFormat = DocumentFormats.PDF
			If I = 5 Then Export.SelectedFormat = DocumentFormats.XLS
			Export.SilentMode = False
			Export.ShowPropertiesDialog = True

			' During the clean-up, errors are skipped, not sent to errexit, so a Kill on an empty
			' folder doesn't stop the export.
			On Error Resume Next
			If MsgBox("It is recommended to clear all old export files before doing a new Export" & vbCr & vbCr & "Press Yes to Clear Files", 52, "Export") = MsgBoxResult.Yes Then Kill(NetPath & "documents\computer" & computer & "\*.*")
			On Error GoTo errexit
			' Every format saves into the same per-computer folder under NetPath, so old exports
			' there are what the clean-up above removes.
			Export.DOCProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.DOC"
			Export.DOCProperties.Save.ViewCreatedFile = False
			Export.DOCProperties.Save.OpenFolder = True
			Export.DOCProperties.Save.CreateNewFolder = False
			Export.HTMLProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.HTM"
			Export.HTMLProperties.Save.ViewCreatedFile = False
			Export.HTMLProperties.Save.OpenFolder = True
			Export.HTMLProperties.Save.CreateNewFolder = False
			Export.HTMLProperties.ImageFolder = NetPath & "documents\computer" & computer & "\"
			Export.HTMLProperties.Pages.AllPagesInSingleFile = False
			Export.HTMLProperties.Pages.PageEndLines = True
			Export.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
			Export.HTMLProperties.Navigator.ShowNavigator = False
			Export.ImageProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.JPG"
			Export.ImageProperties.Save.ViewCreatedFile = False
			Export.ImageProperties.Save.OpenFolder = True
			Export.ImageProperties.Save.CreateNewFolder = False
			Export.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\Page.PDF"
			Export.PDFProperties.Save.ViewCreatedFile = False
			Export.PDFProperties.Save.OpenFolder = True
			Export.PDFProperties.Save.CreateNewFolder = False
			Export.ExcelProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.XLS"
			Export.ExcelProperties.Save.ViewCreatedFile = False
			Export.ExcelProperties.Save.OpenFolder = True
			Export.ExcelProperties.Save.CreateNewFolder = False
			' The same resets as the print branch, so an export starts from page 1 with zero
			' totals.
			J = 0
			I = 0
			pageNum = 1
			temptot = 0.0#
			negtot = 0.0#
			postot = 0.0#
			tot = 0.0#
			subtot = 0.0#
			Gtot = 0.0#
			alinex = Val(CompSetup0.LEFTaline0) * 3.935
			aliney = Val(CompSetup0.TOPaline0) * 3.935
			Export.BeginDoc()
			Export.BeginPage()
			ChDir(graphdir)
			' Each pass draws one page through the wrapper; the page routine sets pageNum to 0 on
			' the last page, ending the loop.
			Do While pageNum <> 0 'Loops until End of Report

				If doctype = 1 Then PrintDepositList(graph)
				If doctype = 2 Then PrintOldDepositTotals(graph)
				If doctype = 3 Then printlist(graph)
				If doctype = 4 Then printspread(graph)

				'Create New Page
				If pageNum > 0 Then
					Export.EndPage()
					Export.BeginPage()
				End If
			Loop
			Me.Focus()
			Export.EndPage()
			Export.EndDoc()

		End If
		Me.Cursor = Cursors.Default
		Exit Sub
errexit:
		Me.Cursor = Cursors.Default
		' Any error outside the clean-up ends the whole output and is reported with its number and
		' description.
		MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
	End Sub

	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		' The printer path uses the same page routines as the export loop, given the event
		' arguments instead of the graphics wrapper.
		If doctype = 1 Then PrintDepositList(e)
		If doctype = 2 Then PrintOldDepositTotals(e)
		If doctype = 3 Then printlist(e)
		If doctype = 4 Then printspread(e)
		' pageNum set to 0 by the page routine stops printing; any other value asks for another
		' PrintPage event.
		If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True
		Me.Focus()
	End Sub

End Class
End Namespace
