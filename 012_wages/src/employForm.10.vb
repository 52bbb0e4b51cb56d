' Runs the employee list screen: it builds an HTML email body saying a PDF is attached, handles
' keyboard and mouse navigation with a type-ahead search, and uses two one-shot timers to refresh
' detail panels. KeyUp and MouseDown enable Timer1. Timer1 maps the focused zero-based list row
' onto the one-based employtemparay0 array, fills the list panel, and reloads the memo only when
' the employee differs from lastselected. Timer2 fills the pay panel from either the employee
' record or its pay run record, counts weekdays since the last paid-to date, decides long service
' leave eligibility and then calls calcBut_Click. Handlers share employrecnum, keysfind, csort,
' repeat, rf and lastselected.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Imports System.Drawing.Printing


Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    Function GetPdfMessage() As String


        Dim html As New HTMLProducer.HTMLMake()
        ' Because of Resume Next, a failing step is skipped and the function still returns
        ' whatever HTML was built up to that point.
        On Error Resume Next
        html.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        ' The first column takes the full width for the header image; the second caption is empty.
        html.ColumnHeaderWidths(New Integer() {100, 0})
        html.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        ' HEAD0(0) is shared state that is rewritten on every call: it holds a per-computer header
        ' image name with its width and height in pixels.
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        ' If the per-computer header image is missing, the small white.jpg (360 by 10) is used so
        ' the header table still renders.
        If Not FileIO.FileSystem.FileExists(NetPath & VB.Trim(HEAD0(0).textdata0)) Then
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If

        ' NetPath is joined directly to the file name with no separator, so a non-empty NetPath
        ' must already end with one. An empty NetPath falls back to the current directory plus a
        ' backslash.
        If NetPath = "" Then
            html.TableHeaderCaptions(New String() {html.HtmlImageLink(CurDir() & "\" & VB.Trim(HEAD0(0).textdata0)), ""})
        Else
            html.TableHeaderCaptions(New String() {html.HtmlImageLink(NetPath & VB.Trim(HEAD0(0).textdata0)), ""})
        End If

        html.EndTable()



        html.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        ' Three columns of 1, 98 and 1 percent keep the notice in a centred band with thin
        ' margins.
        html.ColumnHeaderWidths(New Integer() {1, 98, 1})
        html.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})

        Dim flag As String = " "


        ' The red colour comes from the font tag embedded in the caption text itself.
        html.TableHeaderCaptions(New String() {"", html.HTMLSpecialFontString("<font color=#ff0000 > NOTE: The Emailed Document is Attached as a PDF File", "Arial", 3, HTMLProducer.HTMLFontStyle.Strong), ""})
        html.EndTable()
        html.WriteSpace()

        html.FontSize = 1

        html.FontSize = 1
        html.WriteSpace()
        html.WriteLine(html.HTMLSpecialFontString("<font color=#c0c0c0> Copyright Sample Payroll Software 0800000000", "Times New Roman", 0, HTMLProducer.HTMLFontStyle.Normal))
        ' The function returns by assigning to its own name.
        GetPdfMessage = html.HTML
    End Function


    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' The timer disables itself first, so each KeyUp or MouseDown produces one tick. If
    ''' employtempendi is 0 the list is empty and no row is read.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo errorhand
        Timer1.Enabled = False
        If employtempendi > 0 Then
            ' List rows are zero-based while employtemparay0 is one-based, so row 0 reads
            ' employtemparay0(1). A missing FocusedItem raises an error, which errorhand reports
            ' before continuing.
            employlistindex = employlist.FocusedItem.Index
            employrecnum = Val(employtemparay0(employlistindex + 1).employnum0)

            If listPanel.Visible = True Then
                mobbox.Text = VB.Trim(employtemparay0(employlistindex + 1).MOB0)
                ListHoilbox.Text = Format(Val(employtemparay0(employlistindex + 1).HoliDaysDue0), "0.0")
                ' RDO days are RDO hours divided by hours per day, for example 15 / 7.5 = "2.0".
                ' When HoursPerDay0 is 0 the division is skipped and the box keeps its previous
                ' text.
                If Val(employtemparay0(employlistindex + 1).HoursPerDay0) <> 0 Then
                    listRDObox.Text = Format(Val(employtemparay0(employlistindex + 1).RdoDue0) / Val(employtemparay0(employlistindex + 1).HoursPerDay0), "0.0")
                End If
                listSickbox.Text = Format(Val(employtemparay0(employlistindex + 1).SickDaysDue0), "0.0")
                SpouseBox.Text = VB.Trim(employtemparay0(employlistindex + 1).spousename0)
                FaxBox.Text = VB.Trim(employtemparay0(employlistindex + 1).fax0)
                PhBox.Text = VB.Trim(employtemparay0(employlistindex + 1).ph0)
                ' The memo is fetched only when the selected employee changes. lastselected is
                ' shared with Timer2, so neither timer reloads a memo the other has just read.
                If Val(employtemparay0(employlistindex + 1).employnum0) <> lastselected Then
                    flag = "EmployMemo.bw1"
                    indexi = 0
                    Call loadone(flag, indexi, employrecnum, 11, Len(memo0))
                    lastselected = employrecnum
                    MemoLabel.Text = "Memo: " & VB.Trim(memo0.TextMemo0)
                End If

                ' InStr must be greater than 1, so "@" cannot be the first character. "a@b" gives
                ' 2 and turns the button green, "@b" gives 1, and text without "@" gives 0.
                If InStr(employtemparay0(employlistindex + 1).email0, "@", CompareMethod.Binary) > 1 Then
                    Emailbut.BackColor = Color.LawnGreen
                Else
                    Emailbut.BackColor = Color.Transparent
                End If

                If Val(employtemparay0(employlistindex + 1).doc0) <> 0 Then
                    DocBut.BackColor = Color.DeepSkyBlue
                Else
                    DocBut.BackColor = Color.Transparent
                End If
            End If


        End If
        ' employInputForm is activated only on the first tick, and starttag keeps it from
        ' happening again.
        If starttag = 0 Then
            starttag = 1
            employInputForm.Activate()

        End If

        Exit Sub
' Resume Next continues after the failing statement, so one bad field does not stop the rest of
' the panel from being filled.
errorhand:
        Beep()
        MsgBox("error in timer 1 tick")
        Resume Next
    End Sub

    ''' <summary>
    ''' changetag1 stays 1 while the pay boxes are filled and is reset to 0 just before
    ''' calcBut_Click runs.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        On Error GoTo errorhand
        changetag1 = 1
        If employtempendi > 0 Then
            employlistindex = employlist.FocusedItem.Index
            employrecnum = Val(employtemparay0(employlistindex + 1).employnum0)
            ' A record number of 0 ends the tick before any array is indexed with it.
            If employrecnum = 0 Then Exit Sub

            If Val(employtemparay0(employlistindex + 1).employnum0) <> lastselected Then
                flag = "EmployMemo.bw1"
                indexi = 0
                Call loadone(flag, indexi, employrecnum, 11, Len(memo0))
                lastselected = employrecnum
                MemoLabel.Text = "Memo: " & VB.Trim(memo0.TextMemo0)
            End If
        Else
            Exit Sub
        End If


        If payPanel.Visible = True Then

            flag = "employdata7.bw1"
            indexi = 0
            ' loadone is called with employdata7.bw1, the record number and employln. The fields
            ' below are then read from employaray0(employrecnum).
            loadone(flag, indexi, employrecnum, 10, employln)
            rdoacrueBox.Text = ""
            ' The RDO boxes are enabled only when Rdotype0 is positive; otherwise they are
            ' disabled and cleared.
            If Val(employaray0(employrecnum).Rdotype0) > 0 Then
                rdoBox.Enabled = True
                RdoDueBox.Enabled = True
                rdodaysBox.Enabled = True
            Else
                rdoBox.Enabled = False
                RdoDueBox.Enabled = False
                rdoBox.Text = ""
                rdodaysBox.Enabled = False
                rdodaysBox.Text = ""
            End If
            std2Label.Text = VB.Trim(employaray0(employrecnum).StdTimeName20) & " Hrs."
            Std3Label.Text = VB.Trim(employaray0(employrecnum).StdTimeName30) & " Hrs."
            OvT1Label.Text = VB.Trim(employaray0(employrecnum).OvTimeName10) & " Hrs."
            OvT2Label.Text = VB.Trim(employaray0(employrecnum).OvTimeName20) & " Hrs."

            ' With no pay date or employee number on the pay run record, values come from the
            ' employee's normal hours. Otherwise they come from paydata0. Because Or is used, both
            ' Val calls are always evaluated.
            If Val(paydata0(employrecnum).Paydate0) = 0 Or Val(paydata0(employrecnum).employnum0) = 0 Then
                A = "Pay Run Date is not Valid Please reset the Pay Run"
                PaidToDateBox.Value = AllSetup0.PayRunDate0
                A = ""
                Surnamebox.Text = Trim(employaray0(employrecnum).name0) & "  " & Trim(employaray0(employrecnum).first0)
                RunHoursStd1Box.Text = employaray0(employrecnum).HoursNormWork10.Trim()
                RunHoursStd2Box.Text = employaray0(employrecnum).HoursNormWork20.Trim()
                RunHoursStd3Box.Text = employaray0(employrecnum).HoursNormWork30.Trim()
                RunHoursOvT1Box.Text = employaray0(employrecnum).HoursOvertime10.Trim()
                RunHoursOvT2Box.Text = employaray0(employrecnum).HoursOvertime20.Trim()
                ' The total counts standard-1 hours and both overtime bands only, not standard 2
                ' or 3. For example, 38 h × 25 = 950 plus 2 h × 37.5 = 75 gives "1025.00".
                temprub = Val(employaray0(employrecnum).HoursNormWork10) * Val(employaray0(employrecnum).StdHourRate10)
                temprub = temprub + Val(employaray0(employrecnum).HoursOvertime10) * Val(employaray0(employrecnum).overTimeRate10)
                temprub = temprub + Val(employaray0(employrecnum).HoursOvertime20) * Val(employaray0(employrecnum).overTimeRate20)
                payTotBox.Text = Format(temprub, "0.00")
                holiDueBox.Text = Format(Val(employaray0(employrecnum).HoliDaysDue0), "0.0")
                sickDueBox.Text = Format(Val(employaray0(employrecnum).SickDaysDue0), "0.0")
                LSLdueBox.Text = Format(Val(employaray0(employrecnum).LSLDaysDue0), "0.0")
                If employaray0(employrecnum).salarytype0 = "1" Then
                    salaryCk.Checked = True
                Else
                    salaryCk.Checked = False
                End If

                HoliHoursBox.Text = ""
                SickHoursBox.Text = ""
                holiBox.Text = ""
                Sickbox.Text = ""
                LSLbox.Text = ""
                lslhoursBox.Text = ""
                rdodaysBox.Text = ""
                rdoacrueBox.Text = ""
                rdoBox.Text = ""
                lastPaidToBox.Text = employaray0(employrecnum).PaidToDate0
            Else
                ' From here until errorhand3 is set, errors produce a message that names the
                ' employee.
                On Error GoTo errorhand2
                Surnamebox.Text = Trim(paydata0(employrecnum).fname0) & "  " & Trim(employaray0(employrecnum).first0)
                RunHoursStd1Box.Text = Trim(paydata0(employrecnum).HoursWorked10)
                RunHoursStd2Box.Text = Trim(paydata0(employrecnum).HoursWorked20)
                RunHoursStd3Box.Text = Trim(paydata0(employrecnum).HoursWorked30)
                RunHoursOvT1Box.Text = Trim(paydata0(employrecnum).HoursWorkedOvT10)
                RunHoursOvT2Box.Text = Trim(paydata0(employrecnum).HoursWorkedOvT20)
                temprub = Val(paydata0(employrecnum).HoursWorked10) * Val(employaray0(employrecnum).StdHourRate10)
                temprub = temprub + Val(paydata0(employrecnum).HoursWorkedOvT10) * Val(employaray0(employrecnum).overTimeRate10)
                temprub = temprub + Val(paydata0(employrecnum).HoursWorkedOvT20) * Val(employaray0(employrecnum).overTimeRate20)
                payTotBox.Text = Format(temprub, "0.00")
                holiDueBox.Text = Format(Val(employaray0(employrecnum).HoliDaysDue0), "0.0")
                sickDueBox.Text = Format(Val(employaray0(employrecnum).SickDaysDue0), "0.0")
                LSLdueBox.Text = Format(Val(employaray0(employrecnum).LSLDaysDue0), "0.0")
                If employaray0(employrecnum).salarytype0 = "1" Then
                    salaryCk.Checked = True
                Else
                    salaryCk.Checked = False
                End If

                holiBox.Text = VB.Trim(paydata0(employrecnum).holiday0)
                Sickbox.Text = VB.Trim(paydata0(employrecnum).sick0)
                ' Leave days are converted to hours with HoursPerDay0, for example 2 × 7.6 =
                ' "15.2". Any result that is zero is blanked below.
                HoliHoursBox.Text = Format(Val(paydata0(employrecnum).holiday0) * Val(employaray0(employrecnum).HoursPerDay0), "0.0")
                SickHoursBox.Text = Format(Val(paydata0(employrecnum).sick0) * Val(employaray0(employrecnum).HoursPerDay0), "0.0")
                If Val(SickHoursBox.Text) = 0 Then SickHoursBox.Text = ""
                If Val(Sickbox.Text) = 0 Then Sickbox.Text = ""
                If Val(HoliHoursBox.Text) = 0 Then HoliHoursBox.Text = ""
                If Val(holiBox.Text) = 0 Then holiBox.Text = ""
                LSLbox.Text = VB.Trim(paydata0(employrecnum).LSerLeve0)
                lslhoursBox.Text = Format(Val(paydata0(employrecnum).LSerLeve0) * Val(employaray0(employrecnum).HoursPerDay0), "0.0")
                If Val(lslhoursBox.Text) = 0 Then lslhoursBox.Text = ""
                If Val(LSLbox.Text) = 0 Then LSLbox.Text = ""
                lastPaidToBox.Text = employaray0(employrecnum).PaidToDate0
                ' A zero PaidToDate0 is written back into paydata0 as the pay run date, so the
                ' record itself changes as well as the display.
                If Val(paydata0(employrecnum).PaidToDate0) = 0 Then paydata0(employrecnum).PaidToDate0 = AllSetup0.PayRunDate0
                PaidToDateBox.Value = paydata0(employrecnum).PaidToDate0
                rdoBox.Text = Format(Val(paydata0(employrecnum).Rdo0), "0.0")
                rdoacrueBox.Text = Format(Val(paydata0(employrecnum).rdoacrue0), "0.0")
                If Val(employaray0(employrecnum).HoursPerDay0) <> 0 Then
                    rdodaysBox.Text = Format(Val(paydata0(employrecnum).Rdo0) / Val(employaray0(employrecnum).HoursPerDay0), "0.0")
                Else
                    rdodaysBox.Text = ""
                End If
                If Val(rdoBox.Text) = 0 Then rdoBox.Text = ""

            End If
            ' From here, errorhand3 shows the text in A, which is set just before the risky date
            ' steps.
            On Error GoTo errorhand3

            RunStdHoursTotBox.BackColor = Color.White
            RunHoursStd1Box.BackColor = Color.White
            RunHoursStd2Box.BackColor = Color.White
            RunHoursStd3Box.BackColor = Color.White
            RunHoursOvT1Box.BackColor = Color.White
            RunHoursOvT2Box.BackColor = Color.White
            ' Option Strict Off lets lastPaidToBox text convert implicitly to a Date. Unparsable
            ' text raises an error that goes to errorhand3.
            dt1 = PaidToDateBox.Value
            dt0 = lastPaidToBox.Text
            ts2 = dt1 - dt0
            daysBox.Text = ts2.Days
            ' Counts weekdays after the last paid-to date up to and including the new one. For
            ' example, from one Friday to the next Friday, ts2.Days is 7 and Saturday and Sunday
            ' are skipped, giving 5. A zero or negative span gives 0.
            workdays1 = 0
            If ts2.Days > 0 Then
                For I = 1 To ts2.Days
                    dt0 = dt0.AddDays(1)
                    If dt0.DayOfWeek <> DayOfWeek.Saturday And dt0.DayOfWeek <> DayOfWeek.Sunday Then
                        workdays1 += 1
                    End If

                Next
            End If
            workdaysBox.Text = workdays1.ToString()
            ' pdate starts at Date's default of 1 January 0001. Adding the days of service makes
            ' Year − 1 the number of completed years: 3652 days gives 1 January 0011, so 10 years.
            Dim pdate As Date
            pdate = Nothing
            ' A future employed date makes ts2 negative, and AddDays would then go below year 1
            ' and throw. This message is what errorhand3 shows in that case.
            A = "The Employed Date is Wrong Please fix or Computer Date"
            dt1 = employaray0(employrecnum).DateEmploy0
            ts2 = Date.Today - dt1
            pdate = pdate.AddDays(ts2.Days)
            If pdate.Year - 1 >= Val(CompSetup0.LSLYears0) Then
                LSLbox.Enabled = True
                lslhoursBox.Enabled = True
                LSLbox.BackColor = Color.White
                lslhoursBox.BackColor = Color.White
            Else
                LSLbox.Enabled = False
                lslhoursBox.Enabled = False
                LSLbox.BackColor = RGB(200, 224, 200)
                lslhoursBox.BackColor = RGB(200, 224, 200)
            End If
            A = ""
        End If
        ' The tag button colour is reset and calcBut_Click recalculates using the boxes just
        ' filled.
        changetag1 = 0
        TagToPayBut.BackColor = Color.Transparent
        calcBut_Click(Nothing, e)
        Exit Sub
errorhand2:
        Beep()
        MsgBox("Error in Timer 2 tick in PayRun for " & Trim(employaray0(employrecnum).name0) & " Please check Dates or data")
        Resume Next
errorhand3:
        Beep()
        MsgBox("Error in Timer 2 tick" & vbCr & A)
        Resume Next
errorhand:
        Beep()
        MsgBox("Error in Timer 2 tick in PayRun for " & Trim(employaray0(employrecnum).name0) & " Please check Member Details")
        Resume Next
    End Sub

    Private Sub employlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles employlist.Enter, employlist.MouseEnter


        ' rf is set to 1 by MouseLeave and cleared by entering totalPanel. When windowsXP0 is "1",
        ' the list is repainted once on the next entry. helpbox then shows the sender's Tag.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            employlist.Refresh()
            rf = 0
        End If

        helpbox.Text = sender.tag()
    End Sub

    Private Sub employlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles employlist.KeyDown
        ' Enter triggers Selectbut_Click, and Up or Down clear the search buffer. Any other key,
        ' Enter included, stops a pending Timer1 tick; KeyUp enables it again.
        If e.KeyData = Keys.Enter Then
            Call Selectbut_Click(" ", e)
        End If
        If e.KeyData = Keys.Up Then
            keysfind = ""

        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        Else
            Timer1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The loop retries at most once. If a failed match sets repeat to 1, the buffer is cleared and
    ''' the pass retries with only the new character. If repeat was already 1 from the previous key,
    ''' a failed pass clears the buffer and exits.
    ''' </summary>
    Private Sub employlist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles employlist.KeyPress
        Do While True
            ' Control characters and codes above 126 reset the buffer and are not searched.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then keysfind = "" : Exit Sub
            ' A digit typed at the start of a search moves the leading "*" sort marker to column 0
            ' and calls resetlistall. Mid(…, 2) strips the marker from the old column.
            If csort > 0 And Asc(e.KeyChar) < 58 And Asc(e.KeyChar) > 47 And keysfind = "" Then
                employlist.Columns(csort).Text = VB.Mid(employlist.Columns(csort).Text, 2, Len(employlist.Columns(csort).Text) - 1)
                csort = 0
                employlist.Columns(csort).Text = "*" & employlist.Columns(csort).Text
                If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
                If employlist.Items.Count < 1 Then Beep() : Exit Sub
                employlistindex = employlist.FocusedItem.Index
                employlistnum = employlistindex + 1
                employrecnum = Val(employtemparay0(employlistnum).employnum0)
                If employrecnum = 0 Then employrecnum = 1
                resetlistall()
            End If
            ' When csort is above 2 or the character code is above 58, the marker moves to column
            ' 2 and resetlistall is called again.
            If csort > 2 Or Asc(e.KeyChar) > 58 Then
                employlist.Columns(csort).Text = VB.Mid(employlist.Columns(csort).Text, 2, Len(employlist.Columns(csort).Text) - 1)
                csort = 2
                employlist.Columns(csort).Text = "*" & employlist.Columns(csort).Text
                If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
                If employlist.Items.Count < 1 Then Beep() : Exit Sub
                employlistindex = employlist.FocusedItem.Index
                employlistnum = employlistindex + 1
                employrecnum = Val(employtemparay0(employlistnum).employnum0)
                If employrecnum = 0 Then employrecnum = 1
                resetlistall()
            End If
            keysfind = keysfind & e.KeyChar

            ' Matches either the employee number, with keysfind left-padded to five characters
            ' ("12" becomes "00012"), or a case-insensitive name prefix ("sm" matches "Smith").
            ' The first match in array order wins.
            For I = 1 To employtempendi
                If VB.Right("00000" + keysfind, 5) = employtemparay0(I).employnum0 Then
                    employlistnum = I
                    repeat = 0
                    GoTo 16
                End If
                If Mid(UCase(employtemparay0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                    employlistnum = I
                    repeat = 0 'repeat tells us it can't be found
                    GoTo 16
                End If
            Next
            ' Running past employtempendi without a GoTo means nothing matched.
            If I = employtempendi + 1 Then
                If repeat = 1 Then
                    keysfind = ""
                    Beep()
                    repeat = 0
                    Exit Sub
                Else
                    Beep()
                    keysfind = ""
                    repeat = 1
                End If
            Else
                GoTo 16
            End If

        Loop
16:
        e.KeyChar = Chr(0)
        ' employlistnum is one-based, so match 5 becomes row 4. Multi-select is off while that row
        ' is focused, selected and scrolled into view.
        employlistindex = employlistnum - 1 'set it to zzero based
        employlist.MultiSelect = False
        employlist.Items(employlistindex).Focused = True
        employlist.Items(employlistindex).Selected = True
        employlist.EnsureVisible(employlistindex) 'scroll to first
        employlist.Focus()
        employlist.MultiSelect = True

    End Sub

    Private Sub employlist_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles employlist.KeyUp
        ' Resume Next covers a missing FocusedItem. Timer1 is enabled so the panels refresh after
        ' the key is released.
        On Error Resume Next
        employlistindex = employlist.FocusedItem.Index
        employrecnum = Val(employtemparay0(employlistindex + 1).employnum0)
        findLabel.Text = UCase(keysfind)
        Timer1.Enabled = True

    End Sub

    Private Sub employlist_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles employlist.MouseDown
        Timer1.Enabled = True
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub employlist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles employlist.MouseLeave
        rf = 1
    End Sub

    Private Sub employlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles employlist.MouseClick
        ' A right-click runs the same handler as the change button.
        If e.Button = Windows.Forms.MouseButtons.Right Then Call changebut_Click(" ", e)
    End Sub

    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        ' The help page shown depends on whether the pay panel is visible.
        If payPanel.Visible = True Then
            Call loadhelp("wagepay.htm")
        Else : Call loadhelp("wageempl.htm")
        End If

    End Sub
End Class
