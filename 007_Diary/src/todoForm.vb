' Shows the current user's to-do diary entries in a virtual ListView and lets the user open, edit,
' remove, print or look up the customer behind the selected entry. Each time the form becomes
' visible, the diary file is reloaded and filtered into the 1-based diaryfound0 array and sorted.
' resetlistall then picks the row to focus and resizes the list, and RetrieveVirtualItem builds
' each row on demand from diaryfound0(ItemIndex + 1). Timer1 is a one-shot refresh that fills the
' contact bar for the focused row. Buttons pass the chosen record to other forms through shared
' globals such as arrayrecnum, custrecnum and SelDay, then hide this form.
Imports RareFind.DigitalDocumentCreation
Public Class todoForm
    ''' <summary>
    ''' Set to 1 after a failed type-ahead search, so the retry with only the last typed character
    ''' ends the search instead of retrying again.
    ''' </summary>
    Dim repeat As Integer
    ''' <summary>
    ''' Set to 1 when the mouse leaves the list and to 0 over the surrounding panels; entering the
    ''' list while it is 1 and windowsXP0 is "1" forces one list refresh.
    ''' </summary>
    Dim rf As Integer
    Dim termsSet As String
    ''' <summary>
    ''' Index of the column whose header carries the leading "*" mark; ArraySort is called with
    ''' ssort + 6 as its key.
    ''' </summary>
    Dim ssort As Integer
    ''' <summary>
    ''' Find text; while it is non-blank, rows whose name or description contain it are drawn in the
    ''' find colour.
    ''' </summary>
    Dim findstr As String
    ''' <summary>
    ''' Hgt is the primary screen's working-area height; topp is the top that centres a form of
    ''' height Ht in it.
    ''' </summary>
    Dim Hgt, topp As Integer
    ''' <summary>
    ''' wt and Ht give the normal window size, which tmaxbut_Click restores and also uses to judge
    ''' whether the form is smaller or larger than normal.
    ''' </summary>
    Dim wt As Integer = 1024
    Dim Ht As Integer = 730

    Private Sub ToDoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\" & " Diary - " & bizName
        ssort = 0

        ReDim Due(1)
        ReDim overDue(1)

        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' Example: a working height of 1040 gives topp = (1040 - 730) / 2 = 155; screens under 780
        ' pixels high use a top of 5 instead.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then
            topp = 5
        End If
        ' MaxList0 "1" opens the form maximised; otherwise Maxheight0 "1" gives a full-height,
        ' 1024-wide window, and any other setting gives the centred 1024 x 730 window.
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
        Else
            If pinSetup0.Maxheight0 = "1" Then
                Me.Top = 5
                Me.Height = Hgt - 20


                Me.Width = wt
            Else
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt
            End If
        End If

        ' The scroll panel and the button that opens it are shown alternately; openSBarBut_Click
        ' swaps them later.
        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every show, so the list is rebuilt from the diary file each time the form comes back
    ''' from another form; removeTodoBut_Click also calls it directly to rebuild in place.
    ''' </summary>
    Private Sub ToDoForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            Me.Cursor = Cursors.WaitCursor
            loadone("DiaryRec" & Usernum.ToString & ".Dy4", H, 0, 0, dyln)
            ' The full LOADDiaryFile reload runs only when H exceeds DiaryEndi, the last index
            ' loaded into diaryArray0.
            If H > DiaryEndi Then
                LOADDiaryFile("DiaryRec" & Usernum.ToString & ".Dy4", DiaryEndi, dyln)
            End If
            ' The button panel stays disabled while diaryfound0 is rebuilt and is enabled again
            ' after resetlistall.
            butPanel.Enabled = False
            ' ReDim without Preserve discards the previous found list; filling starts at index 1,
            ' so index 0 is unused.
            ReDim diaryfound0(DiaryEndi + 10)
            DyFoundEndi = 0
            For I = 1 To DiaryEndi
                If Val(diaryArray0(I).day0) > 0 And Val(diaryArray0(I).month0) > 0 And Val(diaryArray0(I).todo0) > 0 Then
                    If Trim(diaryArray0(I).name0) <> "" Then
                        DyFoundEndi = DyFoundEndi + 1
                        diaryfound0(DyFoundEndi) = diaryArray0(I)
                    End If
                End If
            Next
            ' The default order uses sort key 1; a column click re-sorts with key ssort + 6.
            If DyFoundEndi > 1 Then
                ArraySort(diaryfound0, 1, 1, DyFoundEndi)
            End If

            ' Str adds a leading space before a positive count.
            CountLabel.Text = Str(DyFoundEndi)
            resetlistall()
            butPanel.Enabled = True
            Me.Cursor = Cursors.Default
            ToDoList.Focus()
            Timer1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Chooses the row to focus, then resizes the virtual list so every row is rebuilt. On Error
    ''' Resume Next makes any failing statement, for example on an empty or out-of-range index,
    ''' silently skip to the next one.
    ''' </summary>
    Public Sub resetlistall()
        On Error Resume Next
        ToDoList.BeginUpdate()


        todoListIndex = 1
        ' Rounds the current minute down to the diary slot interval. Example: at 10:47 with
        ' interval 15, mim = 47 \ 15 = 3, and the slot text compared on the next line is "10:45".
        Dim mim As Integer = Val(Format(TimeOfDay, "mm")) \ interval
        For I = 1 To DyFoundEndi
            ' The loop does not stop on a time match, so the last entry in the current slot
            ' becomes the default focus.
            If Trim(diaryfound0(I).time0) = Format(TimeOfDay, "HH:") & Format(interval * mim, "00") Then
                todoListIndex = I
            End If
            ' A row holding the last handled record (arrayrecnum) overrides the time match and
            ' ends the search, so that record keeps the focus after sorts, edits and rebuilds.
            If Val(diaryfound0(I).Recnum0) = arrayrecnum Then
                todoListIndex = I
                Exit For
            End If
        Next
        ' Selection is set with MultiSelect off so that only the chosen row ends up selected;
        ' multi-select is restored afterwards for the user.
        ToDoList.MultiSelect = False

        ' Dropping the size to 0 before setting the real count makes the list ask for every row
        ' again, so new sort orders and find colours appear even when the count has not changed.
        ToDoList.VirtualListSize = 0
        ToDoList.VirtualListSize = DyFoundEndi


        If DyFoundEndi > 0 Then
            ToDoList.Items(todoListIndex - 1).Focused = True
            ToDoList.Items(todoListIndex - 1).Selected = True

        End If
        ToDoList.MultiSelect = True
        ToDoList.EndUpdate()
        ' Mono ignores EnsureVisible between BeginUpdate and EndUpdate, so the row is brought into view here.
        If DyFoundEndi > 0 Then ToDoList.EnsureVisible(todoListIndex - 1)
        ToDoList.Select()
        Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' Called by the ListView for each row it needs; row n is built from diaryfound0(n + 1). The
    ''' columns are priority, due date, name, appointment time and date, description, and address
    ''' with city.
    ''' </summary>
    Private Sub ToDolist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles ToDoList.RetrieveVirtualItem
        e.Item = New ListViewItem(Format(Val(diaryfound0(e.ItemIndex + 1).priority0), "    0"))
        ' Rows alternate between two backgrounds by 1-based position; the highlight values below
        ' and a find match replace the alternating colour.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(&HFF, &HFF, &HFF)
        Else
            e.Item.BackColor = Color.FromArgb(&HF0, &HFA, &HE6)
        End If
        ' highlight0 values 2, 3 and 4 each select a fixed background; the find colour is applied
        ' after them, so a find match wins over any highlight.
        If Val(diaryfound0(e.ItemIndex + 1).highlight0) = 2 Then e.Item.BackColor = Color.FromArgb(&H80, &HFF, &H80)
        If Val(diaryfound0(e.ItemIndex + 1).highlight0) = 3 Then e.Item.BackColor = Color.FromArgb(&HFF, &HFF, &H80)
        If Val(diaryfound0(e.ItemIndex + 1).highlight0) = 4 Then e.Item.BackColor = Color.FromArgb(&HFF, &H80, &HFF)
        If findstr <> "" Then
            ' The name and description are upper-cased and padded with spaces, so the find is a
            ' case-insensitive substring match. Example: a find of "smi" colours a row named "John
            ' Smith".
            Rub = " " & UCase(Trim(diaryfound0(e.ItemIndex + 1).name0) & " " & Trim(diaryfound0(e.ItemIndex + 1).description0) & " ")
            If InStr(Rub, UCase(findstr)) > 0 Then e.Item.BackColor = Color.FromArgb(255, 96, 32)
        End If

        Dim leapyrtodo As Integer
        ' A stored due year of 0 adds 1 to the year, month and day before building the Date,
        ' because Date rejects year 0. Example: 0/0/0 is shown as 01-01-0001.
        If Val(diaryfound0(e.ItemIndex + 1).todoYear0) = 0 Then
            leapyrtodo = 1
        Else
            leapyrtodo = 0
        End If
        Dim DueDate As New Date(Val(diaryfound0(e.ItemIndex + 1).todoYear0) + leapyrtodo, Val(diaryfound0(e.ItemIndex + 1).todoMonth0) + leapyrtodo, Val(diaryfound0(e.ItemIndex + 1).todoDay0) + leapyrtodo)
        e.Item.SubItems.Add(Format(DueDate.Date, "dd-MM-yyyy ddd"))
        e.Item.SubItems.Add(Trim(diaryfound0(e.ItemIndex + 1).name0) & " ")

        If Val(diaryfound0(e.ItemIndex + 1).year0) = 0 Then
            leapyrtodo = 1
        Else
            leapyrtodo = 0
        End If

        ' Only the year is adjusted here; the VisibleChanged filter has already kept only entries
        ' whose day and month are above zero.
        Dim Mydate As New Date(Val(diaryfound0(e.ItemIndex + 1).year0) + leapyrtodo, Val(diaryfound0(e.ItemIndex + 1).month0), Val(diaryfound0(e.ItemIndex + 1).day0))
        e.Item.SubItems.Add(diaryfound0(e.ItemIndex + 1).time0 & Format(Mydate.Date, ". dd-MM-yyyy ddd"))
        e.Item.SubItems.Add(Trim(diaryfound0(e.ItemIndex + 1).description0) & " ")
        e.Item.SubItems.Add(Trim(diaryfound0(e.ItemIndex + 1).address0) & "  " & Trim(diaryfound0(e.ItemIndex + 1).city0) & " ")

    End Sub
    ''' <summary>
    ''' Re-sorts diaryfound0 on the clicked column, moves the "*" mark to that header and refocuses
    ''' the record that had the focus.
    ''' </summary>
    Private Sub ToDoList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ToDoList.ColumnClick
        If ToDoList.Items.Count = 0 Then Exit Sub
        'remove current sort tag
        ToDoList.Columns(ssort).Text = Mid(ToDoList.Columns(ssort).Text, 2, Len(ToDoList.Columns(ssort).Text) - 1)
        'Set the sort Column to the new sort col.
        ssort = e.Column
        ToDoList.Columns(ssort).Text = "*" & ToDoList.Columns(ssort).Text

        If ToDoList.Items.Count < 1 Then
            Beep()
        Else
            ' The focused record's number is stored in arrayrecnum so that resetlistall finds and
            ' refocuses the same record after the sort; a number of 0 is replaced by 1.
            todoListIndex = ToDoList.FocusedItem.Index + 1
            arrayrecnum = Val(diaryfound0(todoListIndex).Recnum0)
            If arrayrecnum = 0 Then arrayrecnum = 1
            If DyFoundEndi > 1 Then
                ' Example: clicking column 2 sorts with key 8.
                ArraySort(diaryfound0, ssort + 6, 1, DyFoundEndi)
            End If
            resetlistall()
        End If
    End Sub
    
    ''' <summary>
    ''' Also moves the focus to the list and shows the list's Tag text in Helpbox.
    ''' </summary>
    Private Sub ToDoList_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToDoList.MouseEnter, ToDoList.Enter
        '******************** For computer need to change screendisplay back to small

        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            ToDoList.Refresh()
            rf = 0
        End If
        ToDoList.Focus()
        Helpbox.Text = sender.tag
    End Sub

    Private Sub ToDoList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToDoList.KeyDown
        If e.KeyData = Keys.Enter Then
        End If
    End Sub
    ''' <summary>
    ''' Provides type-ahead search. A printable character is added to keysfind, and the first name
    ''' that starts with it, ignoring case, is focused; a control character clears keysfind. A lone
    ''' "1" is ignored. On a miss, the code beeps and retries with only the new character; a second
    ''' miss beeps again and clears keysfind. Example: keysfind "SM" plus "X" fails, so the search
    ''' retries with "X".
    ''' </summary>
    Private Sub ToDoList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ToDoList.KeyPress
