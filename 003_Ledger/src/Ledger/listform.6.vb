' Toggles the bank-reconciled flag on the selected ledger rows and saves each changed record,
' handles hover help and the colour scheme for the list buttons, and drives printing and file
' export of deposit slips, lists and totals. The print and export paths share one page routine per
' document kind, chosen by doctype. Both paths reset the shared running totals and counters first.
' Both keep calling that routine until it leaves pageNum at zero.
Option Strict Off
Option Explicit On

Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

	Private Sub reconcileBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles reconcileBut.Click
		' acct and bkk hold the one answer used for the whole selection, for reconciling and
		' un-reconciling respectively: 0 means not yet decided, 1 keeps existing statement dates,
		' and 2 overwrites or blanks them.
		Dim acct, bkk As Int32

        ' A bank whose reconcile lock is "1" cannot be reconciled or un-reconciled at all, so the
        ' handler stops before touching any row.
        If bank0(banknum).reconlock0 = "1" Then
            MsgBox(" THE BANK'S RECONCILE LOCK IS ON AND MUST BE TURNED OF TO RECONCILE OR UN-RECONCILE. ", MsgBoxStyle.Exclamation, "BANK IS LOCKED")
            Return
        End If
        Beep()
        If statementDateAray(banknum).Trim = "" Then
            MsgBox("You need the Statement Date to Reconcile to the Statement!", MsgBoxStyle.Critical, "Reconcile Stoped")
            Return
        End If
        acct = 0
        bkk = 0
        For Each I In Listall.SelectedIndices
            H = Val(temp0(I + 1).araynum0)
            filedate0 = temp0(I + 1).mon0 & "-" & temp0(I + 1).year0
            temprec0 = rec0(H)
            ' Val of a blank flag is 0, so blank rows count as unreconciled and get reconciled
            ' here, while any other value is cleared.
            If Val(temp0(I + 1).bkrec0) = 0 Then
                temprec0.bkrec0 = "1"
                temp0(I + 1).bkrec0 = "1"
                rec0(H).bkrec0 = "1"
                ' Only the first newly reconciled row decides acct. If that row has no date or
                ' already has the statement date, acct becomes 2 with no prompt. Example: with
                ' three rows selected and the first undated, all three get the statement date,
                ' even if the later ones had other dates.
                If acct = 0 Then
                    acct = 2 'ans same for all
                    If Trim(temprec0.reconDate0) <> "" And temprec0.reconDate0 <> statementDateAray(banknum).Trim Then
                        If MsgBox("Do wish to Change Statement Date to current Statement Date ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Change Statement Date") = MsgBoxResult.No Then
                            acct = 1
                        Else
                            acct = 2
                        End If
                    End If
                End If
                ' The flag and date are written to temprec0, the temp0 row and rec0 alike so the
                ' list and the master array stay in step with the record that is saved.
                If acct = 2 Then
                    temprec0.reconDate0 = statementDateAray(banknum).Trim
                    temp0(I + 1).reconDate0 = statementDateAray(banknum).Trim
                    rec0(H).reconDate0 = statementDateAray(banknum).Trim
                End If
            Else
                ' As with acct, the first un-reconciled row fixes bkk for the rest of the
                ' selection; a first row with a blank date means dates are blanked without asking.
                If bkk = 0 Then
                    bkk = 2
                    If Trim(temprec0.reconDate0) <> "" Then
                        If MsgBox("Do wish to Remove Statement Date from unreconciled ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Blank Statement Date") = MsgBoxResult.No Then
                            bkk = 1
                        Else
                            bkk = 2
                        End If
                    End If
                End If
                If bkk = 2 Then
                    temprec0.reconDate0 = " "
                    temp0(I + 1).reconDate0 = " "
                    rec0(H).reconDate0 = " "
                End If
                temprec0.bkrec0 = "0"
                temp0(I + 1).bkrec0 = "0"
                rec0(H).bkrec0 = "0"
            End If
            ' Each row is written to the file named from its month and year plus ".LG3", at its
            ' own record number, right after it changes.
            saveone(filedate0 & ".LG3", 0, Val(temp0(I + 1).recnum0), 1, RCln)
            Listall.RedrawItems(I, I, False)
        Next
        ' The bank balance is recalculated once after all rows; the label shows the reconciled
        ' total plus the bank's starting amount.
        Call getbankrecbal()
        banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
        Listall.Focus()

	End Sub

	Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles printBut.MouseEnter, PrtResetbut.MouseEnter, multiChangebut.MouseEnter, invbut.MouseEnter, invbut2.MouseEnter, graphbut.MouseEnter, findBut.MouseEnter, undeletebut.MouseEnter, undeletebut2.MouseEnter, spreadbutList.MouseEnter, olddeposbut.MouseEnter, okdepbut.MouseEnter, reconcileBut.MouseEnter, printslipBut.MouseEnter, moveokbut.MouseEnter, moveexitbut.MouseEnter, movednbut.MouseEnter, moveupbut.MouseEnter, nottagbut.MouseEnter, taggedbut.MouseEnter, exitbut.MouseEnter
		' Whatever is stored in the hovered button's Tag becomes the help text; the late-bound
		' access to sender relies on Option Strict Off.
		helpbox.Text = sender.tag
	End Sub

	Private Sub but_Paint(ByVal sender)
		' A listtype with absolute value above 6 gets the green scheme and the bank panel
		' background; every other value gets the brown scheme and the main panel background.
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

	Private Sub printslipBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printslipBut.Click


		Listall.Select()
		If Listall.Items.Count < 1 Then
			Beep()
			Return
		End If
		Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
		If sort <> 6 Then
			If MsgBox("Do you wish to sort by Cheque number on slip?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + +MsgBoxStyle.MsgBoxSetForeground, "Print order") = MsgBoxResult.Yes Then
				sort = 6 'set to sort by cheque number
			End If
		End If
		Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text 'column title to bold
		' With no focused item the first row is used; the 0-based index becomes the 1-based temp0
		' position whose araynum0 is stored in recnum.
		If Listall.FocusedItem Is Nothing Then listallindex = 0 Else listallindex = Listall.FocusedItem.Index
		listallnum = (listallindex + 1)
		recnum = (Val(temp0(listallnum).araynum0))
       	Call resetlistall()
       ' copys keeps the MsgBoxResult itself (Yes or No), not a Boolean.
       copys = (MsgBox("Do you need a full List office copy of this Deposit", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PRINT OFFICE COPY"))
		doctype = 1
		printtype()
		Activate()
		BringToFront()

	End Sub

	Private Sub olddepositbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles olddepositbut.Click

		doctype = 2
		printtype()
		Activate()
		BringToFront()

	End Sub
	Sub printtype()
		' K is set by the utilform dialog: 0 cancels, 1 prints, 2 opens printer setup and returns
		' to the options, 3 exports to a file.
		On Error GoTo PrintError
200:    'document 
		K = 0
		P = 0
		' The extra condPrintbut option is only made visible for doctypes 3, 4 and 5.
		If doctype = 3 Or doctype = 4 Or doctype = 5 Then
			utilform.condPrintbut.Visible = True
		End If
		utilform.PrintPanel.Visible = True
		utilform.ShowDialog()
		BringToFront()
		If K = 0 Then
			Exit Sub
		End If
		If K = 1 Then
			Cursor = Cursors.WaitCursor
			J = 0
			I = 0
			pageNum = 1
			temptot = 0
			negtot = 0
			postot = 0
			tot = 0
			subtot = 0
			Gtot = 0
			' The left and top alignment settings are multiplied by 3.935 before page drawing uses
			' them.
			alinex = Val(CompSetup0.LEFTaline0) * 3.935
			aliney = Val(CompSetup0.TOPaline0) * 3.935
			If paperbin IsNot Nothing Then
				PrintDocument1.DefaultPageSettings.PaperSource = paperbin
			End If
			PrintDocument1.Print()
		End If
		If K = 2 Then
			Cursor = Cursors.WaitCursor
			pag = Printing.PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, 1)
			Cursor = Cursors.Default 'finnished
			' Jumping back to 200 clears K and P and shows the print options again after setup.
			GoTo 200 '	back to print options
		End If
300:    'doc physical prnt
		If K = 3 Then
	    	I = 0
			utilform.formatPanel.Visible = True
			utilform.ShowDialog()
			BringToFront()
			If I = 0 Then
				Exit Sub
			End If
			Dim cdir As String = CurDir() & "/"
			Cursor = Cursors.WaitCursor
			Dim ddc As RareFind.DigitalDocumentCreation.Graphics = New RareFind.DigitalDocumentCreation.Graphics
			Dim gg As PrintGraphicsWrapper = New PrintGraphicsWrapper(ddc)
			ddc.LicenseKey = "XXXXX-XXXXX-XXXXX-XXXXX-XXXXX"
			If I = 3 Then
				ddc.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.MicrosoftWordDOC
			End If
			If I = 2 Then
				ddc.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.HyperTextML
			End If
			If I = 4 Then
				ddc.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Jpeg
			End If
			If I = 1 Then
				ddc.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PortableDocFormat
			End If
			If I = 5 Then
				ddc.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Excel
			End If

			ddc.SilentMode = False
			ddc.ShowPropertiesDialog = True
			' During the clean-up errors are ignored, so a failed Kill does not reach PrintError.
			On Error Resume Next
			If MsgBox("It is recommended to clear all old export files before doing a new Export" _
			 & vbCr & vbCr & "Press Yes to Clear Files", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Export") = MsgBoxResult.Yes Then
				' The Yes answer deletes every file in this computer's export folder under
				' NetPath.
				Kill(NetPath & "documents/computer" & computer & "/*.*")
			End If
			On Error GoTo PrintError
			' Every format writes into the same per-computer folder, so only the format picked
			' above decides which of these names is used.
			ddc.DOCProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.DOC"
			ddc.DOCProperties.Save.ViewCreatedFile = False
			ddc.DOCProperties.Save.OpenFolder = True
			ddc.DOCProperties.Save.CreateNewFolder = False
			ddc.HTMLProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.HTM"
			ddc.HTMLProperties.Save.ViewCreatedFile = False
			ddc.HTMLProperties.Save.OpenFolder = True
			ddc.HTMLProperties.Save.CreateNewFolder = False
			ddc.HTMLProperties.ImageFolder = NetPath & "documents/computer" & computer & "/"
			ddc.HTMLProperties.Pages.AllPagesInSingleFile = False
			ddc.HTMLProperties.Pages.PageEndLines = True
			ddc.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
			ddc.HTMLProperties.Navigator.ShowNavigator = False
			ddc.ImageProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.JPG"
			ddc.ImageProperties.Save.ViewCreatedFile = False
			ddc.ImageProperties.Save.OpenFolder = True
			ddc.ImageProperties.Save.CreateNewFolder = False
			ddc.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/Page.PDF"
			ddc.PDFProperties.Save.ViewCreatedFile = False
			ddc.PDFProperties.Save.OpenFolder = True
			ddc.PDFProperties.Save.CreateNewFolder = False
			ddc.ExcelProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.XLS"
			ddc.ExcelProperties.Save.ViewCreatedFile = False
			ddc.ExcelProperties.Save.OpenFolder = True
			ddc.ExcelProperties.Save.CreateNewFolder = False

			J = 0
			I = 0
			pageNum = 1
			temptot = 0
			negtot = 0
			postot = 0
			tot = 0
			subtot = 0
			Gtot = 0
			alinex = Val(CompSetup0.LEFTaline0) * 3.935
			aliney = Val(CompSetup0.TOPaline0) * 3.935 'taking form printer not full page printer
			ddc.BeginDoc()
			ddc.BeginPage()
			' Returns to the directory recorded just after the format dialog, before any page is
			' drawn.
			ChDir(cdir)
			' The loop runs while pageNum is nonzero. After a page, a nonzero pageNum closes it
			' and opens another. The page left open when pageNum reaches 0 is closed after the
			' loop.
			While pageNum
				If doctype = 1 Then
					PrintDepositList(gg)
				End If
				If doctype = 2 Then
					PrintOldDepositTotals(gg)
				End If
				If doctype = 3 Then
					printlist(gg)
				End If
				If doctype = 4 Then
					printspread(gg)
				End If
				If doctype = 5 Then
					printone(gg)
				End If
				If pageNum > 0 Then
					ddc.EndPage()
					ddc.BeginPage()
				End If
			End While
			Focus()
			ddc.EndPage()
			ddc.EndDoc()
		End If
		Cursor = Cursors.Default
		Exit Sub



' Any error outside the clean-up block lands here, restoring the normal cursor and showing the
' error number and description.
PrintError:
		Cursor = Cursors.Default
		MsgBox(" Error in document " & Str(Err.Number) & Err.Description)

	End Sub

	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage


		If doctype = 1 Then
			PrintDepositList(e)
		End If
		If doctype = 2 Then
			PrintOldDepositTotals(e)
		End If

		If doctype = 3 Then
			printlist(e)
		End If
		If doctype = 4 Then
			printspread(e)
		End If
		If doctype = 5 Then
			printone(e)
		End If
		' PrintDocument keeps raising PrintPage while HasMorePages is True, so a page routine ends
		' the job by leaving pageNum at 0.
		If pageNum = 0 Then
			e.HasMorePages = False
		Else
			e.HasMorePages = True
		End If
		Focus()
	End Sub

End Class
End Namespace
