''' <summary>
''' Edits, copies and creates diary appointments on a form that works on the shared record diaryRec0
''' and the date and time fields held in DiaryModule. When the form is shown, it fills its controls
''' from diaryRec0 and a mode number (0 new, 1 change, 2 copy). OK validates the times, duration and
''' name, then writes the fields back to diaryRec0 and mirrors them into alarmrec0. It saves the
''' diary record to the per-user file and the in-memory diaryArray0, and replaces any old alarm
''' record before writing a new one. Exit and OK both return to the main window or the to-do form
''' according to addReturn, and date changes made here drive the main window's calendar.
''' </summary>
Public Class addForm
    ''' <summary>
    ''' Customer file selector kept with the appointment: 0 makes custrecbut load from the "A" name
    ''' file, and any other value loads from the "S" name file.
    ''' </summary>
    Public custtype As Integer
    Private Sub addForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is the current working directory, then " Diary - " and the business name.
        Me.Text = CurDir() & "\" & " Diary - " & PhModule.bizName
    End Sub
    Private Sub addForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' VisibleChanged also fires when the form is hidden, so the fields are only refilled when
        ' it becomes visible.
        If Me.Visible = False Then Exit Sub
        If DiaryModule.AddChangeMode = 1 Then topLabel.Text = "Change Appointment"
        If DiaryModule.AddChangeMode = 0 Then topLabel.Text = "New Appointment"
        If DiaryModule.AddChangeMode = 2 Then topLabel.Text = "Copy To New Appointment"
        Dim D1 As New Date(DiaryModule.SelYear, DiaryModule.SelMonth, DiaryModule.SelDay)
        ' Raised so that the ValueChanged event caused by setting DatePicker on the next line
        ' clears the flag and returns without relisting the main window. If the date is unchanged,
        ' no event fires and the flag stays set until DatePicker_Enter, OK or Exit clears it.
        DiaryModule.StopRelist = 1
        DatePicker.Value = D1
        TimeBox.SelectedItem = DiaryModule.SelTime
        NameText.Text = Trim(diaryRec0.name0)
        DescriptionText.Text = Trim(diaryRec0.description0)
        firstText.Text = Trim(diaryRec0.first0)
        ContactText.Text = Trim(diaryRec0.contact0)
        AddressText.Text = Trim(diaryRec0.address0)
        CityText.Text = Trim(diaryRec0.city0)
        PCText.Text = Trim(diaryRec0.postCode0)
        PhoneText.Text = Trim(diaryRec0.phone0)
        MobText.Text = Trim(diaryRec0.mob0)
        If diaryRec0.todo0 = "1" Then ToDoBox.Checked = True Else ToDoBox.Checked = False
        If diaryRec0.alarm0 = "1" Then alarmCK.Checked = True Else alarmCK.Checked = False
        actnumText.Text = Trim(diaryRec0.custNo0)
        ' A blank stored duration defaults to one time-slot interval.
        DurationText.Text = diaryRec0.min0
        If Trim(DurationText.Text) = "" Then
            DurationText.Text = interval.ToString
        End If
        ' Val turns a blank or non-numeric type into 0.
        custtype = CInt(Val(diaryRec0.custType0))
        alarmCombo.Text = Trim(diaryRec0.alarmtime0)
        ' With no stored alarm time, the alarm defaults to the appointment time.
        If Trim(alarmCombo.Text) = "" Then alarmCombo.Text = TimeBox.Text
        ' Option 1 is set first so that any highlight value other than "2" to "4" shows as option
        ' 1; priority below works the same way with 4 as the default.
        HLopt1.Checked = True
        If diaryRec0.highlight0 = "2" Then HLopt2.Checked = True
        If diaryRec0.highlight0 = "3" Then HLopt3.Checked = True
        If diaryRec0.highlight0 = "4" Then HLopt4.Checked = True
        PriBut4.Checked = True
        If diaryRec0.priority0 = "2" Then PriBut2.Checked = True
        If diaryRec0.priority0 = "3" Then PriBut3.Checked = True
        If diaryRec0.priority0 = "1" Then PriBut1.Checked = True
        ' A zero or blank to-do day makes the to-do date follow the appointment date; otherwise
        ' the date is rebuilt from the stored parts, and New Date throws if they do not form a
        ' valid date.
        If Val(diaryRec0.todoDay0) = 0 Then
            DatePickerToDo.Value = DatePicker.Value
        Else
            Dim calcdate As Date
            calcdate = New Date(CInt(Val(diaryRec0.todoYear0)), CInt(Val(diaryRec0.todoMonth0)), CInt(Val(diaryRec0.todoDay0)))
            DatePickerToDo.Value = calcdate
        End If
    End Sub
    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        DiaryModule.StopRelist = 0
        SelDay = DatePicker.Value.Day
        SelMonth = DatePicker.Value.Month
        SelYear = DatePicker.Value.Year
        ' Fixed-width parts let the date and time be compared as a single number below; day 5 and
        ' month 3 become "05" and "03".
        diaryRec0.day0 = Format(SelDay, "00")
        diaryRec0.month0 = Format(SelMonth, "00")
        diaryRec0.year0 = Format(SelYear, "0000")
        diaryRec0.time0 = TimeBox.Text
        If Trim(TimeBox.Text) = "" Then
            MsgBox("No appointment Time has been Selected", vbExclamation)
            TimeBox.Select()
            Exit Sub
        Else
            SelTime = TimeBox.Text
            ' Concatenates year, month, day, hour and minute into one yyyymmddhhmm number, so
            ' numeric order equals time order. For example, day "05", month "03" and time "09:30"
            ' end in ...03050930. Mid assumes the time text is "HH:MM". The PhModule date parts
            ' must be padded the same way for the comparison to hold.
            Dim appDate As Double = Val(diaryRec0.year0 & diaryRec0.month0 & diaryRec0.day0 & Mid(diaryRec0.time0, 1, 2) & Mid(diaryRec0.time0, 4, 2))
            Dim todayDate As Double = Val(PhModule.dateyear0 & PhModule.datemonth0 & PhModule.dateday0 & Format(Date.Now.Hour, "00") & Format(Date.Now.Minute, "00"))
            If appDate < todayDate Then
                ' Only a warning: OK continues with a past appointment time, and Cancel returns to
                ' the form.
                If MsgBox("The Appointment Time is Before the Time Now!", MsgBoxStyle.Exclamation + vbOKCancel, "") = vbCancel Then
                    Exit Sub
                End If
            End If
            diaryRec0.alarmtime0 = Trim(alarmCombo.Text)
            If alarmCK.Checked = True Then
                Dim alarmDate As Double = Val(diaryRec0.year0 & diaryRec0.month0 & diaryRec0.day0 & Mid(diaryRec0.alarmtime0, 1, 2) & Mid(diaryRec0.alarmtime0, 4, 2))
                Dim todayDate2 As Double = Val(PhModule.dateyear0 & PhModule.datemonth0 & PhModule.dateday0 & Format(Date.Now.Hour, "00") & Format(Date.Now.Minute, "00"))
                ' A past alarm time stops the save outright, while an alarm later than the
                ' appointment only asks for confirmation.
                If alarmDate < todayDate2 Then
                    MsgBox("The Alarm Time is Before the Time Now", MsgBoxStyle.Exclamation)
                    alarmCombo.Select()
                    Exit Sub
                Else
                    Dim appDate2 As Double = Val(diaryRec0.year0 & diaryRec0.month0 & diaryRec0.day0 & Mid(diaryRec0.time0, 1, 2) & Mid(diaryRec0.time0, 4, 2))
                    If alarmDate > appDate2 Then
                        If MsgBox("Alarm Time is AFTER the Appointment Time!", MsgBoxStyle.Exclamation + vbOKCancel, "") = vbCancel Then
                            Exit Sub
                        End If
                    End If
                End If
            End If
            ' Rounds the duration to a whole number of intervals; CInt rounds halves to even. With
            ' interval 15, 40 becomes 45 (40/15 = 2.67 → 3); with interval 20, 50 becomes 40 (2.5
            ' → 2).
            DurationText.Text = (interval * CInt(Val(DurationText.Text) / interval)).ToString
            If CInt(Val(DurationText.Text)) > interval Then
                I = CInt((Val(DurationText.Text) - interval) / interval)
                H = I + TimeBox.SelectedIndex
                Dim D1 As New DateTime(SelYear, SelMonth, SelDay, CInt(Val(Mid$(TimeBox.Text, 1, 2))), CInt(Val(Mid$(TimeBox.Text, 4, 2))), 0)
                If H > TimeBox.Items.Count - 1 Then
                    MsgBox("* Duration minutes are to large to fit in this time slot", vbExclamation)
                    DurationText.SelectAll()
                    Exit Sub
                End If
            End If
            ' Stored text fields get a trailing space, matching the other fields written below.
            diaryRec0.min0 = Trim(DurationText.Text) & " "
            If Val(diaryRec0.min0) = 0 Then diaryRec0.min0 = interval.ToString
            If Trim(NameText.Text) = "" Then
                MsgBox("No Name has been entered Please enter an appointment Name!", MsgBoxStyle.Exclamation)
                NameText.SelectAll()
                Exit Sub
            End If

            ' diaryRec0.alarm0 and Alarmrec0 still hold the stored values here, because they are
            ' overwritten only further down. So in change mode this reaches the alarm record the
            ' appointment had before the edit.
            If Val(diaryRec0.alarm0) = 1 And Val(diaryRec0.Alarmrec0) > 0 And DiaryModule.AddChangeMode = 1 Then
                loadNoPath("alarmRec.Dy4", alarmEndi, CInt(Val(diaryRec0.Alarmrec0)), 3, alarmLn)
                ' The stored alarm is blanked only if it still points to this diary record, so a
                ' slot now used by another appointment is left alone. Blanking frees it before a
                ' new alarm may be written further down.
                If Val(diaryRec0.Recnum0) = Val(tempalarmrec0.diarynum0) Then
                    alarmrec0 = tempalarmrec0
                    alarmrec0.diarynum0 = "0  "
                    alarmrec0.day0 = " 0"
                    alarmrec0.month0 = " 0"
                    alarmrec0.year0 = " 0"
                    alarmrec0.alarmtime0 = "00:00"
                    alarmrecnum = CInt(Val(diaryRec0.Alarmrec0))
                    saveNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 5, alarmLn)
                End If
            End If
            ' alarmrec0 carries a copy of the appointment details so that the alarm record can be
            ' shown without the diary file.
            alarmrec0.day0 = diaryRec0.day0
            alarmrec0.month0 = diaryRec0.month0
            alarmrec0.year0 = diaryRec0.year0
            alarmrec0.time0 = diaryRec0.time0
            diaryRec0.name0 = BCaseF(Trim(NameText.Text)) & " "
            alarmrec0.name0 = diaryRec0.name0
            diaryRec0.description0 = BCaseF(Trim(DescriptionText.Text)) & " "
            alarmrec0.description0 = diaryRec0.description0
            diaryRec0.first0 = BCaseF(Trim(firstText.Text)) & " "
            diaryRec0.contact0 = BCaseF(Trim(ContactText.Text)) & " "
            alarmrec0.contact0 = diaryRec0.contact0
            diaryRec0.address0 = BCaseF(Trim(AddressText.Text)) & " "
            alarmrec0.address0 = diaryRec0.address0
            diaryRec0.city0 = BCaseF(Trim(CityText.Text)) & " "
            alarmrec0.city0 = diaryRec0.city0
            diaryRec0.postCode0 = Trim(PCText.Text) & " "
            ' Val normalises the company number, so blank or padded text becomes a plain number
            ' such as "0".
            alarmrec0.company0 = Val(Utilfile0.CompanyNum0).ToString
            diaryRec0.phone0 = Trim(PhoneText.Text) & " "
            alarmrec0.phone0 = diaryRec0.phone0
            diaryRec0.mob0 = Trim(MobText.Text) & " "
            alarmrec0.mob0 = diaryRec0.mob0
            If ToDoBox.Checked Then diaryRec0.todo0 = "1" Else diaryRec0.todo0 = "0"
            diaryRec0.custNo0 = Trim(actnumText.Text) & " "
            diaryRec0.custType0 = custtype.ToString
            If alarmCK.Checked Then diaryRec0.alarm0 = "1" Else diaryRec0.alarm0 = "0"
            diaryRec0.alarmtime0 = Trim(alarmCombo.Text) & " "
            alarmrec0.alarmtime0 = diaryRec0.alarmtime0
            alarmrec0.user0 = Usernum.ToString
            If HLopt1.Checked = True Then diaryRec0.highlight0 = "1"
            If HLopt2.Checked = True Then diaryRec0.highlight0 = "2"
            If HLopt3.Checked = True Then diaryRec0.highlight0 = "3"
            If HLopt4.Checked = True Then diaryRec0.highlight0 = "4"
            If PriBut1.Checked = True Then diaryRec0.priority0 = "1"
            If PriBut2.Checked = True Then diaryRec0.priority0 = "2"
            If PriBut3.Checked = True Then diaryRec0.priority0 = "3"
            If PriBut4.Checked = True Then diaryRec0.priority0 = "4"
            ' The to-do date parts are stored without zero padding; the load on form show reads
            ' them back with Val.
            diaryRec0.todoDay0 = DatePickerToDo.Value.Day.ToString
            diaryRec0.todoMonth0 = DatePickerToDo.Value.Month.ToString
            diaryRec0.todoYear0 = DatePickerToDo.Value.Year.ToString
            ' Only change mode overwrites the record in place. New and copy modes (0 and 2) both
            ' take a fresh slot, so a copy never replaces its source record.
            If DiaryModule.AddChangeMode = 1 Then
                diaryArray0(CInt(Val(diaryRec0.Recnum0))) = diaryRec0
                saveone("DiaryRec" & Usernum.ToString & ".Dy4", DiaryEndi, CInt(Val(diaryRec0.Recnum0)), 2, dyln)
            Else
                Dim newrecc As Integer
                FindEmptyDryRec("DiaryRec" & Usernum.ToString & ".Dy4", DiaryEndi, newrecc, dyln)
                ' The new record number is stored padded to ten characters; Val reads it back as a
                ' number wherever it is used as an index.
                diaryRec0.Recnum0 = (newrecc.ToString & " ").PadRight(10)
                CleanDiaryRec(diaryArray0(CInt(Val(diaryRec0.Recnum0))))
                diaryArray0(CInt(Val(diaryRec0.Recnum0))) = diaryRec0
                saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, CInt(Val(diaryRec0.Recnum0)), 2, dyln)
            End If
            arrayrecnum = CInt(Val(diaryRec0.Recnum0))
            alarmrec0.diarynum0 = diaryRec0.Recnum0
            ' An alarm record is written only when the alarm box is ticked and the alarm time is
            ' still in the future. The diary record is then saved a second time, because its alarm
            ' link (or cleared alarm flag) changed after the first save.
            If Val(diaryRec0.alarm0) = 1 And Val(diaryRec0.year0 & diaryRec0.month0 & diaryRec0.day0 & Mid(diaryRec0.alarmtime0, 1, 2) & Mid(diaryRec0.alarmtime0, 4, 2)) > Val(dateyear0 & datemonth0 & dateday0 & Format(DateTime.Now.Hour, "00") & Format(DateTime.Now.Minute, "00")) Then
                FindEmptyAlarmRec("alarmRec.Dy4", alarmEndi, alarmrecnum, alarmLn)
                alarmrec0.Recnum0 = alarmrecnum.ToString
                saveNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 5, alarmLn)
                diaryRec0.Alarmrec0 = alarmrecnum.ToString
                saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, CInt(Val(diaryRec0.Recnum0)), 2, dyln)
            Else
                ' The message appears only if an alarm was requested; in either case the record is
                ' stored with no alarm and no link.
                If Val(diaryRec0.alarm0) = 1 Then MsgBox("Alarm Time Has Passed Alarm was not set.")
                diaryRec0.alarm0 = "0"
                diaryRec0.Alarmrec0 = ""
                saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, CInt(Val(diaryRec0.Recnum0)), 2, dyln)
            End If
            ' The in-memory row takes the record as saved, with its alarm link, so Delete and Change find the alarm.
            diaryArray0(CInt(Val(diaryRec0.Recnum0))) = diaryRec0
            listmode = 0
            ' A value of 2 returns to the to-do form, and every other value returns to the main
            ' window.
            If addReturn = 2 Then
                todoForm.Show()
            Else
                mainWindow.Show()
            End If
            Me.Hide()
        End If
    End Sub
    Public Sub setToDo(ByVal toDoDate As Date)
    End Sub
    Private Sub TimeBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeBox.SelectedIndexChanged
        ' Keeps the shared selected time in step with the list, so that DatePicker_ValueChanged
        ' can reselect it after relisting.
        SelTime = TimeBox.Text
    End Sub
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        DiaryModule.StopRelist = 0
        ' In change mode, editing the date may have moved the main calendar through
        ' DatePicker_ValueChanged. So the calendar and the shared selection are reset from the
        ' stored copy in diaryArray0, not from the form.
        If DiaryModule.AddChangeMode = 1 Then
            saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, CInt(Val(diaryRec0.Recnum0)), LenOf.dy, dyln)
            Dim D1 As Date = New Date(CInt(Val(diaryArray0(CInt(Val(diaryRec0.Recnum0))).year0)), CInt(Val(diaryArray0(CInt(Val(diaryRec0.Recnum0))).month0)), CInt(Val(diaryArray0(CInt(Val(diaryRec0.Recnum0))).day0)))
            mainWindow.Calendar.SetDate(D1)
            SelDay = D1.Day
            SelMonth = D1.Month
            SelYear = D1.Year
            SelTime = diaryArray0(CInt(Val(diaryRec0.Recnum0))).time0
            listmode = 0
        End If
        ' Set in every mode, so the caller's current record index points to the record that was
        ' open on this form.
        arrayrecnum = CInt(Val(diaryRec0.Recnum0))
        If addReturn = 0 Then
            mainWindow.Show()
        Else
            todoForm.Show()
        End If
        Me.Hide()
    End Sub
    Private Sub ToDoBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToDoBox.CheckedChanged
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' The alternate exit button shares the whole exit path.
        exitbut_Click(0, e)
    End Sub
    Private Sub DatePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatePicker.ValueChanged
        SelDay = DatePicker.Value.Day
        SelMonth = DatePicker.Value.Month
        SelYear = DatePicker.Value.Year
        ' These parts are written unpadded; OK rewrites them padded before any comparison or save.
        diaryRec0.day0 = SelDay.ToString
        diaryRec0.month0 = SelMonth.ToString
        diaryRec0.year0 = SelYear.ToString
        ' Swallows the one event raised when the form fills itself on show, so only user changes
        ' relist the main window.
        If StopRelist = 1 Then
            StopRelist = 0
            Exit Sub

        End If
        listmode = 0
        ' Relists the main window's day view for the new date and moves its calendar there.
        ' DoEvents lets that relist finish before the previously chosen time is reselected in
        ' TimeBox.
        mainWindow.DayOpt_Click(Nothing, Nothing)
        Dim D1 As New Date(SelYear, SelMonth, SelDay)
        mainWindow.Calendar.SetDate(D1)
        Application.DoEvents()
        TimeBox.SelectedItem = SelTime
    End Sub
    Private Sub DatePicker_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatePicker.Enter
        ' Once the user focuses the picker, any suppression left over from the form fill is
        ' dropped, so their changes relist.
        StopRelist = 0
    End Sub
    Private Sub DurationText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DurationText.Leave
        ' An "hr" entry is taken from its position in the list: index 3 gives 30, and each further
        ' item adds 30 minutes, so index 5 gives 90.
        If Val(DurationText.Text) <= 12 And InStr(DurationText.Text, "hr") > 0 Then
            DurationText.Text = (30 + 30 * (DurationText.SelectedIndex - 3)).ToString
        End If
        ' Applies the same rounding and slot-fit check as OK, but here an oversized duration only
        ' warns; OK repeats the check and blocks the save.
        DurationText.Text = (interval * CInt(Val(DurationText.Text) / interval)).ToString
        If CInt(Val(DurationText.Text)) > interval Then
            I = CInt((Val(DurationText.Text) - interval) / interval)
            H = I + TimeBox.SelectedIndex
            Dim D1 As New DateTime(SelYear, SelMonth, SelDay, CInt(Val(Mid$(TimeBox.Text, 1, 2))), CInt(Val(Mid$(TimeBox.Text, 4, 2))), 0)
            If H > TimeBox.Items.Count - 1 Then
                MsgBox("*Duration minutes are to large to fit in this time slot! Value may have changed to fit time slots but what you entered was to big to start with.", vbExclamation)
                DurationText.SelectAll()
            Else
            End If
        End If
    End Sub
    Private Sub CustBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustBut.Click
        ' Passes the current account number to the customer picker. A custrecnum of 0 after the
        ' dialog leaves the form fields unchanged.
        If CInt(Val(actnumText.Text)) > 0 Then custrecnum = CInt(Val(actnumText.Text))
        custForm.ShowDialog()
        Activate()
        Me.BringToFront()
        If custrecnum = 0 Then Exit Sub
        custtype = CInt(Val(custrec0.ActType0))
        ' Val strips padding from the customer number before it is shown.
        actnumText.Text = (Val(custrec0.custnum0)).ToString & " "
        NameText.Text = custrec0.name0 & " "
        firstText.Text = custrec0.first0 & " "
        ContactText.Text = custrec0.contact0 & " "
        AddressText.Text = custrec0.add0 & " "
        CityText.Text = custrec0.city0 & " "
        PCText.Text = custrec0.post0 & " "
        PhoneText.Text = custrec0.ph0 & " "
        MobText.Text = custrec0.MOB0 & " "
    End Sub
    Private Sub DatePicker_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TimeBox.KeyDown, ContactText.KeyDown, NameText.KeyDown, DescriptionText.KeyDown, AddressText.KeyDown, CityText.KeyDown _
    , PCText.KeyDown, PhoneText.KeyDown, DatePicker.KeyDown, MobText.KeyDown, firstText.KeyDown, alarmCombo.KeyDown,
            actnumText.KeyDown, DatePickerToDo.KeyDown, DurationText.KeyDown
        ' Enter and Down move to the next control and Up to the previous one. Suppressing the key
        ' stops combo boxes and date pickers from also changing their value.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub HLopt1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HLopt4.KeyDown, HLopt3.KeyDown, HLopt2.KeyDown, HLopt1.KeyDown, ToDoBox.KeyDown,
    PriBut4.KeyDown, PriBut3.KeyDown, PriBut2.KeyDown, PriBut1.KeyDown, alarmCK.KeyDown
        ' The same Enter/Up/Down navigation for the radio buttons and check boxes.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub HLopt1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HLopt4.Enter, HLopt3.Enter, HLopt2.Enter, HLopt1.Enter
        ' The panel border marks that focus is inside the highlight group; Panel2 does the same
        ' for the priority group.
        Panel3.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub HLopt1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HLopt4.Leave, HLopt3.Leave, HLopt2.Leave, HLopt1.Leave
        Panel3.BorderStyle = BorderStyle.None
    End Sub
    Private Sub PriBut1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriBut4.Enter, PriBut3.Enter, PriBut2.Enter, PriBut1.Enter
        Panel2.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub PriBut1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriBut4.Leave, PriBut3.Leave, PriBut2.Leave, PriBut1.Leave
        Panel2.BorderStyle = BorderStyle.None
    End Sub
    Private Sub ToDoBox_Enter_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToDoBox.Enter, alarmCK.Enter
        ' Late-bound through sender, so one handler colours whichever check box has focus.
        sender.BackColor = Color.Cornsilk
    End Sub
    Private Sub ToDoBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToDoBox.Leave, alarmCK.Leave
        sender.BackColor = Color.Transparent
    End Sub
    Private Sub custrecbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custrecbut.Click
        If Val(actnumText.Text) = 0 Then
            Beep()
            Exit Sub
        End If
        custrecnum = CInt(Val(actnumText.Text))
        If custtype = 0 Then
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        Else
            loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        End If
        PhModule.CUSTNEW = 0
        custInputForm.ShowDialog()
        Activate()
        Me.BringToFront()
        actnumText.Text = (Val(custrec0.custnum0)).ToString & " "
        NameText.Text = custrec0.name0 & " "
        firstText.Text = custrec0.first0 & " "
        ContactText.Text = custrec0.contact0 & " "
        AddressText.Text = custrec0.add0 & " "
        CityText.Text = custrec0.city0 & " "
        PCText.Text = custrec0.post0 & " "
        PhoneText.Text = custrec0.ph0 & " "
        MobText.Text = custrec0.MOB0 & " "
    End Sub
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.MouseEnter, OkButton.MouseEnter, helpBut.MouseEnter, CustBut.MouseEnter, ToDoBox.MouseEnter, Tminbut.MouseEnter, texitbut.MouseEnter, custrecbut.MouseEnter,
        Panel3.MouseEnter, Panel2.MouseEnter, Label9.MouseEnter, Label10.MouseEnter, alarmCK.MouseEnter
        ' Each control's Tag holds its help text, shown in HelpLabel while the mouse is over it.
        HelpLabel.Text = sender.tag
    End Sub
    Private Sub NameText_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimeBox.MouseEnter, ContactText.MouseEnter, NameText.MouseEnter, DescriptionText.MouseEnter, AddressText.MouseEnter, CityText.MouseEnter _
    , PCText.MouseEnter, PhoneText.MouseEnter, MobText.MouseEnter, firstText.MouseEnter, DurationText.MouseEnter, alarmCombo.MouseEnter, DatePicker.MouseEnter,
        actnumText.MouseEnter, DatePickerToDo.MouseEnter
        HelpLabel.Text = sender.tag
    End Sub
    Private Sub PhoneText_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhoneText.MouseDoubleClick, MobText.MouseDoubleClick
        ' Double-clicking a phone or mobile field dials its text through the configured COM port
        ' and baud rate.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("dyaddap.htm")
    End Sub

    Private Sub addForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            ' Escape acts as the exit button, so changes are dropped, and F1 opens the help page.
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub
    Private Sub MapBut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapBut2.Click
        ' Address, city and postcode are each URL-escaped and joined with "+" to form a Google
        ' Maps place search.
        rub = Uri.EscapeDataString(Trim(AddressText.Text)) & "+" & Uri.EscapeDataString(Trim(CityText.Text)) & "+" & Uri.EscapeDataString(Trim(PCText.Text))
        loadprogramNoDir("https://www.google.com/maps/place/" & rub)
    End Sub

End Class
