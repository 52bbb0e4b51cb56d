' Manages the bank list on the ledger's main form: it shows each bank's reconciliation lock, lets
' the user toggle that lock, and finds rows by typed digits. It saves setup fields to AllSetup.fil
' and to a per-computer invSetup file. It also moves focus with the keyboard and hands off to
' catform, listForm or viewform. The handoff works by setting values such as listtype, newrec,
' viewtype, finddata and MonYearselect before the other form is shown and this one is hidden.
' banklistindex is the zero-based list row, and banknum = banklistindex + 1 is the matching
' 1-based index into bank0.
Namespace WindowsApplication1
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads bank.fil and rebuilds all 20 rows for bank0(1) to bank0(20), then reselects the row
    ''' in banklistindex and fills the setup boxes from it. banklistindex must be within 0 to 19 or
    ''' the item lookup throws.
    ''' </summary>
    Private Sub loadbanklist()
        banklist.Items.Clear()
        rwmod.LOADFile("bank.fil", 20, 8, bkln)
        For I = 1 To 20
            ' Any reconlock0 whose Val is nonzero counts as locked: the row gets a "(locked)"
            ' suffix and a salmon background. All other rows are lemon chiffon.
            If Val(bank0(I).reconlock0) <> 0 Then
                ' Str$ puts a leading space before positive numbers, so Right$("0" & Str$(7), 2)
                ' gives "0 7" cut to " 7", and 12 gives "0 12" cut to "12". Labels are
                ' space-padded, not zero-padded, and banklist_KeyDown relies on this text.
                With banklist.Items.Add(Microsoft.VisualBasic.Right$("0" & Str$(I), 2) & " - " & Trim$(bank0(I).bankname0) & " (locked) ")
                    .BackColor = Color.LightSalmon
                End With
            Else
                With banklist.Items.Add(Microsoft.VisualBasic.Right$("0" & Str$(I), 2) & " - " & Trim$(bank0(I).bankname0))
                    .BackColor = Color.LemonChiffon
                End With
            End If
        Next I
        banklist.Items(banklistindex).Focused = True
        banklist.Items(banklistindex).Selected = True
        banknum = banklistindex + 1
        banknambox.Text = Trim$(bank0(banknum).bankname0)
        accnumbox.Text = Trim$(bank0(banknum).bankactnum0)
        cardnamebox.Text = Trim$(bank0(banknum).cardname0)
        expirybox.Text = Trim$(bank0(banknum).Expiry0)
        BSBBox.Text = Trim$(bank0(banknum).bankBSB0)
        userNoBox.Text = Trim$(bank0(banknum).bankuserNo0)
        bankcodeBox.Text = Trim$(bank0(banknum).bankcode0)

    End Sub

    Private Sub lockbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lockbut.Click
        ' With no focused row there is nothing to toggle, so the handler exits before touching
        ' banklistindex.
        If banklist.FocusedItem Is Nothing Then Exit Sub
        banklistindex = banklist.FocusedItem.Index
        banknum = banklistindex + 1
        ' The toggle tests Val, not the literal text, so a stored "2" also counts as locked and
        ' becomes "0".
        If Val(bank0(banknum).reconlock0) <> 0 Then
            bank0(banknum).reconlock0 = "0"
        Else
            bank0(banknum).reconlock0 = "1"
        End If
        ' Rewrites only this row's text and colour in the same format loadbanklist uses, so the
        ' list stays consistent without a full reload.
        If Val(bank0(banknum).reconlock0) <> 0 Then
            banklist.Items(banklistindex).Text = Microsoft.VisualBasic.Right$("0" & Str$(banknum), 2) & " - " & Trim$(bank0(banknum).bankname0) & " (locked) "
            banklist.Items(banklistindex).BackColor = Color.LightSalmon
        Else
            banklist.Items(banklistindex).Text = Microsoft.VisualBasic.Right$("0" & Str$(banknum), 2) & " - " & Trim$(bank0(banknum).bankname0)
            banklist.Items(banklistindex).BackColor = Color.LemonChiffon
        End If
        ' Writes back just record banknum rather than the whole file, so the other banks' records
        ' on disk are untouched.
        rwmod.saveone("bank.fil", 20, banknum, 8, bkln)
        banklist.Focus()
        banklist.EnsureVisible(banklistindex)
    End Sub

    Private Sub savestartbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savestartbut.Click
        ' Reads the stored setup record first so that only startmonth0 changes and every other
        ' field is written back as it was. Saving without this load would store whatever AllSetup0
        ' held in memory.
        rwmod.loadone("AllSetup.fil", 0, 1, 6, 1 * 1024)
        ' Trim$ removes the leading space Str$ adds, so a month of 7 is stored as "7", not " 7".
        AllSetup0.startmonth0 = Trim$(Str$(monthUpDown.Value))
        rwmod.saveone("AllSetup.fil", 0, 1, 6, 1 * 1024)
        Me.SelectNextControl(sender, True, True, True, True)

    End Sub

    ''' <summary>
    ''' Keeps banklistindex and banknum in step with the row the user moves to. The text boxes are
    ''' refreshed only while the setup panel shows them. WinForms raises this event for deselected
    ''' rows too, so the last event of a selection change sets the index.
    ''' </summary>
    Private Sub banklist_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles banklist.ItemSelectionChanged
        banklistindex = e.ItemIndex
        banknum = banklistindex + 1
        If aSetuppanel.Visible = True Then
            banknambox.Text = Trim$(bank0(banknum).bankname0)
            accnumbox.Text = Trim$(bank0(banknum).bankactnum0)
            cardnamebox.Text = Trim$(bank0(banknum).cardname0)
            expirybox.Text = Trim$(bank0(banknum).Expiry0)
            BSBBox.Text = Trim$(bank0(banknum).bankBSB0)
            userNoBox.Text = Trim$(bank0(banknum).bankuserNo0)
            bankcodeBox.Text = Trim$(bank0(banknum).bankcode0)
        End If

    End Sub

    Private Sub banklist_KeyDown(sender As Object, e As KeyEventArgs) Handles banklist.KeyDown
        Dim T, S As Integer
        ' Alt combinations are left to the form-level handler, which uses Alt+arrows to step
        ' dates.
        If e.Alt Then
            Exit Sub
        ElseIf e.KeyData = Keys.Tab And aSetuppanel.Visible = True Then
            e.SuppressKeyPress = True
            banknambox.Focus()
            Exit Sub
        End If
        ' Return means different things by panel: on the setup panel it starts editing at the name
        ' box, and on the bank panel it toggles the lock.
        If e.KeyData = Keys.Return Then
            If aSetuppanel.Visible = True Then
                banknambox.Focus()
                Exit Sub
            ElseIf aBankpanel.Visible = True Then
                lockbut_Click(0, e)
                Exit Sub
            End If
        End If
        ' Space clears the accumulated search text so the next digit starts a new search.
        If e.KeyData = Keys.Space Then
            keysfind = ""
            helpbox.Text = ""
        End If
        ' Only the top-row digit keys (key values 48 to 57) take part in the search. Every other
        ' key returns here, including numeric-keypad digits, whose key values differ.
        If e.KeyValue < 48 Or e.KeyValue > 57 Then
            Exit Sub
        End If
        ' keysfind grows across key presses, so typing 1 then 2 searches for "12".
        keysfind = keysfind & Chr$(e.KeyCode)
        e.SuppressKeyPress = True
        S = 0
