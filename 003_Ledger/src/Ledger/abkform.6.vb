' Handles the main ledger form's buttons: switching between month and year listing, opening list
' and report screens, editing BAS setups, and exiting. Most handlers set shared selectors such as
' listtype, viewtype, newrec or findshow, then show listForm or viewform and hide this form, so
' each selector must be set before Show is called. MonYearselect (0 for month, 1 for year) is
' shared state that several reports force to year mode first. The BAS path has a fixed order:
' basGSTBut_Click loads the record for endmonth and opens baspanel with the other panels disabled;
' okbasbut_Click then saves it and opens the view, while basexitbut_Click closes it without
' saving.
Namespace Ledger
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reuses the year-step handler, then redraws the date label so it shows the new year.
    ''' </summary>
    Private Sub upyearbut_Click(sender As Object, e As EventArgs) Handles upyearbut.Click
        dateyupbut_Click(sender, e)
        datelabelset()
    End Sub

    ''' <summary>
    ''' The year and month buttons come in pairs; each pair clears beforestart and beforeend, sets
    ''' MonYearselect, ticks its twin control and swaps which date frame is visible, so both
    ''' controls stay in step.
    ''' </summary>
    Private Sub yearlistbut_Click(sender As Object, e As EventArgs) Handles yearlistbut.Click
        beforestart = 0
        beforeend = 0
        MonYearselect = 1
        yearlistbut1.Checked = True
        YearFram.Visible = True
        datefram.Visible = False
        date_Paint()
        YearFram.BringToFront()
    End Sub

    Private Sub Monthlistbut_Click(sender As Object, e As EventArgs) Handles Monthlistbut.Click
        beforestart = 0
        beforeend = 0
        MonYearselect = 0
        monlistbut1.Checked = True
        datefram.Visible = True
        date_Paint()
        datefram.BringToFront()
        YearFram.Visible = False
        ' The month file name is built from datemonth0, datedash0 and dateyear0 with an ".LG3"
        ' extension; H is passed to rwmod.loadone and its value is then shown in Label17.
        rwmod.loadone(datemonth0 & datedash0 & dateyear0 & ".LG3", H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & H.ToString
    End Sub

    Private Sub monlistbut1_Click(sender As Object, e As EventArgs) Handles monlistbut1.Click
        beforestart = 0
        beforeend = 0
        MonYearselect = 0
        Monthlistbut.Checked = True
        datefram.Visible = True
        date_Paint()
        datefram.BringToFront()
        YearFram.Visible = False
    End Sub

    Private Sub yearlistbut1_Click(sender As Object, e As EventArgs) Handles yearlistbut1.Click
        beforestart = 0
        beforeend = 0
        MonYearselect = 1
        yearlistbut.Checked = True
        datefram.Visible = False
        YearFram.Visible = True
        date_Paint()
        YearFram.BringToFront()
    End Sub

    ''' <summary>
    ''' Bank statement dates are written back only when tagbanknum is positive; otherwise the
    ''' program exits without saving anything.
    ''' </summary>
    Private Sub mainExitbut_Click(sender As Object, e As EventArgs) Handles mainExitbut.Click
        If tagbanknum > 0 Then
            AllSetup0.bankdate0 = ""
            For I = 1 To 40
                AllSetup0.bankdate0 = AllSetup0.bankdate0 & Mid(statementDateAray(I) & Space(10), 1, 10)
            Next
            rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If
        Cursor = Cursors.AppStarting
        Application.Exit()
        End
    End Sub

    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        ' Passing 0 as the sender is harmless because mainExitbut_Click does not read its sender.
        mainExitbut_Click(0, e)
    End Sub

    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        ' Sets a fixed window size rather than using FormWindowState.Maximized.
        Height = 666.0
        Width = 732.0
    End Sub


    ''' <summary>
    ''' The plain list buttons differ only in the listtype value they set before listForm is shown.
    ''' </summary>
    Private Sub allbut_Click(sender As Object, e As EventArgs) Handles allbut.Click
        listtype = 1
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub expbut_Click(sender As Object, e As EventArgs) Handles expbut.Click
        listtype = 2
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub incbut_Click(sender As Object, e As EventArgs) Handles incbut.Click
        listtype = 3
        listForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' catform opens modally, so the code waits here until it closes. A catnum of 0 afterwards
    ''' skips the list and leaves this form showing.
    ''' </summary>
    Private Sub MONTHFINDBUT_Click(sender As Object, e As EventArgs) Handles MONTHFINDBUT.Click
        listtype = 4
        findshow = 1
        newrec = 2
        catform.ShowDialog()
        Activate()
        BringToFront()
        If catnum = 0 Then Exit Sub
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub catbut_Click(sender As Object, e As EventArgs) Handles catbut.Click
        listtype = 5
        newrec = 2
        catform.ShowDialog()
        Activate()
        BringToFront()
        If catnum = 0 Then Exit Sub
        listForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' In year mode the handler switches to month mode and shows a notice, but does not open the
    ''' list; the user has to click again.
    ''' </summary>
    Private Sub onedayBut_Click(sender As Object, e As EventArgs) Handles onedayBut.Click
        If MonYearselect = 1 Then
            monlistbut1_Click(Nothing, Nothing)
            MsgBox("List by Year was changed to List by Month to View one days income", MsgBoxStyle.Exclamation, "SETTING HAVE BEEN AUTO CHANGED")
        Else
            listtype = 6
            ' The prompt starts from the last day searched, or from dateday0 the first time.
            If finddata = "" Then finddata = dateday0

            finddata = InputBox(" TYPE IN THE DAY NUMBER YOU WISH TO FIND." & vbCr &
                                    " The day number is a number between 1 and 31 for that day of the month. ", " FIND DAY'S INCOME ",
                                    finddata)
            ' Cancelling the InputBox returns an empty string, which Val turns into 0, so cancel
            ' and any value outside 1 to 31 both end here without listing.
            If Val(finddata) < 1 Or Val(finddata) > 31 Then Exit Sub
            listForm.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub yearendbut_Click(sender As Object, e As EventArgs) Handles yearendbut.Click
        ' Errors from loading the help page or starting the process are ignored, so a missing help
        ' file does not stop the program.
        On Error Resume Next
        loadhelp("yearend.htm")
        Process.Start(Rub)
    End Sub

    Private Sub bankallBut_Click(sender As Object, e As EventArgs) Handles bankallBut.Click
        banklist.Focus()
        listtype = -16
        newrec = 2
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub bankfindbut_Click(sender As Object, e As EventArgs) Handles bankfindbut.Click
        banklist.Focus()
        listtype = 15
        findshow = 1
        newrec = 2
        catform.ShowDialog()
        Activate()
        BringToFront()
        If catnum = 0 Then Exit Sub
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub allincbkbut_Click(sender As Object, e As EventArgs) Handles allincbkbut.Click
        banklist.Focus()
        listtype = 8
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub allunrecbut_Click(sender As Object, e As EventArgs) Handles allunrecbut.Click
        banklist.Focus()
        listtype = -9
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub allrecbut_Click(sender As Object, e As EventArgs) Handles allrecbut.Click
        banklist.Focus()
        listtype = -10
        listForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Clears all four quarter boxes and forces year mode before listing statements, telling the
    ''' user when the mode changed.
    ''' </summary>
    Private Sub allRecDateBut_Click(sender As Object, e As EventArgs) Handles allRecDateBut.Click

        firstQck.Checked = False
        secondQck.Checked = False
        thirdQck.Checked = False
        ForthQck.Checked = False
        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            MsgBox("List by Month was changed to List by Full Year to View Statements", MsgBoxStyle.Exclamation,
                   "SETTING HAVE BEEN AUTO CHANGED")
        End If
        banklist.Focus()
        listtype = -11
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub exprecbut_Click(sender As Object, e As EventArgs) Handles exprecbut.Click
        banklist.Focus()
        listtype = 11
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub ListStatementBut_Click(sender As Object, e As EventArgs) Handles ListStatementBut.Click
        firstQck.Checked = False
        secondQck.Checked = False
        thirdQck.Checked = False
        ForthQck.Checked = False
        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            MsgBox("List by Month was changed to List by Full Year to View Statement", MsgBoxStyle.Exclamation,
                   "SETTING HAVE BEEN AUTO CHANGED")
        End If
        banklist.Focus()
        listtype = -12
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub increcbut_Click(sender As Object, e As EventArgs) Handles increcbut.Click
        banklist.Focus()
        listtype = 12
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub expunrecbut_Click(sender As Object, e As EventArgs) Handles expunrecbut.Click
        banklist.Focus()
        listtype = 13
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub incunrecbut_Click(sender As Object, e As EventArgs) Handles incunrecbut.Click
        banklist.Focus()
        listtype = 14
        listForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Shows the bank list's Tag text in the help box while the pointer is over the list.
    ''' </summary>
    Private Sub banklist_MouseEnter(sender As Object, e As EventArgs) Handles banklist.MouseEnter
        banklist.Focus()
        helpbox.Text = banklist.Tag
    End Sub

    Private Sub banklist_VisibleChanged(sender As Object, e As EventArgs) Handles banklist.VisibleChanged
        If banklist.Visible = True Then banklist.Focus()
    End Sub

    ''' <summary>
    ''' Shared by every date-step button's Leave event. The year file is reloaded only when taxyear
    ''' differs from loadedyear, so moving focus around the same year does not reload it each time.
    ''' </summary>
    Private Sub yearfram_Leave(sender As Object, e As EventArgs) _
        Handles dateyupbut.Leave, dateMdnbut.Leave, dateMupbut.Leave, dateydnbut.Leave, upyearbut.Leave,
                dnyearbut.Leave, Button12.Leave
        If Val(taxyear) = loadedyear Then Exit Sub
        loadedyear = Val(taxyear)
        loadYearFile()
    End Sub

    ''' <summary>
    ''' Deposits are listed for the whole year, with all four quarters ticked, whatever mode was
    ''' selected before.
    ''' </summary>
    Private Sub depbut_Click(sender As Object, e As EventArgs) Handles depbut.Click
        yearlistbut_Click(0, e)
        firstQck.Checked = True
        secondQck.Checked = True
        thirdQck.Checked = True
        ForthQck.Checked = True
        banklist.Focus()
        listtype = 17
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub totalsbut_Click(sender As Object, e As EventArgs) Handles totalsbut.Click
        Cursor = Cursors.WaitCursor
        viewtype = 11
        viewform.Show()
        ' DoEvents processes pending messages so viewform can draw before this form hides.
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    Private Sub gcodebut_Click(sender As Object, e As EventArgs) Handles gcodebut.Click
        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        If MonYearselect = 1 Then
            ' J counts ticked quarters, H keeps the number of the last one ticked, and K keeps
            ' that quarter's end month.
            J = 0 : K = 0 : H = 0
            If firstQck.CheckState = CheckState.Checked Then
                H = 1
                J = J + 1
                ' A quarter ends 2, 5, 8 or 11 months after firstmonth, wrapped into 1 to 12. With
                ' firstmonth 7, the ends are 9, 12, 3 (15-12) and 6 (18-12).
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
            ' Ticking none, one or all four quarters is accepted; two or three is rejected.
            If J > 1 And J < 4 Then
                MsgBox("The date selected is not correct, please select BAS period correctly.", MsgBoxStyle.Critical, "BAS FORM")
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' The BAS code is trimmed and upper-cased, and a blank answer cancels the report.
        C = Trim(UCase(InputBox("Input BAS Code to report on EG.[ G11 ]")))
        If Trim(C) = "" Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        viewtype = 9
        viewform.Show()
        ' Re-enables the panels in case an earlier BAS panel left them disabled.
        topPanel.Enabled = True
        aReportPanel.Enabled = True
        datefram.Enabled = True
        YearFram.Enabled = True
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    Private Sub basGSTBut_Click(sender As Object, e As EventArgs) Handles basGSTBut.Click
        ' Stops when the default tax rate in setup reads as 0, including when it is blank.
        If Val(AllSetup0.taxdefault0) = 0 Then
            MsgBox("NO TAX RATE HAS BEEN SET IN SETUP!" & vbCr & "Please set tax rate in Ledger setup ", MsgBoxStyle.Critical, "Ledger")
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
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
            ' Unlike the code report, ticking no quarters here means the full year, ending in the
            ' last quarter's month; with firstmonth 7 that is 6.
            If J = 0 Then
                J = 4
                K = 11 + firstmonth
                If K > 12 Then K = K - 12
            End If
            If J > 1 And J < 4 Then
                MsgBox("The date selected is not correct, please select BAS period correctly.", MsgBoxStyle.Critical, "BAS FORM")
                Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            ' In month mode the BAS record is the one for the selected month.
            K = Val(datemonth0)
        End If
        ' endmonth picks the basSetup0 record; okbasbut_Click later saves back to the same index,
        ' so it must not change while the panel is open.
        endmonth = K
        ' Loads all 12 monthly BAS records for the tax year before one of them is read into the
        ' panel.
        rwmod.LOADFile(Trim(taxyear) & "BAS.LED", 0, 12, basln)
        If MonYearselect = 1 Then
            If J = 1 Then Label39.Text = "BAS Setups for Quarter" & Str(H)
            If J = 4 Then Label39.Text = "BAS Setups for Tax Year " & taxyear
        Else
            Label39.Text = "BAS Setups for Month" & Str(endmonth)
        End If
        ' Fills the panel from the end-month record; checkbox values stored as "1" mean ticked and
        ' any other value means unticked.
        T2Box.Text = Trim(basSetup0(endmonth).T2rate0)
        t7Box.Text = Trim(basSetup0(endmonth).T7amount0)
        F1Box.Text = Trim(basSetup0(endmonth).F1amount0)
        G21Box.Text = Trim(basSetup0(endmonth).G21amount0)
        ' When the end-month record has neither a T2 rate nor a T7 amount, the values come from
        ' the first quarter's end month instead; with firstmonth 7 that is month 9. F1 is copied
        ' only if it is also blank.
        If Trim(T2Box.Text) = "" And Trim(t7Box.Text) = "" Then
            I = firstmonth + 2
            If I > 12 Then I = I - 12
            T2Box.Text = basSetup0(I).T2rate0
            t7Box.Text = basSetup0(I).T7amount0
            If Trim(F1Box.Text) = "" Then F1Box.Text = basSetup0(I).F1amount0
        End If
        If basSetup0(endmonth).BasTic0 = "1" Then gstck.Checked = True Else gstck.Checked = False
        If basSetup0(endmonth).WagesTic0 = "1" Then wageck.Checked = True Else wageck.Checked = False
        If basSetup0(endmonth).T1orT7Tic0 = "1" Then taxinck.Checked = True Else taxinck.Checked = False
        If basSetup0(endmonth).FBTTic0 = "1" Then FBTck.Checked = True Else FBTck.Checked = False
        If basSetup0(endmonth).AskMonWage0 = "1" Then AskMonWageCk.Checked = True Else AskMonWageCk.Checked = False
        ' The accrual box reflects AllSetup0, not the monthly BAS record, and okbasbut_Click does
        ' not write it back.
        If AllSetup0.gstaccrual0 = "1" Then accCk.Checked = True Else accCk.Checked = False
        baspanel.Top = 160
        baspanel.Left = 225
        baspanel.Visible = True
        ' Disables the rest of the form while the BAS panel is open; okbasbut_Click and
        ' basexitbut_Click both re-enable it.
        topPanel.Enabled = False
        aReportPanel.Enabled = False
        datefram.Enabled = False
        YearFram.Enabled = False
        baspanel.BringToFront()
        Cursor = Cursors.Default
    End Sub

    Private Sub okbasbut_Click(sender As Object, e As EventArgs) Handles okbasbut.Click
        Cursor = Cursors.WaitCursor
        baspanel.Visible = False
        ' Amounts are normalised through Val and Str, so non-numeric text is stored as "0" and
        ' Str's leading space is trimmed off.
        basSetup0(endmonth).T2rate0 = Trim(Str(Val(T2Box.Text)))
        basSetup0(endmonth).T7amount0 = Trim(Str(Val(t7Box.Text)))
        basSetup0(endmonth).F1amount0 = Trim(Str(Val(F1Box.Text)))
        basSetup0(endmonth).G21amount0 = Trim(Str(Val(G21Box.Text)))
        If gstck.Checked = True Then basSetup0(endmonth).BasTic0 = "1" Else basSetup0(endmonth).BasTic0 = "0"
        If wageck.Checked = True Then basSetup0(endmonth).WagesTic0 = "1" Else basSetup0(endmonth).WagesTic0 = "0"
        If taxinck.Checked = True Then basSetup0(endmonth).T1orT7Tic0 = "1" Else basSetup0(endmonth).T1orT7Tic0 = "0"
        If FBTck.Checked = True Then basSetup0(endmonth).FBTTic0 = "1" Else basSetup0(endmonth).FBTTic0 = "0"
        If AskMonWageCk.Checked = True Then basSetup0(endmonth).AskMonWage0 = "1" Else basSetup0(endmonth).AskMonWage0 = "0"
        ' Saves only the single record at endmonth into the year's BAS file.
        rwmod.saveone(Trim(taxyear) & "BAS.LED", 0, endmonth, 12, basln)
        prestr = prefixBox.Text
        viewtype = 8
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
    ''' Closes the BAS panel without saving; edits stay out of the file but remain in the panel's
    ''' text boxes.
    ''' </summary>
    Private Sub basexitbut_Click(sender As Object, e As EventArgs) Handles basexitbut.Click
        topPanel.Enabled = True
        aReportPanel.Enabled = True
        datefram.Enabled = True
        YearFram.Enabled = True
        baspanel.Visible = False
        Application.DoEvents()
        Cursor = Cursors.Default
    End Sub

    Private Sub categorybut_Click(sender As Object, e As EventArgs) Handles categorybut.Click
        Cursor = Cursors.WaitCursor
        viewtype = 1
        viewform.Show()
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    ''' <summary>
    ''' The spreadsheet view always covers the full year with all quarters ticked, switching out of
    ''' month mode when needed.
    ''' </summary>
    Private Sub spreadbut_Click(sender As Object, e As EventArgs) Handles spreadbut.Click
        Cursor = Cursors.WaitCursor
        firstQck.CheckState = CheckState.Checked
        secondQck.CheckState = CheckState.Checked
        thirdQck.CheckState = CheckState.Checked
        ForthQck.CheckState = CheckState.Checked
        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            I = MsgBox("List by Month has now been changed to list by Year.", MsgBoxStyle.Information,
                       "MONTH CHANGED TO YEAR")
        End If

        ' nopt keeps the Yes or No answer for the view that opens next.
        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo,
                      " SELECT OPTION ")
        viewtype = 2
        viewform.Show()
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    Private Sub credlistBut_Click(sender As Object, e As EventArgs) Handles credlistBut.Click
        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        viewtype = 3
        viewform.Show()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    Private Sub Deblistbut_Click(sender As Object, e As EventArgs) Handles Deblistbut.Click
        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        viewtype = 4
        viewform.Show()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub


    Private Sub cashflowbut_Click(sender As Object, e As EventArgs) Handles cashflowbut.Click
        Cursor = Cursors.WaitCursor
        If AllSetup0.NoStock0 = "1" Then
            ' 7 is the value of MsgBoxResult.No, so setups without stock act as if the user had
            ' answered No.
            stockYes = 7
        Else
            ' AbortRetryIgnore Or OkCancel combines to the Yes/No/Cancel button set, which is why
            ' the results are compared with Yes and Cancel.
            stockYes = MsgBox("Do you wish to include Stock totals" & vbCr &
                              "NOTE: Stock totals are year to date only!", MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, " ")
            If stockYes = MsgBoxResult.Cancel Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' Stock totals are computed through viewform only on Yes, before the view is shown.
            If stockYes = MsgBoxResult.Yes Then viewform.alltotalstock()
        End If

        ' Cancel at this second prompt also aborts and restores the cursor; the answer stays in
        ' debcredYes for the view.
        debcredYes = MsgBox("Do you wish to include Debtor and Creditor totals", MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, " ")
        If debcredYes = MsgBoxResult.Cancel Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        prestr = prefixBox.Text

        viewtype = 7
        viewform.Show()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub
End Class
End Namespace
