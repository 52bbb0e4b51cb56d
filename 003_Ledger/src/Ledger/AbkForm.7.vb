' Handles the main ledger form's report, stock, bank, setup and launcher buttons. Report buttons
' first set the quarter checkboxes and the year/month mode, then store the user's Yes/No answers
' in shared variables such as stockYes, debcredYes, captPerYes and nopt. Each one then sets
' viewtype, shows viewform and hides this form, so viewform reads those variables to choose and
' build the report. Start balances and the stock value are kept in start0 and written to the tax
' year's START.LED file: banks use their own index and stock uses slot 41. Each bank's statement
' date lives in statementDateAray, is mirrored into text boxes on three forms, and is packed into
' AllSetup0.bankdate0 before AllSetup.fil is saved.
Imports System.Drawing.Printing

Namespace Ledger
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks up to three questions and then opens viewform as report 5; Cancel at any prompt
    ''' restores the cursor and leaves before viewform is touched.
    ''' </summary>
    Private Sub ProfLossbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfLossbut.Click
        Me.Cursor = Cursors.WaitCursor
        ' NoStock0 of "1" skips the stock question; 7 is the value of MsgBoxResult.No, so later
        ' code treats it as a No answer.
        If AllSetup0.NoStock0 = "1" Then
            stockYes = 7 'dont chcek stock levels
        Else
            ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the Yes/No/Cancel button set, so the
            ' answer is Yes (6), No (7) or Cancel (2).
            stockYes = MsgBox("Do you wish to include Stock totals" & Chr(13) _
                             & "NOTE: Stock totals are year to date only!", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")
            If stockYes = MsgBoxResult.Cancel Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Stock totals are gathered only on Yes, before viewform is shown.
            If stockYes = MsgBoxResult.Yes Then
                viewform.alltotalstock()
            End If
        End If

        debcredYes = MsgBox("Do you wish to include Debtor and Creditor totals", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")

        If debcredYes = MsgBoxResult.Cancel Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        captPerYes = MsgBox("Do you wish to include Capital and Personal on the end of the report? ", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")

        If captPerYes = MsgBoxResult.Cancel Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' prestr and viewtype must be set before Show, because viewform builds the report from
        ' them.
        prestr = prefixBox.Text
        viewtype = 5
        viewform.Show()
        Me.Cursor = Cursors.Default
        Me.Hide()
        ' Activate runs after this form is hidden so the report window ends up in front with
        ' focus.
        viewform.Activate()
    End Sub

    ''' <summary>
    ''' Opens report 6 for the whole year, with stock and debtor/creditor questions but no
    ''' capital/personal question.
    ''' </summary>
    Private Sub BalanceBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceBut.Click
        Me.Cursor = Cursors.WaitCursor
        ' Ticking all four quarters selects the full year for the report.
        firstQck.CheckState = CheckState.Checked
        secondQck.CheckState = CheckState.Checked
        thirdQck.CheckState = CheckState.Checked
        ForthQck.CheckState = CheckState.Checked

        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            I = MsgBox("List by Month has now been changed to list by Year.", MsgBoxStyle.Information, "MONTH CHANGED TO YEAR")
        End If

        ' The bank reconciliation balance is fetched before any prompt, so it is loaded even if
        ' the user then cancels.
        getbankrecbal()
        If AllSetup0.NoStock0 = "1" Then
            stockYes = 7 'dont chcek stock levels
        Else
            stockYes = MsgBox("Do you wish to include Stock totals", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")

            If stockYes = MsgBoxResult.Cancel Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            If stockYes = MsgBoxResult.Yes Then
                viewform.alltotalstock()
            End If
        End If

        debcredYes = MsgBox("Do you wish to include Debtor and Creditor totals", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, " ")

        If debcredYes = MsgBoxResult.Cancel Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        viewtype = 6
        viewform.Show()
        Me.Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    Private Sub savestockbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savestockbut.Click
        ' Saves whatever is typed in the stock box as the year start stock; Val turns non-numeric
        ' text into 0, so "abc" is stored as "0.00" and "12.5" as "12.50".
        start0(41) = Trim(Format(Val(stocktotBox.Text), "0.00"))
        Dim RUB = Trim(taxyear) & "START.LED"
        saveone(RUB, 0, 41, 10, 15)
    End Sub

    ''' <summary>
    ''' Recalculates the stock total from every file listed in viewform.fileListBox, then shows it
    ''' and saves it as the year start stock in slot 41.
    ''' </summary>
    Private Sub setstockbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setstockbut.Click
        Me.Cursor = Cursors.WaitCursor
        ' totstock is zeroed here and read only after the loop, so its final value comes from the
        ' LoadFileStock calls.
        totstock = 0.0
        ' OkCancel makes Cancel the only way out.
        J = MsgBox("Danger You are about to change the year start stock value amount to the current stock value ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical)
        If J = MsgBoxResult.Cancel Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        J = 0
        ' Selecting each item in turn makes fileListBox.Text return that item's name.
        For J = 0 To viewform.fileListBox.Items.Count - 1

            viewform.fileListBox.SelectedIndex = J
            FILENAME = viewform.fileListBox.Text
            tax = 0
            ' Drops the last four characters (the dot and extension) and loads the same name with
            ' .Pbr, so "A.dat" becomes "A.Pbr". Each item must be at least four characters long.
            filenam = Mid(FILENAME, 1, Len(FILENAME) - 4)
            LoadFileStock(filenam & ".Pbr", I, partln)
        Next
        Me.Cursor = Cursors.Default
        ' The same rounded total goes to both the box and start0(41), so the screen and the saved
        ' file agree.
        stocktotBox.Text = Trim(Format(totstock, "0.00"))
        start0(41) = Trim(Format(totstock, "0.00"))
        Dim RUB = Trim(taxyear) & "START.LED"
        saveone(RUB, 0, 41, 10, 15)
    End Sub

    Private Sub startbalbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startbalbut.Click
        ' While the selected bank's reconcile lock is "1", its start balance cannot be changed
        ' here.
        If bank0(banknum).reconlock0 = "1" Then
            MsgBox(" THE BANK'S RECONCILE LOCK IS ON AND MUST BE TURNED OF TO CHANGE BALANCE ", MsgBoxStyle.Exclamation, "BANK IS LOCKED")
            Exit Sub
        End If

        ' The prompt shows the bank number, name and current balance in currency format, and the
        ' box is pre-filled with the stored value so it can be edited.
        Rub = InputBox("To change the start balance for Bank, " & Chr(13) _
        & "No." & Str(banknum) & " = " & Trim(bank0(banknum).bankname0) & Chr(13) _
        & "Current start balance = " & Format(Val(start0(banknum)), "currency") & Chr(13) _
        & " Just change the amount below.", , start0(banknum))
        ' Blank input (including Cancel, which returns an empty string) leaves the stored balance
        ' untouched.
        If Trim(Rub) = "" Then Exit Sub

        ' Val reads only the leading numeric part, so "250.5" is saved as "250.50".
        start0(banknum) = Trim(Format(Val(Rub), "0.00"))
        Dim startfil = Trim(taxyear) & "START.LED"
        saveone(startfil, 0, banknum, 10, 15)
    End Sub

    Private Sub addbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles aMainpanel.MouseEnter, aBankpanel.MouseEnter, aReportPanel.MouseEnter, datelabel.MouseEnter, aSetuppanel.MouseEnter, banknambox.MouseEnter, accnumbox.MouseEnter, monthUpDown.Enter, taxbox.MouseEnter, Accrualck.MouseEnter, firstQck.MouseEnter, yearLabel.MouseEnter, ForthQck.MouseEnter, thirdQck.MouseEnter, secondQck.MouseEnter, datetodaybut.MouseEnter, prefixBox.MouseEnter, saveprefixbut.MouseEnter, setstockbut.MouseEnter, savestockbut.MouseEnter, stocktotBox.MouseEnter, datefram.MouseEnter, YearFram.MouseEnter, yearendbut.MouseEnter, onedayBut.MouseEnter, mainExitbut.MouseEnter, creditorsbut.MouseEnter, calcubut.MouseEnter, lettbut.MouseEnter, wagesbut.MouseEnter, pointbut.MouseEnter, ordbut.MouseEnter, pricebut.MouseEnter, invbut.MouseEnter, phonebut.MouseEnter, diraybut.MouseEnter, addbut.MouseEnter, allbut.MouseEnter, MONTHFINDBUT.MouseEnter, expbut.MouseEnter, catbut.MouseEnter, incbut.MouseEnter, savetaxbut.MouseEnter, catchbut.MouseEnter, savestartbut.MouseEnter, chbankbut.MouseEnter, bankallBut.MouseEnter, bankfindbut.MouseEnter, allrecbut.MouseEnter, allunrecbut.MouseEnter, expunrecbut.MouseEnter, exprecbut.MouseEnter, allexpbkbut.MouseEnter, incunrecbut.MouseEnter, increcbut.MouseEnter, allincbkbut.MouseEnter, startbalbut.MouseEnter, lockbut.MouseEnter, depbut.MouseEnter, totalsbut.MouseEnter, spreadbut.MouseEnter, BalanceBut.MouseEnter, credlistBut.MouseEnter, Deblistbut.MouseEnter, cashflowbut.MouseEnter, ProfLossbut.MouseEnter, categorybut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, yearlistbut.MouseEnter, Monthlistbut.MouseEnter, dateyupbut.MouseEnter, dateMdnbut.MouseEnter, dateMupbut.MouseEnter, dateydnbut.MouseEnter, yearlistbut1.MouseEnter, monlistbut1.MouseEnter, upyearbut.MouseEnter, dnyearbut.MouseEnter, helpbox.MouseEnter, basGSTBut.MouseEnter, accCk.MouseEnter, baspanel.MouseEnter, F1Box.MouseEnter, T2Box.MouseEnter, t7Box.MouseEnter, FBTck.MouseEnter, wageck.MouseEnter, gstck.MouseEnter, taxinck.MouseEnter, okbasbut.MouseEnter, LalineBox.MouseEnter, TalineBox.MouseEnter, savealinebut.MouseEnter, basexitbut.MouseEnter, G21Box.MouseEnter, gcodebut.MouseEnter, YYExGraphBut.MouseEnter, YYInGraphBut.MouseEnter, graphInExBut.MouseEnter, GraphTotBut.MouseEnter, YYTotGraphBut.MouseEnter, expirybox.MouseEnter, cardnamebox.MouseEnter, BSBBox.MouseEnter, bankcodeBox.MouseEnter, userNoBox.MouseEnter, menuBut.MouseEnter, Button9.MouseEnter, IncLedgerBut.MouseEnter, ExpLedgerBut.MouseEnter, genLedgerBut.MouseEnter, graphcatBut.MouseEnter, wageBut.MouseEnter, importBut.MouseEnter, importBut.Enter, AskMonWageCk.MouseEnter
        ' Each control listed keeps its help text in its Tag, which is shown in helpbox while the
        ' pointer is over it; sender is late bound.
        helpbox.Text = sender.tag
    End Sub

    Private Sub mainbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles setupbut.MouseEnter, bankbut.MouseEnter, reportsbut.MouseEnter, mainbut.MouseEnter
        ' Raises the hovered main button from top 50 to 48, two pixels; the MouseLeave handler
        ' below puts it back at 50.
        sender.top = 48
        helpbox.Text = sender.tag
    End Sub
    Private Sub mainbut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles setupbut.MouseLeave, bankbut.MouseLeave, reportsbut.MouseLeave, mainbut.MouseLeave
        sender.top = 50
    End Sub
    ''' <summary>
    ''' Colours the buttons of whichever date frame is visible (year frame or date frame) with that
    ''' frame's ForeColor, both for the border and for the pressed background.
    ''' </summary>
    Private Sub date_Paint()

        If YearFram.Visible Then

            yearlistbut1.FlatAppearance.BorderColor = YearFram.ForeColor
            monlistbut1.FlatAppearance.BorderColor = YearFram.ForeColor
            dnyearbut.FlatAppearance.BorderColor = YearFram.ForeColor
            upyearbut.FlatAppearance.BorderColor = YearFram.ForeColor

            yearlistbut1.FlatAppearance.MouseDownBackColor = YearFram.ForeColor
            monlistbut1.FlatAppearance.MouseDownBackColor = YearFram.ForeColor
            dnyearbut.FlatAppearance.MouseDownBackColor = YearFram.ForeColor
            upyearbut.FlatAppearance.MouseDownBackColor = YearFram.ForeColor
        Else

            yearlistbut.FlatAppearance.BorderColor = datefram.ForeColor
            Monthlistbut.FlatAppearance.BorderColor = datefram.ForeColor
            dateydnbut.FlatAppearance.BorderColor = datefram.ForeColor
            dateyupbut.FlatAppearance.BorderColor = datefram.ForeColor
            dateMdnbut.FlatAppearance.BorderColor = datefram.ForeColor
            dateMupbut.FlatAppearance.BorderColor = datefram.ForeColor
            datetodaybut.FlatAppearance.BorderColor = datefram.ForeColor

            yearlistbut.FlatAppearance.MouseDownBackColor = datefram.ForeColor
            Monthlistbut.FlatAppearance.MouseDownBackColor = datefram.ForeColor
            dateydnbut.FlatAppearance.MouseDownBackColor = datefram.ForeColor
            dateyupbut.FlatAppearance.MouseDownBackColor = datefram.ForeColor
            dateMdnbut.FlatAppearance.MouseDownBackColor = datefram.ForeColor
            dateMupbut.FlatAppearance.MouseDownBackColor = datefram.ForeColor
            datetodaybut.FlatAppearance.MouseDownBackColor = datefram.ForeColor
        End If

    End Sub

    ''' <summary>
    ''' t7Box and T2Box exclude each other: a non-zero entry in one sets the other to "0", while a
    ''' zero or blank entry leaves the other as it is.
    ''' </summary>
    Private Sub t7Box_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles t7Box.Leave
        If Val(t7Box.Text) = 0 Then Exit Sub
        T2Box.Text = "0"
    End Sub

    Private Sub T2Box_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T2Box.Leave
        If Val(T2Box.Text) = 0 Then Exit Sub
        t7Box.Text = "0"
    End Sub

    ''' <summary>
    ''' Keeps the ticked quarters contiguous by filling gaps, for example ticking the first and
    ''' fourth quarters also ticks the second and third; it never unticks anything.
    ''' </summary>
    Private Sub firstQck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles firstQck.CheckedChanged, ForthQck.CheckedChanged, thirdQck.CheckedChanged, secondQck.CheckedChanged
        ' Setting Checked inside this handler raises it again for the changed box; the extra run
        ' only repeats the same checks, and setting a box already ticked raises nothing, so it
        ' stops.
        If firstQck.Checked = True And ForthQck.Checked = True Then
            secondQck.Checked = True
            thirdQck.Checked = True
        End If
        If firstQck.Checked = True And thirdQck.Checked = True Then
            secondQck.Checked = True
        End If
        If secondQck.Checked = True And ForthQck.Checked = True Then
            thirdQck.Checked = True
        End If
    End Sub

    Private Sub prSetupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' A new PrintDocument is passed to PrinterSetup with A4 paper.
        Dim pdoc = New PrintDocument
        PrinterSetup(pdoc, True, False, PaperKind.A4, 0)
    End Sub

    ''' <summary>
    ''' Opens graph 13 for the full year after asking whether tax and personal amounts are left out
    ''' of the totals.
    ''' </summary>
    Private Sub graphInExBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphInExBut.Click

        Me.Cursor = Cursors.WaitCursor
        firstQck.CheckState = CheckState.Checked
        secondQck.CheckState = CheckState.Checked
        thirdQck.CheckState = CheckState.Checked
        ForthQck.CheckState = CheckState.Checked

        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            MsgBox("List by Month has now been changed to list by Year.", MsgBoxStyle.Information, "MONTH CHANGED TO YEAR")
        End If

        ' With YesNo buttons nopt holds Yes (6) or No (7); viewform reads it when it builds the
        ' graph.
        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, " SELECT OPTION ")
        showincexp = 0
        viewtype = 13
        viewform.Show()
        ' DoEvents lets viewform process its pending messages before this form is hidden.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    ''' <summary>
    ''' The three year-on-year graph buttons differ only in viewtype (15, 16 or 17), which
    ''' YYloadgraph keeps and viewform reads.
    ''' </summary>
    Private Sub YYInGraphBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYInGraphBut.Click

        viewtype = 15
        YYloadgraph(sender, e)
    End Sub

    Private Sub YYExGraphBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYExGraphBut.Click

        viewtype = 16
        YYloadgraph(sender, e)
    End Sub

    Private Sub YYTotGraphBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYTotGraphBut.Click

        viewtype = 17
        YYloadgraph(sender, e)
    End Sub

    ''' <summary>
    ''' Fills the yy* category arrays with totals gathered between the dnyearbut_Click and
    ''' upyearbut_Click calls, then shows viewform with the viewtype set by the caller.
    ''' </summary>
    Sub YYloadgraph(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Cursor = Cursors.WaitCursor
        firstQck.CheckState = CheckState.Checked
        secondQck.CheckState = CheckState.Checked
        thirdQck.CheckState = CheckState.Checked
        ForthQck.CheckState = CheckState.Checked

        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            MsgBox("List by Month has now been changed to list by Year.", MsgBoxStyle.Information, "MONTH CHANGED TO YEAR")
        End If

        ' The form is disabled so the user cannot click anything while the year selection is moved
        ' and the records are reloaded.
        Me.Enabled = False
        dnyearbut_Click(sender, e)
        yearfram_Leave(sender, e)

        ' ReDim without Preserve clears every array, giving index ranges 0 to 153 by 0 to 13, so
        ' totals from earlier runs cannot leak in.
        ReDim cattot(153, 13), catper(153, 13), catTax(153, 13)
        ReDim catXtot(153, 13), catXtax(153, 13)
        ReDim yycattot(153, 13), yycatper(153, 13), yycatTax(153, 13)
        ReDim yycatXtot(153, 13), yycatXtax(153, 13)
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        ' setdates runs before the loop, which passes StartDateNum and EndDateNum to
        ' loadMonthYearRec.
        setdates()

        ' Only records whose category value is from 1 to 150 are added; others, including blank
        ' categories that Val reads as 0, are skipped.
        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then loadMonthYearRec(I, StartDateNum, EndDateNum)
        Next

        ' Array assignment makes each yy* name refer to the same array object as its cat* partner,
        ' so writing into a cat* array in place would also change the yy* figures.
        yycattot = cattot
        yycatper = catper
        yycatTax = catTax
        yycatXtot = catXtot
        yycatXtax = catXtax

        ' The year selection is moved again and applied with yearfram_Leave before the form is
        ' enabled and the graph opens.
        upyearbut_Click(sender, e)
        yearfram_Leave(sender, e)
        Me.Enabled = True
        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, " SELECT OPTION ")
        viewform.Show()
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()

    End Sub

    ''' <summary>
    ''' Opens graph 14 for the full year after the same tax and personal question used by the other
    ''' graph buttons.
    ''' </summary>
    Private Sub GraphTotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GraphTotBut.Click

        Me.Cursor = Cursors.WaitCursor
        firstQck.CheckState = CheckState.Checked
        secondQck.CheckState = CheckState.Checked
        thirdQck.CheckState = CheckState.Checked
        ForthQck.CheckState = CheckState.Checked

        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            MsgBox("List by Month has now been changed to list by Year.", MsgBoxStyle.Information, "MONTH CHANGED TO YEAR")
        End If

        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, " SELECT OPTION ")
        viewtype = 14
        viewform.Show()
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click

        loadhelp("ledmenu.htm")
    End Sub

    Private Sub saveprefixbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveprefixbut.Click

        ' The computer's setup record is loaded first, so the saveone call writes the other fields
        ' back as they were read and changes only the prefix.
        Dim RUB = "invSetup" & computer & ".fil"
        loadone(RUB, 0, 1, 7, compsetupln)
        CompSetup0.ivprelist0 = Trim(prefixBox.Text)
        RUB = "invSetup" & computer & ".fil"
        saveone(RUB, 0, 1, 7, compsetupln)

    End Sub

    ''' <summary>
    ''' Turns stock tracking on or off, enables the stock buttons to match, and saves the choice as
    ''' NoStock0 in AllSetup.fil, which the report buttons check before asking about stock.
    ''' </summary>
    Private Sub noStockCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noStockCk.Click

        If noStockCk.Checked Then
            setstockbut.Enabled = False
            savestockbut.Enabled = False
        Else
            savestockbut.Enabled = True
            ' Setting the start stock from current stock is allowed only when the selected tax
            ' year equals today's tax year.
            If Val(taxyear) = Val(todaytaxyear0) Then
                setstockbut.Enabled = True
            Else
                setstockbut.Enabled = False
            End If
        End If
        Dim rub = Trim(Str(Val(taxyear))) & "START.LED"

        loadone(rub, 0, 41, 10, 15)
        ' With no stock, slot 41 is zeroed in memory only, so the box shows 0 while the START.LED
        ' file keeps its stored value.
        If noStockCk.Checked Then start0(41) = "0"
        stocktotBox.Text = start0(41)
        rub = "AllSetup.fil"
        loadone(rub, 0, 1, 6, SUln)
        ' AllSetup.fil is reloaded first so only NoStock0 changes when the record is saved again.
        If noStockCk.Checked Then
            AllSetup0.NoStock0 = "1"
        Else
            AllSetup0.NoStock0 = "0"
        End If

        rub = "AllSetup.fil"
        saveone(rub, 0, 1, 6, SUln)

        ' Moves focus to the next control in tab order, wrapping past the last one.
        SelectNextControl(sender, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Starts the calculator; any error while starting jumps to pl1 and shows a message instead of
    ''' raising.
    ''' </summary>
    Private Sub calcubut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles calcubut.Click
        Rub = "calc.exe"
        On Error GoTo pl1
        Dim Firstproc As New Process

        With Firstproc
            .StartInfo.FileName = Rub
            .StartInfo.WindowStyle = ProcessWindowStyle.Normal
            .Start()
        End With
        ' Dispose releases the Process object here; the started program keeps running.
        Firstproc.Dispose()
        Exit Sub
pl1:
        ' Resume Next stops an error inside the error handler from raising again.
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub

    ''' <summary>
    ''' Each launcher button passes one program file name to loadprogram.
    ''' </summary>
    Private Sub creditorsbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles creditorsbut.Click
        loadprogram("creditors.exe")
    End Sub

    Private Sub lettbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lettbut.Click
        loadprogram("MemoMail.exe")
    End Sub

    Private Sub invbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles invbut.Click
        loadprogram("Invoice.exe")
    End Sub

    Private Sub pricebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pricebut.Click
        loadprogram("Stock.exe")
    End Sub
    Private Sub diraybut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles diraybut.Click
        loadprogram("diary.exe")
    End Sub

    Private Sub phonebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles phonebut.Click
        loadprogram("phone.exe")
    End Sub

    Private Sub pointbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pointbut.Click
        loadprogram("point.exe")
    End Sub

    Private Sub ordbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ordbut.Click
        loadprogram("Order.exe")
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        loadYearFile()
    End Sub

    Private Sub BSBBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSBBox.Leave
        ' Reformats the entry as three digits, a dash and three digits, using the first three and
        ' last three characters; "123-45" becomes "123-045", because Right gives "-45" and
        ' Math.Abs turns it into 45, while "123-456" stays the same.
        BSBBox.Text = Format(Val(Mid(Trim(BSBBox.Text), 1, 3)), "000") & "-" _
                    & Format(Math.Abs(Val(Microsoft.VisualBasic.Right(Trim(BSBBox.Text), 3))), "000")
    End Sub

    ''' <summary>
    ''' Enter or Down moves focus forward, Up moves it back, and both are suppressed; the arrow,
    ''' Backspace and Delete keys pass, and any other key is blocked unless it is a digit.
    ''' </summary>
    Private Sub accnumbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles accnumbox.KeyDown, BSBBox.KeyDown, userNoBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Left Then Exit Sub
        If e.KeyData = Keys.Right Then Exit Sub
        If e.KeyData = Keys.Back Then Exit Sub
        If e.KeyData = Keys.Delete Then Exit Sub
        ' Key values 48 to 57 are the top-row digit keys and 96 to 105 the numeric keypad digits.
        If e.KeyValue < 48 Or e.KeyValue > 57 Then
            If e.KeyValue < 96 Or e.KeyValue > 105 Then

                e.SuppressKeyPress = True
            End If
        End If

    End Sub
    Private Sub wagesbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wagesbut.Click

        loadprogram("Wages.exe")
    End Sub
    Private Sub Buttaxyear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        Me.Cursor = Cursors.WaitCursor
        loaddate()
        datelabelset()
        ' Builds the file name from the current month, separator and year parts, and Label17 then
        ' shows the value of H after loading.
        Dim RUB = datemonth0 & datedash0 & dateyear0 & ".LG3"
        loadone(RUB, H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & H.ToString
        Me.Cursor = Cursors.Arrow
    End Sub

    ' Mono's picker raises ValueChanged, not CloseUp, when a day is picked.
    Private Sub reconDatebox_CloseUp(sender As Object, e As EventArgs) Handles reconDatebox.CloseUp, reconDatebox.ValueChanged
        ' Right of "0" plus the text keeps 10 characters, so a 9-character date gains a leading
        ' zero while a 10-character one is left unchanged.
        statementDateAray(banknum) = Microsoft.VisualBasic.Right("0" & reconDatebox.Text, 10)
        StatementDateBox.Text = statementDateAray(banknum).Trim
        listForm.StatementDateBox2.Text = statementDateAray(banknum).Trim
        bankinform.StatementDateBox3.Text = statementDateAray(banknum).Trim
        ' 41 is above the bank range of 1 to 40, so the next bank list button Enter always checks
        ' the selected bank's date again.
        tagbanknum = 41
        AllSetup0.bankdate0 = ""
        ' Packs the 40 bank dates into 10-character fields padded with spaces and cut to length,
        ' so bank 3's date is at characters 21 to 30 of the 400-character bankdate0.
        For I = 1 To 40
            AllSetup0.bankdate0 += Mid(statementDateAray(I) + Space(10), 1, 10)
        Next
        Dim RUB = "AllSetup.fil"
        saveone(RUB, 0, 1, 6, SUln)

    End Sub
    Private Sub banklist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles banklist.Leave

        ' The list index starts at 0 and bank numbers start at 1, so the first list item is bank
        ' 1.
        banknum = banklistindex + 1
        StatementDateBox.Text = statementDateAray(banknum).Trim
        listForm.StatementDateBox2.Text = statementDateAray(banknum).Trim
        bankinform.StatementDateBox3.Text = statementDateAray(banknum).Trim
    End Sub

    Private Sub allunrecbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankallBut.Enter, bankfindbut.Enter, allrecbut.Enter, allunrecbut.Enter, expunrecbut.Enter, exprecbut.Enter, allexpbkbut.Enter, incunrecbut.Enter, increcbut.Enter, allincbkbut.Enter
        ' The missing-date warning appears only when the selected bank differs from tagbanknum, so
        ' it shows once each time the bank changes.
        If banknum <> tagbanknum Then
            If statementDateAray(banknum) = "" Then MsgBox("No Reconciled Statement Date has been entered", MsgBoxStyle.Exclamation, "Please check")
            tagbanknum = banknum
        End If

        If statementDateAray(banknum) <> "" Then
            ' Setting the date picker's Text can throw on text it cannot parse; the Catch still
            ' fills the two statement text boxes.
            Try
                listForm.listDatePicker.Text = statementDateAray(banknum)
                listForm.StatementDateBox2.Text = statementDateAray(banknum)
                bankinform.StatementDateBox3.Text = statementDateAray(banknum).Trim
            Catch ex As Exception
                listForm.StatementDateBox2.Text = statementDateAray(banknum)
                bankinform.StatementDateBox3.Text = statementDateAray(banknum).Trim
            End Try

        Else
            listForm.StatementDateBox2.Text = ""
            bankinform.StatementDateBox3.Text = ""
        End If

    End Sub

    Private Sub menuBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBut.Click
        loadprogram("menu.exe")
    End Sub

    Private Sub banklist_Click(sender As Object, e As EventArgs) Handles banklist.Click
        bkck = 1
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        loadprogram("AeroAdmin_aoe.exe")
    End Sub
End Class
End Namespace