KEYAGAIN:
        helpbox.Text = keysfind
        banklist.BeginUpdate()
        H = -1
        For I = H + 1 To banklist.Items.Count - 1
            ' Each row's trimmed label is padded with spaces and its prefix compared to keysfind.
            ' Trimming removes the label's leading space, so row 7 (" 7 - ...") matches "7", while
            ' "1" matches row 1 before rows 10 to 19.
            If Microsoft.VisualBasic.Left$(Trim(banklist.Items(I).Text) & Space(30), Len(keysfind)) = keysfind Then
                H = I
                T = I
                Exit For
            End If
        Next I
        ' When no row matched, T keeps its earlier value, which on the first pass is the Integer
        ' default 0, so the first row is selected.
        banklist.Items(T).Focused = True
        banklist.Items(T).Selected = True
        banklist.EndUpdate()
        banklist.Focus()
        banklist.EnsureVisible(T)
        ' On a first failed search, the search restarts with only the last digit typed, after a
        ' beep. For example "19" with no match retries as "9". S limits this to one retry, so a
        ' second miss does not loop.
        If H = -1 And S = 0 Then
            keysfind = Chr$(e.KeyCode)
            S = 1
            Beep()
            GoTo KEYAGAIN
        End If
    End Sub

    ''' <summary>
    ''' One handler serves these setup boxes. Return or Down moves to the next tab stop and Up to
    ''' the previous, wrapping within nested containers. Suppressing the key press stops the box
    ''' from also acting on the key.
    ''' </summary>
    Private Sub banknambox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles banknambox.KeyDown, taxbox.KeyDown, Accrualck.KeyDown, prefixBox.KeyDown, stocktotBox.KeyDown, F1Box.KeyDown, T2Box.KeyDown, t7Box.KeyDown, LalineBox.KeyDown, TalineBox.KeyDown, G21Box.KeyDown, expirybox.KeyDown, cardnamebox.KeyDown, bankcodeBox.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        ElseIf e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True

        End If
    End Sub

    ''' <summary>
    ''' Only Return moves focus here, so the up/down arrows still change the control's value.
    ''' </summary>
    Private Sub monthUpDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles monthUpDown.KeyDown
        If e.KeyData = Keys.Return Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Form-level keys. F1 opens help. Alt+Right/Left step the year and Alt+Up/Down step the month
    ''' in whichever date frame is visible. Escape closes the BAS panel, else returns to the main
    ''' panel, else focuses Exit and beeps.
    ''' </summary>
    Private Sub abkform_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
            If e.Alt And e.KeyCode = Keys.Right And datefram.Visible = True Then
                dateyupbut_Click(0, e)
                ' Focus is parked on a step button so that when it later leaves, yearfram_Leave
                ' runs and reloads the year file if the tax year changed.
                dateyupbut.Focus()
            End If
            If e.Alt And e.KeyCode = Keys.Left And datefram.Visible = True Then
                dateydnbut_Click(0, e)
                dateyupbut.Focus()
            End If
            If e.Alt And e.KeyCode = Keys.Down And datefram.Visible = True Then
                dateMdnbut_Click(0, e)
                dateyupbut.Focus()
            End If
            If e.Alt And e.KeyCode = Keys.Up And datefram.Visible = True Then
                dateMupbut_Click(0, e)
                dateyupbut.Focus()
            End If
            If e.Alt And e.KeyCode = Keys.Right And YearFram.Visible = True Then
                upyearbut_Click(0, e)
                upyearbut.Focus()
            End If
            If e.Alt And e.KeyCode = Keys.Left And YearFram.Visible = True Then
                dnyearbut_Click(0, e)
                upyearbut.Focus()
            End If
            If e.KeyData = Keys.Escape Then
                If baspanel.Visible = True Then
                    basexitbut_Click(0, e)
                    e.SuppressKeyPress = True
                ElseIf aMainpanel.Visible = False Then
                    mainbut_Click(0, e)
                    e.SuppressKeyPress = True
                Else
                    mainExitbut.Focus()
                    Beep()
                    e.SuppressKeyPress = True
                End If
            End If
        End If
    End Sub

    Private Sub catchbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles catchbut.Click
        ' viewtype is cleared before the dialog so that only a value of 10 set during this dialog
        ' opens viewform afterwards, not one left from an earlier action.
        newrec = 3
        viewtype = 0
        catform.ShowDialog()
        BringToFront()
        If viewtype = 10 Then
            Cursor = Cursors.WaitCursor
            viewform.Show()
            Cursor = Cursors.Default
            viewform.Activate()
        End If
    End Sub

    Private Sub savealinebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savealinebut.Click
        ' Same load, change, save pattern as the start month, but on a file whose name includes
        ' the computer value, so each machine keeps its own line settings.
        rwmod.loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        CompSetup0.TOPaline0 = Trim$(TalineBox.Text)
        CompSetup0.LEFTaline0 = Trim$(LalineBox.Text)
        rwmod.saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        Me.SelectNextControl(sender, True, True, True, True)

    End Sub

    Private Sub savetaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savetaxbut.Click
        rwmod.loadone("AllSetup.fil", 0, 1, 6, 1 * 1024)
        ' The accrual checkbox is stored as the text "1" or "0" alongside the default tax text.
        If Accrualck.Checked = True Then
            AllSetup0.gstaccrual0 = "1"
        Else
            AllSetup0.gstaccrual0 = "0"
        End If
        AllSetup0.taxdefault0 = Trim$(taxbox.Text)
        rwmod.saveone("AllSetup.fil", 0, 1, 6, 1 * 1024)
        Me.SelectNextControl(sender, True, True, True, True)

    End Sub

    Private Sub dnyearbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dnyearbut.Click
        ' The year frame's buttons reuse the date frame's year-step handlers, then refresh the
        ' date labels.
        dateydnbut_Click(sender, e)
        datelabelset()
    End Sub

    Private Sub upyearbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upyearbut.Click
        dateyupbut_Click(sender, e)
        datelabelset()
    End Sub

    Private Sub yearlistbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yearlistbut.Click
        ' Switches to year mode (MonYearselect = 1), clears beforestart and beforeend, and checks
        ' the twin radio button so both mode controls agree.
        beforestart = 0
        beforeend = 0
        MonYearselect = 1
        yearlistbut1.Checked = True
        YearFram.Visible = True
        datefram.Visible = False
        YearFram.BringToFront()

    End Sub

    Private Sub Monthlistbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Monthlistbut.Click
        beforestart = 0
        beforeend = 0
        MonYearselect = 0
        monlistbut1.Checked = True
        datefram.Visible = True
        datefram.BringToFront()
        YearFram.Visible = False
        ' Reads from the .led file named from the current month, separator and year into H, then
        ' shows H in the prompt label.
        rwmod.loadone(datemonth0 & datedash0 & dateyear0 & ".led", H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & H.ToString
    End Sub

    Private Sub monlistbut1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles monlistbut1.Click
        beforestart = 0
        beforeend = 0
        MonYearselect = 0
        ' Mirror of Monthlistbut_Click for the second month radio button, keeping the pair in
        ' step.
        Monthlistbut.Checked = True
        datefram.Visible = True
        datefram.BringToFront()
        YearFram.Visible = False

    End Sub

    Private Sub yearlistbut1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles yearlistbut1.Click
        beforestart = 0
        beforeend = 0
        MonYearselect = 1
        ' Mirror of yearlistbut_Click for the second year radio button.
        yearlistbut.Checked = True
        datefram.Visible = False
        YearFram.Visible = True
        YearFram.BringToFront()

    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without raising form closing events.
    ''' </summary>
    Private Sub mainExitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainExitbut.Click
        End
    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        mainExitbut_Click(0, e)
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Restores the form to a fixed size rather than maximising it.
        Height = 635
        Width = 732
    End Sub

    Private Sub allbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles allbut.Click
        ' listtype tells listForm which listing to build. This form hides itself rather than
        ' closing, so its state remains when it is shown again.
        listtype = 1
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub expbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles expbut.Click
        listtype = 2
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub incbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles incbut.Click
        listtype = 3
        listForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Needs a category from catform (catnum nonzero) and then search text. Cancelling either step
    ''' leaves the user on this form.
    ''' </summary>
    Private Sub MONTHFINDBUT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MONTHFINDBUT.Click 'monthFind
        listtype = 4
        newrec = 2
        catform.ShowDialog()
        BringToFront()
        If catnum = 0 Then Exit Sub
        ' Seeding an empty finddata with a space means accepting the default returns " ", so the
        ' empty check below catches only Cancel or a cleared box.
        If finddata = "" Then finddata = " "
        finddata = InputBox$(" TYPE IN THE TEXT YOU WISH TO FIND." & Chr$(13) & " Name, Desription, Invoice No, Cheque No, Order No, Remit.No, Deposit No. ", " FIND TRANSACTION ", finddata)
        If finddata = "" Then Exit Sub
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub catbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles catbut.Click
        listtype = 5
        newrec = 2
        catform.ShowDialog()
        BringToFront()
        If catnum = 0 Then Exit Sub
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub onedayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onedayBut.Click
        ' One-day listing needs month mode. In year mode the handler switches modes and warns, and
        ' the user must press the button again.
        If MonYearselect = 1 Then
            monlistbut1_Click(Nothing, Nothing)
            MsgBox("List by Year was changed to List by Month to View one days income", MsgBoxStyle.Exclamation, "SETTING HAVE BEEN AUTO CHANGED")
        Else
            listtype = 6
            If finddata = "" Then finddata = dateday0
            finddata = InputBox$(" TYPE IN THE DAY NUMBER YOU WISH TO FIND." & Chr$(13) & " The day number is a number between 1 and 31 for that day of the month. ", " FIND DAY'S INCOME ", finddata)
            ' Val of Cancel's empty result is 0, so Cancel exits here, as does any day outside 1
            ' to 31.
            If Val(finddata) < 1 Or Val(finddata) > 31 Then Exit Sub
            listForm.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub yearendbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yearendbut.Click
        ' On Error Resume Next means a failed help load or Process.Start is ignored and nothing is
        ' shown.
        On Error Resume Next
        rwmod.loadhelp("yearend.htm")

        System.Diagnostics.Process.Start(Rub)

    End Sub

    Private Sub bankallBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankallBut.Click
        banklist.Focus()
        ' newrec is set to 2 here, as in the search handlers, before listForm opens with listtype
        ' -16.
        listtype = -16
        newrec = 2
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub bankfindbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankfindbut.Click
        ' Same flow as the month search, but with listtype 15 and a prompt that also lists bank
        ' name fields.
        banklist.Focus()
        listtype = 15
        newrec = 2
        catform.ShowDialog()
        BringToFront()
        If catnum = 0 Then Exit Sub
        If finddata = "" Then finddata = " "
        finddata = InputBox$(" TYPE IN THE TEXT YOU WISH TO FIND." & Chr$(13) & " Name, Desription, Invoice No, Cheque No, Order No, Remit.No, Deposit No, Bank Name, Bank Account Name. ", " FIND TRANSACTION ", finddata)
        If finddata = "" Then Exit Sub
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub allincbkbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles allincbkbut.Click
        banklist.Focus()
        listtype = 8
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub allunrecbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles allunrecbut.Click
        banklist.Focus()
        listtype = -9
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub allrecbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles allrecbut.Click
        banklist.Focus()
        listtype = -10
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub exprecbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exprecbut.Click
        banklist.Focus()
        listtype = 11
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub increcbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles increcbut.Click
        banklist.Focus()
        listtype = 12
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub expunrecbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles expunrecbut.Click
        banklist.Focus()
        listtype = 13
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub incunrecbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles incunrecbut.Click
        banklist.Focus()
        listtype = 14
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub banklist_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles banklist.MouseEnter
        banklist.Focus()
        ' The list's Tag holds its help text, shown in helpbox whenever the mouse enters the list.
        helpbox.Text = CStr(banklist.Tag)
    End Sub

    Private Sub banklist_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles banklist.VisibleChanged
        If banklist.Visible = True Then banklist.Focus()
    End Sub

    Private Sub yearfram_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateyupbut.Leave, upyearbut.Leave, dnyearbut.Leave, dateydnbut.Leave, dateMupbut.Leave, dateMdnbut.Leave
        ' Runs when focus leaves any of the six date step buttons. The year file is reloaded only
        ' when taxyear differs from loadedyear, so several steps within the same year load
        ' nothing.
        If Val(taxyear) <> loadedyear Then
            loadedyear = CInt(Val(taxyear))
            loadYearFile()
        End If
    End Sub

    Private Sub depbut_Click(sender As Object, e As EventArgs) Handles depbut.Click
        ' Forces year mode and ticks all four quarters before opening listing 17.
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
        ' DoEvents lets viewform finish drawing before the cursor is restored and this form hides.
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    Private Sub gcodebut_Click(sender As Object, e As EventArgs) Handles gcodebut.Click
        Cursor = Cursors.WaitCursor
        prestr = prefixBox.Text
        ' In year mode, J counts the ticked quarters, H ends as the number of the last ticked
        ' quarter, and K as that quarter's last month, wrapped into 1 to 12. With firstmonth = 7,
        ' the quarters end in months 9, 12, 3 (15 - 12) and 6 (18 - 12).
        If MonYearselect = 1 Then
            J = 0 : K = 0 : H = 0
            If firstQck.CheckState = CheckState.Checked Then
                H = 1 : J = J + 1
                K = 2 + firstmonth
                If K > 12 Then K = K - 12
            End If
            If secondQck.CheckState = CheckState.Checked Then
                H = 2 : J = J + 1
                K = 5 + firstmonth
                If K > 12 Then K = K - 12
            End If
            If thirdQck.CheckState = CheckState.Checked Then
                H = 3 : J = J + 1
                K = 8 + firstmonth
                If K > 12 Then K = K - 12
            End If
            If ForthQck.CheckState = CheckState.Checked Then
                H = 4 : J = J + 1
                K = 11 + firstmonth
                If K > 12 Then K = K - 12
            End If

            ' Two or three ticked quarters are rejected. None, one or all four (a full year) are
            ' accepted.
            If J > 1 And J < 4 Then
                MsgBox("The date selected is not correct, please select BAS period correctly.", MsgBoxStyle.Critical, "BAS FORM")
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' The code is trimmed and uppercased, so " g11 " becomes "G11". An empty entry or Cancel
        ' restores the cursor and exits.
        C = Trim(UCase(InputBox("Input BAS Code to report on EG.[ G11 ]")))
        If Trim(C) = "" Then Cursor = Cursors.Default : Exit Sub
        viewtype = 9
        viewform.Show()
        ' These panels and frames are enabled before the form hides and viewform takes over with
        ' viewtype 9.
        topPanel.Enabled = True
        aReportPanel.Enabled = True
        datefram.Enabled = True
        YearFram.Enabled = True
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

End Class
End Namespace
