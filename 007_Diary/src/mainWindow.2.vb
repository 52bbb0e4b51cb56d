' Sets up and runs the main diary window. On load it reads the utility file to choose the active
' company's data path and name, reads general setup values, loads the customer files and the
' per-computer settings, and can ask for a PIN. It then picks the current user, loads that user's
' diary records and sizes the window. The day, week, month, year and select option handlers each
' copy the diary records that fall in a date range into a working array and sort it. resetList
' then shows that array in the virtual list and selects a row. The calendar handlers and
' VisibleChanged share SelDay, SelMonth, SelYear and listmode to decide when the list must be
' rebuilt.
Imports System.IO


Partial Public Class mainWindow
    Inherits System.Windows.Forms.Form


    Private Sub mainWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim custCount As Integer

        BringToFront()

        ' Loading still goes on after this message; a narrow screen only triggers the warning.
        If Screen.PrimaryScreen.WorkingArea.Size.Width < 1000 Then MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.SystemModal + MsgBoxStyle.Information)


        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Trim(Utilfile0.ComputerNum0)

        ' Val gives 0 for an empty or non-numeric company number, so company 1 becomes the
        ' default.
        If Val(Utilfile0.CompanyNum0) = 0 Then
            Utilfile0.CompanyNum0 = "1"
        End If

        ' Each company number from 1 to 10 picks its own path and name, e.g. "3" uses Bpath30 and
        ' Bname30; any other number leaves NetPath and bizName unchanged.
        If Val(Utilfile0.CompanyNum0) = 1 Then
            LoadNetPath(Trim(Utilfile0.Bpath10))
            bizName = Trim(Utilfile0.Bname10)
        End If


        If Val(Utilfile0.CompanyNum0) = 2 Then
            LoadNetPath(Trim(Utilfile0.Bpath20))
            bizName = Trim(Utilfile0.Bname20)
        End If

        If Val(Utilfile0.CompanyNum0) = 3 Then
            LoadNetPath(Trim(Utilfile0.Bpath30))
            bizName = Trim(Utilfile0.Bname30)
        End If

        If Val(Utilfile0.CompanyNum0) = 4 Then
            LoadNetPath(Trim(Utilfile0.Bpath40))
            bizName = Trim(Utilfile0.Bname40)
        End If

        If Val(Utilfile0.CompanyNum0) = 5 Then
            LoadNetPath(Trim(Utilfile0.Bpath50))
            bizName = Trim(Utilfile0.Bname50)
        End If

        If Val(Utilfile0.CompanyNum0) = 6 Then
            LoadNetPath(Trim(Utilfile0.Bpath60))
            bizName = Trim(Utilfile0.Bname60)
        End If

        If Val(Utilfile0.CompanyNum0) = 7 Then
            LoadNetPath(Trim(Utilfile0.Bpath70))
            bizName = Trim(Utilfile0.Bname70)
        End If


        If Val(Utilfile0.CompanyNum0) = 8 Then
            LoadNetPath(Trim(Utilfile0.Bpath80))
            bizName = Trim(Utilfile0.Bname80)
        End If

        If Val(Utilfile0.CompanyNum0) = 9 Then
            LoadNetPath(Trim(Utilfile0.Bpath90))
            bizName = Trim(Utilfile0.Bname90)
        End If

        If Val(Utilfile0.CompanyNum0) = 10 Then
            LoadNetPath(Trim(Utilfile0.Bpath100))
            bizName = Trim(Utilfile0.Bname100)
        End If


        ' A memo company of 0 falls back to the active company, so memoPath follows the company
        ' path unless another company is chosen for memos.
        If Val(Utilfile0.memoCompanyNum0) = 0 Then Utilfile0.memoCompanyNum0 = Utilfile0.CompanyNum0
        If Val(Utilfile0.memoCompanyNum0) = 1 Then memoPath = Trim(Utilfile0.Bpath10)
        If Val(Utilfile0.memoCompanyNum0) = 2 Then memoPath = Trim(Utilfile0.Bpath20)
        If Val(Utilfile0.memoCompanyNum0) = 3 Then memoPath = Trim(Utilfile0.Bpath30)
        If Val(Utilfile0.memoCompanyNum0) = 4 Then memoPath = Trim(Utilfile0.Bpath40)
        If Val(Utilfile0.memoCompanyNum0) = 5 Then memoPath = Trim(Utilfile0.Bpath50)
        If Val(Utilfile0.memoCompanyNum0) = 6 Then memoPath = Trim(Utilfile0.Bpath60)
        If Val(Utilfile0.memoCompanyNum0) = 7 Then memoPath = Trim(Utilfile0.Bpath70)
        If Val(Utilfile0.memoCompanyNum0) = 8 Then memoPath = Trim(Utilfile0.Bpath80)
        If Val(Utilfile0.memoCompanyNum0) = 9 Then memoPath = Trim(Utilfile0.Bpath90)
        If Val(Utilfile0.memoCompanyNum0) = 10 Then memoPath = Trim(Utilfile0.Bpath100)

        Text = CurDir() & "\ Diary - " & bizName

        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' An empty serial, or one that starts with a NUL character, is replaced with "Trial" and
        ' saved back to Util.fil at once.
        If Trim(Utilfile0.serialNum0) = "" Or Mid(Utilfile0.serialNum0, 1, 1) = Chr(0) Then
            Utilfile0.serialNum0 = "Trial"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        PUP(Mid(Utilfile0.serialNum0, 1, 3), D, 4) : interval = Val(AllSetup0.interval0)
        ' The interval defaults to 15 when it is below 10, e.g. a stored "5" becomes 15; likewise
        ' a delete period under 30 days becomes 180.
        If interval < 10 Then interval = 15
        deleteDays = Val(AllSetup0.deletedays0)
        If deleteDays < 30 Then deleteDays = 180


        LOADHEAD()
        loaddate()

        LOADFile("catnames.fil", 150, 2, catln)
        LOADFile(memoPath & "UserName6.fil", 0, 4, Userln)

        ' After each of the two calls, custCount is read as that file's record count, and the two
        ' counts are added to size the customer arrays.
        loadone("Anamedata.bw3", custCount, 0, 0, custln)
        Dim custTotal As Integer = custCount


        loadone("Snamedata.bw3", custCount, 0, 0, custln)
        custTotal = custTotal + custCount


        ' The extra 500 slots give room beyond the records loaded now.
        ReDim custaray0(custTotal + 500)
        ReDim custtemparay0(custTotal + 500)

        ' custendi starts at 0 and is passed to both Loadcust calls in turn, so both files fill
        ' the same array.
        custendi = 0
        Loadcust("Anamedata.bw3", custendi, custln)
        Loadcust("Snamedata.bw3", custendi, custln)

        custrecnum = 1


        ' From here on, errors are skipped, so a missing or unreadable per-computer file does not
        ' stop the form from loading.
        On Error Resume Next

        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)


        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If


        Application.DoEvents()


        ' password is set to 5 before the dialog opens, and a value of 0 afterwards ends the whole
        ' application.
        If Val(pinSetup0.pinDiary0) <> 0 Then
            PasswordForm.Label2.Text = "Bizz Wizz Diary Pin" : password = 5
            PasswordForm.ShowDialog()
            If password = 0 Then End
            Activate()
            BringToFront()
        End If

        Dim IO As New FileInfo(NetPath & "invSetup" & computer & ".fil")

        ' When this computer has no settings file, the shared invSetup.fil serves as a template
        ' and is saved under the computer's own name.
        If Not IO.Exists Then
            MsgBox("Starting new settings file", MsgBoxStyle.SystemModal)
            loadone("invSetup.fil", 0, 1, 8, compsetupln)
            saveone("invSetup" & computer & ".fil", 0, 1, 8, compsetupln)
            IO = Nothing
        Else
            loadone("invSetup" & computer & ".fil", 0, 1, 8, compsetupln)
        End If


        ' The combo always gets 50 entries, one for each of User0(1) to User0(50), so combo index
        ' n maps to user n + 1.
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 + " - " & User0(I).username0)
        Next

        ' StopRelist is held at 1 while the index is set, and DayOpt_Click skips its list refresh
        ' and clears the flag when it finds the flag set. For example, user "03" gives index 2, so
        ' Usernum is 3 and the diary file loaded is DiaryRec3.Dy4.
        StopRelist = 1
        If Val(pinSetup0.user0) < 1 Then pinSetup0.user0 = "01"
        salesCombo.SelectedIndex = Val(pinSetup0.user0) - 1
        StopRelist = 0
        Usernum = salesCombo.SelectedIndex + 1

        'diary

        LOADDiaryFile("DiaryRec" & Usernum.ToString & ".Dy4", DiaryEndi, dyln)

        ' This replaces Resume Next, so any error from here on jumps to the regional date warning.
        On Error GoTo label1 : Dim nowdate As Date


        ' Converting this DD/MM/YYYY string to a Date fails under other regional date formats,
        ' which sends control to label1.
        nowdate = "30/12/2000"


        SelDay = Calendar.SelectionEnd.Day
        SelMonth = Calendar.SelectionEnd.Month
        SelYear = Calendar.SelectionEnd.Year
        selStart = Calendar.SelectionStart.ToString
        selEnd = Calendar.SelectionEnd.ToString

        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' This centres the form vertically, e.g. Hgt 1040 and Ht 700 give 170. Screens shorter
        ' than 780 pixels pin the form near the top instead.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then
            topp = 5
        End If

        ' A MaxList0 of "1" maximises the window. Otherwise a Maxheight0 of "1" stretches it to
        ' the screen height minus 20, and any other value keeps the default height at the centred
        ' position.
        If pinSetup0.MaxList0 = "1" Then
            WindowState = FormWindowState.Maximized
        Else
            If pinSetup0.Maxheight0 = "1" Then
                Top = 5
                Height = Hgt - 20
                Width = wt
            Else
                Top = topp
                Height = Ht
                Width = wt
            End If
        End If


        If Val(pinSetup0.scrollbut0) = 1 Then openSBarBut_Click(0, Nothing)

        ' Exit Sub here stops a normal load from falling through into the error handler.
        Exit Sub

