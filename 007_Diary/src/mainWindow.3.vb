' Handles the diary window's buttons, list and scroll bars. Each handler checks the focused time
' slot and copies it into the shared SelDay, SelMonth, SelYear, SelTime and diaryRec0. It then
' either opens addForm with an AddChangeMode or rewrites records on disk and rebuilds the list
' through mainWindow_VisibleChanged with listmode 0. listArray0 and User0 start at 1, so list and
' combo indexes are raised by one before use. StopRelist is set to 1 only around DayOpt_Click
' calls, and VScrollStop is set before code changes a scroll bar so the next ValueChanged returns
' early. A deleted record is kept in UnDeleteRec0 for a single undelete.
Partial Public Class mainWindow
    Inherits System.Windows.Forms.Form

    Private Sub UserChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChangeBut.Click
        Dim salesPerson As Integer
        salesPerson = salesCombo.SelectedIndex
        If salesPerson = -1 Then
            Beep()
            MsgBox("Select a place in the list to change First.")
            Exit Sub
        End If
        ' The prompt starts with the current name. InputBox returns an empty string on Cancel,
        ' which leaves both name and email as they were.
        Rub = BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", "Change Sales person", User0(salesPerson + 1).username0))
        If Rub <> "" Then
            User0(salesPerson + 1).username0 = Rub
            ' The combo text is rebuilt as number, dash and name so the list matches the edited
            ' record.
            salesCombo.Items(salesPerson) = User0(salesPerson + 1).userNum0 & " - " & User0(salesPerson + 1).username0

            Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(salesPerson + 1).userEmail0))
            User0(salesPerson + 1).userEmail0 = Rub
        End If

        ' The save runs even when the name prompt was left empty, and rewrites the record at the
        ' combo index plus one.
        saveNoPath(memoPath & "UserName6.fil", 0, salesPerson + 1, LenOf.User, Userln)
    End Sub
    ''' <summary>
    ''' Copies the focused appointment into diaryRec0 and opens addForm in mode 2. The stored record
    ''' on disk is not touched.
    ''' </summary>
    Private Sub copybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copybut.Click
        Timer1.Enabled = False
        If diarylist.Items.Count < 1 Then Beep() : Exit Sub
        diarylist.Focus()
        ' FocusedItem can differ from the selection, so the user must have the focused row
        ' highlighted before anything is read from it.
        If Not diarylist.FocusedItem.Selected Then
            MsgBox("The Last Time Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Time slot Even if it looks ok.", ((MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)), "Invoice list ")
            Exit Sub
        End If
        If diarylist.SelectedIndices.Count > 1 Then MsgBox("More than one Time was selected", MsgBoxStyle.Exclamation) : Exit Sub
        ' The virtual list starts at 0 and listArray0 starts at 1, so 1 is added.
        dyListIndex = diarylist.FocusedItem.Index + 1
        If Val(listArray0(dyListIndex).Recnum0) = 0 Then MsgBox("No Appointment was found to Copy in this Time slot.", MsgBoxStyle.Critical, "Copy") : Exit Sub

        ' A slot with no date (day or month zero) takes the selected date. Otherwise the record's
        ' own date becomes the selected date, e.g. day0 "15" and month0 "3" set SelDay to 15 and
        ' SelMonth to 3.
        If Val(listArray0(dyListIndex).day0) = 0 Or Val(listArray0(dyListIndex).month0) = 0 Then
            listArray0(dyListIndex).day0 = SelDay.ToString
            listArray0(dyListIndex).month0 = SelMonth.ToString
            listArray0(dyListIndex).year0 = SelYear.ToString
        Else
            SelDay = Val(listArray0(dyListIndex).day0)
            SelMonth = Val(listArray0(dyListIndex).month0)
            SelYear = Val(listArray0(dyListIndex).year0)
        End If

        SelTime = listArray0(dyListIndex).time0
        diaryRec0 = listArray0(dyListIndex)
        StopRelist = 1
        DayOpt_Click(Nothing, Nothing)
        StopRelist = 0
        Timer1.Enabled = False

        AddChangeMode = 2 : addReturn = 0
        addForm.Show()
        Me.Hide()

    End Sub
    ''' <summary>
    ''' Change blanks the stored record on disk before editing. After DayOpt_Click it puts the
    ''' selected record back into diaryArray0 in memory only, so file and array differ while addForm
    ''' (mode 1) is open.
    ''' </summary>
    Private Sub changebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changebut.Click
        Dim thisrec As Integer
        Timer1.Enabled = False
        If diarylist.Items.Count < 1 Then Beep() : Exit Sub
        diarylist.Focus()
        If Not diarylist.FocusedItem.Selected Then
            MsgBox("The Last Time Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Time slot Even if it looks ok.", ((MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)), "Invoice list ")
            Exit Sub
        End If
        If diarylist.SelectedIndices.Count > 1 Then MsgBox("More than one Time was selected", MsgBoxStyle.Exclamation) : Exit Sub
        dyListIndex = diarylist.FocusedItem.Index + 1
        thisrec = Val(listArray0(dyListIndex).Recnum0)
        ' The date is filled in before the empty-slot check, so an empty slot still has its date
        ' set even though the method then exits.
        If Val(listArray0(dyListIndex).day0) = 0 Or Val(listArray0(dyListIndex).month0) = 0 Then
            listArray0(dyListIndex).day0 = SelDay.ToString
            listArray0(dyListIndex).month0 = SelMonth.ToString
            listArray0(dyListIndex).year0 = SelYear.ToString
        Else
            SelDay = Val(listArray0(dyListIndex).day0)
            SelMonth = Val(listArray0(dyListIndex).month0)
            SelYear = Val(listArray0(dyListIndex).year0)
        End If
        If thisrec = 0 Then MsgBox("No Appointment was found to Change in this Time slot.", MsgBoxStyle.Critical, "Change") : Exit Sub
        SelTime = listArray0(dyListIndex).time0
        diaryRec0 = listArray0(dyListIndex)

        ' The record at thisrec is cleared in diaryArray0, and saveone is called for that same
        ' record number in the current user's DiaryRec file.
        CleanDiaryRec(diaryArray0(thisrec))
        saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, thisrec, LenOf.dy, dyln)

        StopRelist = 1
        DayOpt_Click(Nothing, Nothing)
        StopRelist = 0

        ' The record goes back into memory only after the relist, so the blank record is what
        ' DayOpt_Click sees.
        diaryArray0(thisrec) = diaryRec0
        Timer1.Enabled = False

        AddChangeMode = 1 : addReturn = 0
        addForm.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Adding is allowed only in Day mode and only on a slot with no record number.
    ''' </summary>
    Public Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addbut.Click
        Timer1.Enabled = False
        If DayOpt.Checked = False Then
            MsgBox("You must be in Day list mode to add an Appointment.", MsgBoxStyle.Critical, "New")
            Exit Sub
        End If
        If Val(listArray0(dyListIndex).Recnum0) > 0 Then
            MsgBox("An Appointment was found in this Time slot use Change to edit.", MsgBoxStyle.Critical, "New")
            Exit Sub
        End If

        diarylist.Focus()
        dyListIndex = diarylist.FocusedItem.Index + 1
        ' An empty slot with a real time keeps that time. Otherwise the current hour is used, e.g.
        ' at 9:41 SelTime becomes "9:00" with no leading zero.
        If Trim(listArray0(dyListIndex).name0) = "" And listArray0(dyListIndex).time0 <> "00:00" Then
            SelTime = listArray0(dyListIndex).time0
            CleanDiaryRec(diaryRec0)
        Else
            SelTime = CStr(Date.Now.Hour) & ":00"
            CleanDiaryRec(diaryRec0)
        End If
        ' The new appointment's date comes from the end of the calendar selection, not from the
        ' list row.
        SelDay = Calendar.SelectionEnd.Day
        SelMonth = Calendar.SelectionEnd.Month
        SelYear = Calendar.SelectionEnd.Year

        StopRelist = 1
        DayOpt_Click(Nothing, Nothing)
        StopRelist = 0

        AddChangeMode = 0 : Timer1.Enabled = False
        addReturn = 0 : addForm.Show() : Me.Hide()

    End Sub
    ''' <summary>
    ''' A double-click on an empty slot adds; one on a filled slot changes.
    ''' </summary>
    Public Sub diarylist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles diarylist.MouseDoubleClick
        dyListIndex = diarylist.FocusedItem.Index + 1
        If Val(listArray0(dyListIndex).Recnum0) = 0 Then addbut_Click(Nothing, Nothing) Else changebut_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Builds each row on demand for the virtual ListView from listArray0 at the row index plus
    ''' one.
    ''' </summary>
    Private Sub diarylist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles diarylist.RetrieveVirtualItem
        Dim Daz As Integer
        ' The fixed date only carries the time of day. Hours come from characters 1–2 and minutes
        ' from 4–5 of time0, so "09:30" gives 9:30.
        Dim startd As Date = New Date(2000, 12, 1, CInt(Val(Mid(listArray0(e.ItemIndex + 1).time0, 1, 2))), CInt(Val(Mid(listArray0(e.ItemIndex + 1).time0, 4, 2))), 0)
        e.Item = New ListViewItem(listArray0(e.ItemIndex + 1).time0)
        ' Rows alternate: odd 1-based rows are cream, even rows white.
        Select Case (e.ItemIndex + 1) Mod 2
            Case 0 : e.Item.BackColor = Color.FromArgb(255, 255, 255)
            Case Else : e.Item.BackColor = Color.FromArgb(250, 245, 220)
        End Select
        ' highlight0 values 2, 3 and 4 replace the stripe colour with green, yellow or magenta.
        Select Case Val(listArray0(e.ItemIndex + 1).highlight0)
            Case 2 : e.Item.BackColor = Color.FromArgb(128, 255, 128)
            Case 3 : e.Item.BackColor = Color.FromArgb(255, 255, 128)
            Case 4 : e.Item.BackColor = Color.FromArgb(255, 128, 255)
        End Select

        If findstr <> "" Then
            ' Name and description are padded with spaces and upper-cased, so the match ignores
            ' case. A match paints the row orange-red over any other colour.
            Rub = " " & UCase(Trim(listArray0(e.ItemIndex + 1).name0) & " " & Trim(listArray0(e.ItemIndex + 1).description0) & " ")
            If InStr(Rub, UCase(findstr)) > 0 Then e.Item.BackColor = Color.FromArgb(255, 96, 32)
        End If

        ' When year0 is zero, 1 is added to year, month and day so the Date constructor gets valid
        ' numbers; all zeros give 1/1/0001.
        If Val(listArray0(e.ItemIndex + 1).year0) = 0 Then Daz = 1 Else Daz = 0
        Dim startddd As Date = New Date(CInt(Val(listArray0(e.ItemIndex + 1).year0) + Daz), CInt(Val(listArray0(e.ItemIndex + 1).month0) + Daz), CInt(Val(listArray0(e.ItemIndex + 1).day0) + Daz))
        ' In Day mode the second column shows the end time, start plus min0 minutes, e.g. "09:30"
        ' with min0 "45" shows "10:15". Week and Month show day and weekday, other modes the full
        ' date.
        If DayOpt.Checked = True Then
            e.Item.SubItems.Add(Format(startd.AddMinutes(Val(listArray0(e.ItemIndex + 1).min0)), "    HH:mm"))
        Else
            If WeekOpt.Checked = True Or MonthOpt.Checked = True Then
                e.Item.SubItems.Add(Format(startddd.Date, " dd dddd"))
            Else
                e.Item.SubItems.Add(Format(startddd.Date, " dd-MM-yyyy ddd"))
            End If
        End If
        e.Item.SubItems.Add(listArray0(e.ItemIndex + 1).min0 & "    ")

        e.Item.SubItems.Add(Trim(listArray0(e.ItemIndex + 1).name0) & " ")
        e.Item.SubItems.Add(Trim(listArray0(e.ItemIndex + 1).description0) & " ")
        e.Item.SubItems.Add(Trim(listArray0(e.ItemIndex + 1).address0) & "  " & Trim(listArray0(e.ItemIndex + 1).city0) & " ")

    End Sub
    ''' <summary>
    ''' Moves the calendar to today, copies its date into the Sel fields, forces Day mode and
    ''' relists.
    ''' </summary>
    Private Sub todaybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles todaybut.Click
        Dim day As Date = Date.Now
        Timer1.Enabled = False
        Calendar.SetDate(day)
        SelDay = Calendar.SelectionEnd.Day
        SelMonth = Calendar.SelectionEnd.Month
        SelYear = Calendar.SelectionEnd.Year
        DayOpt.Checked = True
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)
    End Sub
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles setupbut.MouseEnter, findbut.MouseEnter, undelBut.MouseEnter, PhLabel.MouseEnter, MobLabel.MouseEnter, _
    printbut.MouseEnter, listContactsbut.MouseEnter, exitbut.MouseEnter, todobut.MouseEnter, todaybut.MouseEnter, copybut.MouseEnter, deletebut.MouseEnter, Addbut.MouseEnter, changebut.MouseEnter, actBut.MouseEnter
        ' sender is an Object, so Tag is read late-bound. Each listed control's Tag text becomes
        ' the help line.
        HelpLabel.Text = sender.Tag
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        Me.Cursor = Cursors.AppStarting
        ' DoEvents lets the cursor change paint before the application exits. End then stops the
        ' process at once.
        Application.DoEvents()
        Application.Exit()
        End
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        exitbut_Click(sender, e)
    End Sub
    Private Sub diarylist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles diarylist.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-click goes straight to Change. The string sender is ignored by
            ' changebut_Click.
            changebut_Click(" ", e)
            Exit Sub
        End If
        ' A left-click only turns Timer1 back on.
        Timer1.Enabled = True
    End Sub

    Private Sub DayOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        DayOpt.CheckedChanged, WeekOpt.CheckedChanged, MonthOpt.CheckedChanged, YearOpt.CheckedChanged,
        selectOpt.CheckedChanged
        ' Every mode option goes back to top 5, then the checked one is raised to 3, so only the
        ' active mode sits 2 pixels higher.
        DayOpt.Top = 5 : WeekOpt.Top = 5 : MonthOpt.Top = 5 : YearOpt.Top = 5 : selectOpt.Top = 5
        If sender.checked = True Then sender.top = 3
    End Sub

    Private Sub VScrollmonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollmonth.ValueChanged
        ' VScrollStop 1 means the value was set by the MouseEnter sync, not by the user. The flag
        ' is cleared and the change is skipped.
        If VScrollStop = 1 Then VScrollStop = 0 : Exit Sub
        ' Scrolling the month while in Select or Week mode switches to Month mode.
        If selectOpt.Checked = True Or WeekOpt.Checked = True Then MonthOpt.Checked = True
        SelMonth = VScrollmonth.Value
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)
    End Sub
    Private Sub VScrollYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollYear.ValueChanged
        If VScrollStop = 1 Then VScrollStop = 0 : Exit Sub
        If selectOpt.Checked = True Or WeekOpt.Checked = True Then YearOpt.Checked = True
        SelYear = VScrollYear.Value
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)
    End Sub
    Private Sub VScrollday_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollday.ValueChanged
        ' Unlike the month and year handlers, the mode switch and timer stop run before the
        ' VScrollStop check, so they also happen on a sync.
        If selectOpt.Checked = True Or WeekOpt.Checked = True Then DayOpt.Checked = True
        Timer1.Enabled = False
        If VScrollStop = 1 Then VScrollStop = 0 : Exit Sub
        ' The day is clamped to the month's length, e.g. 31 in February 2023 gives 28.
        If VScrollday.Value > Date.DaysInMonth(SelYear, SelMonth) Then SelDay = Date.DaysInMonth(SelYear, SelMonth) Else SelDay = VScrollday.Value
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)
    End Sub
    Private Sub VScrollYear_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollYear.MouseEnter
        Timer1.Enabled = False
        ' The flag is set only when the value really changes. Setting a scroll bar to its current
        ' value raises no ValueChanged, so the flag would otherwise stay set and swallow the
        ' user's next scroll.
        If VScrollYear.Value = SelYear Then Exit Sub
        VScrollStop = 1
        VScrollYear.Value = SelYear
    End Sub
    Private Sub VScrollmonth_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollmonth.MouseEnter
        Timer1.Enabled = False
        If VScrollmonth.Value = SelMonth Then Exit Sub
        VScrollStop = 1
        VScrollmonth.Value = SelMonth
    End Sub
    Private Sub VScrollday_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollday.MouseEnter
        If VScrollday.Value = SelDay Then Exit Sub
        VScrollStop = 1
        VScrollday.Value = SelDay
    End Sub
#Disable Warning BC42307 ' Unused parameter
    Private Sub diarylist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles diarylist.ColumnClick
        ' Removes the first character, the "*" marker, from the previous sort column's header,
        ' then marks the clicked column.
        diarylist.Columns(dsort).Text = Mid(diarylist.Columns(dsort).Text, 2, Len(diarylist.Columns(dsort).Text) - 1)
        dsort = e.Column
        diarylist.Columns(dsort).Text = "*" & diarylist.Columns(dsort).Text
        If diarylist.Items.Count < 1 Then Beep() : Exit Sub
        dyListIndex = diarylist.FocusedItem.Index + 1
        ' The focused time and record number are kept in SelTime and arrayrecnum before sorting
        ' reorders listArray0.
        SelTime = Trim(listArray0(dyListIndex).time0)
        arrayrecnum = Val(listArray0(dyListIndex).Recnum0)
        ' Only rows 1 to listEndi are sorted, on column dsort, and only when there is more than
        ' one row.
        If listEndi > 1 Then
            ArraySort(listArray0, dsort, 1, listEndi)
        End If
        resetList()

    End Sub
#Enable Warning BC42307 ' Unused parameter
    Private Sub diarylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diarylist.Click
        dyListIndex = diarylist.FocusedItem.Index + 1
        SelTime = listArray0(dyListIndex).time0
        arrayrecnum = Val(listArray0(dyListIndex).Recnum0)
    End Sub
    ''' <summary>
    ''' Acts as a toggle. With a search active, a click clears it and relists. Otherwise it prompts,
    ''' and an empty answer leaves the search off.
    ''' </summary>
    Private Sub findbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findbut.Click
        If Trim(findstr) <> "" Then
            findstr = "" : findbut.Text = "&Find" : findbut.BackColor = Color.Transparent : resetList() : Exit Sub
        End If
        findstr = InputBox("Type in Name or part of Description to find." & Chr(13) & Chr(13) & "All found Items will show in Red", "")
        If Trim(findstr) = "" Then
            findbut.Text = "&Find" : findbut.BackColor = Color.Transparent : resetList() : Exit Sub
        End If
        findbut.BackColor = Color.OrangeRed
        findbut.Text = "&Find Hide"
        ' resetList redraws the rows, and RetrieveVirtualItem paints each match.
        resetList()
    End Sub
    Private Sub deletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebut.Click
        Dim thisrec As Integer
        If diarylist.Items.Count < 1 Then Beep() : Exit Sub
        diarylist.Focus()
        If Not diarylist.FocusedItem.Selected Then
            MsgBox("The Last Time Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Time slot Even if it looks ok.", ((MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)), "Invoice list ")
            Exit Sub
        End If
        If diarylist.SelectedIndices.Count > 1 Then MsgBox("More than one Time was selected", MsgBoxStyle.Exclamation) : Exit Sub
        dyListIndex = diarylist.FocusedItem.Index + 1
        thisrec = Val(listArray0(dyListIndex).Recnum0)
        If thisrec = 0 Then MsgBox("No Appointment was found to Delete in this Time slot.", MsgBoxStyle.Critical, "Change") : Exit Sub
        ' The deleted record is kept for undelete and replaces any earlier one.
        UnDeleteRec0 = listArray0(dyListIndex)
        alarmrecnum = Val(UnDeleteRec0.Alarmrec0)
        ' If the appointment has an alarm, the alarm record is loaded. It is cleared only when
        ' tempalarmrec0 after the load names this diary record number.
        If Val(UnDeleteRec0.alarm0) = 1 And alarmrecnum > 0 Then
            loadNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 3, alarmLn)
            If Val(UnDeleteRec0.Recnum0) = Val(tempalarmrec0.diarynum0) Then
                alarmrec0 = tempalarmrec0
                ' Number, date and time are zeroed so the alarm slot no longer points to any
                ' appointment.
                alarmrec0.diarynum0 = "0  " : alarmrec0.day0 = " 0" : alarmrec0.month0 = " 0" : alarmrec0.year0 = " 0" : alarmrec0.alarmtime0 = "00:00"
                saveNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 5, alarmLn)
            End If
        End If
        ' The diary slot is blanked in memory and on disk, then the list is rebuilt.
        CleanDiaryRec(diaryArray0(thisrec))
        saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, thisrec, LenOf.dy, dyln)
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)
    End Sub
    Private Sub undelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles undelBut.Click
        If Val(UnDeleteRec0.Recnum0) = 0 Then MsgBox("No deleted Appointment was found") : Exit Sub
        ' The alarm is not restored. The flag is turned off and the user is told to set it again.
        If Val(UnDeleteRec0.alarm0) = 1 Then
            UnDeleteRec0.alarm0 = "0"
            MsgBox("Alarm will need to be Reset Manually")
        End If
        ' If the old record number is still empty, the record goes back to it. Otherwise
        ' FindEmptyDryRec supplies a free index for it.
        If Trim(diaryArray0(Val(UnDeleteRec0.Recnum0)).name0) = "" Then
            diaryArray0(Val(UnDeleteRec0.Recnum0)) = UnDeleteRec0
            saveone("DiaryRec" & Usernum.ToString & ".Dy4", DiaryEndi, CInt(Val(UnDeleteRec0.Recnum0)), LenOf.dy, dyln)
            diaryRec0 = UnDeleteRec0
        Else
            diaryRec0 = UnDeleteRec0
            Dim index As Integer
            FindEmptyDryRec("DiaryRec" & Usernum.ToString & ".Dy4", DiaryEndi, index, dyln)
            ' The new number is stored padded to 10 characters, e.g. 57 becomes "57" followed by
            ' eight spaces.
            diaryRec0.Recnum0 = (index & " ").PadRight(10)
            diaryArray0(Val(diaryRec0.Recnum0)) = diaryRec0
            saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, Val(diaryRec0.Recnum0), 2, dyln)
        End If
        SelTime = diaryRec0.time0
        arrayrecnum = Val(diaryRec0.Recnum0)
        ' The undelete copy is cleared and its number set to "0", so a second undelete reports
        ' that nothing was found.
        CleanDiaryRec(UnDeleteRec0)
        UnDeleteRec0.Recnum0 = "0"
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)
    End Sub
End Class
