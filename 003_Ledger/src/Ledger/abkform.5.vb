' Handles the bank, setup and report panels of the main ledger window. Each panel button hides the
' other panels and docks its own to fill the form. The month or year frame is shown according to
' MonYearselect, and the date buttons step the shared working month and year (datemonth0,
' dateyear0, taxyear), then call loadone on that month's ".LG3" file and show h in Label17. The 40
' bank records from bank.fil are listed in banklist, where item index plus one is always the
' banknum used into bank0 and statementDateAray. Edits and lock toggles write back only that one
' record through saveone.
Namespace Ledger
Partial Public Class abkform
    Inherits Form

    ''' <summary>
    ''' Shows the bank panel. bkck starts at 1 and is cleared to 0 only when the statement-date
    ''' warning below is raised.
    ''' </summary>
    Private Sub bankbut_Click(sender As Object, e As EventArgs) Handles bankbut.Click
        loadbanklist()
        bkck = 1
        Label17.ForeColor = bankbut.ForeColor : Label18.ForeColor = bankbut.ForeColor
        If MonYearselect = 0 Then
            datefram.Visible = True : datefram.BringToFront() : YearFram.Visible = False
        Else
            datefram.Visible = False : YearFram.Visible = True : YearFram.BringToFront()
        End If
        aMainpanel.Visible = False : aSetuppanel.Visible = False : aReportPanel.Visible = False
        aBankpanel.Visible = True
        aBankpanel.Dock = DockStyle.Fill
        datefram.Top = 112 : datefram.Left = 274 : YearFram.Top = 112 : YearFram.Left = 274
        banklist.Top = 296 : banklist.Left = 30 : banklist.Height = 226 : banklist.Visible = True
        banklist.BringToFront()
        YearFram.ForeColor = RGB(215, 238, 187) : YearFram.BackColor = RGB(166, 218, 103)
        datefram.ForeColor = RGB(166, 218, 103) : datefram.BackColor = RGB(217, 240, 189)
        date_Paint()
        banklist.Focus()
        ' tagbanknum is set to 41 at the end of this handler, so the slicing below and the date
        ' warning run on the first click only, while tagbanknum is still below 41.
        If tagbanknum < 41 Then
            ' bankdate0 holds 40 fixed 10-character dates side by side, and bank I+1 takes the
            ' slice at 10*I+1. For example, bank 3 reads characters 21 to 30. The array is filled
            ' from 1 to 40 so it lines up with banknum.
            For I = 0 To 39
                statementDateAray(I + 1) = Mid(AllSetup0.bankdate0, 10 * I + 1, 10)
            Next
        End If
        StatementDateBox.Text = statementDateAray(banknum)
        ' Compares year and month as one number, with year digits at positions 7-10 and month
        ' digits at 4-5 of the statement date. For example, working month 03 of 2024 gives 202403,
        ' and a statement date "15/02/2024" gives 202402. Since 202403 > 202402, the warning is
        ' shown. The check runs only while tagbanknum is 0.
        If tagbanknum = 0 And Val(dateyear0 & datemonth0) > Val(Mid(statementDateAray(banknum), 7, 4) & Mid(statementDateAray(banknum), 4, 2)) Then
            MsgBox("If your Reconciling Please Check Statement Date is set to the Current Statements Date", MsgBoxStyle.Exclamation, "If your Reconciling Please check")
            bkck = 0
        End If
        tagbanknum = 41
    End Sub

    Private Sub setupbut_Click(sender As Object, e As EventArgs) Handles setupbut.Click
        loadbanklist()
        ' The sender is late-bound here, so the form takes whatever BackColor the clicked control
        ' has.
        BackColor = sender.BackColor
        datefram.Visible = False : YearFram.Visible = False
        aMainpanel.Visible = False : aReportPanel.Visible = False
        aSetuppanel.Dock = DockStyle.Fill : aBankpanel.Visible = False : aSetuppanel.Visible = True
        banklist.Top = 209 : banklist.Left = 57 : banklist.Height = 193 : banklist.Visible = True
        banklist.BringToFront()
        banklist.Focus()
    End Sub

    ''' <summary>
    ''' Shows the report panel with its own colour scheme for the date and year frames, and sets the
    ''' stock buttons from the setup and tax year.
    ''' </summary>
    Private Sub reportsbut_Click(sender As Object, e As EventArgs) Handles reportsbut.Click
        Label17.ForeColor = reportsbut.ForeColor : Label18.ForeColor = reportsbut.ForeColor
        banklist.Visible = False : datefram.Visible = False : YearFram.Visible = False
        aMainpanel.Visible = False
        aReportPanel.Visible = True : aReportPanel.Dock = DockStyle.Fill : aBankpanel.Visible = False : aSetuppanel.Visible = False
        If MonYearselect = 0 Then
            datefram.Visible = True : datefram.BringToFront() : YearFram.Visible = False
        Else
            datefram.Visible = False : YearFram.Visible = True : YearFram.BringToFront()
        End If
        datefram.Top = 112 : datefram.Left = 274 : YearFram.Top = 112 : YearFram.Left = 274
        YearFram.BackColor = RGB(197, 171, 112)
        datefram.BackColor = RGB(232, 221, 195)
        datefram.ForeColor = RGB(197, 171, 112)
        YearFram.ForeColor = RGB(230, 219, 193)
        ' NoStock0 = "1" disables both stock buttons. Otherwise saving is allowed, but setting
        ' stock is allowed only when the working tax year equals today's tax year.
        If AllSetup0.NoStock0 = "1" Then
            setstockbut.Enabled = False : savestockbut.Enabled = False
        Else
            savestockbut.Enabled = True
            If Val(taxyear) <> Val(todaytaxyear0) Then
                setstockbut.Enabled = False
            Else
                setstockbut.Enabled = True
            End If
        End If
        date_Paint()

    End Sub
    ''' <summary>
    ''' Adding needs month view and a confirmed month. It then builds a one-line summary of the last
    ''' record and drives listForm's own handlers to open its add screen.
    ''' </summary>
    Private Sub addbut_Click(sender As Object, e As EventArgs) Handles addbut.Click
        ' Switching back to month view also resets the working date to today through
        ' datetodaybut_Click, so the month check below compares against today.
        If MonYearselect = 1 Then
            monlistbut1_Click(Nothing, Nothing)
            datetodaybut_Click(Nothing, e)
            MsgBox("List by Year was changed to List by Month to add Data", MsgBoxStyle.Exclamation, "SETTING CHANGED TO ADD NEW TRANSACTIONS")
        End If
        ' If the working month is not today's month, the user must confirm it. Cancel leaves
        ' before any file is loaded or any form is touched.
        If todayDate0 <> datemonth0 & datedash0 & dateyear0 Then
            h = MsgBox("PLEASE CHECK " & datemonth0 & datedash0 & dateyear0 & " IS THE MONTH YOU WISH TO ADD TOO.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question)
            If h = MsgBoxResult.Cancel Then Exit Sub
        End If

        filedate0 = datemonth0 & datedash0 & dateyear0
        ' The first call leaves its result in h. When h is above 0, the second call passes h as
        ' the record position and the summary is read from temprec0. With h at 0 or below, no
        ' record is read.
        loadone(filedate0 & ".LG3", h, 0, 0, RCln)
        If h > 0 Then
            loadone(filedate0 & ".LG3", 0, h, 1, RCln)
            lastrecin = Trim(cat0(Val(temprec0.cat0)).catnam0) & " / " & Trim(temprec0.nam0) & " = " & Format(temprec0.RecTot0, "currency")
        Else
            lastrecin = "No last record"
        End If

        ' These calls pass Nothing as sender and run in this order: list all, jump to the bottom,
        ' then add.
        allbut_Click(Nothing, e)
        listForm.PBotBut_Click(Nothing, e)
        listForm.addbut_Click(Nothing, e)
    End Sub

    Private Sub allexpbkbut_Click(sender As Object, e As EventArgs) Handles allexpbkbut.Click
        ' Sets listtype to 7 before showing listForm. This form is hidden, not closed, so its
        ' state stays for the return.
        listtype = 7
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub banklist_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles banklist.MouseDoubleClick
        ' A double-click toggles the lock in the bank panel, and in the setup panel moves to the
        ' name box for editing.
        If aBankpanel.Visible Then lockbut_Click(0, e)
        If aSetuppanel.Visible Then banknambox.Focus()
    End Sub

    Private Sub abkform_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter, PictureBox1.MouseEnter
        If aBankpanel.Visible And banklist.Visible Then banklist.Focus()
        ' The form and PictureBox1 share this handler, and helpbox shows the Tag of whichever
        ' raised it.
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Yellow flags a working month or tax year other than today's, and white means it matches.
    ''' </summary>
    Public Sub datelabelset()
        datelabel.Text = datemonth0 & datedash0 & dateyear0
        If todayDate0 <> datemonth0 & datedash0 & dateyear0 Then
            datelabel.BackColor = Color.Yellow
        Else
            datelabel.BackColor = Color.White
        End If
        yearLabel.Text = taxyear
        If Val(todaytaxyear0) <> Val(taxyear) Then
            yearLabel.BackColor = Color.Yellow
        Else
            yearLabel.BackColor = Color.White
        End If
    End Sub

    Private Sub dateMupbut_Click(sender As Object, e As EventArgs) Handles dateMupbut.Click
        Me.Cursor = Cursors.WaitCursor
        ' Str puts a leading space on positive numbers, and LTrim removes it before padding. For
        ' example, "09" gives 10, then "010", then "10". From "12" it gives "013", then "13",
        ' which passes 12 and rolls to "01" of the next year.
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Val(datemonth0) + 1)), 2)
        If Val(datemonth0) > 12 Then
            dateyear0 = LTrim(Str(Val(dateyear0) + 1))
            datemonth0 = "01"
        End If
        TaxYearSet()
        datelabelset()
        loadone(datemonth0 & datedash0 & dateyear0 & ".LG3", h, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & h.ToString
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub dateMdnbut_Click(sender As Object, e As EventArgs) Handles dateMdnbut.Click
        Me.Cursor = Cursors.WaitCursor
        ' From "01" the value becomes 0, so "0" & "0" gives "00". That is below 1, so the month
        ' becomes "12" and the year drops by one.
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Val(datemonth0) - 1)), 2)
        If Val(datemonth0) < 1 Then
            dateyear0 = LTrim(Str(Val(dateyear0) - 1))
            datemonth0 = "12"
        End If
        TaxYearSet()
        datelabelset()
        loadone(datemonth0 & datedash0 & dateyear0 & ".LG3", h, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & h.ToString
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub dateydnbut_Click(sender As Object, e As EventArgs) Handles dateydnbut.Click
        Me.Cursor = Cursors.WaitCursor

        ' The year moves only while it lies strictly between 1900 and 3000. Outside that range it
        ' is left alone, but the tax year, labels and file count are still refreshed.
        If (Val(dateyear0) > 1900 And Val(dateyear0) < 3000) Then dateyear0 = LTrim(Str(Val(dateyear0) - 1))
        TaxYearSet()
        datelabelset()
        loadone(datemonth0 & datedash0 & dateyear0 & ".LG3", h, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & h.ToString
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub dateyupbut_Click(sender As Object, e As EventArgs) Handles dateyupbut.Click
        ' Same step as the year-down button but upward, and without the wait cursor.
        If (Val(dateyear0) > 1900 And Val(dateyear0) < 3000) Then dateyear0 = LTrim(Str(Val(dateyear0) + 1))
        TaxYearSet()
        datelabelset()
        loadone(datemonth0 & datedash0 & dateyear0 & ".LG3", h, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & h.ToString
    End Sub

    Private Sub datetodaybut_Click(sender As Object, e As EventArgs) Handles datetodaybut.Click
        ' Resets the working date to today and reloads that month's file result into h for
        ' Label17.
        loaddate()
        datelabelset()
        loadone(datemonth0 & datedash0 & dateyear0 & ".LG3", h, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & h.ToString
    End Sub

    Private Sub chbankbut_mouseClick(sender As Object, e As EventArgs) Handles chbankbut.Click
        ' Writes the setup boxes into the focused bank's record. Most fields get a trailing space
        ' appended, but the BSB field does not.
        If banklist.FocusedItem Is Nothing Then Exit Sub
        banklistindex = banklist.FocusedItem.Index
        banknum = banklistindex + 1
        bank0(banknum).bankname0 = Trim(BCaseF(banknambox.Text)) & " "
        bank0(banknum).bankactnum0 = Trim(accnumbox.Text) & " "
        bank0(banknum).cardname0 = Trim(BCaseF(cardnamebox.Text)) & " "
        bank0(banknum).bankBSB0 = Trim(BSBBox.Text)
        bank0(banknum).Expiry0 = Trim(expirybox.Text) & " "
        bank0(banknum).bankuserNo0 = Trim(userNoBox.Text) & " "
        bank0(banknum).bankcode0 = Trim(bankcodeBox.Text) & " "
        If Val(bank0(banknum).reconlock0) <> 0 Then
            ' Str gives a leading space, so single-digit banks show as " 5" and two-digit banks as
            ' "12". The number part of the text is built the same way in loadbanklist and
            ' lockbut_Click.
            banklist.Items.Item(banklistindex).Text = Microsoft.VisualBasic.Right("0" & Str(banknum), 2) & " - " & Trim(bank0(banknum).bankname0) & " (locked) "
        Else
            banklist.Items.Item(banklistindex).Text = Microsoft.VisualBasic.Right("0" & Str(banknum), 2) & " - " & Trim(bank0(banknum).bankname0)
        End If
        ' Only record banknum of the 40 in bank.fil is written, so the other banks on disk are
        ' left as read.
        saveone("bank.fil", 40, banknum, 8, bkln)
        banklist.Focus() : banklist.EnsureVisible(banklistindex)
    End Sub

    Private Sub banklist_MouseClick(sender As Object, e As MouseEventArgs) Handles banklist.MouseClick
        If aBankpanel.Visible Then
            ' A right-click toggles the lock only while the bank panel is showing. In the setup
            ' panel it does nothing here.
            If e.Button = MouseButtons.Right Then
                lockbut_Click(0, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds all 40 rows from bank.fil: locked banks in light salmon, the rest in lemon chiffon.
    ''' It then reselects banklistindex and fills the setup boxes. banklistindex must be 0 to 39, or
    ''' Items() throws.
    ''' </summary>
    Private Sub loadbanklist()
        banklist.Items.Clear()
        LOADFile("bank.fil", 40, 8, bkln)
        For I = 1 To 40
            If Val(bank0(I).reconlock0) <> 0 Then
                Dim objData As ListViewItem = banklist.Items.Add(Microsoft.VisualBasic.Right("0" & Str(I), 2) & " - " & Trim(bank0(I).bankname0) & " (locked) ")
                objData.BackColor = Color.LightSalmon
                objData = Nothing
            Else
                Dim objData As ListViewItem = banklist.Items.Add(Microsoft.VisualBasic.Right("0" & Str(I), 2) & " - " & Trim(bank0(I).bankname0))
                objData.BackColor = Color.LemonChiffon
                objData = Nothing
            End If
        Next
        banklist.Items(banklistindex).Focused = True
        banklist.Items(banklistindex).Selected = True
        banknum = banklistindex + 1
        banknambox.Text = Trim(bank0(banknum).bankname0)
        accnumbox.Text = Trim(bank0(banknum).bankactnum0)
        cardnamebox.Text = Trim(bank0(banknum).cardname0)
        expirybox.Text = Trim(bank0(banknum).Expiry0)
        BSBBox.Text = Trim(bank0(banknum).bankBSB0)
        userNoBox.Text = Trim(bank0(banknum).bankuserNo0)
        bankcodeBox.Text = Trim(bank0(banknum).bankcode0)
    End Sub

    Private Sub lockbut_Click(sender As Object, e As EventArgs) Handles lockbut.Click
        If banklist.FocusedItem Is Nothing Then Exit Sub
        banklistindex = banklist.FocusedItem.Index
        banknum = banklistindex + 1
        ' Any nonzero reconlock0 counts as locked and is reset to "0". Otherwise it becomes "1",
        ' so the value stays within "0" and "1" after a toggle.
        If Val(bank0(banknum).reconlock0) <> 0 Then
            bank0(banknum).reconlock0 = "0"
        Else
            bank0(banknum).reconlock0 = "1"
        End If
        If Val(bank0(banknum).reconlock0) <> 0 Then
            banklist.Items.Item(banklistindex).Text = Microsoft.VisualBasic.Right("0" & Str(banknum), 2) & " - " & Trim(bank0(banknum).bankname0) & " (locked) "
            banklist.Items.Item(banklistindex).BackColor = Color.LightSalmon
        Else
            banklist.Items.Item(banklistindex).Text = Microsoft.VisualBasic.Right("0" & Str(banknum), 2) & " - " & Trim(bank0(banknum).bankname0)
            banklist.Items.Item(banklistindex).BackColor = Color.LemonChiffon
        End If
        ' Saves the toggled lock for this one bank, then returns focus to the same row.
        saveone("bank.fil", 40, banknum, 8, bkln)
        banklist.Focus() : banklist.EnsureVisible(banklistindex)
    End Sub

    Private Sub savestartbut_Click(sender As Object, e As EventArgs) Handles savestartbut.Click
        ' AllSetup.fil record 1 is read again just before the one field changes. The write then
        ' carries whatever loadone placed in the other AllSetup0 fields.
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        AllSetup0.startmonth0 = Trim(Str(monthUpDown.Value))
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
    End Sub

    Private Sub banklist_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles banklist.ItemSelectionChanged
        ' Keeps banknum as index plus one. The statement date follows the selection in any panel,
        ' but the edit boxes are refreshed only in the setup panel.
        banklistindex = e.ItemIndex
        banknum = banklistindex + 1
        StatementDateBox.Text = statementDateAray(banknum).Trim
        If aSetuppanel.Visible Then
            banknambox.Text = Trim(bank0(banknum).bankname0)
            accnumbox.Text = Trim(bank0(banknum).bankactnum0)
            cardnamebox.Text = Trim(bank0(banknum).cardname0)
            expirybox.Text = Trim(bank0(banknum).Expiry0)
            BSBBox.Text = Trim(bank0(banknum).bankBSB0)
            userNoBox.Text = Trim(bank0(banknum).bankuserNo0)
            bankcodeBox.Text = Trim(bank0(banknum).bankcode0)
        End If
    End Sub

    Private Sub banklist_KeyDown(sender As Object, e As KeyEventArgs) Handles banklist.KeyDown
        ' Alt keys are left to the form's KeyDown, which uses Alt plus arrows to move the date.
        If e.Alt Then Exit Sub
        If e.KeyData = Keys.Tab And aSetuppanel.Visible Then
            e.SuppressKeyPress = True
            banknambox.Focus()
            Exit Sub
        End If
        If e.KeyData = Keys.Enter Then
            ' Enter in the setup panel moves to editing. In the bank panel it toggles the lock of
            ' the focused bank.
            If aSetuppanel.Visible Then banknambox.Focus() : Exit Sub
            If aBankpanel.Visible Then
                lockbut_Click(0, e)
                Exit Sub
            End If
        End If

        ' Space clears the typed search digits. Only digit keys (key codes 48 to 57) go on to
        ' extend the search.
        If e.KeyData = Keys.Space Then keysfind = "" : helpbox.Text = ""
        If e.KeyValue < 48 Or e.KeyValue > 57 Then Exit Sub

        keysfind = keysfind & Chr(e.KeyCode)
        e.SuppressKeyPress = True
        Dim fix As Integer = 0, result As Integer
' Searches for the first row whose trimmed text starts with the typed digits. For example, typing
' 1 then 2 gives "12", which skips "1 - ..." and lands on bank 12. If nothing matches, the buffer
' restarts with only the last digit, a beep sounds, and the search runs once more. The fix flag
' stops a second retry. For example, "45" matches nothing with 40 banks, so it becomes "5" and
' lands on bank 5.
RedoandBack:
        helpbox.Text = keysfind
        banklist.BeginUpdate()
        H = -1
        ' H starts at -1, so the loop scans from row 0. The Space(30) padding lets Left take the
        ' full length even on a short row. result is never set when nothing matches, so row 0 is
        ' selected before the retry.
        For I = H + 1 To banklist.Items.Count - 1
            If Microsoft.VisualBasic.Left(Trim(banklist.Items(I).Text) & Space(30), Len(keysfind)) = keysfind Then H = I : result = I : Exit For
        Next
        banklist.Items(result).Focused = True : banklist.Items(result).Selected = True
        banklist.EndUpdate() : banklist.Focus() : banklist.EnsureVisible(result)
        If H = -1 And fix = 0 Then
            keysfind = Chr(e.KeyCode)
            fix = 1 : Beep()
            GoTo RedoandBack
        End If
    End Sub

    Private Sub banknambox_KeyDown(sender As Object, e As KeyEventArgs) Handles banknambox.KeyDown, taxbox.KeyDown, Accrualck.KeyDown,
            prefixBox.KeyDown, stocktotBox.KeyDown, F1Box.KeyDown, T2Box.KeyDown, t7Box.KeyDown, LalineBox.KeyDown, TalineBox.KeyDown,
            G21Box.KeyDown, expirybox.KeyDown, cardnamebox.KeyDown, bankcodeBox.KeyDown
        ' Enter or Down moves forward through the tab order, and Up moves back. The key is
        ' suppressed so the control does not also act on it.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub monthUpDown_KeyDown(sender As Object, e As KeyEventArgs) Handles monthUpDown.KeyDown
        ' Only Enter moves on here, so the arrow keys still change the month value.
        If e.KeyData = Keys.Enter Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub abkform_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F1 opens help. Alt plus arrows step the month or year in whichever date frame is
        ' showing.
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
        If e.Alt And e.KeyCode = Keys.Right And datefram.Visible Then
            dateyupbut_Click(0, e)
            dateyupbut.Focus()
        End If
        If e.Alt And e.KeyCode = Keys.Left And datefram.Visible Then
            dateydnbut_Click(0, e)
            dateyupbut.Focus()
        End If
        If e.Alt And e.KeyCode = Keys.Down And datefram.Visible Then
            dateMdnbut_Click(0, e)
            dateyupbut.Focus()
        End If
        If e.Alt And e.KeyCode = Keys.Up And datefram.Visible Then
            dateMupbut_Click(0, e)
            dateyupbut.Focus()
        End If
        If e.Alt And e.KeyCode = Keys.Right And YearFram.Visible Then
            upyearbut_Click(0, e)
            upyearbut.Focus()
        End If
        If e.Alt And e.KeyCode = Keys.Left And YearFram.Visible Then
            dnyearbut_Click(0, e)
            upyearbut.Focus()
        End If
        ' Escape first closes baspanel if it is open. Otherwise it returns to the main panel. If
        ' the main panel is already showing, it focuses the exit button and beeps.
        If e.KeyData = Keys.Escape Then
            If baspanel.Visible Then basexitbut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
            If aMainpanel.Visible = False Then mainbut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
            mainExitbut.Focus()
            Beep()
            e.SuppressKeyPress = True
        End If


    End Sub

    Private Sub catchbut_Click(sender As Object, e As EventArgs) Handles catchbut.Click
        ' newrec and viewtype are set before the modal dialog. viewform opens only if viewtype is
        ' 10 after the dialog closes.
        newrec = 3 : viewtype = 0
        catform.ShowDialog() : Activate()
        Me.BringToFront()
        If viewtype = 10 Then
            Me.Cursor = Cursors.WaitCursor
            viewform.Show()
            Me.Cursor = Cursors.Default
            viewform.Activate()
        End If
    End Sub

    Private Sub savealinebut_Click(sender As Object, e As EventArgs) Handles savealinebut.Click
        ' The setup file name includes computer, so these line offsets are kept per computer. The
        ' record is read, two fields change, and it is written back.
        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        CompSetup0.TOPaline0 = Trim(TalineBox.Text)
        CompSetup0.LEFTaline0 = Trim(LalineBox.Text)
        saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
    End Sub

    Private Sub savetaxbut_Click(sender As Object, e As EventArgs) Handles savetaxbut.Click
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' The checkbox is stored as "1" or "0" along with the default tax text, using the same
        ' read-change-write of record 1 as the start-month save.
        If Accrualck.Checked = True Then AllSetup0.gstaccrual0 = "1" Else AllSetup0.gstaccrual0 = "0"
        AllSetup0.taxdefault0 = Trim(taxbox.Text)
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
    End Sub

    Private Sub dnyearbut_Click(sender As Object, e As EventArgs) Handles dnyearbut.Click
        ' Reuses the year-down step, then refreshes the date labels again.
        dateydnbut_Click(sender, e)
        datelabelset()
    End Sub
End Class
End Namespace
