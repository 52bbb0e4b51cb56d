' Handles one employee's pay in a wage-entry form. Hours typed into the pay panel become a pay
' total and an RDO accrual, leave is converted between days and hours, and a finished run adds
' worked days to the holiday, sick, long-service and RDO balances. State is shared through
' form-level fields: employrecnum picks the record in employaray0 and paydata0, employrec0 is the
' record whose balances are updated, and changetag1 marks a tagged payment that was edited and
' must be retagged. Leaving a leave box or changing the paid-to date recalculates through
' setPayAmount, and the pay list is redrawn through employForm_VisibleChanged.
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the hours that earn leave. Standard rate 1 hours always count, while rate 2, rate 3
    ''' and the two overtime rates count only where the matching flag in employrec0 is "1". It reads
    ''' employrec0 and paydata0(ic) together, so employrec0 must already hold the same employee as
    ''' slot ic.
    ''' </summary>
    Private Sub calcHolidaysSick(ic As Integer)

        Dim HourWorked As Decimal = Val(paydata0(ic).HoursWorked10)

        If employrec0.rate2CalcHols0 = "1" Then HourWorked += CDec(Val(paydata0(ic).HoursWorked20))
        If employrec0.rate3CalcHols0 = "1" Then HourWorked += CDec(Val(paydata0(ic).HoursWorked30))
        If employrec0.Orate1CalcHolidays0 = "1" Then HourWorked += CDec(Val(paydata0(ic).HoursWorkedOvT10))
        If employrec0.Orate2CalcHolidays0 = "1" Then HourWorked += CDec(Val(paydata0(ic).HoursWorkedOvT20))

        ' Days worked is counted hours divided by hours per day, capped at the pay record's
        ' daysWork0. Example: 40 hours at 8 per day gives 5 days, but if daysWork0 is 4 then 4 is
        ' used.
        Dim daysWorked As Decimal = HourWorked / Val(employrec0.HoursPerDay0)
        If Val(paydata0(ic).daysWork0) < daysWorked Then daysWorked = Val(paydata0(ic).daysWork0)
        ' Format with "0" rounds to the nearest whole number, so 4.6 days becomes 5.
        Dim dd As Integer = Val(Format(daysWorked, "0")) 'hack to make sure is integer 
        Dim ww As Integer = Val(paydata0(ic).daysWork0)

        ' For any RDO type above zero, the balance gains this run's accrual and loses the RDO
        ' hours taken. It is stored as text with at least one and at most six decimals.
        If Val(employrec0.Rdotype0) > 0 Then
            employrec0.RdoDue0 = Format(Val(employrec0.RdoDue0) + Val(paydata0(ic).rdoacrue0), "0.0#####")
            employrec0.RdoDue0 = Format(CDec(Val(employrec0.RdoDue0) - Val(paydata0(ic).Rdo0)), "0.0#####")
        End If

        
        ' RDO types 1 to 3 remove a daily share of the weekly RDO hours for each paid day.
        ' Example: 4 RDO hours a week over 5 days is 0.8 a day, so 5 days removes 4 hours. Types 4
        ' and above remove the RDO hours actually taken.
        Dim ans1 As Decimal = HourWorked
        If Val(employrec0.Rdotype0) > 0 And Val(employrec0.Rdotype0) < 4 Then
            ans1 = ans1 - (ww * (Val(employrec0.RdoPerweek0) / 5))
        End If
        If Val(employrec0.Rdotype0) > 3 Then
            ans1 = ans1 - Val(paydata0(ic).Rdo0)
        End If

        ' Yearly holiday days are spread over 260 working days (52 weeks of 5). Example: 20 days a
        ' year and 5 days worked adds 20/260*5, about 0.384615, and the holiday days taken in this
        ' pay are then subtracted.
        Dim ans As Decimal = Val(employrec0.YearHoliDays0)
        ans = ans / 260
        ans = ans * daysWorked
        employrec0.HoliDaysDue0 = Format(Val(employrec0.HoliDaysDue0) + ans, "0.0#####")
        employrec0.HoliDaysDue0 = Format(CDec(Val(employrec0.HoliDaysDue0) - Val(paydata0(ic).holiday0)), "0.0#####")


        ' Sick leave builds up the same way. Further down, when sick10Chk0 is 1, the balance is
        ' capped at one year's entitlement.
        ans = 0
        ans = Val(employrec0.YearSickDays0)
        ans = ans / 260
        ans = ans * daysWorked

        employrec0.SickDaysDue0 = Format(Val(employrec0.SickDaysDue0) + ans, "0.0#####")
        employrec0.SickDaysDue0 = Format(CDec(Val(employrec0.SickDaysDue0) - Val(paydata0(ic).sick0)), "0.0#####")
        ' CHECK IF OVER SICK RULE APPLIES
        If Val(employrec0.sick10Chk0) = 1 And Val(employrec0.SickDaysDue0) > Val(employrec0.YearSickDays0) Then employrec0.SickDaysDue0 = employrec0.YearSickDays0.ToString
        ' Long service leave builds up at the same 260-day rate, less the long-service days taken
        ' in this pay.
        ans = 0
        ans = Val(employrec0.LSLYear0)
        ans = ans / 260
        ans = ans * daysWorked
        employrec0.LSLDaysDue0 = Format(Val(employrec0.LSLDaysDue0) + ans, "0.0#####")
        employrec0.LSLDaysDue0 = Format(CDec(Val(employrec0.LSLDaysDue0) - Val(paydata0(ic).LSerLeve0)), "0.0#####")

    End Sub

    ''' <summary>
    ''' Picking another employee while the pay panel is open restarts Timer2.
    ''' </summary>
    Private Sub employlist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles employlist.SelectedIndexChanged
        If payPanel.Visible = True Then
            Timer2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Ticking salaried locks the hours boxes, the calculate button, the pay total and the paid-to
    ''' date, and unticking unlocks them. Either way changetodata then warns if the payment was
    ''' already tagged.
    ''' </summary>
    Private Sub salaryCk_CheckedChanged(sender As Object, e As EventArgs) Handles salaryCk.CheckedChanged
        If salaryCk.Checked = True Then
            RunHoursStd1Box.Enabled = False
            RunHoursStd2Box.Enabled = False
            RunHoursStd3Box.Enabled = False
            calcBut.Enabled = False
            RunHoursOvT1Box.Enabled = False
            RunHoursOvT2Box.Enabled = False
            payTotBox.Enabled = False
            PaidToDateBox.Enabled = False
        Else
            RunHoursStd1Box.Enabled = True
            RunHoursStd2Box.Enabled = True
            RunHoursStd3Box.Enabled = True
            calcBut.Enabled = True
            RunHoursOvT1Box.Enabled = True
            RunHoursOvT2Box.Enabled = True
            payTotBox.Enabled = True
            PaidToDateBox.Enabled = True
        End If
        changetodata()
    End Sub

    ''' <summary>
    ''' If a tagged payment was edited, it is retagged through TagToPayBut_Click and the flag is
    ''' cleared before leaving. A find in progress (employfindList above zero) is cleared and the
    ''' list redrawn. Otherwise the normal list layout and colours come back and Timer2 stops.
    ''' </summary>
    Private Sub exitPayListBut_Click(sender As Object, e As EventArgs) Handles exitPayListBut.Click
        If changetag1 = 1 Then ' false alarm set back
            Call TagToPayBut_Click(Nothing, Nothing)
            changetag1 = 0
        End If

        If employfindList > 0 Then
            employfindList = 0
            subfind = 0
            Call employForm_VisibleChanged(0, e)
        Else
            tabPanel.BackColor = RGB(241, 221, 158) 'restore back not tagged colour
            scrollPanel.BackColor = RGB(241, 221, 158)
            tablinehidelabel.BackColor = RGB(241, 221, 158)
            tablinehidelabel.Left = 3
            listPanel.Visible = True
            totalPanel.Visible = True
            payPanel.Visible = False
            Timer2.Enabled = False
            Call employForm_VisibleChanged(0, Nothing)
            employlist.Enabled = True ' in used for paylist screen 
        End If
    End Sub

    Private Sub PayDatebox_KeyDown(sender As Object, e As KeyEventArgs) Handles PayDatebox.KeyDown
        ' SuppressKeyPress keeps the Enter key from also being handled by the date box after focus
        ' moves.
        If e.KeyData = Keys.Enter Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub
    ''' <summary>
    ''' Shared key handler for the pay entry boxes. Enter or Right moves to the next tab stop and
    ''' Left to the previous one, wrapping at the ends. Because the keys are suppressed, Left and
    ''' Right no longer move the caret inside these boxes.
    ''' </summary>
    Private Sub HourPWBox_KeyDown(sender As Object, e As KeyEventArgs) Handles holiBox.KeyDown, RunHoursStd2Box.KeyDown, RunHoursStd3Box.KeyDown, Sickbox.KeyDown, LSLbox.KeyDown, RunHoursStd1Box.KeyDown, RunHoursOvT1Box.KeyDown, RunHoursOvT2Box.KeyDown, salaryCk.KeyDown, payTotBox.KeyDown, rdoBox.KeyDown, rdodaysBox.KeyDown, HoliHoursBox.KeyDown, SickHoursBox.KeyDown, lslhoursBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Right Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Left Then
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Counts the days from the last paid-to date to the new one. Weekdays are counted by stepping
    ''' one day at a time from the day after the last date up to the new date inclusive. Example:
    ''' Friday to the next Friday gives 7 days and 5 workdays. A span of zero or less leaves
    ''' workdays at 0.
    ''' </summary>
    Private Sub PaidToDateBox_ValueChanged(sender As Object, e As EventArgs) Handles PaidToDateBox.ValueChanged

        dt1 = PaidToDateBox.Value
        dt0 = employaray0(employrecnum).PaidToDate0 'get last paid to date
        ts2 = dt1 - dt0

        daysBox.Text = ts2.Days.ToString
        workdays1 = 0
        If ts2.Days > 0 Then
            Dim cnt As Integer = ts2.Days
            For I = 1 To cnt

                dt0 = dt0.AddDays(1)
                If dt0.DayOfWeek <> DayOfWeek.Saturday And dt0.DayOfWeek <> DayOfWeek.Sunday Then workdays1 += 1

            Next
        End If
        workdaysBox.Text = workdays1.ToString
        ' This applies only when the payment is not yet recorded (blank pay date or employee
        ' number) and the employee has an RDO type. The pay is then recalculated, and RDO due
        ' shows the stored balance plus this run's accrual.
        If Trim(paydata0(employrecnum).Paydate0) = "" Or Trim(paydata0(employrecnum).employnum0) = "" Then
            If Val(employaray0(employrecnum).Rdotype0) > 0 Then

                ' The tax year starts on the 1st of startmonth0 in the year before taxyear, and
                ' ts3 is the time from then to the pay run date.
                Dim dt11 As Date = New Date(Val(taxyear) - 1, Val(AllSetup0.startmonth0), 1, 0, 0, 0)
                ts3 = CDate(AllSetup0.PayRunDate0) - dt11
                Call setPayAmount()
                tot = Val(employaray0(employrecnum).RdoDue0)
                RdoDueBox.Text = Format(tot + Val(rdoacrueBox.Text), "0.0")
            End If
        End If
        ' RDO taken is cleared whenever the date changes, so it must be entered again for the new
        ' period.
        rdoBox.Text = ""
        rdodaysBox.Text = ""

        ' The date label turns yellow when the paid-to date differs from the pay run date.
        If CDate(PaidToDateBox.Text) <> CDate(AllSetup0.PayRunDate0) Then
            dateLabel.BackColor = Color.Yellow
        Else
            dateLabel.BackColor = Color.Transparent
        End If
        Call calcBut_Click(0, e)

    End Sub

    ''' <summary>
    ''' Untags one payment. Exactly one employee must be both focused and selected, or the handler
    ''' beeps or explains and stops.
    ''' </summary>
    Private Sub unPayBut_Click(sender As Object, e As EventArgs) Handles delTagBut.Click
        If employlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        employlist.Focus()
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index

        If employlist.FocusedItem.Selected = False Then
            MsgBox("The Last employee Clicked was not Highlighted with Focus." & vbCr & "Please Click and Highlight the Last employee Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        If employlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one employee was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The list index starts at 0 but employtemparay0 starts at 1, and that slot holds the
        ' employee's record number.
        employlistnum = employlistindex + 1 ' 1 to x for each customer in list
        employrecnum = Val(employtemparay0(employlistnum).employnum0) ' the customer record number
        ' Both timers stop before the confirmation, so nothing is saved or refreshed while the
        ' user decides.
        Timer2.Enabled = False ' all changes undone we return to paylist with no change
        Timer1.Enabled = False ' no save as not changed
        If employrecnum < 1 Then
            Beep()
            Exit Sub
        End If

        If MsgBox("Untagging this Wage Payment " & vbCr & "will Lose any changes made to this Payment! " & vbCr & "Press OK to Continue.", Microsoft.VisualBasic.MsgBoxStyle.OkCancel Or MsgBoxStyle.Information) = MsgBoxResult.Cancel Then Exit Sub
        changetag1 = 0
        ' A blank pay record replaces the employee's pay data and is written to New.run. The list
        ' entry is then marked "N" and redrawn.
        cleanPayData(paydataRec0)
        employlist.Enabled = True
        paydata0(employrecnum) = paydataRec0
        saveone("New.run", 0, employrecnum, 12, payLn)

        employtemparay0(employlistnum).chTag0 = "N"
        Call employForm_VisibleChanged(0, Nothing)
        Timer2.Enabled = True ' all changes undone we return to paylist with no change
    End Sub

    ''' <summary>
    ''' Warns only when the payment is already dated to the current run (tagged) and no warning has
    ''' been given yet. The employee list is then locked so the user must retag before moving on. A
    ''' blank or unreadable date makes CDate throw, and the empty Catch skips the check without a
    ''' message.
    ''' </summary>
    Private Sub changetodata()
        Try
            If changetag1 = 0 And CDate(paydata0(employrecnum).Paydate0) = CDate(AllSetup0.PayRunDate0) Then
                changetag1 = 1
                employlist.Enabled = False
                TagToPayBut.BackColor = RGB(80, 240, 16) 'flash button
                MsgBox(" You just changed a taged Employee. When done You Must RETAG.", vbExclamation, "Please Retag")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PaidToDateBox_Leave(sender As Object, e As EventArgs) Handles PaidToDateBox.Leave
        Call changetodata()
    End Sub

    ''' <summary>
    ''' RDO hours become days using hours per day, to one decimal. A zero hours-per-day value blanks
    ''' the days box. Going over the amount due only shows a warning; the entry is kept.
    ''' </summary>
    Private Sub rdoBox_Leave(sender As Object, e As EventArgs) Handles rdoBox.Leave
        If Val(employaray0(employrecnum).HoursPerDay0) <> 0 Then
            rdodaysBox.Text = Format(Val(rdoBox.Text) / Val(employaray0(employrecnum).HoursPerDay0), "0.0")
        Else
            rdodaysBox.Text = ""
        End If
        If Val(rdoBox.Text) > Val(RdoDueBox.Text) Then MsgBox("RDO hours is greater than hours due.", vbExclamation, "Please Check")
    End Sub

    Private Sub rdodaysBox_Leave(sender As Object, e As EventArgs) Handles rdodaysBox.Leave
        rdoBox.Text = Format(Val(rdodaysBox.Text) * Val(employaray0(employrecnum).HoursPerDay0), "0.0")
        If Val(rdoBox.Text) > Val(RdoDueBox.Text) Then MsgBox("RDO hours is greater than hours due.", vbExclamation, "Please Check")
    End Sub

    ''' <summary>
    ''' Shared leave handler: the box that lost focus sets its partner. Days times hours per day
    ''' gives hours (one decimal), and hours divided by hours per day gives days (two decimals).
    ''' Example: 2 holiday days at 7.6 hours per day gives 15.2 hours.
    ''' </summary>
    Private Sub holiBox_Leave(sender As Object, e As EventArgs) Handles Sickbox.Leave, SickHoursBox.Leave, holiBox.Leave, lslhoursBox.Leave, LSLbox.Leave, HoliHoursBox.Leave
        If sender.name = holiBox.Name Then
            HoliHoursBox.Text = Format(Val(holiBox.Text) * Val(employaray0(employrecnum).HoursPerDay0), "0.0")
            If Val(holiBox.Text) > Val(holiDueBox.Text) Then MsgBox("Holidays is greater than days due.", vbExclamation, "Please Check")

        End If
        If sender.name = HoliHoursBox.Name Then
            holiBox.Text = Format(Val(HoliHoursBox.Text) / Val(employaray0(employrecnum).HoursPerDay0), "0.00")
            If Val(holiBox.Text) > Val(holiDueBox.Text) Then MsgBox("Holidays is greater than days due.", vbExclamation, "Please Check")

        End If
        If sender.name = Sickbox.Name Then
            SickHoursBox.Text = Format(Val(Sickbox.Text) * Val(employaray0(employrecnum).HoursPerDay0), "0.0")
            If Val(Sickbox.Text) > Val(sickDueBox.Text) Then MsgBox("Sick days is greater than days due.", vbExclamation, "Please Check")
        End If
        If sender.name = SickHoursBox.Name Then
            Sickbox.Text = Format(Val(SickHoursBox.Text) / Val(employaray0(employrecnum).HoursPerDay0), "0.00")
            If Val(Sickbox.Text) > Val(sickDueBox.Text) Then MsgBox("Sick days is greater than days due.", vbExclamation, "Please Check")

        End If
        If sender.name = LSLbox.Name Then
            lslhoursBox.Text = Format(Val(LSLbox.Text) * Val(employaray0(employrecnum).HoursPerDay0), "0.0")
            If Val(LSLbox.Text) > Val(LSLdueBox.Text) Then MsgBox("Long Service days is greater than days due.", vbExclamation, "Please Check")
        End If

        If sender.name = lslhoursBox.Name Then
            LSLbox.Text = Format(Val(lslhoursBox.Text) / Val(employaray0(employrecnum).HoursPerDay0), "0.00")
            If Val(LSLbox.Text) > Val(LSLdueBox.Text) Then MsgBox("Long Service days is greater than days due.", vbExclamation, "Please Check")
        End If
        ' Zero amounts are shown as blank boxes.
        If Val(HoliHoursBox.Text) = 0 Then HoliHoursBox.Text = ""
        If Val(holiBox.Text) = 0 Then holiBox.Text = ""
        If Val(SickHoursBox.Text) = 0 Then SickHoursBox.Text = ""
        If Val(Sickbox.Text) = 0 Then Sickbox.Text = ""
        If Val(lslhoursBox.Text) = 0 Then lslhoursBox.Text = ""
        If Val(LSLbox.Text) = 0 Then LSLbox.Text = ""
        ' Warns when RDO and leave hours together exceed standard rate 1 hours, except when
        ' payterm0 is 4.
        If Val(RunHoursStd1Box.Text) < Val(rdoBox.Text) + Val(HoliHoursBox.Text) + Val(SickHoursBox.Text) + Val(lslhoursBox.Text) And Val(employrec0.payterm0) <> 4 Then

            MsgBox("HOURS PAID FOR MAY BE WRONG !" & vbCr & "Total RDO, holidays, Sick and long Service," & vbCr & "is greater than Standard1 hours! " & vbCr & "Check amount in [Standard1 Hours] or Holiday/Sick Boxes. ", MsgBoxStyle.Information, "HOURS PAID MAY BE WRONG JUST CHECK")
        End If
        If Val(RunStdHoursTotBox.Text) > Val(workdaysBox.Text) * Val(employaray0(employrecnum).HoursPerDay0) Then
            RunStdHoursTotBox.BackColor = Color.Yellow
        Else
            RunStdHoursTotBox.BackColor = Color.White
        End If

        ' The accrual box is cleared so setPayAmount can refill it. For RDO types outside 1 to 3
        ' it stays blank, and RDO due shows the stored balance alone.
        rdoacrueBox.Text = ""
        Call setPayAmount()
        Dim ans As Decimal = Val(employaray0(employrecnum).RdoDue0)
        RdoDueBox.Text = Format(ans + Val(rdoacrueBox.Text), "0.0")
    End Sub
    ''' <summary>
    ''' Works out the pay total from the hour boxes and the employee's rates, and for RDO types 1 to
    ''' 3 fills in the RDO accrual. The standard hours total turns yellow when it is more than
    ''' workdays times hours per day.
    ''' </summary>
    Private Sub setPayAmount()
        RunStdHoursTotBox.Text = (Val(RunHoursStd1Box.Text) + Val(RunHoursStd2Box.Text) + Val(RunHoursStd3Box.Text)).ToString
        If Val(RunStdHoursTotBox.Text) > Val(workdaysBox.Text) * Val(employaray0(employrecnum).HoursPerDay0) Then
            RunStdHoursTotBox.BackColor = Color.Yellow
        Else
            RunStdHoursTotBox.BackColor = Color.White
        End If
        Dim ee As Decimal
        Dim ff As Decimal = 0
        Dim RDOavH As Decimal = 0
        Dim runRDOH As Decimal = 0
        holidayRDOoffBox.Text = "0"
        ' ee is the RDO share tied to leave days: the weekly RDO hours divided by 5, times the
        ' holiday, sick and long-service days.
        If Val(RunHoursStd1Box.Text) > 0 Then
            RDOavH = Val(employaray0(employrecnum).RdoPerweek0) / 5
            ee = CDec(RDOavH * Val(holiBox.Text)) + CDec(RDOavH * Val(Sickbox.Text)) + CDec(RDOavH * Val(LSLbox.Text))
        End If

        ff = Val(RunHoursStd1Box.Text)

        ' Days actually worked are standard 1 hours less leave hours, cut to whole days with Int.
        ' Example: 38 hours less 7.6 leave hours at 7.6 per day gives 4 days. At 2 RDO hours a
        ' week (0.4 a day) that accrues 1.6 hours. The leave share and the accrual are then taken
        ' off the hours paid at standard rate 1.
        If Val(employrec0.Rdotype0) > 0 And Val(employrec0.Rdotype0) < 4 And Val(employaray0(employrecnum).RdoPerweek0) > 0 Then
            ' calculate days worked on RDO * hours accrued.
            ' should be rdo days due on this pay run.
            runRDOH = CDec(Val(RunHoursStd1Box.Text)) - (CDec(Val(HoliHoursBox.Text)) + CDec(Val(SickHoursBox.Text)) + CDec(Val(lslhoursBox.Text)))
            runRDOH = Int(runRDOH / Val(employaray0(employrecnum).HoursPerDay0))
            rdoacrueBox.Text = (RDOavH * runRDOH).ToString ' days * hours acrued
            holidayRDOoffBox.Text = ee.ToString
            ff = ff - CDec(Val(holidayRDOoffBox.Text) + Val(rdoacrueBox.Text))
        End If
        ' Pay is standard rate 1 times the remaining hours, plus standard rates 2 and 3 and the
        ' two overtime rates, each times its own hours.
        ff = Val(employaray0(employrecnum).StdHourRate10) * ff


        ff = CDec(Val(employaray0(employrecnum).StdHourRate20) * Val(RunHoursStd2Box.Text)) + ff
        ff = CDec(Val(employaray0(employrecnum).StdHourRate30) * Val(RunHoursStd3Box.Text)) + ff

        ff = CDec(Val(RunHoursOvT1Box.Text) * Val(employaray0(employrecnum).overTimeRate10)) + ff
        ff = CDec(Val(RunHoursOvT2Box.Text) * Val(employaray0(employrecnum).overTimeRate20)) + ff


        payTotBox.Text = Format(ff, "0.00")


    End Sub


End Class