RetryFind:
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            keysfind = ""
        Else
            keysfind = keysfind & e.KeyChar

            If keysfind = "1" Then
                Exit Sub
            End If
            For I = 1 To DyFoundEndi
                If Mid(UCase(diaryfound0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                    todoListIndex = I
                    repeat = 0
                    Exit For
                End If
            Next
            ' The loop variable equals DyFoundEndi + 1 only when the loop finished without Exit
            ' For, meaning no name matched.
            If I = DyFoundEndi + 1 Then
                If repeat = 1 Then
                    keysfind = ""
                    Beep()
                    repeat = 0

                Else
                    Beep()
                    keysfind = ""
                    repeat = 1
                    GoTo RetryFind
                End If
            Else

                ' The character is replaced with Chr(0) so the list's own key handling does not
                ' move the focus away from the row just found.
                e.KeyChar = Chr(0)
                With ToDoList
                    .MultiSelect = False

                    .Items(todoListIndex - 1).Focused = True
                    .Items(todoListIndex - 1).Selected = True
                    .EnsureVisible(todoListIndex - 1)
                    .Focus()
                    .MultiSelect = True
                End With
            End If
        End If
    End Sub
    ''' <summary>
    ''' After any key on the list, stores the focused record in arrayrecnum, shows the typed prefix
    ''' and starts one contact-bar refresh; Enter opens the record as the Change button does. On
    ''' Error Resume Next covers an empty list, where FocusedItem is Nothing.
    ''' </summary>
    Private Sub ToDoList_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToDoList.KeyUp
        On Error Resume Next
        Dim selind As Integer = ToDoList.FocusedItem.Index
        arrayrecnum = Val(diaryfound0(selind + 1).Recnum0)
        findLabel.Text = UCase(keysfind)
        Timer1.Enabled = True
        If e.KeyData = Keys.Enter Then showAppBut_Click(" ", e)
    End Sub

    Private Sub ToDoList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToDoList.MouseDown
        Timer1.Enabled = True
    End Sub
    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter, toplabel.MouseEnter, butPanel.MouseEnter
        rf = 0
    End Sub
    Private Sub ToDoList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToDoList.MouseLeave
        rf = 1
    End Sub
 
    Private Sub ToDoList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToDoList.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
        End If
    End Sub
 
    ''' <summary>
    ''' Works as a one-shot timer: it disables itself first, so each Timer1.Enabled = True elsewhere
    ''' gives exactly one contact-bar update for the focused row. An empty list or a record number
    ''' of 0 blanks all labels.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo Lerror
        Timer1.Enabled = False
        If ToDoList.Items.Count = 0 Then
            MobLabel.Text = " "
            PhLabel.Text = " "
            actLabel.Text = " "
            contactLabel.Text = " "
            AlarmLabel.Text = " "
            Exit Sub
        End If
        todoListIndex = ToDoList.FocusedItem.Index + 1
        Dim rindex As Integer
        rindex = Val(diaryfound0(todoListIndex).Recnum0)
        If rindex > 0 Then

            MobLabel.Text = Trim(diaryfound0(todoListIndex).mob0)
            PhLabel.Text = Trim(diaryfound0(todoListIndex).phone0)
            actLabel.Text = Trim(diaryfound0(todoListIndex).custNo0)
            contactLabel.Text = Trim(diaryfound0(todoListIndex).contact0) & " " & Trim(diaryfound0(todoListIndex).address0) & " " & Trim(diaryfound0(todoListIndex).city0)
            ' The alarm time is shown only when alarm0 is exactly "1".
            If diaryfound0(todoListIndex).alarm0 = "1" Then
                AlarmLabel.Text = Trim(diaryfound0(todoListIndex).alarmtime0)
            Else
                AlarmLabel.Text = " "
            End If
        Else
            MobLabel.Text = " "
            PhLabel.Text = " "
            actLabel.Text = " "
            contactLabel.Text = " "
            AlarmLabel.Text = " "
        End If
        Exit Sub
' Any error beeps, shows a message, and Resume Next continues with the statement after the one
' that failed.
Lerror:
        Beep()
        MsgBox("error in timer tick")
        Resume Next
    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so its fields such as ssort and findstr survive; the
    ''' next show reloads the list through VisibleChanged.
    ''' </summary>
    Private Sub ExitBut_Click(ByValEventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles ExitBut.Click
        mainWindow.Show()
        Me.Hide()
    End Sub


    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        ToDoList.Focus()


        loadhelp("dytodo.htm")

    End Sub


    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        ToDoList.Focus()


        Me.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ToDoList.Focus()
        ' Cycles the window size: maximised goes back to the centred normal size, and a window
        ' smaller than normal is also reset to it. Otherwise the window is maximised, or stretched
        ' to full height when Maxheight0 is set and MaxList0 is 0.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal

            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt

        Else

            ' Allows a 2-pixel tolerance. Example: a height of 729 with Ht 730 still counts as
            ' normal size.
            If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then

                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt


            Else
                ' And binds tighter than Or, so a screen under 780 pixels always maximises here,
                ' whatever the current height.
                If Me.Height > Ht + 1 And Me.WindowState <> FormWindowState.Maximized Or Hgt < 780 Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    If Val(pinSetup0.Maxheight0) > 0 And Val(pinSetup0.MaxList0) = 0 Then
                        Me.Top = 5
                        Me.Height = Hgt - 20


                        Me.Width = wt
                    Else
                        Me.WindowState = FormWindowState.Maximized
                    End If
                End If
            End If

        End If
    End Sub
    Private Sub texitbut_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles texitbut.Click


        ExitBut_Click(0, EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the main window's day view on the selected entry's date and time through the shared
    ''' Sel values; exactly one row must be both focused and selected.
    ''' </summary>
    Private Sub daylistBut_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles daylistBut.Click
        ToDoList.Focus()
        If ToDoList.Items.Count < 1 Then Beep() : Exit Sub

        todoListIndex = ToDoList.FocusedItem.Index + 1
        ' VB's Or evaluates both sides; the check rejects a focused row that is not selected as
        ' well as multiple selections.
        If ToDoList.Items(todoListIndex - 1).Selected = False Or ToDoList.SelectedIndices.Count > 1 Then

            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        custrecnum = Val(diaryfound0(todoListIndex).custNo0)
        arrayrecnum = Val(diaryfound0(todoListIndex).Recnum0)
        SelTime = diaryfound0(todoListIndex).time0
        SelDay = Val(diaryfound0(todoListIndex).day0)
        SelMonth = Val(diaryfound0(todoListIndex).month0)
        SelYear = Val(diaryfound0(todoListIndex).year0)
        mainWindow.DayOpt.Checked = True
        listmode = 0
        mainWindow.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Opens the customer list modally with this form hidden. If custrecnum is above zero on
    ''' return, it offers to start a new appointment for custrec0, with No as the default button.
    ''' </summary>
    Private Sub contactListBut_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles contactListBut.Click
        ToDoList.Focus()
        If ToDoList.Items.Count > 0 Then

            todoListIndex = ToDoList.FocusedItem.Index + 1
            custrecnum = Val(diaryfound0(todoListIndex).custNo0)
            arrayrecnum = Val(diaryfound0(todoListIndex).Recnum0)
        End If
        Me.Visible = False

        custForm.ShowDialog()
        Me.Visible = True
        Me.BringToFront()

        If custrecnum > 0 Then
            If MsgBox("Do you wish to Add a New Appointment for " & vbCr & UCase(Trim(custrec0.name0)), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Add New Appointment") = MsgBoxResult.Yes Then
                SelTime = "00:00"
                listmode = 0
                mainWindow.DayOpt.Checked = True
                Me.Hide()
                ' The new appointment starts from a cleared diaryRec0 at 00:00 on the main
                ' calendar's SelectionEnd date.
                CleanDiaryRec(diaryRec0)
                SelDay = mainWindow.Calendar.SelectionEnd.Day
                SelMonth = mainWindow.Calendar.SelectionEnd.Month
                SelYear = mainWindow.Calendar.SelectionEnd.Year

                ' StopRelist is 1 only for the duration of the DayOpt_Click call.
                StopRelist = 1
                mainWindow.DayOpt_Click(Nothing, Nothing)
                StopRelist = 0

                AddChangeMode = 0
                Timer1.Enabled = False

                addReturn = 1
                addForm.Show()
                Me.Hide()
                ' addForm is shown modelessly and DoEvents is called before its fields are filled
                ' from custrec0, each with a trailing space.
                Application.DoEvents()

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

    ''' <summary>
    ''' With exactly one row selected, Yes prints that record (doctype 7) and No falls through to
    ''' the list print. The list print (doctype 6) keeps CNT at 6 for a Yes answer ("selected only")
    ''' and sets it to 0 for any other answer.
    ''' </summary>
    Private Sub printBut_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles printBut.Click

        ToDoList.Focus()
        CNT = 0
        If ToDoList.SelectedIndices.Count = 1 Then
            If MsgBox("Press YES to print the Selected Item Only" & vbCr & "Press NO to print list items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print") = MsgBoxResult.Yes Then
                ToDoList.Focus()
                If ToDoList.Items.Count < 1 Then Beep() : Exit Sub
                todoListIndex = ToDoList.FocusedItem.Index + 1
                ' The focused row must also be selected, so the printed record matches what the
                ' user sees highlighted.
                If ToDoList.FocusedItem.Selected = False Then

                    MsgBox("The Last Customer Selected was not Highlighted with Focus." & vbCr & "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Print ")
                    Exit Sub
                End If
                arrayrecnum = Val(diaryfound0(todoListIndex).Recnum0)
                If arrayrecnum < 1 Then Beep() : Exit Sub
                doctype = 7
                custForm.printtype()
                Me.Activate()
                Exit Sub
            End If
        End If
        CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & "Press NO to print All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Item was selected")
        If CNT <> 6 Then CNT = 0
        doctype = 6
        custForm.printtype()
        Me.Activate()
    End Sub

    ''' <summary>
    ''' Opens the customer behind the selected entry for editing. It marks the customer record in
    ''' use (locktag0 "1") and saves it before the edit, then copies the edited customer details
    ''' into the diary record, both on disk and in memory.
    ''' </summary>
    Private Sub custBut_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles custBut.Click

        ToDoList.Focus()
        If ToDoList.Items.Count < 1 Then Beep() : Exit Sub

        todoListIndex = ToDoList.FocusedItem.Index + 1
        If ToDoList.Items(todoListIndex - 1).Selected = False Or ToDoList.SelectedIndices.Count > 1 Then

            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custrecnum = Val(diaryfound0(todoListIndex).custNo0)
        arrayrecnum = Val(diaryfound0(todoListIndex).Recnum0)
        If custrecnum = 0 Then Beep() : Exit Sub

        ' custType0 of 0 reads from the Anamedata file and any other value from Snamedata; the
        ' branch below instead uses ActType0 from the loaded record.
        If Val(diaryfound0(todoListIndex).custType0) = 0 Then
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        Else
            loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        End If

        If custrec0.locktag0 = "1" Then
            ' An existing lock tag only produces a warning; OK continues with the edit and Cancel
            ' stops it.
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel)
            If I = MsgBoxResult.Cancel Then Exit Sub
        End If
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

            ' Appending a space lets Asc run on an empty value; the test also catches a field
            ' whose first character is Chr(0). An empty prefix list falls back to ivprefix0, then
            ' to "A".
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

        ' The diary record is re-read after custInputForm closes, so only the customer fields
        ' below change in it.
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
        ' Both the found list and diaryArray0 are updated, so the new name shows without reloading
        ' the file.
        diaryfound0(todoListIndex) = diaryRec0
        diaryArray0(arrayrecnum) = diaryRec0
        Me.Enabled = True

        On Error Resume Next
        Me.BringToFront()
        resetlistall()

        Timer1.Enabled = True
        ToDoList.Focus()

    End Sub
    ''' <summary>
    ''' Shows the hovered control's Tag text as help.
    ''' </summary>
    Private Sub ExitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitBut.MouseEnter, helpBut.MouseEnter, Tminbut.MouseEnter, texitbut.MouseEnter, daylistBut.MouseEnter, contactListBut.MouseEnter, custBut.MouseEnter, tmaxbut.MouseEnter, allBut.MouseEnter, removeTodoBut.MouseEnter, findLabel.MouseEnter, CountLabel.MouseEnter, FindBut.MouseEnter, printBut.MouseEnter, AlarmLabel.MouseEnter, contactLabel.MouseEnter, PhLabel.MouseEnter, MobLabel.MouseEnter, actLabel.MouseEnter
        Helpbox.Text = sender.tag
    End Sub

    Private Sub removeTodoBut_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles removeTodoBut.Click
        ToDoList.Focus()
        If ToDoList.Items.Count < 1 Then Beep() : Exit Sub

        todoListIndex = ToDoList.FocusedItem.Index + 1
        If ToDoList.Items(todoListIndex - 1).Selected = False Or ToDoList.SelectedIndices.Count > 1 Then

            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custrecnum = Val(diaryfound0(todoListIndex).custNo0)
        arrayrecnum = Val(diaryfound0(todoListIndex).Recnum0)
        loadone("DiaryRec" & Usernum.ToString & ".Dy4", 0, arrayrecnum, 2, dyln)
        diaryRec0.todo0 = "0"
        saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, arrayrecnum, 2, dyln)
        diaryfound0(todoListIndex) = diaryRec0
        diaryArray0(arrayrecnum) = diaryRec0
        ' The neighbouring record, next if there is one, otherwise previous, becomes arrayrecnum,
        ' so the rebuild focuses it. Example: removing row 5 of 8 focuses the record that was row
        ' 6.
        If todoListIndex + 1 <= DyFoundEndi Then
            arrayrecnum = Val(diaryfound0(todoListIndex + 1).Recnum0)
        Else
            If todoListIndex - 1 > 0 Then
                arrayrecnum = Val(diaryfound0(todoListIndex - 1).Recnum0)
            End If
        End If
        Me.Enabled = True


        On Error Resume Next
        ToDoForm_VisibleChanged(0, Nothing)

        Timer1.Enabled = True
        ToDoList.Focus()
    End Sub

    ''' <summary>
    ''' Opens the selected entry in addForm in change mode (AddChangeMode 1, addReturn 2). An entry
    ''' with no day or month takes the current Sel date; otherwise the Sel values follow the entry.
    ''' </summary>
    Private Sub showAppBut_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles allBut.Click
        ToDoList.Focus()
        Timer1.Enabled = False
        If ToDoList.Items.Count < 1 Then Beep() : Exit Sub

        todoListIndex = ToDoList.FocusedItem.Index + 1
        If ToDoList.Items(todoListIndex - 1).Selected = False Or ToDoList.SelectedIndices.Count > 1 Then

            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        custrecnum = Val(diaryfound0(todoListIndex).custNo0)
        arrayrecnum = Val(diaryfound0(todoListIndex).Recnum0)

        If Val(diaryfound0(todoListIndex).day0) = 0 Or Val(diaryfound0(todoListIndex).month0) = 0 Then
            diaryfound0(todoListIndex).day0 = SelDay.ToString
            diaryfound0(todoListIndex).month0 = SelMonth.ToString
            diaryfound0(todoListIndex).year0 = SelYear.ToString
        Else
            SelDay = Val(diaryfound0(todoListIndex).day0)
            SelMonth = Val(diaryfound0(todoListIndex).month0)
            SelYear = Val(diaryfound0(todoListIndex).year0)
        End If

        If arrayrecnum = 0 Then
            MsgBox("No Appointment was found to Change in this Time slot.", MsgBoxStyle.Critical, "Change")
        Else
            SelTime = diaryfound0(todoListIndex).time0
            diaryRec0 = diaryfound0(todoListIndex)
            ' The record is copied to diaryRec0 first; the diaryArray0 slot is cleared and saveone
            ' runs before DayOpt_Click, then the slot is restored from the copy.
            CleanDiaryRec(diaryArray0(arrayrecnum))
            saveone("DiaryRec" & Usernum.ToString & ".Dy4", 0, arrayrecnum, LenOf.dy, dyln)
            StopRelist = 1
            mainWindow.DayOpt_Click(Nothing, Nothing)
            StopRelist = 0
            diaryArray0(arrayrecnum) = diaryRec0
            Timer1.Enabled = False
            AddChangeMode = 1
            addReturn = 2
            addForm.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The program buttons only start the named executables through loadprogram.
    ''' </summary>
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
    ''' <summary>
    ''' Toggles find mode: with a find string set, a click clears it; otherwise it asks for one. The
    ''' button caption and colour show the state, and resetlistall redraws the rows so the find
    ''' colouring is applied or removed.
    ''' </summary>
    Private Sub FindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindBut.Click


        If Trim(findstr) <> "" Then
            findstr = ""
            FindBut.Text = "&Find"
            FindBut.BackColor = Color.Transparent
            resetlistall()
        Else

            findstr = InputBox("Type in Name or part of Description to find." & vbCr & vbCr & "All found Items will show in Red")
            If Trim(findstr) = "" Then
                FindBut.Text = "&Find"
                FindBut.BackColor = Color.Transparent
                resetlistall()
            Else
                FindBut.BackColor = Color.OrangeRed
                FindBut.Text = "&Find Hide"

                resetlistall()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Dials the double-clicked phone or mobile number using the COM port and baud rate from
    ''' pinSetup0.
    ''' </summary>
    Private Sub PhLabel_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhLabel.MouseDoubleClick, MobLabel.MouseDoubleClick
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)

    End Sub
    ''' <summary>
    ''' Escape works as the exit button and F1 as help; SuppressKeyPress keeps the key from reaching
    ''' the focused control.
    ''' </summary>
    Private Sub todoForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub MemoBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles invbut.MouseEnter, pricebut.MouseEnter, ordbut.MouseEnter, pointbut.MouseEnter, abkbut.MouseEnter, MemoBut.MouseEnter, phBut.MouseEnter, credBut.MouseEnter
        Helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Double-clicking a row does what Enter does: it records the row and opens it for change.
    ''' </summary>
    Private Sub ToDoList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToDoList.DoubleClick
        On Error Resume Next
        Dim selind As Integer = ToDoList.FocusedItem.Index
        arrayrecnum = Val(diaryfound0(selind + 1).Recnum0)
        findLabel.Text = UCase(keysfind)
        Timer1.Enabled = True
        showAppBut_Click(" ", e)
    End Sub

    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        If scrollPanel.Visible = True Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False

        End If
    End Sub
   



    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        ToDoList.Focus()
        ' Focus goes to the list first because SendKeys targets the focused control (under Mono
        ' the row is moved on the list itself).
        SendListKey("{HOME}", ToDoList)
        ' Timer1 refreshes the contact bar, as the key's KeyUp does.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Like PTopBut_Click, but jumps to the last row.
    ''' </summary>
    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        ToDoList.Focus()
        SendListKey("{END}", ToDoList)
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' The arrow and page buttons pass their key to keyRepeat together with the list and Timer1.
    ''' </summary>
    Private Sub upBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown

        keyRepeat("{UP}", ToDoList, Timer1)


    End Sub
    Private Sub DnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown


        keyRepeat("{DOWN}", ToDoList, Timer1)

    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown


        keyRepeat("{PGUP}", ToDoList, Timer1)


    End Sub
    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown


        keyRepeat("{PGDN}", ToDoList, Timer1)

    End Sub
    ''' <summary>
    ''' Releasing any arrow button, or moving the mouse off it, clears keyrept and returns the focus
    ''' to the list.
    ''' </summary>
    Private Sub upBut_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PDnBut.MouseUp, DnBut.MouseUp, PUpBut.MouseUp, upBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp
        keyrept = 0
        ToDoList.Focus()

    End Sub
    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseLeave, DnBut.MouseLeave, PUpBut.MouseLeave, upBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave
        keyrept = 0
        ToDoList.Focus()

    End Sub
    Private Sub LeftBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown


        keyRepeat("{LEFT}", ToDoList, Timer1)


    End Sub
    Private Sub RighBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown


        keyRepeat("{RIGHT}", ToDoList, Timer1)


    End Sub
End Class
