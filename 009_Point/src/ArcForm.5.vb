' Partial form class behind the archive screen. It lets the user pick a month, day and till, and
' reloads the invoice list through archForm_VisibleChanged. It also opens one or more archived
' invoices for viewing, builds the sales list for chosen invoices and prints a multi-page staff
' sales report. Nearly all state lives in shared variables such as J, pageNum, aDay, aMonth,
' aYear, atill, archallnum and toparay0, so the handlers depend on those being set first.
' printstaffSales is called once per printed page and resumes from J, which carries over between
' calls.
Option Strict Off
Option Explicit On
Namespace Point
Partial Public Class ArcForm
	Inherits System.Windows.Forms.Form
	' all archive functions

    Sub printstaffSales(ByVal e As Object)
        ' J keeps its value between page calls, so 0 means a fresh report starting at staff 1. Any
        ' other value resumes where the previous page stopped. The caller must reset J to 0 before
        ' a new report, or a J above 50 left by the last report skips every row.
        If J = 0 Then J = 1
        ' On any error the handler at L1 shows the staff index reached and clears pageNum.
        On Error GoTo L1
        Rub = " Staff Sales"
        ' aDay of 0 means the whole month, so the title reads "All-" plus the month and year
        ' instead of one day.
        If aDay <> 0 Then
            Rub = Trim(toplabel.Text) & Rub & " in " & aDay & "-" & aMonth & "-" & aYear & "  Till " & TillBox.Text
        Else
            Rub = Trim(toplabel.Text) & Rub & " in All-" & aMonth & "-" & aYear & "  Till " & TillBox.Text
        End If
        PrintTopBox(e, Rub, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Dim T As Integer = 5
        Dim vline As Integer = 70
        Dim XX As String
        XX = "Number" : PrintText(e, XX, 0, vline, True)
        XX = "Staff Name" : PrintText(e, XX, 60, vline, True)
        XX = "Cash Out" : PrintText(e, XX, 205, vline, True)
        XX = "Cost + Cash Out" : PrintText(e, XX, 280, vline, True)
        XX = "Tax" : PrintText(e, XX, 425, vline, True)
        XX = "Total" : PrintText(e, XX, 495, vline, True)
        XX = "Profit" : PrintText(e, XX, 612, vline, True)
        XX = "Staff" : PrintText(e, XX, 690, vline, True)
        vline = vline + 20
        PDrawWidth = 1.5
        ' sspl keeps the y of the heading rule so the column dividers drawn after the rows can
        ' span the whole table.
        Dim sspl As Integer = vline

        PrintLine(e, 0, vline, 765, vline)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        vline = vline + 5

        PFontSize = 8
        lcount = 0
        ' Staff slots 1 to 50 are scanned, and only those whose total, usertot0(J, 1), is nonzero
        ' get a row. The first row sits at vline 95 (70 + 20 + 5), and each row adds 13, giving
        ' 108, 121 and so on.
        Do Until J > 50
            If usertot0(J, 1) <> 0 Then
                PrintstaffSalesLine(e, vline, J)
                lcount = lcount + 1
                ' Once a row pushes vline past 1050, J moves past that row and pageNum rises. The
                ' jump to L0 closes this page's table, and the next call resumes at J.
                If vline > 1050 Then
                    J = J + 1
                    pageNum = pageNum + 1
                    GoTo L0
                End If
            End If
            J = J + 1
        Loop
        PDrawWidth = 1
        ' The loop only ends here when every slot has been scanned, so pageNum 0 marks the last
        ' page and lets the totals block print below.
        pageNum = 0
L0:
        ' Both the normal end and the page break draw the column dividers from sspl down to the
        ' last row. The outer edges use width 1 and the inner lines use 0.25.
        vline = vline + 5
        PDrawWidth = 1
        PrintLine(e, 0, sspl, 0, vline)
        PDrawWidth = 0.25
        PrintLine(e, 30, sspl, 30, vline)
        PrintLine(e, 200, sspl, 200, vline)
        PrintLine(e, 270, sspl, 270, vline)
        PrintLine(e, 380, sspl, 380, vline)
        PrintLine(e, 460, sspl, 460, vline)
        PrintLine(e, 540, sspl, 540, vline)
        PrintLine(e, 660, sspl, 660, vline)
        PDrawWidth = 1
        PrintLine(e, 765, sspl, 765, vline)
        ' A nonzero pageNum means rows remain, so the page is closed with a rule and a note, and
        ' the totals are held back for the final page.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, vline, 765, vline)
            vline = vline + 10 : XX = "*** MORE ON NEXT PAGE ***"
            PrintText(e, XX, 5, vline, True)
            Exit Sub
        End If
        PrintLine(e, 0, vline, 765, vline)
        PDrawWidth = 0.25
        vline = vline + 10
        PFontBold = True
        XX = "Tax =" : PrintText(e, XX, 680, vline, False)
        XX = Format(archTax, "currency") : PrintText(e, XX, 763, vline, False)
        vline = vline + 13
        XX = "Cost =" : PrintText(e, XX, 680, vline, False)
        XX = Format(archcost, "currency") : PrintText(e, XX, 763, vline, False)
        vline = vline + 13
        XX = "Number of Invoice Transactions =  " & Format(postopendi, "0") : PrintText(e, XX, 10, vline, True)
        XX = "Cash Out =" : PrintText(e, XX, 680, vline, False)
        XX = Format(archCashout, "currency") : PrintText(e, XX, 763, vline, False)
        vline = vline + 13
        ' Average profit is (arctot - archcost - archTax) / postopendi. For example, 1000 total,
        ' 600 cost and 100 tax over 10 invoices gives 30.
        XX = "Average Profit per Invoice =  " & Format((arctot - archcost - archTax) / postopendi, "currency") : PrintText(e, XX, 10, vline, True)
        XX = "Profit =" : PrintText(e, XX, 680, vline, False)
        ' Profit is total income less cost less tax, the same sum used for the average above.
        XX = Format(arctot - archcost - archTax, "currency") : PrintText(e, XX, 763, vline, False)
        vline = vline + 13
        XX = "Average $ total per Invoice =  " & Format(arctot / postopendi, "currency") : PrintText(e, XX, 10, vline, True)
        XX = "Total Income =" : PrintText(e, XX, 680, vline, False)
        XX = Format(arctot, "currency") : PrintText(e, XX, 763, vline, False)
        PFontBold = False
        Exit Sub
L1:
        ' Str(J) gives the staff slot being printed when the error occurred.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

    End Sub
    ''' <summary>
    ''' Prints one staff row at height T and advances the caller's vline by 13 through the ByRef
    ''' parameter. The usertot0 columns are read as 0 cash out, 2 cost plus cash out, 3 tax and 1
    ''' total. Profit is total minus columns 2 and 3, so 500 - 300 - 45 gives 155.
    ''' </summary>
    Private Sub PrintstaffSalesLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim XX As String

        XX = Format(AC, "00") : PrintText(e, XX, 24, T, False)
        XX = Trim(User0(AC).username0) : PrintText(e, XX, 50, T, True)
        XX = Format(usertot0(AC, 0), "c") : PrintText(e, XX, 264, T, False)
        XX = Format(usertot0(AC, 2), "c") : PrintText(e, XX, 378, T, False)
        XX = Format(usertot0(AC, 3), "c") : PrintText(e, XX, 458, T, False)
        XX = Format(usertot0(AC, 1), "c") : PrintText(e, XX, 538, T, False)
        XX = Format(usertot0(AC, 1) - usertot0(AC, 2) - usertot0(AC, 3), "c") : PrintText(e, XX, 655, T, False)
        XX = Format(AC, "00") & " - " & Trim(User0(AC).username0) : PrintText(e, XX, 665, T, True)
        T = T + 13
    End Sub


	''' <summary>
	''' A right click opens the focused invoice, but only while archPanel is enabled, which is not
	''' the case while the find panel is up. Every click starts Timer1 so the focused row is
	''' recorded shortly afterwards.
	''' </summary>
	Private Sub archall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles archall.MouseClick
		If e.Button = System.Windows.Forms.MouseButtons.Right Then ' detect right mouse click
			If archPanel.Enabled = True Then
				showbut_Click(" ", e)
			End If
		End If
		Timer1.Enabled = True

	End Sub

	Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
		loadhelp("posarch.htm")
	End Sub
	''' <summary>
	''' Escape first closes the find panel if it is visible, and otherwise exits the form. F1 opens
	''' help. SuppressKeyPress stops the key from reaching the focused control.
	''' </summary>
	Private Sub archForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		If e.KeyData = Keys.Escape And IvfindPanel.Visible = True Then
			ExitarchSetupBut_Click(0, e)
			e.SuppressKeyPress = True
		Else
			If e.KeyData = Keys.Escape Then
				texitbut_Click(0, e)
				e.SuppressKeyPress = True
			End If
			If e.KeyData = Keys.F1 Then
				helpBut_Click(0, e)
				e.SuppressKeyPress = True
			Else
			End If
		End If
	End Sub

	Private Sub archall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles archall.MouseLeave
		' rf is set to 1 when the pointer leaves the list and back to 0 when it enters the total
		' panel or the top label.
		rf = 1
	End Sub
	
	Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
		rf = 0
	End Sub
	Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
		rf = 0
	End Sub
	''' <summary>
	''' Builds the sales list for all listed invoices, or for only the selected ones. It then shows
	''' salesForm and hides this form.
	''' </summary>
	Private Sub salesbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesbut.Click
		' read all tops for all items in archlist
		Dim xx As String
        archall.Focus()
        salesarchendi = 0
		J = 0
		ReDim parch0(100000)
		' The top file name is the two-digit month, a hyphen, the last two digits of the year,
		' "_top.arc", then the till number; March of a year ending in 24, till 2, gives
		' "03-24_top.arc2".
		xx = aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2) & "_top.arc" & atill.ToString
        rwmod.loadone(xx, CNT, 0, 0, postopln)
        ' After loadone, CNT holds the count used to size ivtaged, which is indexed by record
        ' number. Every record number read below must therefore fall inside CNT + 10.
        ReDim ivtaged(CNT + 10)
        Dim I As Integer
        Dim CN2 As Integer
        Dim FOCUSEDINDEX As Integer
        If archall.Items.Count = 0 Then MsgBox(" No Items In List! ", MsgBoxStyle.Critical, "Error") : Exit Sub
        ' CNT is reused from here on as the MsgBox result, where 6 is Yes. Any other answer, or a
        ' single selection, falls back to listing all invoices.
        CNT = 0
        If archall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to List Sales for Selected Items Only" & Chr(13) & "Press NO to List Sales for All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Invoice was selected")
            If CNT <> 6 Then CNT = 0
        End If

        Cursor = Cursors.WaitCursor
        LoadingLabel.Visible = True
        ' In selected-only mode, each slot up to postopendi is first filled with "1" and eight
        ' spaces. Only the selected invoices then get their own number.
        If CNT = 6 Then
            CN2 = postopendi
            J = 1
            While J <= CN2
                ivtaged(J) = "1        "
                J = J + 1
            End While
            J = 0
            For Each FOCUSEDINDEX In Me.archall.SelectedIndices
                ' SelectedIndices are 0-based while toparay0 is 1-based, hence J + 1.
                J = FOCUSEDINDEX
                I = Val(toparay0(J + 1).recordnum0)
                ivtaged(I) = "1" & toparay0(J + 1).invoiceNo0.PadRight(8)
            Next
        Else
            While J < postopendi
                I = Val(toparay0(J + 1).recordnum0)
                ivtaged(I) = "1" & toparay0(J + 1).invoiceNo0.PadRight(8)
                J = J + 1
            End While
        End If
        rwmod.saleslistArchiveload(aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2), salesarchendi, atill.ToString, poslineLn)
        ' parch0 was sized to 100000 above. A count past 99997 means the list filled up and some
        ' items were left out.
        If salesarchendi > 99997 Then MsgBox("More then 100000 items were found!  Please reduse the number of Invoices to view. ", MsgBoxStyle.Information, "List Full")
        LoadingLabel.Visible = False
        salesForm.Show()
        Cursor = Cursors.Default
        Me.Hide()
    End Sub

    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsFindBut.Enter, salesbut.Enter, cashbut.Enter, printBut.Enter, OneActBut.Enter, showbut.Enter, exitbut.Enter, taggedbut.Enter, nottagbut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, helpBut.Enter, AllActBut.Enter, OkTopBut.Enter, findBox.Enter, ExitarchSetupBut.Enter
		' The focused control's Tag text is shown as a hint; with Option Strict Off, sender.tag is
		' resolved at run time.
		helpbox.Text = sender.tag
	End Sub

	Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidLabel.MouseEnter, NotPaidLabel.MouseEnter, totLabel.MouseEnter
		helpbox.Text = sender.tag
	End Sub

	Private Sub OkTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkTopBut.Click

        ' custrecnum 0 means the find covers all accounts. The other panels are disabled until
        ' ExitarchSetupBut_Click enables them again.
        custrecnum = 0
        FindTopLabel.Text = "Find Invoices in Archives for all Accounts"
        IvfindPanel.Visible = True
        archPanel.Enabled = False
        totalPanel.Enabled = False
        toppanel.Enabled = False
        findBox.SelectAll()
        findBox.Select()
    End Sub
    Private Sub ExitarchSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitarchSetupBut.Click
        LoadingLabel.Visible = False
        IvfindPanel.Visible = False
        archPanel.Enabled = True
		totalPanel.Enabled = True
		toppanel.Enabled = True
		archall.Enabled = True

	End Sub
    Private Sub AllActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllActBut.Click
        ' findarchive 1 with actnum 0 asks archForm_VisibleChanged to reload the list across all
        ' accounts.
        findarchive = 1
        actnum = 0
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub
    Private Sub OneActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OneActBut.Click
        custlisttype = 3
        ' The customer list is opened as a modal dialog with type 3. Whatever custrecnum holds
        ' when it closes becomes the account to search.
        custForm.ShowDialog()
        Me.Activate()
        Me.BringToFront()
        findarchive = 1
        actnum = custrecnum
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub
    Private Sub cashbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashbut.Click
        custrecnum = 1 ' the cash account
        findarchive = 1
        actnum = custrecnum
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' One-shot timer: it disables itself on its first tick and records the focused row as
    ''' archallindex (0-based), archallnum (1-based) and its invoice number.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer checks for mouse delay 
        On Error Resume Next
        Timer1.Enabled = False
        If postopendi > 0 Then
            archallindex = archall.FocusedItem.Index
            archallnum = archallindex + 1
            archInvNum = Trim(toparay0(archallnum).invoiceNo0)
        End If
    End Sub

    Private Sub archall_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles archall.KeyUp
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Opens exactly one highlighted invoice that also holds focus. Every other case is rejected
    ''' with a message before any state changes.
    ''' </summary>
    Private Sub showbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showbut.Click
        archall.Select()
        If archall.Items.Count = 0 Then MsgBox("No Items In List ", MsgBoxStyle.Critical, "Archive List ") : Exit Sub
        If archall.SelectedIndices.Count = 0 Then MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Archive List ") : Exit Sub
        If archall.SelectedIndices.Count > 1 Then MsgBox("More then one Invoice was Highlighted please reselect!", MsgBoxStyle.Critical, "Archive List ") : Exit Sub
        If Not archall.FocusedItem.Selected Then MsgBox("The Last Invoice clicked was not Highlighted with focus." & Chr(13) & "Please Click and Highlight the Last Invoice Even if it looks ok.", MsgBoxStyle.Critical, "Archive List ") : Exit Sub

        archallindex = archall.FocusedItem.Index
        archallnum = archallindex + 1
        archInvNum = Trim(toparay0(archallnum).invoiceNo0)
        Pre = Mid(archInvNum, 1, 1)
        archiveRecnum = Val(toparay0(archallnum).recordnum0)
        nextinvshow = 0
        atill = Val(TillBox.Text)
        ' Each pass loads the top record and bottom lines of archiveRecnum into the invoicing
        ' records and then shows them through setupform.printtype. If nextinvshow has become 1 by
        ' then and this is not the last listed invoice, the next one is loaded. Showing item 4 of
        ' 10 and asking for the next moves archallnum to 5.
        Do
            Dim X As String
            X = aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2) & "_top.arc" & atill.ToString
            Dim xf As Integer : xf = 0
            rwmod.loadone(X, xf, archiveRecnum, 28, postopln)
            ' All 80 bottom item slots are cleared so lines from the previously shown invoice
            ' cannot carry over into a shorter one.
            For I = 0 To 79
                cleanposbot(posBot0.posItem0(I))
            Next
            rwmod.getArchiveBotLines(aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2), archiveRecnum, atill.ToString, poslineLn)
            If Val(PosTop0.loadedInv0) = 1 Then acttag = 1
            rwmod.loadPosToInvoicingREC(PosTop0, posBot0, 1)
            doctype = Val(posCompSetup0.InvLayout0)
            viewtype = doctype
            ' Only layouts 0 to 3 take part in the price question. printToT defaults to 6, the Yes
            ' result, and the user is only asked when AskAmounts0 is "1".
            If doctype < 4 And doctype > -1 Then
                printToT = 6
                If posCompSetup0.AskAmounts0 = "1" Then printToT = MsgBox("Do you wish to show item Prices on Invoice?" & Chr(13) & Chr(13) &
                                 "Note this message can be turned off in setup", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Invoice")
            End If
            viewform.nextBut.Visible = True
            setupform.printtype()
            If archallnum < postopendi And nextinvshow = 1 Then
                archallnum = archallnum + 1
                archInvNum = Trim(toparay0(archallnum).invoiceNo0)
                archiveRecnum = Val(toparay0(archallnum).recordnum0)
            Else
                Exit Do
            End If
        Loop
        ' nextinvshow is cleared so the next call to this routine starts with a single invoice.
        nextinvshow = 0
        resetArchAll()

        Me.Activate()
        acttag = 0

    End Sub
    Private Sub bookBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findBox.KeyDown
        ' Enter and Down move to the next control and Up to the previous one. The keys are
        ' suppressed so the text box does not act on them.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
		If e.KeyData = Keys.Up Then
			SelectNextControl(sender, False, True, True, True)
			e.SuppressKeyPress = True
		End If
	End Sub

    Private Sub findBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBox.Leave
        ' Entries of two or more characters after trimming are kept in the box's autocomplete list
        ' for later searches.
        If Len(Trim(findBox.Text)) > 1 Then findBox.AutoCompleteCustomSource.Add(findBox.Text)
    End Sub

    Private Sub PayAllCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.MouseEnter
		helpbox.Text = sender.tag
	End Sub
    Private Sub partfindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartsFindBut.Click
        On Error Resume Next

        ' Resume Next lets this run even when no row has focus. Only the part number is needed for
        ' the search that follows.
        archallindex = archall.FocusedItem.Index
        archallnum = archallindex + 1
        archInvNum = Trim(toparay0(archallnum).invoiceNo0)
        archiveRecnum = Val(toparay0(archallnum).recordnum0)
        FindText = InputBox("Enter full Part number to find in Archives")
        ' A blank answer, including Cancel, ends here without starting a search.
        If Trim(FindText) = "" Then Exit Sub
        ' findarchive 2 with actnum 0 asks archForm_VisibleChanged for a part search across all
        ' accounts, using FindText.
        findarchive = 2
        actnum = 0
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub


    Private Sub PHBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cashlabel.MouseDoubleClick
		' The label's own text is passed to DialComPort along with the phone port and baud rate
		' from setup.
		DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
	End Sub


    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        findBox.Text = ""
    End Sub

    Private Sub savebookBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter
		helpbox.Text = sender.tag
	End Sub
    Private Sub savebookBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Enter
		helpbox.Text = sender.tag
	End Sub

    Private Sub salemanCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salemanCk.CheckedChanged
        If salemanCk.Checked = False Then
            salesCombo.Visible = False
        Else
            salesCombo.Visible = True
        End If

    End Sub
    Private Sub PayCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayCk.CheckedChanged
        If PayCk.Checked = False Then
            PaymentCombo.Visible = False
        Else
            PaymentCombo.Visible = True
        End If

    End Sub
    Private Sub monthDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles monthDnBut.Click
        ' Stepping down from month 1 wraps to 12 of the previous year.
        If aMonth > 1 Then
            aMonth = aMonth - 1
        Else
            aMonth = 12 : aYear = aYear - 1
        End If
        monthLabel.Text = aMonth.ToString("00") & "-" & aYear.ToString("0000")

    End Sub
    Private Sub MonthUpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthUpBut.Click
        If aMonth < 12 Then
            aMonth = aMonth + 1
        Else
            aMonth = 1 : aYear = aYear + 1
        End If
        monthLabel.Text = aMonth.ToString("00") & "-" & aYear.ToString("0000")
    End Sub
    Private Sub DayDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayDnBut.Click
        ' Stepping down from day 1 wraps to the last day of the selected month: 30 for April,
        ' June, September and November, 29 for February and 31 otherwise.
        If aDay > 1 Then
            aDay = aDay - 1
        Else
            If aMonth = 9 Or aMonth = 4 Or aMonth = 6 Or aMonth = 11 Then
                aDay = 30
            Else
                aDay = 31
            End If
            If aMonth = 2 Then aDay = 29
        End If
        dayLabel.Text = aDay.ToString("00")

    End Sub
    Private Sub DayUpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayUpBut.Click
        Dim dm As Integer
        If aMonth = 9 Or aMonth = 4 Or aMonth = 6 Or aMonth = 11 Then
            dm = 30
        Else
            dm = 31
        End If
        If aMonth = 2 Then dm = 29
        ' Past the month's last day, computed the same way as above, the day wraps to 1, so April
        ' 30 steps to 1.
        If aDay < dm Then
            aDay = aDay + 1
        Else
            aDay = 1
        End If
        dayLabel.Text = aDay.ToString("00")
    End Sub

    Private Sub TillUpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TillUpBut.Click
        ' Tills run from 0 to 99 and wrap. Till 0 stands for "All" only when AllDaytake0 is 1;
        ' otherwise it is replaced by 1, so 99 steps up to 1.
        If atill < 99 Then atill = atill + 1 Else atill = 0
        TillBox.Text = atill.ToString
        If atill = 0 Then
            If Val(AllSetup0.AllDaytake0) = 1 Then
                TillBox.Text = "All"
            Else
                atill = 1
                TillBox.Text = atill.ToString
            End If

        End If
    End Sub

    Private Sub TillDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TillDnBut.Click

        ' Stepping down from 1 lands on 0, which becomes 1 again unless grouped tills are on, so
        ' the count stays at 1 rather than wrapping to 99.
        If atill > 0 Then atill = atill - 1 Else atill = 99
        TillBox.Text = atill.ToString
        If atill = 0 Then
            If Val(AllSetup0.AllDaytake0) = 1 Then
                TillBox.Text = "All"
            Else
                atill = 1
                TillBox.Text = atill.ToString
            End If

        End If
    End Sub
    Private Sub TillBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TillBox.Click
        TillBox.SelectAll()
    End Sub
    Private Sub TillBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TillBox.Leave
        ' Typed text is parsed with Val. When takings are grouped, any entry is overridden back to
        ' "All" and till 0.
        atill = Val(TillBox.Text)
        If Val(AllSetup0.AllDaytake0) = 1 Then
            TillBox.Text = "All" : atill = 0
            MsgBox("Tills Have been set for One Grouped Report in Takings Setup", MsgBoxStyle.Information, "Till Change Disabled ")
        End If
    End Sub
    Private Sub AllBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllBut.Click
        ' aDay 0 selects every day of the month, matching the title logic in printstaffSales.
        aDay = 0
        dayLabel.Text = "All"
    End Sub

    Private Sub dayLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dayLabel.Click
        ' Toggles between all days and today's day number from dateday0, then reloads the list.
        If dayLabel.Text = "All" Then
            aDay = Val(dateday0)
            dayLabel.Text = aDay.ToString("00")
        Else
            aDay = 0
            dayLabel.Text = "All"
        End If
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub monthLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles monthLabel.Click
        ' Clicking the label jumps back to the current month and year, then reloads the list.
        aMonth = Val(datemonth0)
        aYear = Val(dateyear0)
        monthLabel.Text = aMonth.ToString("00") & "-" & aYear.ToString("0000")
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Auto-repeat for held arrow buttons. Each tick repeats the step for the button in scrollbut
    ''' and sets the interval to 50 ms. Since releasing resets it to 700, a new hold waits 700 ms
    ''' before repeating quickly. A scrollbut with no case stops the timer.
    ''' </summary>
    Private Sub Timerscroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerscroll.Tick
        Timerscroll.Interval = 50
        Select Case scrollbut
            Case 1
                TillDnBut_Click(Nothing, Nothing)
            Case 2
                TillUpBut_Click(Nothing, Nothing)
            Case 3
                DayUpBut_Click(Nothing, Nothing)
            Case 4
                DayDnBut_Click(Nothing, Nothing)
            Case 5
                monthDnBut_Click(Nothing, Nothing)
            Case 6
                MonthUpBut_Click(Nothing, Nothing)
            Case Else
                Timerscroll.Enabled = False
                Timerscroll.Interval = 700
        End Select
    End Sub

    ''' <summary>
    ''' Releasing any arrow stops the repeat and reloads the list once for the final day, month or
    ''' till. Single steps themselves come from the buttons' Click handlers.
    ''' </summary>
    Private Sub TillDnBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DayDnBut.MouseUp, DayUpBut.MouseUp, TillDnBut.MouseUp, TillUpBut.MouseUp, monthDnBut.MouseUp, MonthUpBut.MouseUp
        scrollbut = 0
        Timerscroll.Enabled = False
        Timerscroll.Interval = 700
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' scrollbut codes map to buttons: 1 till down, 2 till up, 3 day up, 4 day down, 5 month down,
    ''' 6 month up.
    ''' </summary>
    Private Sub TillDnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TillDnBut.MouseDown
        scrollbut = 1
        Timerscroll.Enabled = True
    End Sub
    Private Sub TillUpBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TillUpBut.MouseDown
        scrollbut = 2
        Timerscroll.Enabled = True
    End Sub
    Private Sub DayDnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DayDnBut.MouseDown
        scrollbut = 4
        Timerscroll.Enabled = True
    End Sub
    Private Sub DayUpBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DayUpBut.MouseDown
        scrollbut = 3
        Timerscroll.Enabled = True
    End Sub
    Private Sub monthDnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles monthDnBut.MouseDown
        scrollbut = 5
        Timerscroll.Enabled = True
    End Sub


End Class
End Namespace
