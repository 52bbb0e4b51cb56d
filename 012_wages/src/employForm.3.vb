' Lists employees in a virtual ListView and drives adding, editing and deleting them. Load fills
' the label tables ptm and st, which RetrieveVirtualItem indexes by each row's pay term and salary
' type. VisibleChanged reloads the data files and then calls resetlistall, which sorts
' employtemparay0 and reselects the current employee. Each edit button saves through saveone or
' Savenewemploy, opens employInputForm modally, zeroes employendi and calls VisibleChanged to
' rebuild. Handlers share employrecnum (employee number), employlistnum (1-based array row),
' employlistindex (0-based ListView row) and csort (sort column).
Imports System
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports System.Windows.Forms.ColumnHeader
Imports RareFind.DigitalDocumentCreation
Imports C1.Win.C1Spell


Partial Public Class employForm
    Inherits System.Windows.Forms.Form

#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

    ''' <summary>
    ''' ptm is indexed by a record's payterm0 value and st by its salarytype0 value, so those fields
    ''' must stay within 0 to 4 and 0 to 8 for RetrieveVirtualItem to find a label.
    ''' </summary>
    Private Sub employForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ptm(0) = "Not Employed"
        ptm(1) = "Weekly  "
        ptm(2) = "Fortnightly"
        ptm(3) = "four Weekly"
        ptm(4) = "Monthly  "

        st(0) = "Not Employed"
        st(1) = "Salary  "
        st(2) = "Full Time "
        st(3) = "Part Time "
        st(4) = "Casual "
        st(5) = "Labour Hire"
        st(6) = "Voluntary Agree"
        st(7) = "Death Beneficiary"
        st(8) = "Director / Shareholder"

        BringToFront()
        Me.Text = CurDir() & "\ Wages - " & bizName
        ' Each find checkbox mirrors one CompSetup0 flag, and only the exact string "1" ticks it.
        If CompSetup0.findFirstName0 = "1" Then FirstCk.Checked = True Else FirstCk.Checked = False
        If CompSetup0.findName0 = "1" Then NameCk.Checked = True Else NameCk.Checked = False
        If CompSetup0.findAddress0 = "1" Then AddCk.Checked = True Else AddCk.Checked = False
        If CompSetup0.findCity0 = "1" Then cityCk.Checked = True Else cityCk.Checked = False
        If CompSetup0.findPostCode0 = "1" Then PostCk.Checked = True Else PostCk.Checked = False
        If CompSetup0.findPhone0 = "1" Then PhCk.Checked = True Else PhCk.Checked = False
        If CompSetup0.findContact0 = "1" Then titleCk.Checked = True Else titleCk.Checked = False
        If CompSetup0.findSpare0 = "1" Then SpouseCk.Checked = True Else SpouseCk.Checked = False
        If CompSetup0.findCode0 = "1" Then TfileCk.Checked = True Else TfileCk.Checked = False
        If CompSetup0.findmob0 = "1" Then MobCk.Checked = True Else MobCk.Checked = False
        If CompSetup0.findemail0 = "1" Then EmailCk.Checked = True Else EmailCk.Checked = False

        layoutPanel.Top = 200
        layoutPanel.Left = 363
        notePanel.Top = 243
        notePanel.Left = 363
        findPanel.Top = 157
        findPanel.Left = 276
        DoPayPanel.Top = 127
        DoPayPanel.Left = 260
        TermCombo.SelectedIndex = 4
        payTypeCombo.SelectedIndex = 8
        PayDatebox.CustomFormat = "ddd,dd/MMM/yyyy"
        ' csort holds the ListView column used for sorting, and 2 is the name column. ColumnClick
        ' strips the first character of this header before marking a new one, so this header
        ' should start with the "*" marker.
        csort = 2
        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' This centres a form of height Ht in the working area; with Hgt 1040 and Ht 800, topp is
        ' 120. Screens under 780 high pin the form to the top.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5

        ' MaxList0 maximises the form, Maxheight0 stretches it to the screen height less 20, and
        ' otherwise it opens at the standard Ht by wt.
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


        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Runs when the form is shown or hidden, and is also called directly after add, change, delete
    ''' and find exit to reload everything.
    ''' </summary>
    Sub employForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                Me.VisibleChanged

        ' On hide only chtag is reset, so no files are read while the form is hidden.
        If Not Visible Then
            chtag = 0
            Exit Sub
        End If
        notePanel.Visible = False
        Dim lastrec As Integer
        loadone("employdata7.bw1", lastrec, 0, 0, employln)
        ' The arrays are rebuilt, with 50 spare slots, only when lastrec exceeds employendi.
        ' Callers zero employendi before calling this, which forces a rebuild.
        If lastrec > employendi Then

            ReDim employaray0(lastrec + 50)
            ReDim employtemparay0(lastrec + 50)
            ' employendi restarts at 0 so LoadEmployAray fills the arrays from the first slot.
            employendi = 0 ' reset array
            LoadEmployAray("employdata7.bw1", employendi, employln)
            LoadPayRun("New.run", 0, payLn)
        End If
        loadone("AllSetup.fil", 0, 1, 6, SUln)

        ReDim medicare0.taxline0(11) '       this must match the one in wagesoftware
        loadNoPath("Medicare.fil", 0, 1, 22, scaleln)
        ' payPanel.Visible picks list mode or pay mode. That choice sets the list colour, which
        ' panels show and which timer is restarted at the end.
        If payPanel.Visible = False Then
            employlist.BackColor = RGB(247, 238, 196)
            listPanel.Visible = True : listPanel.Enabled = False
            totalPanel.Visible = True
            listPanel.Visible = True
            CountLabel.Text = Str(employtempendi)
            Timer2.Enabled = False
        Else
            employlist.BackColor = RGB(233, 245, 223)
            payPanel.Enabled = False
            Timer1.Enabled = False
            listPanel.Visible = False
            totalPanel.Visible = False
        End If

        ' Both panels stay disabled while finddatasub and resetlistall rebuild the list, so clicks
        ' cannot reach a half-built list.
        finddatasub()
        resetlistall()
        listPanel.Enabled = True
        payPanel.Enabled = True
        employlist.Focus()
        If payPanel.Visible = False Then
            Timer1.Enabled = True
        Else
            Timer2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Re-sorts the working array and selects the row of employrecnum. Errors are skipped, so when
    ''' the list is empty the Items(-1) access fails quietly and the remaining lines still run.
    ''' </summary>
    Public Sub resetlistall()
        On Error Resume Next
        ' The row is clamped into range; with 30 employees, a stale employlistnum of 31 becomes 1.
        If (employlistnum = 0) Or (employlistnum > employtempendi) Then
            employlistnum = 1
        End If
        employlist.BeginUpdate()
        ' The sort covers rows 1 to employtempendi by column csort and is skipped for a single
        ' row.
        If employtempendi > 1 Then ArraySort(employtemparay0, csort, 1, employtempendi)
        ' After sorting, the current employee is found by number so the selection follows them.
        ' For example, employee 17 sorted to row 4 gives employlistnum 4 and employlistindex 3. If
        ' no row matches, the clamped row is kept.
        For I = 1 To employtempendi
            If employrecnum = Val(employtemparay0(I).employnum0) Then
                employlistnum = I
                Exit For
            End If
        Next
        ' Setting VirtualListSize after the sort makes RetrieveVirtualItem read rows in the new
        ' order.
        employlist.VirtualListSize = employtempendi
        employlistindex = employlistnum - 1
        ' MultiSelect is switched off so that selecting this row drops any other selection, then
        ' switched back on.
        employlist.MultiSelect = False
        employlist.Items(employlistindex).Focused = True
        employlist.Items(employlistindex).Selected = True
        employlist.EnsureVisible(employlistindex)
        employlist.MultiSelect = True
        employlist.EndUpdate()
        CountLabel.Text = Str(employtempendi)

        employlist.Enabled = True
        employlist.Focus()
    End Sub

    ''' <summary>
    ''' ListView row e.ItemIndex maps to array row e.ItemIndex + 1, while paydata0 is indexed by
    ''' employee number rather than by row.
    ''' </summary>
    Private Sub employlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles employlist.RetrieveVirtualItem
        A = ""
        ' A trimmed pay date longer than 8 characters marks the employee as tagged for pay. chTag0
        ' is written here as a side effect and later read by changebut and deletebut.
        If Len(Trim(paydata0(Val(employtemparay0(e.ItemIndex + 1).employnum0)).Paydate0)) > 8 Then
            employtemparay0(e.ItemIndex + 1).chTag0 = "Y"
            A = "Yes"
        Else
            employtemparay0(e.ItemIndex + 1).chTag0 = "N"
            A = "No "
        End If
        e.Item = New ListViewItem(Format(Val(employtemparay0(e.ItemIndex + 1).employnum0), "0"))
        ' Rows with pay term or salary type 0 get a dark red text colour; all others get green.
        If (Val(employtemparay0(e.ItemIndex + 1).payterm0) = 0) Or (Val(employtemparay0(e.ItemIndex + 1).salarytype0) = 0) Then
            e.Item.ForeColor = RGB(96, 0, 0)
        Else
            e.Item.ForeColor = RGB(0, 96, 0)                '  colour for greens
        End If

        ' Even 1-based rows are white, and odd rows are tinted for the mode, or pink while
        ' employfindList is set.
        If ((e.ItemIndex + 1) Mod 2) = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)

        Else '  colour for greens
            If employfindList = 0 Then
                If payPanel.Visible = True Then
                    e.Item.BackColor = Color.FromArgb(243, 255, 233)
                Else
                    e.Item.BackColor = Color.FromArgb(250, 245, 220)
                End If
            Else '  colour for reds
                e.Item.BackColor = Color.FromArgb(255, 225, 225)
            End If
        End If

        ' In pay mode, a tagged row turns bright green, overriding the stripe colour.
        If A = "Yes" And payPanel.Visible = True Then e.Item.BackColor = Color.FromArgb(80, 240, 16)

        e.Item.SubItems.Add(A)

        e.Item.SubItems.Add("  " & Trim(employtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(employtemparay0(e.ItemIndex + 1).first0))

        ' Rows that are not employed show the stored paid-to text as is. All other rows also show
        ' the days elapsed since that date.
        If (employtemparay0(e.ItemIndex + 1).payterm0 = "0") Or (employtemparay0(e.ItemIndex + 1).salarytype0 = "0") Then
            e.Item.SubItems.Add(Trim(employtemparay0(e.ItemIndex + 1).PaidToDate0))
        Else
            ' A paid-to value that cannot be parsed counts as today, so it shows 0 days.
            Try
                dt0 = CDate(employtemparay0(e.ItemIndex + 1).PaidToDate0)
            Catch ex As Exception
                dt0 = Date.Today
            End Try
            ' The pay date box is the reference only when paydateCk is ticked and employfindList
            ' is 1; otherwise today is used. A paid-to date ten days before the reference shows
            ' 10.
            If paydateCk.Checked = True And employfindList = 1 Then
                dt1 = PayDatebox.Value
            Else
                dt1 = Date.Today
            End If
            ts2 = (dt1 - dt0)
            e.Item.SubItems.Add(Trim(employtemparay0(e.ItemIndex + 1).PaidToDate0) & "   " & ts2.Days)
        End If
        e.Item.SubItems.Add(ptm(Val(employtemparay0(e.ItemIndex + 1).payterm0)))
        e.Item.SubItems.Add(st(Val(employtemparay0(e.ItemIndex + 1).salarytype0)))
        e.Item.SubItems.Add(Trim(employtemparay0(e.ItemIndex + 1).jobtitle0) & " ")
        e.Item.SubItems.Add(Trim(employtemparay0(e.ItemIndex + 1).sex0) & " ")
        e.Item.SubItems.Add(Trim(employtemparay0(e.ItemIndex + 1).add0) & " " & Trim(employtemparay0(e.ItemIndex + 1).city0) & " " _
                             & Trim(employtemparay0(e.ItemIndex + 1).State0) & " " & Trim(employtemparay0(e.ItemIndex + 1).post0))
        e.Item.SubItems.Add(Trim(employtemparay0(e.ItemIndex + 1).email0) & " ")
        ' The last column shows the 1-based row number.
        e.Item.SubItems.Add(Str(e.ItemIndex + 1))
    End Sub
    Private Sub employlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles employlist.ColumnClick

        If employlist.Items.Count = 0 Then Exit Sub
        '   this section deals with the selected column to tag you know what coulmn the next line should be in the array as well
        employlist.Columns.Item(csort).Text = Mid(employlist.Columns.Item(csort).Text, 2, Len(employlist.Columns.Item(csort).Text) - 1)
        csort = e.Column
        employlist.Columns.Item(csort).Text = "*" & employlist.Columns.Item(csort).Text
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        If employlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        ' The focused employee's number is stored so that resetlistall can reselect them after
        ' re-sorting; the existing comment explains why the sort alone is not used.
        employlistindex = employlist.FocusedItem.Index  '   a new list tag the last one
        employlistnum = employlistindex + 1
        employrecnum = Val(employtemparay0(employlistnum).employnum0)
        If employrecnum = 0 Then employrecnum = 1  '  to be sure
        resetlistall() '         NOT the sort as it does not get the order back

    End Sub
    ''' <summary>
    ''' Routes the exit to whichever panel is on top: DoPayPanel first, then payPanel, then the list
    ''' itself.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles texitbut.Click
        If DoPayPanel.Visible = True Then
            payExitBut_Click(0, e)
        ElseIf payPanel.Visible = True Then
            exitPayListBut_Click(0, e)
        Else  '  look this is not neg flagged as $ pay 
            exitbut_Click(0, e)
        End If
    End Sub
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles tmaxbut.Click
        ' Cycles the size: a maximised form returns to standard size, and a shrunken form is
        ' restored to standard. A taller form, or any screen under 780 high, maximises, since And
        ' binds before Or here. Otherwise the form becomes full height.
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Top = topp : Height = Ht : Width = wt
        ElseIf Height < (Ht - 2) Or Width < (wt - 2) Then
            Top = topp : Height = Ht : Width = wt
        ElseIf Height > (Ht + 1) And Not WindowState = FormWindowState.Maximized Or Hgt < 780 Then
            WindowState = FormWindowState.Maximized
        Else
            Top = 5 : Height = Hgt - 20 : Width = wt
        End If
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' While a find result is listed, exit clears the find flags and reloads the full list.
    ''' Otherwise it clears the selection and returns to wageform, and hiding runs the hide branch
    ''' of VisibleChanged.
    ''' </summary>
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        If employfindList > 0 Then
            employfindList = 0
            subfind = 0
            employForm_VisibleChanged(0, e)
        Else
            employrecnum = 0
            wageform.Show()
            Me.Hide()
        End If
    End Sub
    Private Sub addbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addbut.Click
        employNEW = 1
        H = 0
        ' Savenewemploy leaves H at 0 when it cannot add a record, and the add stops there.
        Savenewemploy("employdata7.bw1", H, employrecnum, employln)
        If H = 0 Then
            MsgBox("file full 20000 records")
            Exit Sub
        End If
        ' A blank pay-run entry is written at the new employee number so the new employee starts
        ' with no pending pay.
        cleanPayData(paydataRec0)
        saveone("New.run", 0, employrecnum, 12, payLn)
        employendi += 1
        employaray0(employendi) = employrec0
        Call employInputForm.ShowDialog()
        Me.Enabled = True                   '              reset the form
        On Error Resume Next
        ' Zeroing employendi forces VisibleChanged to rebuild the arrays, including whatever
        ' employInputForm saved.
        employendi = 0  ' reset the data

        employForm_VisibleChanged(0, Nothing)
        Timer1.Enabled = True : employlist.Focus() : BringToFront()

    End Sub

    ''' <summary>
    ''' Handles both changebut and Button2. Editing needs exactly one highlighted employee, and the
    ''' focused row must also be selected so the edited record matches what the user sees.
    ''' </summary>
    Private Sub changebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changebut.Click, Button2.Click
        If employlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        employlist.Focus()
        ' When changetag1 is 1, TagToPayBut runs before the edit.
        If changetag1 = 1 Then Call TagToPayBut_Click(Nothing, Nothing)
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index
        If employlist.FocusedItem.Selected = False Then
            MsgBox("The Last employee Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last employee Even if it looks ok.", +MsgBoxStyle.Critical + +MsgBoxStyle.OkOnly, "employee list ")
            Exit Sub
        End If
        If employlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one employee was selected", +MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        employlistnum = employlistindex + 1
        employrecnum = Val(employtemparay0(employlistnum).employnum0)
        Timer1.Enabled = False
        Timer2.Enabled = False
        If employrecnum < 1 Then
            Beep()
            Exit Sub
        End If
        loadone("employdata7.bw1", 0, employrecnum, 10, employln) '     not so much for the number but the changes by another user
        ' A lock flag set by another session prompts the user, but pressing OK still allows the
        ' edit.
        If employrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & _
            "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & _
            "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        ' The lock flag is written to the file before the dialog opens, so other sessions opening
        ' this record see it as in use.
        employrec0.locktag0 = "1"    '      'changing this record put a lock
        saveone("employdata7.bw1", 0, employrecnum, 10, employln)    ' better update than employnew so that if the record already exist it goes to that one

        '   this tags the person as being edited
        loadone("EmployMemo.bw1", 0, employrecnum, 11, 256)
        Dim objFile As String
        ' The audit line records the time, the current user and the employee's name, and is passed
        ' to loadfiletext with the year audit file path.
        objFile = Now & " - " & Trim(User0(UH + 1).username0) & " - Edit " & Trim(employrec0.first0) & " " & Trim(employrec0.name0) & vbNewLine
        loadfiletext(NetPath & dateyear0 & "w.aud", objFile, 1, 1)         '   does not change the modifiy dates in the header!
        ' employNEW is 0 for an edit here and 1 in addbut_Click.
        employNEW = 0                             '    not a new record

        Call employInputForm.ShowDialog()
        Me.Enabled = True
        On Error Resume Next
        employendi = 0  ' reset the data
        employForm_VisibleChanged(0, Nothing)
        employlist.Focus() : BringToFront()
        ' resetlistall has already moved employlistnum to the edited employee's new row, so this
        ' reads that employee's pay tag.
        If employtemparay0(employlistnum).chTag0 = "Y" Then MsgBox("If changes to Employee Data affect Pay run Please Re-Tag to reset Pay run.", MsgBoxStyle.Exclamation, "Employee is Tagged to be Paid")
    End Sub
    ''' <summary>
    ''' Uses the same single-selection checks as changebut, then refuses to delete anyone whose
    ''' salary type is not 0 (not employed).
    ''' </summary>
    Private Sub deletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebut.Click
        employlist.Select()
        If employlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index
        If employlist.FocusedItem.Selected = False Then
            MsgBox("The Last Employee Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Employee Even if it looks ok.", +MsgBoxStyle.Critical + +MsgBoxStyle.OkOnly, "Invoice list ")
            Exit Sub
        End If
        If employlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Employee was selected", +MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        employlistnum = employlistindex + 1
        employrecnum = Val(employtemparay0(employlistnum).employnum0)
        If employrecnum < 1 Then
            Beep()
            Exit Sub
        End If
        Timer1.Enabled = False
        Timer2.Enabled = False
        loadone("employdata7.bw1", 0, employrecnum, 10, employln) '     not so much for the number but the changes by another user
        If employrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & _
            "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & _
            "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical)
            If I = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        If employrec0.salarytype0 <> "0" Then
            MsgBox(UCase(Trim(employrec0.name0)) & " " & Trim(employrec0.first0) & Chr(13) & Chr(13) & _
            "Can not be Deleted as they are not unemployed" & Chr(13) & _
            "Do not delete keep 7 Years and Tag as unemployed.", +MsgBoxStyle.OkOnly + +MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' DefaultButton2 makes Cancel the default, so pressing Enter keeps the record.
        H = MsgBox("It is NOT a good idea to delete untill year end has been done" & Chr(13) & _
     UCase(Trim(employrec0.name0)) & " " & Trim(employrec0.first0) & Chr(13) & _
     "IT IS BE BETTER TO JUST SET TO 'NOT EMPLOYED' STATICS FOR 7 YEARS" & Chr(13) & _
     "PRESS OK TO DELETE [NOT RECOMMENDED!] ", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, " DELETE EMPLOYEE [NOT RECOMMENDED!]")
        If H = MsgBoxResult.Cancel Then Exit Sub

        If employtemparay0(employlistnum).chTag0 = "Y" Then
            If MsgBox("A Wage Payment is pending" & Chr(13) & _
                                  "Payment! will be Removed" & Chr(13) & _
                                  "Press OK to Continue. Press CANCEL to abort Delete.", _
                                  MsgBoxStyle.OkCancel + MsgBoxStyle.Information) _
                        = MsgBoxResult.Cancel _
                Then
                Exit Sub
            End If
        End If
        ' The pending pay is cleared both in paydata0 and in New.run, and the row's tag is reset
        ' to match.
        cleanPayData(paydataRec0)
        paydata0(employrecnum) = paydataRec0
        saveone("New.run", 0, employrecnum, 12, payLn)
        employtemparay0(employlistnum).chTag0 = "N"
        ' The employee number and a copy of the record are kept in employdelnum and employDEL0
        ' before ClearemployRecord blanks employrec0. The blanked record then goes to the file and
        ' to the array slot.
        employdelnum = employrecnum
        employDEL0 = employrec0
        ClearemployRecord()
        saveone("employdata7.bw1", 0, employrecnum, 10, employln)  ' change it before trying to delete
        employaray0(employrecnum) = employrec0 '' change it before trying to delete

        employlist.Enabled = True
        ' When the deleted row was the last row, the previous row's employee becomes the target.
        ' With 12 rows and the 12th deleted, the 11th row's employee is selected after reload.
        If (employlistindex + 1) = employlist.Items.Count Then employrecnum = Val(employtemparay0(employlistnum - 1).employnum0)  ' set the record to be viewed
        employForm_VisibleChanged(0, e)
        employlist.Focus()
    End Sub

End Class
