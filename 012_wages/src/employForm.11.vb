' Handles two buttons on the employee form. The first opens the pay list and makes sure a pay-run
' date exists. If no date is stored, it proposes the next pay weekday in a dialog and writes the
' chosen dates back to the setup file. The second tags one selected employee for payment. It runs
' a chain of checks that can stop the tag, marks the employee record as in use, loads that
' employee's run and memo records, and passes hours and rates to adjustmentCalc. Both handlers
' depend on shared module state such as AllSetup0, employrec0, employrecnum and I.
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    Private Sub paylistBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles paylistBut.Click
        tabPanel.BackColor = RGB(193, 220, 193)
        tablinehidelabel.BackColor = RGB(193, 220, 193)
        tablinehidelabel.Left = 113

        Dim today As Date = Nothing

        loadone("AllSetup.fil", 0, 1, 6, SUln)

        utilform.PayDatebox.CustomFormat = "ddd,dd/MMM/yyyy"
        utilform.PaidOnDrop.CustomFormat = "ddd,dd/MMM/yyyy"

        ' A zero pay-run date means no run is open, so the user must pick the pay date and paid-on
        ' date before the pay panel is shown.
        If Val(AllSetup0.PayRunDate0) = 0 Then
            If Not Val(AllSetup0.payday0) = 0 Then
                today = Now
                ' DayOfWeek counts Sunday as 0 through Saturday as 6, and payday0 is compared on
                ' the same scale. If the two are equal, neither branch runs and both pickers keep
                ' their current values.
                I = today.DayOfWeek
                ' The payday is later this week, so the gap is added. For example, Wednesday (3)
                ' with payday 5 adds 2 days, giving Friday.
                If I < Val(AllSetup0.payday0) Then
                    today = today.AddDays(Val(AllSetup0.payday0) - I)
                    utilform.PayDatebox.Value = today.Date
                    utilform.PaidOnDrop.Value = today.Date
                End If
                ' The payday has passed, so the date wraps to next week. For example, Saturday (6)
                ' with payday 5 gives 7-6+5=6 days, landing on next Friday.
                If I > Val(AllSetup0.payday0) Then
                    I = 7 - I + Val(AllSetup0.payday0)
                    today = today.AddDays(I)
                    utilform.PayDatebox.Value = today.Date
                    utilform.PaidOnDrop.Value = today.Date
                End If
            End If
            utilform.newpayPanel.Visible = True
            utilform.Width = 239

            utilform.ShowDialog()
            ' A CNT of 0 after the dialog abandons the run. The user is returned to the employee
            ' tab and nothing is saved to AllSetup.fil.
            If CNT = 0 Then
                Me.Activate()
                Me.BringToFront()
                empTabBut_Click(0, e)
                Return
            End If

            AllSetup0.PayRunDate0 = Format(utilform.PayDatebox.Value, "dd/MM/yyyy")
            ' Pads a 9-character date string with a leading zero so the stored field stays 10
            ' characters.
            If Len(Trim(AllSetup0.PayRunDate0)) = 9 Then AllSetup0.PayRunDate0 = "0" & Trim(AllSetup0.PayRunDate0)

            AllSetup0.PaidonDate0 = Format(utilform.PaidOnDrop.Value, "dd/MM/yyyy")
            If Len(Trim(AllSetup0.PaidonDate0)) = 9 Then AllSetup0.PaidonDate0 = "0" & Trim(AllSetup0.PaidonDate0)

            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        listPanel.Visible = False
        totalPanel.Visible = False
        payPanel.Visible = True

        ' Calls the form's VisibleChanged handler directly to refresh the display for the pay
        ' panel.
        employForm_VisibleChanged(0, Nothing)
        Me.Activate()
        Me.BringToFront()
        Timer2.Enabled = True
    End Sub


    Private Sub TagToPayBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TagToPayBut.Click
        If employlist.Items.Count < 1 Then
            Beep() : Exit Sub
        End If
        employlist.Focus()
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        ' The list index is zero-based, while employtemparay0 is read one-based, which is why 1 is
        ' added below.
        employlistindex = employlist.FocusedItem.Index
        If Not employlist.FocusedItem.Selected Then
            MsgBox("The Last employee Clicked was not Highlighted with Focus." & Chr(13) & _
            "Please Click and Highlight the Last employee Even if it looks ok.", _
            MsgBoxStyle.Critical, "Invoice list ") : Exit Sub
        End If
        If employlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one employee was selected", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        employlistnum = employlistindex + 1

        employrecnum = Val(employtemparay0(employlistnum).employnum0)
        If employrecnum < 1 Then Beep() : Exit Sub
        ' A zero pay term or salary type marks a former employee. Only a final pay is allowed, and
        ' it needs an explicit OK.
        If Val(employtemparay0(employlistnum).payterm0) = 0 Or Val(employtemparay0(employlistnum).salarytype0) = 0 Then
            If MsgBox(("This employee in NO longer Employed by you! " & Chr(13) & Chr(13) & _
                      "Press OK If you are doing the last Pay "), _
                      MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "") = vbCancel Then
                Exit Sub
            End If
        End If
        ' RDO, holiday, sick and long-service hours are paid out of Standard 1 hours, so their
        ' total may not exceed it. Pay term 4 is the one exception.
        If Val(RunHoursStd1Box.Text) < Val(rdoBox.Text) + Val(HoliHoursBox.Text) + Val(SickHoursBox.Text) + Val(lslhoursBox.Text) Then
            If Val(employtemparay0(employlistnum).payterm0) <> 4 Then
                Beep()
                MsgBox("ERROR NEEDS TO BE FIXED FIRST" & vbCr & _
                       "Total RDO, holidays, Sick and long Service," & vbCr & _
                       "is greater than Standard1 hours!(add leave Hrs) " & vbCr & _
                       "Holiday and sick Pay rates are Part of Std rate 1 ", MsgBoxStyle.Information, "ERROR NEEDS TO BE FIXED FIRST")
                Exit Sub
            End If
        End If

        ' The colours of these two controls act as the signal that the period days and dates
        ' disagree, and the user may still continue.
        If daysBox.BackColor = Color.OrangeRed And dateLabel.BackColor = Color.Transparent Then
            If MsgBox("Your Dates maybe Wrong, Check (Paid Up To) & (last Paid) are set to pay-period days before (pay-run date).", _
                      MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Check Dates") = vbCancel Then
                Exit Sub
            End If
        End If

        Timer2.Enabled = False
        Timer1.Enabled = False


        loadone("employdata7.bw1", 0, employrecnum, 10, employln)
        If employrec0.locktag0 = "1" Then
            ' Style 64+1 is Information with OK/Cancel, and a result of 2 means Cancel was
            ' pressed.
            I = MsgBox(("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & _
                    "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & _
                        "Press OK if safe to change only."), _
                        64 + 1)
            If I = 2 Then Exit Sub
        End If
        If PaidToDateBox.Value.Date < CDate(AllSetup0.PayRunDate0) Then

            If MsgBox("'Pay Up To' Date is less than Pay run date " & AllSetup0.PayRunDate0, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "SAFTY CHECK PAY") = vbCancel Then
                Exit Sub
            End If
        End If

        ' The employee memo is reloaded here only when a different employee is picked from the
        ' last one.
        If Val(employrec0.employnum0) <> lastselected Then
            loadone("EmployMemo.bw1", 0, employrecnum, 11, 256)
            lastselected = employrecnum
        End If

        ' A memo beginning with "*" is flagged to pop up every time the employee is tagged.
        If Len(memo0.TextMemo0) > 0 AndAlso memo0.TextMemo0.Substring(0, 1) = "*" Then
            MsgBox(Trim(memo0.TextMemo0), MsgBoxStyle.Information, "EMPLOYEE MEMO")
        End If

        loadone("EmployMemo.bw1", 0, employrecnum, 11, 256)
        loadAdjlist(employrec0.listdata0)

        ' Records missing the newer fields (income stream under 3 characters, tax code under 6)
        ' are refused. OlddataTag is set to 1 and stays at 1 in this code, so later tags are
        ' refused as well.
        If OlddataTag = 1 Or Len(Trim(employrec0.incomeStream0)) < 3 Or Len(Trim(employrec0.TAXcode0)) < 6 Then
            MsgBox(UCase(Trim(employrec0.first0)) & " " & UCase(Trim(employrec0.name0)) & " RECORD HAS NOT BEEN STP2 UPDATED!" & vbCr & _
                   "Please check all NEW data fields in all Employees have been filled." & vbCr & vbCr & _
                   "NOTE: All Adjustments must also be EDITED & checked." & vbCr & vbCr & _
                   "Press OK to exit and fix employee data.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
            OlddataTag = 1
            Exit Sub
        End If

        ' The record is marked in use before any calculation. The early exits through donext clear
        ' the mark, while the normal path ends at the Exit Sub with the mark still set.
        employrec0.locktag0 = "1"
        saveone("employdata7.bw1", 0, employrecnum, 10, employln)

        If Val(employrec0.HoursPerDay0) = 0 Then
            MsgBox("[AWARD] Hours per Day has not been set in Employees Details", MsgBoxStyle.Critical, "PLEASE CHECK") : GoTo donext
        End If
        ' Salaried employees are calculated by the calc button. Hourly employees must have at
        ' least one work day.
        If salaryCk.Checked Then
            calcBut_Click(0, e)
        Else
            Dim totHrs As Decimal = Val(workdaysBox.Text) * Val(employrec0.HoursPerDay0)
            tot = Val(RunHoursStd1Box.Text)
            If Val(workdaysBox.Text) < 1 Then
                ' The message box only offers OK, so this always jumps to donext and releases the
                ' lock.
                If MsgBox("You can not pay for 0 Days! ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly Or MsgBoxStyle.SystemModal, "DATES ARE WRONG PLEASE FIX") = vbOK Then GoTo donext
            End If

        End If
        loadone("New.run", 0, employrecnum, 12, payLn)

        loadone("payMemoNew.run", 0, employrecnum, 8, 256)
        ' The first character of the pay memo is the show flag and the rest is the memo text.
        paymemobox.Text = Trim(Mid(paymemo0.MemoText0, 2))
        If Mid(paymemo0.MemoText0, 1, 1) = "*" Then
            showMemoCk.Checked = True
        Else
            showMemoCk.Checked = False
        End If


        ' Converts period days to whole weeks, rounding 4 or more leftover days up. For example,
        ' 10 days gives Fix(13/7)=1 and 11 days gives Fix(14/7)=2.
        paydataRec0.PayWeeks0 = Fix((Val(daysBox.Text) + 3) / 7).ToString()
        adjustmentCalc(Val(paydataRec0.PayWeeks0), Val(employrec0.StdHourRate10), Val(employrec0.StdHourRate20), Val(employrec0.StdHourRate30), _
         Val(employrec0.overTimeRate10), Val(employrec0.overTimeRate20), Val(RunHoursStd1Box.Text), Val(RunHoursStd2Box.Text), Val(RunHoursStd3Box.Text), _
         Val(RunHoursOvT1Box.Text), Val(RunHoursOvT2Box.Text), Val(rdoBox.Text))
        Exit Sub

' Shared exit for failed checks after the record was tagged; it clears the in-use tag and saves
' the record.
donext:
        employrec0.locktag0 = "0"
        saveone("employdata7.bw1", 0, employrecnum, 10, employln)
    End Sub

End Class