label1:
        ' Answering No ends the application. Yes resumes at the statement after the one that
        ' failed, so loading goes on.
        If MsgBox("DANGER your Date Setting are not set to DD/MM/YYYY please change in Windows 'Control Panel' under 'Region and language' settings before you use this program !! " & Chr(13) & " CONTINUE ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "DANGER APPLICATION WILL NOT WORK RIGHT") = MsgBoxResult.No Then End
        Resume Next


    End Sub

    ''' <summary>
    ''' Rebuilds the option captions from the selected date and reruns the checked option's handler.
    ''' It only does this while the form is visible, and only when listmode shows the list was built
    ''' in a different mode.
    ''' </summary>
    Private Sub mainWindow_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        If Not Me.Visible Then
            Exit Sub
        End If

        Dim thedate As New Date(SelYear, SelMonth, SelDay)
        ' DayOfWeek counts Sunday as 0, so the week runs Sunday to Saturday. For example,
        ' Wednesday 14th gives 11th to 17th and the caption "All Week 11/17".
        Dim StartofWeek As Date = thedate.AddDays(-thedate.DayOfWeek)
        Dim EndOfWeek As Date = thedate.AddDays(6 - thedate.DayOfWeek)
        DayOpt.Text = Format(thedate, "dddd d  ")
        MonthOpt.Text = Format(thedate, "MMMM")
        YearOpt.Text = Format(thedate, "yyyy")
        WeekOpt.Text = "All Week " & Format(StartofWeek, "%d") & "/" & Format(EndOfWeek, "%d")


        If DayOpt.Checked = True And listmode <> 1 Then DayOpt_Click(sender, Nothing)
        If WeekOpt.Checked = True And listmode <> 2 Then WeekOpt_Click(Nothing, Nothing)
        If MonthOpt.Checked = True And listmode <> 3 Then MonthOpt_Click(Nothing, Nothing)
        If YearOpt.Checked = True And listmode <> 4 Then YearOpt_Click(Nothing, Nothing)
        If selectOpt.Checked = True And listmode <> 5 Then selectOpt_Click(Nothing, Nothing)

        ' Timer1 is switched on again after each refresh.
        Timer1.Enabled = True
    End Sub

    Public Sub DayOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayOpt.Click

        ' SelYear is 0 until a date has been taken from the calendar, and building a Date from it
        ' would fail.
        If SelYear = 0 Then Exit Sub

        ' The sort column's caption loses its first character, which is the "*" marker, before
        ' column 0 becomes the sort column and gets the marker back.
        diarylist.Columns(dsort).Text = Mid(diarylist.Columns(dsort).Text, 2, Len(diarylist.Columns(dsort).Text) - 1)
        dsort = 0
        diarylist.Columns(1).Text = "   Finish"
        diarylist.Columns(dsort).Text = "*" + diarylist.Columns(dsort).Text

        Dim day As New Date(SelYear, SelMonth, SelDay)
        Calendar.SetDate(day)

        ' diaryfound0 is resized to the record count plus 10, so every record that matches the
        ' selected day fits.
        ReDim diaryfound0(DiaryEndi + 10)
        DyFoundEndi = 0
        For I = 1 To DiaryEndi

            If Val(diaryArray0(I).day0) = SelDay And Val(diaryArray0(I).month0) = SelMonth And Val(diaryArray0(I).year0) = SelYear Then
                DyFoundEndi = DyFoundEndi + 1
                diaryfound0(DyFoundEndi) = diaryArray0(I)

            End If
        Next
        If DyFoundEndi > 1 Then ArraySort(diaryfound0, 0, 1, DyFoundEndi)

        ' The argument is the number of slots per hour, e.g. 4 for an interval of 15.
        makeDayArray(60 / interval)

        ' When StopRelist is set, the list is left as it is and the flag is cleared.
        If StopRelist = 0 Then
            listmode = 1
            resetList()
        Else
            StopRelist = 0
        End If

    End Sub

    ''' <summary>
    ''' Selects the whole month on the calendar and lists every record of that month and year, e.g.
    ''' February 2024 spans the 1st to the 29th.
    ''' </summary>
    Private Sub MonthOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthOpt.Click

        diarylist.Columns(dsort).Text = Mid(diarylist.Columns(dsort).Text, 2, Len(diarylist.Columns(dsort).Text) - 1)
        dsort = 0
        diarylist.Columns(1).Text = "    Day"
        diarylist.Columns(dsort).Text = "*" + diarylist.Columns(dsort).Text

        Dim firstDayOfMonth As New Date(SelYear, SelMonth, 1)
        Dim lastDayOfMonth As New Date(SelYear, SelMonth, System.DateTime.DaysInMonth(SelYear, SelMonth))
        Calendar.SelectionStart = firstDayOfMonth
        Calendar.SelectionEnd = lastDayOfMonth


        listEndi = 0
        For I = 1 To DiaryEndi
            If Calendar.SelectionStart.Month = Val(diaryArray0(I).month0) And Calendar.SelectionStart.Year = Val(diaryArray0(I).year0) Then
                listEndi = listEndi + 1
                listArray0(listEndi) = diaryArray0(I)
            End If
        Next

        If listEndi > 1 Then ArraySort(listArray0, 0, 1, listEndi)

        resetList()

    End Sub

    ''' <summary>
    ''' Selects the whole year; December always has 31 days, so the range ends on 31 December.
    ''' </summary>
    Private Sub YearOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YearOpt.Click

        diarylist.Columns(dsort).Text = Mid(diarylist.Columns(dsort).Text, 2, Len(diarylist.Columns(dsort).Text) - 1)
        dsort = 0
        diarylist.Columns(1).Text = "  Date D-M-Y"
        diarylist.Columns(dsort).Text = "*" + diarylist.Columns(dsort).Text

        Dim firstDayOfYear As New Date(SelYear, 1, 1)
        Dim lastDayOfYear As New Date(SelYear, 12, System.DateTime.DaysInMonth(SelYear, 12))
        Calendar.SelectionStart = firstDayOfYear
        Calendar.SelectionEnd = lastDayOfYear

        listEndi = 0
        For I = 1 To DiaryEndi
            If Calendar.SelectionStart.Year = Val(diaryArray0(I).year0) Then
                listEndi = listEndi + 1
                listArray0(listEndi) = diaryArray0(I)
            End If
        Next

        If listEndi > 1 Then ArraySort(listArray0, 0, 1, listEndi)

        resetList()

    End Sub

    ''' <summary>
    ''' Lists records from Sunday to Saturday of the week that holds the selected day, using the
    ''' same week rule as the option caption.
    ''' </summary>
    Private Sub WeekOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeekOpt.Click

        diarylist.Columns(dsort).Text = Mid(diarylist.Columns(dsort).Text, 2, Len(diarylist.Columns(dsort).Text) - 1)
        dsort = 0
        diarylist.Columns(1).Text = "    Day"
        diarylist.Columns(dsort).Text = "*" + diarylist.Columns(dsort).Text
        Dim thedate As New Date(SelYear, SelMonth, SelDay)
        Dim StartofWeek As Date = thedate.AddDays(-thedate.DayOfWeek)
        Dim EndOfWeek As Date = thedate.AddDays(6 - thedate.DayOfWeek)

        Calendar.SelectionStart = StartofWeek
        Calendar.SelectionEnd = EndOfWeek

        listEndi = 0
        For I = 1 To DiaryEndi
            ' Records whose year, month or day is zero or non-numeric are skipped, because New
            ' Date would reject them.
            If Val(diaryArray0(I).year0) > 0 And Val(diaryArray0(I).month0) > 0 And Val(diaryArray0(I).day0) > 0 Then
                Dim checkdate = New Date(Val(diaryArray0(I).year0), Val(diaryArray0(I).month0), Val(diaryArray0(I).day0))
                ' Only the .Date parts are compared, so time of day plays no part in the range
                ' test.
                If checkdate.Date >= Calendar.SelectionStart.Date And checkdate.Date <= Calendar.SelectionEnd.Date Then
                    listEndi = listEndi + 1
                    listArray0(listEndi) = diaryArray0(I)
                End If
            End If
        Next

        If listEndi > 1 Then ArraySort(listArray0, 0, 1, listEndi)

        resetList()

    End Sub

    ''' <summary>
    ''' Uses whatever range is now selected on the calendar, since this handler does not change the
    ''' selection.
    ''' </summary>
    Private Sub selectOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectOpt.Click

        diarylist.Columns(dsort).Text = Mid(diarylist.Columns(dsort).Text, 2, Len(diarylist.Columns(dsort).Text) - 1)
        dsort = 0
        diarylist.Columns(1).Text = "  Date D-M-Y"
        diarylist.Columns(dsort).Text = "*" + diarylist.Columns(dsort).Text

        listEndi = 0
        For I = 1 To DiaryEndi
            If Val(diaryArray0(I).year0) > 0 And Val(diaryArray0(I).month0) > 0 And Val(diaryArray0(I).day0) > 0 Then
                Dim checkdate = New Date(Val(diaryArray0(I).year0), Val(diaryArray0(I).month0), Val(diaryArray0(I).day0))
                If checkdate.Date >= Calendar.SelectionStart.Date And checkdate.Date <= Calendar.SelectionEnd.Date Then
                    listEndi = listEndi + 1
                    listArray0(listEndi) = diaryArray0(I)
                End If
            End If
        Next

        If listEndi > 1 Then ArraySort(listArray0, 0, 1, listEndi)

        resetList()

    End Sub


    ''' <summary>
    ''' Shows listArray0 in the virtual list and picks the row to select. A record matching SelTime
    ''' and arrayrecnum wins; otherwise it is the last record in the current time slot; otherwise it
    ''' is the first row.
    ''' </summary>
    Public Sub resetList()

        On Error Resume Next

        diarylist.BeginUpdate()
        dyListIndex = 1
        Dim tempmin As Integer
        ' Assigning the Double quotient to an Integer rounds it, e.g. 10:37 with a 15-minute
        ' interval gives 37/15 = 2.47, rounded to 2, so the slot matched is "10:30".
        tempmin = Val(Format(TimeOfDay, "mm")) / interval

        For I = 1 To listEndi

            If Trim(listArray0(I).time0) = Format(TimeOfDay, "HH:") & Format(interval * tempmin, "00") Then
                dyListIndex = I

            End If
            ' A match on the saved time and record number ends the search, so it wins over any
            ' time-slot match found before.
            If Trim(SelTime) = Trim(listArray0(I).time0) And Val(listArray0(I).Recnum0) = arrayrecnum Then
                dyListIndex = I
                Exit For
            End If
        Next

        ' Multi-select is off while the row is chosen so that only that row ends up selected, and
        ' it is switched back on afterwards.
        diarylist.MultiSelect = False
        diarylist.VirtualListSize = listEndi

        If listEndi > 0 Then
            ' listArray0 starts at 1 while list items start at 0, hence the minus one.
            diarylist.Items(dyListIndex - 1).Focused = True
            diarylist.Items(dyListIndex - 1).Selected = True
        End If
        diarylist.MultiSelect = True

        diarylist.EndUpdate()
        ' Mono ignores EnsureVisible between BeginUpdate and EndUpdate, so the row is brought into view here.
        If listEndi > 0 Then diarylist.EnsureVisible(dyListIndex - 1)
        diarylist.Select()
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Stores the end of the selection as the working date, and sets listmode to 0 so
    ''' VisibleChanged reruns whichever option is checked.
    ''' </summary>
    Private Sub Calendar_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles Calendar.DateSelected
        selStart = Calendar.SelectionStart.ToString
        selEnd = Calendar.SelectionEnd.ToString
        SelDay = Calendar.SelectionEnd.Day
        SelMonth = Calendar.SelectionEnd.Month
        SelYear = Calendar.SelectionEnd.Year
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)

    End Sub


    ''' <summary>
    ''' In select mode the list is rebuilt again when the mouse is released, so a range dragged on
    ''' the calendar is applied.
    ''' </summary>
    Private Sub Calendar_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Calendar.MouseUp
        If selectOpt.Checked Then
            Calendar_DateSelected(Nothing, Nothing)
        End If
    End Sub
End Class
