' Handles pay-run events on the employee form. Leaving the standard or overtime hour boxes
' recolours each box against the employee's stored default hours and then recomputes pay through
' setPayAmount. Edits in the hour and leave boxes are passed to changetodata. Several buttons
' share one guard sequence on employlist: the list is non-empty, the focused row is also selected,
' and only one row is selected. That row's 0-based index becomes a 1-based employlistnum, which in
' turn gives employrecnum from employtemparay0. A pending tag change flagged by changetag1 is
' flushed through TagToPayBut_Click before tab switches and paying, and the list and group-print
' buttons load a year's wages file named from listyear or groupyear.
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by all three standard-hours boxes, so leaving any one of them re-checks and recolours
    ''' all three before pay is recalculated.
    ''' </summary>
    Private Sub RunHoursStd1Box_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RunHoursStd1Box.Leave, RunHoursStd3Box.Leave, RunHoursStd2Box.Leave

        ' Everything here runs only while the pay panel is shown; otherwise leaving the box does
        ' nothing, not even a pay recalculation.
        If payPanel.Visible = True Then
            ' A box turns yellow when its value differs from the employee's stored default for
            ' that slot and white when it matches; Val reads blank text as 0, so an empty box
            ' against a stored 0 stays white.
            If Val(RunHoursStd1Box.Text) = Val(employaray0(employrecnum).HoursNormWork10) Then
                RunHoursStd1Box.BackColor = Color.White
            Else
                RunHoursStd1Box.BackColor = Color.Yellow
            End If

            If Val(RunHoursStd2Box.Text) = Val(employaray0(employrecnum).HoursNormWork20) Then
                RunHoursStd2Box.BackColor = Color.White
            Else
                RunHoursStd2Box.BackColor = Color.Yellow
            End If

            If Val(RunHoursStd3Box.Text) = Val(employaray0(employrecnum).HoursNormWork30) Then
                RunHoursStd3Box.BackColor = Color.White
            Else
                RunHoursStd3Box.BackColor = Color.Yellow
            End If

            ' Warns when Standard1 hours are less than RDO + holiday + sick + long-service hours,
            ' e.g. 30 against 8+16+8 = 32 triggers it; employees whose payterm0 parses to 4 are
            ' exempt. VB's And evaluates both sides every time.
            If Val(RunHoursStd1Box.Text) <
                             Val(rdoBox.Text) + Val(HoliHoursBox.Text) + Val(SickHoursBox.Text) + Val(lslhoursBox.Text) _
                And Val(employrec0.payterm0) <> 4 Then

                ' The message appears only when Standard1 itself was left, so leaving Standard2 or
                ' Standard3 rechecks silently; sender.name is late-bound, which needs Option
                ' Strict Off.
                If sender.name = RunHoursStd1Box.Name Then
                    MsgBox("HOURS PAID FOR MAY BE WRONG !" + vbCr +
                           "Total RDO, holidays, Sick and long Service," + vbCr +
                           "is greater than Standard1 hours! " + vbCr +
                           "Check amount in [Standard1 Hours] or Holiday/Sick Boxes. ",
                           MsgBoxStyle.Information, "HOURS PAID MAY BE WRONG JUST CHECK")
                End If
            End If

            ' Pay is recomputed after recolouring whether or not the warning was shown.
            setPayAmount()
        End If
    End Sub

    ''' <summary>
    ''' Same check as the standard boxes but only for the first overtime box, compared with
    ''' HoursOvertime10, then a pay recalculation.
    ''' </summary>
    Private Sub HourP15Box_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RunHoursOvT1Box.Leave

        If payPanel.Visible = True Then
            If Val(RunHoursOvT1Box.Text) = Val(employaray0(employrecnum).HoursOvertime10) Then
                RunHoursOvT1Box.BackColor = Color.White
            Else
                RunHoursOvT1Box.BackColor = Color.Yellow
            End If
            setPayAmount()
        End If
    End Sub

    ''' <summary>
    ''' Second overtime box, compared with HoursOvertime20, then a pay recalculation.
    ''' </summary>
    Private Sub HourP2Box_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunHoursOvT2Box.Leave
        If payPanel.Visible = True Then
            If Val(RunHoursOvT2Box.Text) = Val(employaray0(employrecnum).HoursOvertime20) Then
                RunHoursOvT2Box.BackColor = Color.White
            Else
                RunHoursOvT2Box.BackColor = Color.Yellow
            End If
            setPayAmount()
        End If
    End Sub

    Private Sub ViewPrintBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewPrintBut.Click

        ' With a tag change pending, this click only flushes it through TagToPayBut_Click and
        ' clears the flag; producing the slip takes another click.
        If changetag1 = 1 Then
            TagToPayBut_Click(Nothing, Nothing)
            changetag1 = 0
        Else

            ' Guard shared with listoneBut and calcBut: beep on an empty list, and insist the
            ' focused row is also selected so the record used is the one shown highlighted.
            If employlist.Items.Count < 1 Then
                Beep()
                Exit Sub
            End If

            employlist.Focus()
            If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
            employlistindex = employlist.FocusedItem.Index
            If employlist.FocusedItem.Selected = False Then
                MsgBox("The Last employee Clicked was not Highlighted with Focus." + vbCr +
                       "Please Click and Highlight the Last employee Even if it looks ok.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Invoice list ")
                Exit Sub
            End If

            If employlist.SelectedIndices.Count > 1 Then
                MsgBox("More than one employee was selected", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' employlist rows count from 0 while employtemparay0 counts from 1, so row 0 maps to
            ' entry 1; its employnum0 gives the record number for every load below.
            employlistnum = employlistindex + 1
            employrecnum = Val(employtemparay0(employlistnum).employnum0)
            ' Both timers are stopped here, ahead of the record-number check, and this handler
            ' does not turn them back on.
            Timer2.Enabled = False
            Timer1.Enabled = False
            If employrecnum < 1 Then
                Beep()
                Exit Sub
            End If

            ' A payterm0 or salarytype0 that Val reads as 0 marks the employee as no longer
            ' employed, and no slip is made.
            If Val(employtemparay0(employlistnum).payterm0) = 0 Or Val(employtemparay0(employlistnum).salarytype0) = 0 Then
                MsgBox("This employee in NO longer Employed by you! ", MsgBoxStyle.Critical)
            Else


                ' A slip is made only when chTag0 is anything other than "N".
                If employtemparay0(employlistnum).chTag0 = "N" Then
                    MsgBox("Employee is Not tagged to be paid so pay slip can not be done", MsgBoxStyle.Exclamation, "Pay Slip")
                Else


                    Me.Cursor = Cursors.WaitCursor
                    ' Loads the employee record, this run's pay record and the pay memo for
                    ' employrecnum, in that order, before year-to-date figures are built.
                    loadone("employdata7.bw1", 0, employrecnum, 10, employln)
                    loadone("New.run", 0, employrecnum, 12, payLn)

                    loadone("payMemoNew.run", 0, employrecnum, 8, 256)

                    Dim yearNum As Integer
                    ' Month and year are cut from PayRunDate0 by position, characters 4-5 and
                    ' 7-10, so the run date must be held as two-digit day, two-digit month and
                    ' four-digit year with separators.
                    yearNum = taxYearF(Val(Mid(AllSetup0.PayRunDate0, 4, 2)), Val(Mid(AllSetup0.PayRunDate0, 7, 4)))

                    listyear = yearNum.ToString

                    ' After getYTDtotals reads the year's wages file, each YTD figure is increased
                    ' by the matching value in paydataRec0, so the slip's year-to-date amounts
                    ' include this run.
                    getYTDtotals("wages" + Trim(listyear) + ".run", payyearendi, employrecnum, payLn)

                    YTDgross = YTDgross + Val(paydataRec0.Gross0)
                    YTDtaxTot = YTDtaxTot + Val(paydataRec0.allTaxTot0)
                    YTDtaxableINC = YTDtaxableINC + Val(paydataRec0.TaxableIncTot0)
                    YTDnet = YTDnet + Val(paydataRec0.inHandTot0)
                    YTDsupercon = YTDsupercon + Val(paydataRec0.supercon0)
                    YTDsuper = YTDsuper + Val(paydataRec0.super0)
                    YTDdeductions = YTDdeductions + Val(paydataRec0.deductions0)

                    ' preCommit is 1 only for the duration of the printtype call and is reset to 0
                    ' straight after.
                    preCommit = 1
                    doctype = 5
                    printtype()
                    preCommit = 0
                    Me.Refresh()
                    ' After printing, the form is re-activated and raised, the cursor restored and
                    ' the note panel hidden.
                    Call Activate()
                    BringToFront()
                    Me.Cursor = Cursors.Default
                    notePanel.Visible = False
                End If
            End If
        End If 'changetag1 = 1
    End Sub

    ''' <summary>
    ''' Every edit to an hour, day or leave box reaches changetodata, including text set by code,
    ''' since TextChanged fires for programmatic changes too.
    ''' </summary>
    Private Sub holiBox_TextChanged(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
            Handles RunHoursStd1Box.TextChanged, rdodaysBox.TextChanged, Sickbox.TextChanged, LSLbox.TextChanged,
                RunHoursStd2Box.TextChanged, RunHoursStd3Box.TextChanged, holiBox.TextChanged, _
                RunHoursOvT1Box.TextChanged, RunHoursOvT2Box.TextChanged, HoliHoursBox.TextChanged, lslhoursBox.TextChanged,
                SickHoursBox.TextChanged

        '[/ for changes only ]
        changetodata()

    End Sub

    Private Sub empTabBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles empTabBut.Click
        ' Recolours the list and tab areas every time; the rest runs only when the pay panel was
        ' showing.
        employlist.BackColor = RGB(247, 238, 196)
        scrollPanel.BackColor = RGB(247, 238, 196)
        tabPanel.BackColor = RGB(241, 221, 158)
        tablinehidelabel.BackColor = RGB(241, 221, 158)

        tablinehidelabel.Left = 3
        If payPanel.Visible = True Then
            ' A pending tag change is flushed before the pay panel is hidden.
            If changetag1 = 1 Then
                TagToPayBut_Click(Nothing, Nothing)
                changetag1 = 0
            End If
            listPanel.Visible = True
            totalPanel.Visible = True
            payPanel.Visible = False
            Timer2.Enabled = False
            ' Calls the VisibleChanged handler directly with 0 as sender, reusing its logic
            ' without the form's visibility changing.
            employForm_VisibleChanged(0, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Opens the run totals panel and disables the list, both tabs and the pay panel until
    ''' payExitBut_Click re-enables them.
    ''' </summary>
    Private Sub PayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayBut.Click

        Timer1.Enabled = False
        Timer2.Enabled = False
        payTabBut.Enabled = False

        If changetag1 = 1 Then
            TagToPayBut_Click(Nothing, Nothing)
            changetag1 = 0
        End If

        payPanel.Enabled = False
        employlist.Enabled = False
        empTabBut.Enabled = False
        DoPayPanel.Visible = True
        ' These totals are fields rather than locals, so they are zeroed first or sums from an
        ' earlier click would carry over.
        totwage = 0
        totHours = 0
        totbefore = 0
        totafter = 0
        medicare = 0
        taxadj = 0
        Gross = 0
        taxableInc = 0
        taxtot = 0
        allowance = 0
        base = 0
        supercon = 0
        holidayloading = 0

        totHours15 = 0.0
        totHours2 = 0.0
        totHours1 = 0.0

        bulk = 0.0
        bulkTax = 0.0


        Label20.Text = " Totals for all Tagged in Payrun " + AllSetup0.PayRunDate0
        ' Sums only paydata0 entries 1 to employendi whose Paydate0 text exactly equals
        ' PayRunDate0; the three standard slots go into totHours1, the two overtime slots into
        ' totHours15 and totHours2.
        For I = 1 To employendi

            If paydata0(I).Paydate0 = AllSetup0.PayRunDate0 Then

                base = base + Val(paydata0(I).BaseWage0)
                totHours1 = totHours1 + Val(paydata0(I).HoursWorked10)
                totHours1 = totHours1 + Val(paydata0(I).HoursWorked20)
                totHours1 = totHours1 + Val(paydata0(I).HoursWorked30)

                totHours15 = totHours15 + Val(paydata0(I).HoursWorkedOvT10)

                totHours2 = totHours2 + Val(paydata0(I).HoursWorkedOvT20)


                taxableInc = taxableInc + Val(paydata0(I).TaxableIncTot0)
                taxtot = taxtot + Val(paydata0(I).allTaxTot0)
                allowance = allowance + Val(paydata0(I).Allowance0)
                holidayloading = holidayloading + Val(paydata0(I).Holidayloading0)

                supercon = supercon + Val(paydata0(I).supercon0)
                Gross = Gross + Val(paydata0(I).Gross0)

                bulk = bulk + Val(paydata0(I).BulkAmt0)
            End If
        Next

        ' Hours show up to two decimals, e.g. 37.456 as "37.46"; the second label holds both
        ' overtime kinds together and the third holds all hours.
        Labelhours.Text = Format$(totHours1, "0.##")
        Labelx1_5.Text = Format$(totHours15 + totHours2, "0.##")
        Labelx2.Text = Format$(totHours1 + totHours15 + totHours2, "0.##")

        ' Money totals use the current culture's currency format.
        LabelBase.Text = Format$(base, "c")
        LabelLoad.Text = Format$(holidayloading, "c")
        LabelSuper.Text = Format$(supercon, "c")
        LabelAllow.Text = Format$(allowance, "c")
        Labelbulk.Text = Format$(bulk, "c")
        LabelGross.Text = Format$(Gross, "c")
        LabelTax.Text = Format$(taxtot, "c")

        ' The leave label shows the setup value leaveAccrual0, not a sum over the run.
        Labelleave.Text = Format$(Val(AllSetup0.leaveAccrual0), "c")
    End Sub

    ''' <summary>
    ''' Reverses PayBut_Click's lockout, but restarts only Timer2; Timer1 stays as PayBut_Click left
    ''' it.
    ''' </summary>
    Private Sub payExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles payExitBut.Click
        Timer2.Enabled = True
        payTabBut.Enabled = True
        payPanel.Enabled = True
        employlist.Enabled = True
        empTabBut.Enabled = True
        DoPayPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Prints with doctype 9, then re-activates and raises the form.
    ''' </summary>
    Private Sub PrintPaysBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPaysBut.Click
        doctype = 9 'pay all
        printtype()
        Call Activate()
        BringToFront()
    End Sub

    ''' <summary>
    ''' Shows one employee's pays for the year in listForm after the same list guard as the pay slip
    ''' button.
    ''' </summary>
    Private Sub listoneBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listoneBut.Click

        If employlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If

        employlist.Focus()
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index
        If employlist.FocusedItem.Selected = False Then
            MsgBox("The Last employee Clicked was not Highlighted with Focus." + vbCr +
                   "Please Click and Highlight the Last employee Even if it looks ok.", MsgBoxStyle.Critical, "employee list ")
            Exit Sub
        End If

        If employlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one employee was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Timer1.Enabled = False
        Timer2.Enabled = False

        employlistnum = employlistindex + 1
        employrecnum = Val(employtemparay0(employlistnum).employnum0)

        If employrecnum < 1 Then
            Beep()
            Exit Sub
        End If

        loadone("employdata7.bw1", 0, employrecnum, 10, employln)

        ' With no year chosen yet, taxyear is used, passed through Val so only its leading number
        ' becomes the file year.
        If Trim(listyear) = "" Then
            listyear = (Val(taxyear).ToString)
        End If

        Loadyearpays("wages" + Trim(listyear) + ".run", payyearendi, payLn)
        ' listtype is 1 here against 0 in ListAllBut_Click, and listreturn is 1 in both, before
        ' listForm is shown and this form hidden.
        listreturn = 1
        listtype = 1
        listForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Lists the whole year's pays; no employee needs to be selected.
    ''' </summary>
    Private Sub ListAllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListAllBut.Click

        If Trim(listyear) = "" Then
            listyear = (Val(taxyear).ToString)
        End If

        Loadyearpays("wages" + Trim(listyear) + ".run", payyearendi, payLn)

        listtype = 0

        listreturn = 1
        listForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Recomputes pay for the selected row; unlike the other buttons it sets only employlistnum and
    ''' leaves employrecnum and the timers untouched.
    ''' </summary>
    Private Sub calcBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcBut.Click

        If employlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If

        employlist.Focus()
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index
        If employlist.FocusedItem.Selected = False Then
            MsgBox("The Last employee Clicked was not Highlighted with Focus." + vbCr +
                   "Please Click and Highlight the Last employee Even if it looks ok.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Invoice list ")
            Exit Sub
        End If

        If employlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one employee was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        employlistnum = employlistindex + 1

        setPayAmount()

    End Sub

    Private Sub Surnamebox_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunStdHoursTotBox.MouseEnter,
                                                                                                RunHoursStd2Box.MouseEnter, RunHoursStd3Box.MouseEnter, RunHoursStd1Box.MouseEnter,
                                                                                                daysBox.MouseEnter, payTotBox.MouseEnter, Sickbox.MouseEnter, holiBox.MouseEnter, LSLbox.MouseEnter,
                                                                                                PaidToDateBox.MouseEnter, lastPaidToBox.MouseEnter, workdaysBox.MouseEnter, RdoDueBox.MouseEnter, SickHoursBox.MouseEnter, HoliHoursBox.MouseEnter, lslhoursBox.MouseEnter,
                                                                                                LSLdueBox.MouseEnter, rdoBox.MouseEnter,
                                                                                                holiDueBox.MouseEnter, sickDueBox.MouseEnter, salaryCk.MouseEnter, Surnamebox.MouseEnter, RunHoursOvT1Box.MouseEnter, RunHoursOvT2Box.MouseEnter
        ' The hovered control's Tag is shown as help text, so the help wording lives in each
        ' control's Tag value.
        helpbox.Text = sender.tag
    End Sub

    Private Sub payExitBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noPayBut.MouseEnter,
                                                                listoneBut.MouseEnter, undeletebut.MouseEnter, paylistBut.MouseEnter,
        DoPayPanel.MouseEnter, PrintPaysBut.MouseEnter, DoPaysBut.MouseEnter, ListAllBut.MouseEnter, rdodaysBox.MouseEnter,
                                                                                payExitBut.MouseEnter

        helpbox.Text = sender.tag

    End Sub

    Private Sub payTabBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles empTabBut.MouseEnter, payTabBut.MouseEnter
        ' Tab buttons also rise to Top 2 on hover and return to Top 4 in the MouseLeave handler.
        helpbox.Text = sender.tag
        sender.Top = 2
    End Sub

    Private Sub payTabBut_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles empTabBut.MouseLeave, payTabBut.MouseLeave
        sender.Top = 4
    End Sub

    Private Sub yearCombo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yearCombo.Leave
        ' groupyear changes only when the combo loses focus, so a typed year takes effect after
        ' leaving the box.
        groupyear = Trim(yearCombo.Text)
    End Sub

    Private Sub GroupPrintbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupPrintbut.Click
        formtype = 0
        alinetopbox.Text = Trim(CompSetup0.TOPalineGroup0)

        ' A copy count that Val reads as 0 is written back into CompSetup0 as "1", so the change
        ' outlasts this dialog.
        If Val(CompSetup0.grouptaxCopys0) = 0 Then
            CompSetup0.grouptaxCopys0 = "1"
        End If

        copysBox.Text = Trim(CompSetup0.grouptaxCopys0)

        alineleftbox.Text = Trim(CompSetup0.LEFTalinegroup0)

        ' Loads the wages file for groupyear minus 1 and keeps in tempyear0 only pays dated on or
        ' after "01/04/" of that year; tempyear0 gets five spare slots beyond payyearendi.
        Loadyearpays("wages" + (Val(groupyear) - 1).ToString + ".run", payyearendi, payLn)

        ReDim tempyear0(payyearendi + 5)
        tempendi = 0
        For I = 1 To payyearendi
            ' A Paydate0 that CDate cannot parse, in the current culture, throws and is skipped by
            ' the empty Catch.
            Try
                If CDate(payyear0(I).Paydate0) >= CDate("01/04/" + (Val(groupyear) - 1).ToString) Then

                    tempendi = tempendi + 1
                    tempyear0(tempendi) = payyear0(I)
                End If
            Catch ex As Exception
            End Try
        Next

        ' This second load reuses payyearendi, so the earlier year's rows survive only as the
        ' copies kept in tempyear0.
        Loadyearpays("wages" + Trim(groupyear) + ".run", payyearendi, payLn)

        ' The layout panel replaces the group form panel on screen.
        layoutPanel.Visible = True
        groupFormPanel.Visible = False
    End Sub


End Class
