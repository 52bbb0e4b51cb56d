' Code-behind for the ledger form's BAS/GST setup panel, its report buttons, the year-start stock
' value, bank start balances, hover help and panel borders. basGSTBut_Click works out the BAS
' period end month into the shared endmonth and loads basSetup0 from the year's BAS file. Only
' then can okbasbut_Click or basexitbut_Click correctly close the panel, because okbasbut writes
' the boxes back into that same endmonth slot and saves it. Each report button sets the shared
' prestr and viewtype, and sometimes the answer flags stockYes, debcredYes or captPerYes, before
' showing viewform and hiding this form. The stock and start-balance buttons store two-decimal
' text in start0 and save one record of the year's START file.
Namespace WindowsApplication1
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

    Private Sub basGSTBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basGSTBut.Click
        Dim recnum As Integer
        Dim taxfile As String

        ' Stops before anything else changes when the default tax rate evaluates to zero, so the
        ' panel never opens without a rate to work from.
        If Val(AllSetup0.taxdefault0) = 0 Then
            MsgBox("NO TAX RATE HAS BEEN SET IN SETUP!" & Chr(13) & _
            "Please set tax rate in Ledger setup ", MsgBoxStyle.Critical, "Ledger")
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        ' In year/quarter mode, J counts the ticked quarters, H is the quarter number and K is the
        ' end month of that quarter, counted from firstmonth and wrapped past 12. With firstmonth
        ' 7, the first quarter ends in 9, the second in 12, the third in 15-12=3 and the fourth in
        ' 18-12=6. When several boxes are ticked, the last one checked sets H and K.
        If MonYearselect = 1 Then
            J = 0 : K = 0 : H = 0
            If firstQck.CheckState = CheckState.Checked Then
                H = 1
                J = J + 1
                K = 2 + firstmonth
                If K > 12 Then K = K - 12
            End If
            If secondQck.CheckState = CheckState.Checked Then
                H = 2
                J = J + 1
                K = 5 + firstmonth
                If K > 12 Then K = K - 12
            End If
            If thirdQck.CheckState = CheckState.Checked Then
                H = 3
                J = J + 1
                K = 8 + firstmonth
                If K > 12 Then K = K - 12
            End If
            If ForthQck.CheckState = CheckState.Checked Then
                H = 4
                J = J + 1
                K = 11 + firstmonth
                If K > 12 Then K = K - 12
            End If
            ' With no quarter ticked, the whole year is used, ending at 11+firstmonth, so
            ' firstmonth 7 gives month 6.
            If J = 0 Then
                J = 4
                K = 11 + firstmonth
                If K > 12 Then K = K - 12
            End If
            ' Two or three ticked quarters are rejected, so only one quarter (J=1) or the full
            ' year (J=4) reaches the rest of the method.
            If J > 1 And J < 4 Then
                MsgBox("The date selected is not correct, please select BAS period correctly.", MsgBoxStyle.Critical, "BAS FORM")
                Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            ' In month mode, the period is just the selected month.
            K = Val(datemonth0)
        End If
        ' endmonth is the shared slot that okbasbut_Click later writes back to, so it must be set
        ' here before the panel is shown.
        endmonth = K
        taxfile = Trim(TAXyear) & "BAS.led"
        recnum = 0
        LOADFile(taxfile, recnum, 12, basln)
        If MonYearselect = 1 Then
            ' Str puts a leading space before positive numbers, which separates the number from
            ' the word, giving "Quarter 2".
            If J = 1 Then Label39.Text = "BAS Setups for Quarter" & Str(H)
            If J = 4 Then Label39.Text = "BAS Setups for Tax Year " & taxyear
        Else
            Label39.Text = "BAS Setups for Month" & Str(endmonth)
        End If

        T2Box.Text = Trim(basSetup0(endmonth).T2rate0)
        t7Box.Text = Trim(basSetup0(endmonth).T7amount0)
        F1Box.Text = Trim(basSetup0(endmonth).F1amount0)
        G21Box.Text = Trim(basSetup0(endmonth).G21amount0)

        ' When the period has no T2 rate and no T7 amount, the values of the first quarter's end
        ' month are used, firstmonth+2 wrapped, so firstmonth 7 reads month 9. F1 is copied only
        ' if it is also blank, and G21 is never copied.
        If Trim(T2Box.Text) = "" And Trim(t7Box.Text) = "" Then
            I = firstmonth + 2
            If I > 12 Then I = I - 12
            T2Box.Text = basSetup0(I).T2rate0
            t7Box.Text = basSetup0(I).T7amount0
            If Trim(F1Box.Text) = "" Then F1Box.Text = basSetup0(I).F1amount0
        End If


        ' Each flag is stored as the text "1" for ticked, and any other value clears the box,
        ' matching the "1"/"0" that okbasbut_Click writes.
        If basSetup0(endmonth).BasTic0 = "1" Then gstck.Checked = True Else : gstck.Checked = False
        If basSetup0(endmonth).WagesTic0 = "1" Then wageck.Checked = True Else : wageck.Checked = False
        If basSetup0(endmonth).T1orT7Tic0 = "1" Then taxinck.Checked = True Else : taxinck.Checked = False
        If basSetup0(endmonth).FBTTic0 = "1" Then FBTck.Checked = True Else : FBTck.Checked = False
        If AllSetup0.gstaccrual0 = "1" Then accCk.Checked = True Else : accCk.Checked = False
        ' The panel is placed on top and the surrounding frames are disabled, so only the panel
        ' can be used until okbasbut or basexitbut enables them again.
        baspanel.Top = 160
        baspanel.Left = 225
        baspanel.Visible = True
        topPanel.Enabled = False
        aReportPanel.Enabled = False
        datefram.Enabled = False
        YearFram.Enabled = False
        baspanel.BringToFront()
        Cursor = Cursors.Default

    End Sub
    Private Sub okbasbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbasbut.Click
        Dim recnum As Integer
        Dim taxfile As String
        Cursor = Cursors.WaitCursor
        baspanel.Visible = False
        ' Each box goes through Val, then Str, then Trim, so the stored text is always a plain
        ' number. For example, "12.5abc" becomes "12.5", and a blank or non-numeric box becomes
        ' "0".
        basSetup0(endmonth).T2rate0 = Trim(Str(Val(T2Box.Text)))
        basSetup0(endmonth).T7amount0 = Trim(Str(Val(t7Box.Text)))
        basSetup0(endmonth).F1amount0 = Trim(Str(Val(F1Box.Text)))
        basSetup0(endmonth).G21amount0 = Trim(Str(Val(G21Box.Text)))

        If gstck.Checked = True Then
            basSetup0(endmonth).BasTic0 = "1"
        Else
            basSetup0(endmonth).BasTic0 = "0"
        End If
        If wageck.Checked = True Then
            basSetup0(endmonth).WagesTic0 = "1"
        Else
            basSetup0(endmonth).WagesTic0 = "0"
        End If
        If taxinck.Checked = True Then
            basSetup0(endmonth).T1orT7Tic0 = "1"
        Else
            basSetup0(endmonth).T1orT7Tic0 = "0"
        End If

        If FBTck.Checked = True Then
            basSetup0(endmonth).FBTTic0 = "1"
        Else
            basSetup0(endmonth).FBTTic0 = "0"
        End If

        ' Record endmonth of the year's BAS file is saved, which is the same slot basGSTBut_Click
        ' loaded and displayed.
        taxfile = Trim(TAXyear) & "BAS.LED"
        recnum = 0
        saveone(taxfile, recnum, endmonth, 12, basln)

        prestr = prefixBox.Text
        ' prestr and viewtype are set before Show() so they are already in place when viewform is
        ' displayed. The frames are enabled again before this form hides, so they work when the
        ' form returns.
        viewtype = 8 ' basSetup0 view
        viewform.Show()
        topPanel.Enabled = True
        aReportPanel.Enabled = True
        datefram.Enabled = True
        YearFram.Enabled = True
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    ''' <summary>
    ''' Closes the panel without saving; basSetup0 keeps the values it had, because only
    ''' okbasbut_Click copies the boxes back.
    ''' </summary>
    Private Sub basexitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basexitbut.Click
        topPanel.Enabled = True
        aReportPanel.Enabled = True
        datefram.Enabled = True
        YearFram.Enabled = True
        baspanel.Visible = False
        Application.DoEvents()
        Cursor = Cursors.Default
    End Sub

    Private Sub categorybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles categorybut.Click
        Cursor = Cursors.WaitCursor
        viewtype = 1 ' category totals
        viewform.Show()

        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    ''' <summary>
    ''' Ticks all four quarters and forces year listing, because this report is run over the whole
    ''' year. yearlistbut_Click is called directly with Nothing arguments to make that switch.
    ''' </summary>
    Private Sub spreadbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spreadbut.Click
        Cursor = Cursors.WaitCursor
        firstQck.CheckState = CheckState.Checked : secondQck.CheckState = CheckState.Checked : thirdQck.CheckState = CheckState.Checked : ForthQck.CheckState = CheckState.Checked
        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            I = MsgBox("List by Month has now been changed to list by Year.", vbInformation, "MONTH CHANGED TO YEAR")
        End If
        ' A Yes/No box returns 6 or 7, and that result is kept in the shared nopt.
        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", vbQuestion + vbYesNo, " SELECT OPTION ")
        viewtype = 2
        viewform.Show()
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    '************************************************************************************

    Private Sub credlistBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles credlistBut.Click
        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        viewtype = 3 ' creditors list
        viewform.Show()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    '************************************************************************************

    Private Sub Deblistbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deblistbut.Click
        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        viewtype = 4 ' debtors list
        viewform.Show()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub
    Private Sub cashflowbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashflowbut.Click
        Cursor = Cursors.WaitCursor
        ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, which is the YesNoCancel style, so the
        ' user sees Yes, No and Cancel. Cancel leaves with the cursor restored, Yes (6) runs
        ' viewform.alltotalstock first, and No (7) goes on without it.
        stockYes = MsgBox("Do you wish to include Stock totals" & Chr(13) & "NOTE: Stock totals are year to date only!", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")
        If stockYes = vbCancel Then Cursor = Cursors.Default : Exit Sub
        If stockYes = 6 Then viewform.alltotalstock()
        ' debcredYes is only checked for Cancel here; the Yes or No value is left in the shared
        ' field.
        debcredYes = MsgBox("Do you wish to include Debtor and Creditor totals", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")
        If debcredYes = vbCancel Then Cursor = Cursors.Default : Exit Sub
        prestr = prefixBox.Text
        viewtype = 7
        viewform.Show()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    '************************************************************************************

    Private Sub ProfLossbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfLossbut.Click
        Cursor = Cursors.WaitCursor
        stockYes = MsgBox("Do you wish to include Stock totals" & Chr(13) & "NOTE: Stock totals are year to date only!", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")
        If stockYes = vbCancel Then Cursor = Cursors.Default : Exit Sub
        If stockYes = 6 Then viewform.alltotalstock()
        debcredYes = MsgBox("Do you wish to include Debtor and Creditor totals", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")
        If debcredYes = vbCancel Then Cursor = Cursors.Default : Exit Sub
        ' Every question uses the same Yes/No/Cancel style, and Cancel on any one of them stops
        ' before viewform is shown.
        captPerYes = MsgBox("Do you wish to include Capital and Personal on the end of the report? ", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")
        If captPerYes = vbCancel Then Cursor = Cursors.Default : Exit Sub

        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        viewtype = 5 ' profit And loss
        viewform.Show()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    '*********************************************************************************

    Private Sub BalanceBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceBut.Click
        Cursor = Cursors.WaitCursor
        ' Like the spread report, this forces all four quarters and year listing, then calls
        ' getbankrecbal before the stock and debtor questions.
        firstQck.CheckState = CheckState.Checked : secondQck.CheckState = CheckState.Checked : thirdQck.CheckState = CheckState.Checked : ForthQck.CheckState = CheckState.Checked
        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            I = MsgBox("List by Month has now been changed to list by Year.", vbInformation, "MONTH CHANGED TO YEAR")
        End If
        getbankrecbal()

        stockYes = MsgBox("Do you wish to include Stock totals", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")
        If stockYes = vbCancel Then Cursor = Cursors.Default : Exit Sub
        If stockYes = 6 Then viewform.alltotalstock()
        debcredYes = MsgBox("Do you wish to include Debtor and Creditor totals", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")
        If debcredYes = vbCancel Then Cursor = Cursors.Default : Exit Sub
        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        viewtype = 6
        viewform.Show()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    '************************************************************************************  STOCK

    Private Sub savestockbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savestockbut.Click
        Dim recnum As Integer
        Dim taxfile As String
        ' Slot 21 of start0 holds the year-start stock value as two-decimal text, so an entry of
        ' "1500" is stored as "1500.00". That slot index is passed to saveone together with the
        ' year's START file name.
        start0(21) = Trim(Format(Val(stocktotBox.Text), "0.00"))
        taxfile = Trim(TAXyear) & "START.LED"
        recnum = 0
        saveone(taxfile, recnum, 21, 10, 15)
    End Sub

    Private Sub setstockbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setstockbut.Click
        ' sets all stock value to a stock value at start year setup.
        Dim recnum As Integer
        Dim taxfile As String
        Cursor = Cursors.WaitCursor
        ' totstock is zeroed first; the value read after the loop is whatever the LoadFileStock
        ' calls leave in it.
        totstock = 0
        ' An OK/Cancel box returns 2 on Cancel, which leaves without changing anything. J is then
        ' reused as the loop counter.
        J = MsgBox("Danger You are about to change the year start stock value amount to the current stock value ", vbCritical Or MsgBoxStyle.OkCancel)
        If J = vbCancel Then Cursor = Cursors.Default : Exit Sub
        J = 0
        For J = 0 To viewform.FileList.Items.Count - 1
            ' Each entry of viewform.FileList is selected so that its Text gives the file name.
            ' The last four characters are cut off, so "abcd.xyz" becomes "abcd", and ".pbf" is
            ' added before loading.
            viewform.FileList.SelectedIndex = J
            FILENAME = viewform.FileList.Text
            tax = 0
            filenam = Mid(FILENAME, 1, Len(FILENAME) - 4)
            LoadFileStock(filenam & ".pbf", I, 416)
        Next J
        Cursor = Cursors.Default
        stocktotBox.Text = Trim(Format(totstock, "0.00"))
        ' The computed total replaces both the box and slot 21, and is saved the same way as
        ' savestockbut_Click.
        start0(21) = Trim(Format(totstock, "0.00"))
        taxfile = Trim(TAXyear) & "START.LED"
        recnum = 0
        saveone(taxfile, recnum, 21, 10, 15)
    End Sub

    '*********************************************************************************

    Private Sub startbalbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startbalbut.Click
        Dim recnum As Integer
        Dim taxfile As String
        ' A bank whose reconcile lock is "1" cannot have its start balance changed.
        If bank0(banknum).reconlock0 = "1" Then MsgBox(" THE BANK'S RECONCILE LOCK IS ON AND MUST BE TURNED OF TO CHANGE BALANCE ", MsgBoxStyle.Exclamation, "BANK IS LOCKED") : Exit Sub
        ' The current balance is offered as the default answer. A blank reply, which InputBox also
        ' returns on Cancel, exits with nothing changed.
        Rub = InputBox("To change the start balance for Bank, " & Chr(13) & "No." & Str(banknum) & " = " & Trim(bank0(banknum).bankname0) & Chr(13) & "Current start balance = " & Format(Val(start0(banknum)), "currency") & Chr(13) & " Just change the amount below.", "", start0(banknum))
        If Trim(Rub) = "" Then Exit Sub
        ' The reply is stored as two-decimal text, so "1234.5" becomes "1234.50" and non-numeric
        ' text becomes "0.00". It goes into start0 at the bank's own number, then that record is
        ' saved.
        start0(banknum) = Trim(Format(Val(Rub), "0.00"))
        taxfile = Trim(TAXyear) & "START.LED"
        recnum = 0
        saveone(taxfile, recnum, banknum, 10, 15)
    End Sub

    '*********************************************************************************8
    Private Sub addbut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aMainpanel.MouseEnter, aBankpanel.MouseEnter, aReportPanel.MouseEnter, datelabel.MouseEnter, aSetuppanel.MouseEnter, Label10.MouseEnter, banknambox.MouseEnter, accnumbox.MouseEnter, monthUpDown.Enter, taxbox.MouseEnter, Accrualck.MouseEnter, firstQck.MouseEnter, yearLabel.MouseEnter, ForthQck.MouseEnter, thirdQck.MouseEnter, secondQck.MouseEnter, datetodaybut.MouseEnter, prefixBox.MouseEnter, saveprefixbut.MouseEnter, setstockbut.MouseEnter, savestockbut.MouseEnter, stocktotBox.MouseEnter, datefram.MouseEnter, YearFram.MouseEnter, yearendbut.MouseEnter, onedayBut.MouseEnter, mainExitbut.MouseEnter, creditorsbut.MouseEnter, calcubut.MouseEnter, lettbut.MouseEnter, importbut.MouseEnter, pointbut.MouseEnter, ordbut.MouseEnter, pricebut.MouseEnter, invbut.MouseEnter, phonebut.MouseEnter, diraybut.MouseEnter, addbut.MouseEnter, allbut.MouseEnter, MONTHFINDBUT.MouseEnter, expbut.MouseEnter, catbut.MouseEnter, incbut.MouseEnter, savetaxbut.MouseEnter, catchbut.MouseEnter, savestartbut.MouseEnter, chbankbut.MouseEnter, bankallBut.MouseEnter, bankfindbut.MouseEnter, allrecbut.MouseEnter, allunrecbut.MouseEnter, expunrecbut.MouseEnter, exprecbut.MouseEnter, allexpbkbut.MouseEnter, incunrecbut.MouseEnter, increcbut.MouseEnter, allincbkbut.MouseEnter, startbalbut.MouseEnter, lockbut.MouseEnter, depbut.MouseEnter, totalsbut.MouseEnter, spreadbut.MouseEnter, BalanceBut.MouseEnter, credlistBut.MouseEnter, Deblistbut.MouseEnter, cashflowbut.MouseEnter, ProfLossbut.MouseEnter, categorybut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, yearlistbut.MouseEnter, Monthlistbut.MouseEnter, dateyupbut.MouseEnter, dateMdnbut.MouseEnter, dateMupbut.MouseEnter, dateydnbut.MouseEnter, yearlistbut1.MouseEnter, monlistbut1.MouseEnter, upyearbut.MouseEnter, dnyearbut.MouseEnter, helpbox.MouseEnter, basGSTBut.MouseEnter, accCk.MouseEnter, baspanel.MouseEnter, F1Box.MouseEnter, T2Box.MouseEnter, t7Box.MouseEnter, FBTck.MouseEnter, wageck.MouseEnter, gstck.MouseEnter, taxinck.MouseEnter, okbasbut.MouseEnter, LalineBox.MouseEnter, TalineBox.MouseEnter, savealinebut.MouseEnter, basexitbut.MouseEnter, G21Box.MouseEnter, gcodebut.MouseEnter, YYExGraphBut.MouseEnter, YYInGraphBut.MouseEnter, graphInExBut.MouseEnter, GraphTotBut.MouseEnter, YYTotGraphBut.MouseEnter, expirybox.MouseEnter, cardnamebox.MouseEnter, BSBBox.MouseEnter, bankcodeBox.MouseEnter, userNoBox.MouseEnter
        ' One handler serves every listed control and shows that control's Tag in helpbox through
        ' a late-bound call. monthUpDown is hooked to Enter rather than MouseEnter, so it updates
        ' the text when it gets focus.
        helpbox.Text = sender.tag()

    End Sub

    Private Sub mainbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles setupbut.MouseEnter, bankbut.MouseEnter, reportsbut.MouseEnter, mainbut.MouseEnter
        ' The four main buttons also get an orange border on hover, which mainbut_MouseLeave sets
        ' back to white.
        sender.FlatAppearance.BorderColor = Color.Orange()
        helpbox.Text = sender.tag()
    End Sub

    Private Sub mainbut_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupbut.MouseLeave, bankbut.MouseLeave, reportsbut.MouseLeave, mainbut.MouseLeave
        sender.FlatAppearance.BorderColor = Color.White()
    End Sub

    Private Sub datefram_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles datefram.Paint, YearFram.Paint, PictureBox1.Paint, PictureBox2.Paint
        ' Each visible panel passes its own three values to panborder. The checks are independent,
        ' so if more than one panel is visible, panborder is called once for each.
        If aBankpanel.Visible = True Then panborder(sender, e, 134, 203, 50)
        If aMainpanel.Visible = True Then panborder(sender, e, 202, 153, 40)
        If aReportPanel.Visible = True Then panborder(sender, e, 182, 149, 73)

    End Sub
End Class
End Namespace
