' Drives the diary's main window: a list of appointment rows, a contact bar showing the focused
' row's details, and buttons that open other forms or programs. Rows live in the 1-based
' listArray0, so each handler turns the ListView's 0-based FocusedItem.Index into dyListIndex by
' adding 1. Keyboard, navigation buttons and actBut start the one-shot Timer1, whose tick fills
' the contact bar. Changes of user, setup or customer data set listmode to 0 and call
' mainWindow_VisibleChanged to rebuild the list. StopRelist set to 1 blocks the user-list reload
' while DayOpt_Click is called from code.
Imports RareFind.DigitalDocumentCreation

Partial Public Class mainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the contact bar and date options from the focused row, once per start of Timer1. Other
    ''' handlers set Timer1.Enabled = True after the list moves.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo err1
        ' The timer turns itself off straight away, so each start gives exactly one refresh.
        Timer1.Enabled = False
        ' With an empty list there is no focused row, so the labels are blanked and the method
        ' stops before any list lookup.
        If diarylist.Items.Count = 0 Then
            MobLabel.Text = " "
            PhLabel.Text = " "
            actLabel.Text = " "
            contactLabel.Text = " "
            AlarmLabel.Text = " "
            todoLabel.Text = " "
            DoByLabel.Text = " "
            Exit Sub
        End If
        dyListIndex = diarylist.FocusedItem.Index + 1
        ' A Recnum0 of 0 marks a row with no stored record, and the labels are blanked for it
        ' below.
        Dim K As Integer = Val(listArray0(dyListIndex).Recnum0)
        If K > 0 Then
            MobLabel.Text = Trim(listArray0(dyListIndex).mob0)
            PhLabel.Text = Trim(listArray0(dyListIndex).phone0)
            actLabel.Text = Trim(listArray0(dyListIndex).custNo0)
            contactLabel.Text = Trim(listArray0(dyListIndex).contact0) & " " & Trim(listArray0(dyListIndex).address0) _
                    & " " & Trim(listArray0(dyListIndex).city0)
            ' The alarm and to-do flags are the text "1"; any other value shows a blank label.
            If listArray0(dyListIndex).alarm0 = "1" Then
                AlarmLabel.Text = Trim(listArray0(dyListIndex).alarmtime0)
            Else
                AlarmLabel.Text = " "
            End If
            If listArray0(dyListIndex).todo0 = "1" Then
                todoLabel.Text = Trim(listArray0(dyListIndex).priority0)
                DoByLabel.Text = Trim(listArray0(dyListIndex).todoDay0) & "-" & _
                    Trim(listArray0(dyListIndex).todoMonth0) & "-" & _
                    Trim(listArray0(dyListIndex).todoYear0)
            Else
                todoLabel.Text = " "
                DoByLabel.Text = " "
            End If
        Else
            MobLabel.Text = " "
            PhLabel.Text = " "
            actLabel.Text = " "
            contactLabel.Text = " "
            AlarmLabel.Text = " "
            todoLabel.Text = " "
            DoByLabel.Text = " "
        End If
        ' In any mode except day view, the period option captions follow the focused row's own
        ' date rather than the calendar's.
        If DayOpt.Checked = False Then
            custrecnum = Val(listArray0(dyListIndex).custNo0)
            arrayrecnum = Val(listArray0(dyListIndex).Recnum0)
            SelTime = listArray0(dyListIndex).time0
            SelDay = Val(listArray0(dyListIndex).day0)
            SelMonth = Val(listArray0(dyListIndex).month0)
            SelYear = Val(listArray0(dyListIndex).year0)
            Dim dte As Date
            dte = New Date(SelYear, SelMonth, SelDay)
            DayOpt.Text = (Format(dte, "dddd d  "))
            MonthOpt.Text = (Format(dte, "MMMM"))
            YearOpt.Text = (Format(dte, "yyyy"))
            ' DayOfWeek counts from Sunday as 0, so the week runs Sunday to Saturday. For
            ' Wednesday the 10th, DayOfWeek is 3, st is the 7th, ed is the 13th, and the caption
            ' reads "All Week 7/13".
            Dim st As Date = dte.AddDays(0 - dte.DayOfWeek)
            Dim ed As Date = dte.AddDays(6 - dte.DayOfWeek)
            WeekOpt.Text = "All Week " & Format(st, "%d") & "/" & Format(ed, "%d")
        End If
        Exit Sub
' Any error beeps, shows a message, then resumes at the statement after the failing one, so the
' rest of the refresh still runs.
err1:
        Beep()
        MsgBox("error in timer tick")
        Resume Next
    End Sub

    Private Sub diarylist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles diarylist.KeyDown
        Timer1.Enabled = False
    End Sub

    Private Sub diarylist_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles diarylist.KeyUp
        ' keysfind is built up by diarylist_KeyPress and shown here after each key.
        findLabel.Text = UCase(keysfind)
        Timer1.Enabled = True
    End Sub

    Private Sub diarylist_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles diarylist.MouseDown

    End Sub

    Private Sub saveuserBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveuserBut.Click
        H = salesCombo.SelectedIndex
        '///////////////////////user/////////////
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' User0 is 1-based, so combo index H maps to entry H + 1. The user number is stored as two
        ' digits, so 7 becomes "07". The setup record is read first so that only this field
        ' differs when it is saved back.
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    Private Sub salesCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesCombo.SelectedIndexChanged
        ' StopRelist is 1 while listContactsbut_Click calls DayOpt_Click, so a selection change at
        ' that time does not reload the file.
        If StopRelist = 1 Then Exit Sub
        Dim i As Integer = salesCombo.SelectedIndex
        Usernum = i + 1
        ' Each user has a separate diary file named from the 1-based user number; combo index 2
        ' loads "DiaryRec3.Dy4".
        LOADDiaryFile("DiaryRec" & Usernum.ToString & ".Dy4", DiaryEndi, dyln)
        SelDay = Calendar.SelectionEnd.Day
        SelMonth = Calendar.SelectionEnd.Month
        SelYear = Calendar.SelectionEnd.Year
        selStart = Calendar.SelectionStart.ToString
        selEnd = Calendar.SelectionEnd.ToString
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub setupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupbut.Click
        setupform.ShowDialog()
        Activate()
        Me.BringToFront()
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Cycles the window size. A maximised window goes back to the stored normal size. A window
    ''' smaller than that size goes back to it. Otherwise the window is maximised, or stretched to
    ''' full screen height.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click


        diarylist.Focus()
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
            Exit Sub
        End If
        ' A 2-pixel tolerance stops small rounding in size from counting as a shrunken window.
        If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
            Exit Sub
        End If
        ' And binds tighter than Or, so this reads (taller than Ht + 1 and not maximised) Or
        ' (screen height Hgt below 780).
        If Me.Height > (Ht + 1) And Me.WindowState <> FormWindowState.Maximized Or Hgt < 780 Then
            Me.WindowState = FormWindowState.Maximized

        Else
            ' With Maxheight0 set and MaxList0 zero, only the height is stretched, keeping the
            ' normal width. With Hgt of 1024 the window becomes 1004 high at Top 5.
            If Val(pinSetup0.Maxheight0) > 0 And Val(pinSetup0.MaxList0) = 0 Then
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub todobut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles todobut.Click
        todoForm.Show()
        Me.Hide()
    End Sub

    Private Sub actBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles actBut.Click
        diarylist.Focus()
        If diarylist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        dyListIndex = diarylist.FocusedItem.Index + 1
        ' The edit goes ahead only when the focused row is itself selected and no second row is
        ' selected, so the record edited is the one the user sees highlighted.
        If Not ((diarylist.Items(dyListIndex - 1).Selected) And diarylist.SelectedIndices.Count < 2) Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custrecnum = Val(listArray0(dyListIndex).custNo0)
        arrayrecnum = Val(listArray0(dyListIndex).Recnum0)
        If custrecnum = 0 Then
            Beep()
            Exit Sub
        End If
        ' custType0 chooses between the A and S name files for the customer record.
        If Val(listArray0(dyListIndex).custType0) = 0 Then
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        Else
            loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        End If
        If custrec0.locktag0 = "1" Then
            ' MsgBox returns 2 for Cancel, which abandons the edit. OK goes on and writes the lock
            ' tag again.
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) _
            & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = 2 Then
                Exit Sub
            End If
        End If
        ' After the customer record is loaded, its ActType0 selects which file gets the lock tag
        ' and which memo and note records are read.
        If custrec0.ActType0 = "1" Then
            custrec0.locktag0 = "1"
            saveone("Snamedata.bw3", 0, custrecnum, 10, custln)
            loadone("SNameMemo.bw1", 0, custrecnum, 11, 256)
            loadone("SNameNote.bw1", 0, custrecnum, 12, 2000)
        Else
            custrec0.locktag0 = "1"
            saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
            loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
            loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)
            ' Appending a space lets Asc run on an empty string, and a value that starts with
            ' Chr(0) counts as empty. An empty list prefix takes the invoice prefix. If that is
            ' also empty, both become "A".
            If Trim(ivCompSetup0.ivprelist0) = "" Or Asc(ivCompSetup0.ivprelist0 & " ") = 0 Then
                ivCompSetup0.ivprelist0 = ivCompSetup0.ivprefix0
            End If
            If Trim(ivCompSetup0.ivprelist0) = "" Or Asc(ivCompSetup0.ivprelist0 & " ") = 0 Then
                ivCompSetup0.ivprelist0 = "A"
                ivCompSetup0.ivprefix0 = "A"
            End If
            Me.Cursor = Cursors.WaitCursor
            Me.Cursor = Cursors.Default
        End If
        CUSTNEW = 0
        custInputForm.ShowDialog()
        Activate()
        Me.BringToFront()

        ' Once the customer form closes, the diary record is read again and given the customer's
        ' current name, address and phone fields. It is saved, then copied into both listArray0
        ' and diaryArray0 so the list row and the full array match.
        loadone("DiaryRec" & Usernum.ToString & ".Dy4", 0, arrayrecnum, 2, dyln)
        diaryRec0.name0 = custrec0.name0
        diaryRec0.address0 = custrec0.add0
        diaryRec0.city0 = custrec0.city0
        diaryRec0.phone0 = custrec0.ph0
        diaryRec0.mob0 = custrec0.MOB0
        diaryRec0.contact0 = custrec0.contact0
        diaryRec0.first0 = custrec0.first0
        diaryRec0.LastInvNo0 = custrec0.lastinv0
        diaryRec0.postCode0 = custrec0.post0
        saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, arrayrecnum, 2, dyln)
        listArray0(dyListIndex) = diaryRec0
        diaryArray0(arrayrecnum) = diaryRec0
        SelTime = listArray0(dyListIndex).time0
        Me.Enabled = True
        ' Errors from here on are ignored, so the list rebuild and refocus always run.
        On Error Resume Next
        listmode = 0
        mainWindow_VisibleChanged(0, Nothing)
        Timer1.Enabled = True
        diarylist.Focus()
    End Sub

    ''' <summary>
    ''' Type-ahead search: typed characters build up in keysfind and pick the first row whose time,
    ''' or whose name ignoring case, starts with them.
    ''' </summary>
    Private Sub diarylist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles diarylist.KeyPress
        ' Any non-printable key, such as Backspace or Enter, clears the search buffer.
        If Not (Asc(e.KeyChar) >= 32 And Asc(e.KeyChar) <= 126) Then
            keysfind = ""
            Exit Sub
        End If
entry:
        keysfind = keysfind & e.KeyChar
        ' A buffer of just "1" does not trigger a search, so the next key is added before any
        ' lookup.
        If keysfind = "1" Then Exit Sub
        For I = 1 To listEndi
            ' Each row is tried on its time first, then on its name. The first row matching either
            ' way wins.
            If keysfind = Mid(listArray0(I).time0, 1, Len(keysfind)) Then
                dyListIndex = I
                repeat = 0
                Exit For
            ElseIf Mid(UCase(listArray0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                dyListIndex = I
                repeat = 0
                Exit For
            End If
        Next
        If I = listEndi + 1 Then
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            End If
            Beep()
            keysfind = ""
            repeat = 1
            GoTo entry
        End If
        ' Clearing KeyChar stops the ListView from running its own search on the same key.
        e.KeyChar = Chr(0)
        ' With MultiSelect off, setting Selected replaces any earlier selection, so the found row
        ' ends up as the only one selected. MultiSelect is then turned back on.
        diarylist.MultiSelect = False
        diarylist.Items(dyListIndex - 1).Focused = True
        diarylist.Items(dyListIndex - 1).Selected = True
        diarylist.EnsureVisible(dyListIndex - 1)
        diarylist.Focus()
        diarylist.MultiSelect = True

    End Sub

    Private Sub listContactsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listContactsbut.Click
        Dim J As Integer
        diarylist.Focus()
        If diarylist.Items.Count > 0 Then
            dyListIndex = diarylist.FocusedItem.Index + 1
            custrecnum = Val(listArray0(dyListIndex).custNo0)
            arrayrecnum = Val(listArray0(dyListIndex).Recnum0)
        End If
        ' The main window is hidden while the contact list dialog is open. After the dialog, a
        ' non-zero custrecnum triggers the offer to add an appointment.
        Me.Visible = False
        custForm.ShowDialog()
        Activate()
        Me.Visible = True
        Me.BringToFront()

        If custrecnum > 0 Then
            ' DefaultButton2 makes No the default answer, so pressing Enter adds nothing.
            J = MsgBox("Do you wish to Add a New Appointment for " & Chr(13) _
            & UCase(Trim(custrec0.name0)), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "Add New Appointment")
            If J = vbYes Then
                SelTime = "00:00"
                listmode = 0
                DayOpt.Checked = True
                CleanDiaryRec(diaryRec0)
                SelDay = Calendar.SelectionEnd.Day
                SelMonth = Calendar.SelectionEnd.Month
                SelYear = Calendar.SelectionEnd.Year
                ' StopRelist guards the DayOpt_Click call so it switches to the calendar's day
                ' without reloading the user's diary file.
                StopRelist = 1
                DayOpt_Click(Nothing, Nothing)
                StopRelist = 0
                AddChangeMode = 0
                Timer1.Enabled = False
                addReturn = 0
                addForm.Show()
                Me.Hide()
                ' addForm is shown and pending window messages are processed before its text boxes
                ' are filled from the customer record.
                System.Windows.Forms.Application.DoEvents()
                addForm.custtype = Val(custrec0.ActType0)
                addForm.actnumText.Text = Val(custrec0.custnum0).ToString & " "
                addForm.NameText.Text = custrec0.name0 & " "
                addForm.firstText.Text = custrec0.first0 & " "
                addForm.ContactText.Text = custrec0.contact0 & " "
                addForm.AddressText.Text = custrec0.add0 & " "
                addForm.CityText.Text = custrec0.city0 & " "
                addForm.PCText.Text = custrec0.post0 & " "
                addForm.PhoneText.Text = custrec0.ph0 & " "
                addForm.MobText.Text = custrec0.MOB0 & " "
            End If
        End If
    End Sub

    Private Sub ordbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ordbut.Click
        loadprogram("Order.exe")
    End Sub

    Private Sub invbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invbut.Click
        loadprogram("Invoice.exe")
    End Sub

    Private Sub pricebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricebut.Click
        loadprogram("Stock.exe")
    End Sub

    Private Sub pointbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pointbut.Click
        loadprogram("point.exe")
    End Sub

    Private Sub abkbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abkbut.Click
        loadprogram("Ledger.exe")
    End Sub

    Private Sub credBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles credBut.Click
        loadprogram("creditors.exe")
    End Sub

    Private Sub phbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phBut.Click
        loadprogram("phone.exe")
    End Sub

    Private Sub phBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                       phBut.MouseEnter, credBut.MouseEnter, invbut.MouseEnter, pricebut.MouseEnter, ordbut.MouseEnter, _
                       abkbut.MouseEnter, pointbut.MouseEnter, saveuserBut.MouseEnter, selectOpt.MouseEnter, _
                       MemoBut.MouseEnter, WeekOpt.MouseEnter, MonthOpt.MouseEnter, YearOpt.MouseEnter, _
                       DayOpt.MouseEnter, UserChangeBut.MouseEnter, salesCombo.MouseEnter, diarylist.MouseEnter
        ' Each control listed stores its help text in Tag, which is shown in HelpLabel when the
        ' mouse enters it.
        HelpLabel.Text = sender.tag
    End Sub

    Private Sub printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printbut.Click
        diarylist.Focus()
        CNT = 0
        ' With exactly one row selected, the user may print just that appointment as document type
        ' 5. Any other case goes to list printing as type 4.
        If diarylist.SelectedIndices.Count = 1 Then
            If MsgBox("Press YES to print the Selected Appointment Only" & Chr(13) & "Press NO to print list items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print") = vbYes Then
                diarylist.Focus()
                If diarylist.Items.Count < 1 Then
                    Beep()
                    Exit Sub
                End If
                If Not diarylist.FocusedItem.Selected Then
                    MsgBox("The Last Appointment Selected was not Highlighted with Focus." & Chr(13) & _
                    "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Print ")
                    Exit Sub
                End If

                dyListIndex = diarylist.FocusedItem.Index + 1
                ' A year of 0 marks an empty appointment slot, which is refused.
                If Val(listArray0(dyListIndex).year0) = 0 Then
                    MsgBox("This Appointment is an empty." & Chr(13) & _
                "Please reselect.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Print ")
                    Exit Sub
                End If
                doctype = 5
                custForm.printtype()

                Activate()
                Me.BringToFront()
                Exit Sub
            End If
        End If
        CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Item was selected")
        ' MsgBox returns 6 for Yes. CNT keeps 6 to print selected items only and is set to 0 to
        ' print all items.
        If CNT <> 6 Then CNT = 0
        doctype = 4
        custForm.printtype()
        Activate()
        Me.BringToFront()
    End Sub

    Private Sub PhLabel_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhLabel.MouseDoubleClick, MobLabel.MouseDoubleClick
        ' Double-clicking the phone or mobile label dials the number it shows, using the port and
        ' baud rate from the setup record.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("dymain.htm")
    End Sub

    Private Sub mainWindow_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            ' SuppressKeyPress stops F1 from also reaching the focused control.
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub diarylist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diarylist.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Reloads the current user's diary and rebuilds the list exactly as a user change in
    ''' salesCombo does, with the same StopRelist guard.
    ''' </summary>
    Private Sub refreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshBut.Click
        If StopRelist = 1 Then Exit Sub
        Dim i As Integer = salesCombo.SelectedIndex
        Usernum = i + 1
        LOADDiaryFile("DiaryRec" & Usernum.ToString & ".Dy4", DiaryEndi, dyln)
        SelDay = Calendar.SelectionEnd.Day
        SelMonth = Calendar.SelectionEnd.Month
        SelYear = Calendar.SelectionEnd.Year
        selStart = Calendar.SelectionStart.ToString
        selEnd = Calendar.SelectionEnd.ToString
        listmode = 0
        mainWindow_VisibleChanged(Nothing, Nothing)

    End Sub

    Private Sub MemoBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoBut.Click
        loadprogram("MemoMail.exe")
    End Sub

    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        ' The scroll panel and the list share 50 pixels of width. Hiding the panel widens the list
        ' by 50, and showing it narrows the list again. openSBarBut is visible only while the
        ' panel is hidden.
        If scrollPanel.Visible = True Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
            diarylist.Width = diarylist.Width + 50
        Else
            diarylist.Width = diarylist.Width - 50
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        diarylist.Focus()
        ' The list is focused first so the key goes to diarylist (under Mono the row is moved on
        ' the list itself).
        SendListKey("{HOME}", diarylist)
        ' Timer1 refreshes the contact bar, as the key's KeyUp does.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as PTopBut_Click but moves to the last row.
    ''' </summary>
    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        diarylist.Focus()
        SendListKey("{END}", diarylist)
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Each arrow and page button passes its key, the list and Timer1 to keyRepeat, so the contact
    ''' bar is refreshed once the list has moved.
    ''' </summary>
    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        keyRepeat("{UP}", diarylist, Timer1)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", diarylist, Timer1)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", diarylist, Timer1)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", diarylist, Timer1)
    End Sub

    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, DnBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp, PUpBut.MouseUp, PDnBut.MouseUp
        ' keyrept is reset to 0 both on release and when the pointer leaves the button, so
        ' dragging off a pressed button acts like letting go. Focus then returns to the list.
        keyrept = 0
        diarylist.Focus()
    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave, PUpBut.MouseLeave, PDnBut.MouseLeave
        keyrept = 0
        diarylist.Focus()
    End Sub

    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", diarylist, Timer1)
    End Sub

    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", diarylist, Timer1)
    End Sub

End Class
