' Builds one employee's year-end group summary from the pay year records, prints it, and handles
' the panel, alignment and list controls around it. endYearBut_Click fills the year list, confirms
' FBT entry and records in CNT whether only selected employees are wanted. The print buttons then
' set employrecnum and call groupformload once per chosen employee. groupformload resets the
' shared totals, sums that employee's in-year pay records, builds STP20 lines from twenty
' adjustment slots and applies the FBT threshold and gross-up. It then stops with totals only (ato
' 20), hands off to printtype (CNT 10) or prints through PrintDocument1.
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Computes one employee's totals for groupyear into shared form fields; employrecnum must be
    ''' set by the caller first. Everything is reset on entry, so each call describes a single
    ''' employee only.
    ''' </summary>
    Private Sub groupformload()
        Cursor = Cursors.WaitCursor

        ' Zeroing first matters in multi print, where one employee's call would otherwise inherit
        ' the previous employee's sums.
        Gnetwage = 0 : GGross = 0 : Gsupercon = 0 : Gsuper = 0 : Gdeduct = 0 : Gloading = 0
        Ghours1 = 0 : Govertime = 0 : Gsick = 0 : Gholidays = 0 : Gallowance = 0 : gbulk = 0
        gbulkTax = 0 : gbase = 0 : cdep = 0 : GchildD = 0 : GchildG = 0 : GtaxableIncTot = 0
        Gtaxtot = 0 : taxoffset = 0 : gbonuses = 0 : gdirector = 0 : fbtreportabletot = 0
        fbtSalSacTot = 0

        ' The employee record must be loaded before its listdata0 can be passed on for the
        ' adjustment list.
        rwmod.loadone("employdata7.bw1", 0, employrecnum, 10, employln)
        rwmod.loadAdjlist(employrec0.listdata0)

        ' adj(0) is scratch for the slot being parsed, while adj(1) to adj(20) accumulate per slot
        ' across every pay record, which is why both arrays are sized once here and not inside the
        ' pay loop.
        ReDim adj(22)
        ReDim STP20(22)
        reduntot = 0 : reduntax = 0 : Atot = 0 : Btot = 0 : Dtot = 0 : Etot = 0
        Adjusttot = 0 : Givingtot = 0
        uniontot = 0
        givingName = "" : fbtSactot = 0 : adjtCnt = 0
        ' add in fbtsalsac from transfers so its on completed group. Find transfers for this employee this year.
        For I As Integer = 1 To tempendi
            ' Val turns a blank or non-numeric field into 0, so unmatched or empty transfer rows
            ' add nothing.
            If Val(tempyear0(I).employnum0) = employrecnum Then
                fbtSalSacTot = fbtSalSacTot + CDec(Val(tempyear0(I).fbtReportable0))
            End If
        Next

        ' The window is seeded inward and only widens: paydateEnd starts at 01/07 of groupyear-1
        ' and only moves later, paydatestart starts at 30-06 of groupyear and only moves earlier.
        paydateEnd = "01/07/" & CStr(Val(groupyear) - 1)
        paydatestart = "30-06-" & CStr(Val(groupyear))
        ' rundate keeps the original year-end cutoff while paydatestart moves.
        rundate = paydatestart
        For N = 1 To payyearendi
            ' Rows with zero gross, bulk and base wage are skipped entirely and add nothing to any
            ' total.
            If Val(payyear0(N).Gross0) <> 0 Or Val(payyear0(N).BulkAmt0) <> 0 Or Val(payyear0(N).BaseWage0) <> 0 Then
                If Val(payyear0(N).employnum0) = employrecnum Then
                    If paydatestart = "" Then paydatestart = payyear0(N).Paydate0
                    ' A period starts at pay date minus daystot, e.g. daystot 14 gives a start 14
                    ' days before the pay date, and that pulls paydatestart back when earlier.
                    If CDate(paydatestart) > CDate(payyear0(N).Paydate0).AddDays(-Val(payyear0(N).daystot0)) Then paydatestart = Format(CDate(payyear0(N).Paydate0).AddDays(-Val(payyear0(N).daystot0)), "dd-MM-yyyy")
                    ' Pays dated after the cutoff can still move the start date above but add
                    ' nothing to the totals below.
                    If Not CDate(payyear0(N).Paydate0) > CDate(rundate) Then
                        If CDate(paydateEnd) < CDate(payyear0(N).Paydate0) Then paydateEnd = payyear0(N).Paydate0
                        ' arrears adjustment setup record = employee pay record.

                        Dim ik As Integer = 0
                        Dim lastN As Integer
                        I = 0

                        ' add adjustment arrears 
                        For I = 1 To 20 ' ADJUSTMENTS END
                            adj(0) = Val(payyear0(N).adjcost0.Substring(ik, 10))
                            If adj(0) <> 0 Then
                                Rub = ""
                                ' all rub is the adjcodes from employ wage form2 method but must be removed from adjcode array and be seperate for when it all empties in form4.
                                ' Adjcodes should be setup in the wage1 methods.

                                If Val(Adjmain0(I).TupleType0) = 0 Then If Adjmain0(I).AllowType0 = "T" Then Rub = "Additional Tax Payment"
                                If Val(Adjmain0(I).TupleType0) = 1 Then ' paid leave
                                    If Adjmain0(I).AllowType0 = "C" Then Rub = "Holiday Cashout. "
                                    If Adjmain0(I).AllowType0 = "P" Then Rub = "Paid Parental Leave. "
                                    If Adjmain0(I).AllowType0 = "W" Then Rub = "Workers Compensation. "
                                    If Adjmain0(I).AllowType0 = "A" Then Rub = "Defence / Jury / Community Leave. "
                                    If Adjmain0(I).AllowType0 = "O" Then Rub = "Other Paid Leave. "
                                End If
                                If Val(Adjmain0(I).TupleType0) = 2 Then ' allowances
                                    If Adjmain0(I).AllowType0 = "O" Then Rub = "Other allowances. "
                                    If Adjmain0(I).AllowType0 = "K" Then Rub = "Task difficulty allowance. "
                                    If Adjmain0(I).AllowType0 = "C" Then Rub = "Car expense Cents Per Kilometer. "
                                    If Adjmain0(I).AllowType0 = "A" Then Rub = "Award transport payments. "
                                    If Adjmain0(I).AllowType0 = "L" Then Rub = "Laundry allowances. "
                                    If Adjmain0(I).AllowType0 = "M" Then Rub = "Overtime meal allowance. "
                                    If Adjmain0(I).AllowType0 = "T" Then Rub = "Tool/ Equipment/ Phone allowance for work. "
                                    If Adjmain0(I).AllowType0 = "Q" Then Rub = "Job Qualification/ licenses/ certificates. "
                                    If Adjmain0(I).AllowType0 = "R" Then Rub = "Domestic or overseas travel allowance. "
                                End If
                                If Val(Adjmain0(I).TupleType0) = 3 Then 'deduction
                                    If Adjmain0(I).AllowType0 = "O" Then Rub = "Salary Sac Deduction FBT Reportable. "
                                    If Adjmain0(I).AllowType0 = "S" And Val(Adjmain0(I).SpecialDeduct0) = 3 Then Rub = "Super- Different Company Salary Sac. "
                                    If Adjmain0(I).AllowType0 = "S" And Val(Adjmain0(I).SpecialDeduct0) = 5 Then Rub = "Super- Add to Super Salary Sac. "
                                End If
                                If Val(Adjmain0(I).TupleType0) = 4 Then ' termination lump sums
                                    If Adjmain0(I).AllowType0 = "R" Then Rub = "Redundancy/ Invalidity/ retirement."
                                    If Adjmain0(I).AllowType0 = "T" Then Rub = "Not Genuine Redundancy/ Invalidity/Retirement."
                                    If Adjmain0(I).AllowType0 = "D" Then Rub = "Lump Sum D. "
                                    If Adjmain0(I).AllowType0 = "B" Then Rub = "Lump Sum redundancy before 1978. "
                                    If Adjmain0(I).AllowType0 = "E" Then Rub = "Lump Sum Back pay.  "
                                    If Adjmain0(I).AllowType0 = "W" Then Rub = "Lump Sum Return work payment. "
                                End If
                                If Val(Adjmain0(I).TupleType0) = 5 Then  ' specials
                                    If Adjmain0(I).AllowType0 = "R" Then Rub = "unfair dismissal ect."
                                    If Adjmain0(I).AllowType0 = "O" Then Rub = "Gift, gratuity, lieu notice, unused sick,RDOs. "
                                    If Adjmain0(I).AllowType0 = "S" Then Rub = "ETP split paid code O last Year & this Year."
                                    If Adjmain0(I).AllowType0 = "P" Then Rub = "ETP split paidcode R last Year & this Year "
                                    If Adjmain0(I).AllowType0 = "D" Then Rub = "Death paid Dependant of deceased. "
                                    If Adjmain0(I).AllowType0 = "B" Then Rub = "Death paid to non-Dependant Year/Year."
                                    If Adjmain0(I).AllowType0 = "N" Then Rub = "Death paid to non-Dependant of deceased."
                                End If
                                If Val(Adjmain0(I).TupleType0) = 6 Then ' other deductions
                                    If Adjmain0(I).AllowType0 = "O" Then Rub = "Other Deduction from Wage."
                                    ' Later lines in a block win, so code O with SpecialDeduct0 6
                                    ' or 4 replaces the generic other-deduction label set just
                                    ' above.
                                    If Adjmain0(I).AllowType0 = "O" And Val(Adjmain0(I).SpecialDeduct0) = 6 Then Rub = "Super- Add to Super Con Creditor."
                                    If Adjmain0(I).AllowType0 = "O" And Val(Adjmain0(I).SpecialDeduct0) = 4 Then Rub = "Super- Different Super Company."
                                    If Adjmain0(I).AllowType0 = "G" Then Rub = "Child support garnishee."
                                    If Adjmain0(I).AllowType0 = "D" Then Rub = "Child support deduction."
                                    If Adjmain0(I).AllowType0 = "F" Then Rub = "Union/ Professoinal Ass. Fees. "
                                    If Adjmain0(I).AllowType0 = "W" Then Rub = "Workplace Giving ( Charities ). "
                                End If
                                If Val(Adjmain0(I).TupleType0) = 9 Then  ' Bonuses
                                    If Adjmain0(I).AllowType0 = "C" Then Rub = "Projects (CDEP)."
                                    If Adjmain0(I).AllowType0 = "B" Then Rub = "Bonuses and Commissions. "
                                    If Adjmain0(I).AllowType0 = "D" Then Rub = "Directors Fees. "
                                End If
                                ' STP20(I) is rewritten on every pay record that uses this slot,
                                ' and its amount carries the running total held in adj(I).
                                STP20(I).tuple0 = Adjmain0(I).TupleType0
                                adj(I) += adj(0)
                                STP20(I).amount0 = Format(adj(I), "0.00")
                                STP20(I).code0 = Adjmain0(I).AllowType0
                                STP20(I).Descript0 = Rub & " : " & Adjmain0(I).DesAdjust0
                                STP20(I).bulktax0 = Format(Val(Adjmain0(I).BulkTax0), "0.00")
                            End If
                            ik += 10
                        Next I
                        ' Only pays dated on or before 31/03 of groupyear add FBT; an unparseable
                        ' date is swallowed by the empty Catch, so that record adds no FBT but
                        ' still reaches the totals below.
                        Try
                            If CDate(payyear0(N).Paydate0) <= CDate("31/03/" & groupyear) Then
                                fbtSalSacTot = fbtSalSacTot + Val(payyear0(N).fbtReportable0)
                            End If
                        Catch ex As Exception
                        End Try
                        ' Each in-year record adds its stored amounts, with Val mapping blank or
                        ' non-numeric fields to 0.
                        Gtaxtot += CDec(Val(payyear0(N).allTaxTot0))
                        Gsupercon += CDec(Val(payyear0(N).supercon0))
                        Gsuper += CDec(Val(payyear0(N).super0))
                        Gloading += CDec(Val(payyear0(N).Holidayloading0))
                        GchildG += CDec(Val(payyear0(N).childG0))
                        GchildD += CDec(Val(payyear0(N).ChildD0))
                        GtaxableIncTot += CDec(Val(payyear0(N).TaxableIncTot0))
                        gbase += CDec(Val(payyear0(N).BaseWage0))
                        ' Overtime is rebuilt from hours times rate for both tiers, e.g. 3 hours
                        ' at 40 plus 2 hours at 60 adds 240.
                        Govertime = Govertime + CDec(Val(payyear0(N).HoursWorkedOvT10) * Val(payyear0(N).OvTHrRate10)) + _
                            CDec(Val(payyear0(N).HoursWorkedOvT20) * Val(payyear0(N).OvTHrRate20))
                        GGross += CDec(Val(payyear0(N).STPGross))
                        taxoffset += CDec(Val(payyear0(N).taxoffset0))
                        lastN = N
                    End If

                End If
            End If
        Next
        ' The employee record's annual FBT is added to the year's salary-sacrifice FBT before the
        ' threshold test.
        fbtreportabletot = fbtSalSacTot + CDec(Val(employrec0.AnnualFBT0))

        If fbtreportabletot > 0 Then If Val(AllSetup0.FBTfreeMin0) = 0 Or Val(AllSetup0.FBTGrossup0) = 0 Then MsgBox("Your FBT settings in setup are not set please check")
        ' Totals at or below FBTfreeMin0 report nothing; above it the whole amount is multiplied
        ' by FBTGrossup0, e.g. 3000 against a 2000 minimum with factor 2 reports 6000.
        If fbtreportabletot > Val(AllSetup0.FBTfreeMin0) Then
            fbtreportabletot = (fbtreportabletot * Val(AllSetup0.FBTGrossup0))
        Else
            fbtreportabletot = 0
        End If

        J = 0 : exportboxs = 0 ' set J=0 for same as form4 method "Private Sub chooseone()" for print procedure
        ' ato 20 asks for totals only: the sums stay in the shared fields and nothing is printed.
        If ato = 20 Then
            temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            Exit Sub
        End If
        ' CNT 10 is set by the single-selection path in PrintOnBlankBut_Click, which routes output
        ' through printtype instead of PrintDocument1.
        If CNT = 10 Then
            printtype()
            Exit Sub
        End If
        pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
        ' doctype 22 uses the group alignment offsets and other types the general ones; both are
        ' scaled by the same factor.
        If doctype = 22 Then
            alinex = Val(CompSetup0.LEFTalinegroup0) * 3.935
            aliney = Val(CompSetup0.TOPalineGroup0) * 3.935
        Else
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
        End If
        ' Print raises the document's page events before returning, so the caller's next
        ' groupformload starts only after this page is done.
        PrintDocument1.Print()
    End Sub


    ''' <summary>
    ''' Undoes what endYearBut_Click did: hides the group and layout panels and re-enables the list
    ''' and top panel; also called directly once printing ends.
    ''' </summary>
    Private Sub exitGroupBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitGroupBut.Click, exitprintlayBut.Click
        groupFormPanel.Visible = False : listPanel.Enabled = True : employlist.Enabled = True
        topPanel.Enabled = True : layoutPanel.Visible = False
    End Sub


    Private Sub endYearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles endYearBut.Click

        ' The list is filled only once, 51 years from taxyear+1 downward, so index 1 is taxyear
        ' itself and becomes groupyear.
        If yearCombo.Items.Count < 40 Then
            For i = 0 To 50
                yearCombo.Items.Add((Val(taxyear) + 1 - i).ToString)
            Next
            yearCombo.SelectedIndex = 1
            groupyear = Trim(yearCombo.Text)
        End If

        ' DefaultButton2 makes Cancel the default, so pressing Enter leaves without opening the
        ' panel.
        If MsgBox("DANGER HAVE YOU ENTERED ANY FBT AMOUNT FOR THIS YEAR and if its Taxable or not! " + Chr(13) + _
                      "FBT must be reported end of Year if Reporting to Tax Office. " + Chr(13) + _
                      "Add FBT in [Wage Payment Settings] in each employee details change." + Chr(13) + _
                      "Press OK only if done or there is no FBT or your not reporting.", MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.DefaultButton2 + _
                 MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "DANGER") = MsgBoxResult.Cancel Then Exit Sub

        ' A focused item is required and must also be selected, since employlistindex is taken
        ' from the focused item.
        employlist.Focus() : If employlist.Items.Count < 1 Then Beep() : Exit Sub
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index
        If employlist.FocusedItem.Selected = False Then MsgBox("The Last Employee Clicked" _
      & " was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last " _
       & "employee Even if it looks ok.", MsgBoxStyle.Critical, "employee list ") : Exit Sub

        Timer1.Enabled = False : Timer2.Enabled = False
        ' CNT passes the choice on to PrintOnBlankBut_Click: vbYes means selected employees only,
        ' 0 means all; with nothing selected the question is skipped and all employees print.
        CNT = 0
        If employlist.SelectedIndices.Count > 0 Then
            CNT = MsgBox("Press YES to print Selected Items Only" + Chr(13) + _
                         "Press NO to print All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Item was selected")
            If CNT <> vbYes Then CNT = 0

        End If
        groupFormPanel.Top = 100
        ' Centres the panel horizontally on the form and keeps the rest disabled until
        ' exitGroupBut_Click.
        groupFormPanel.Left = (Me.Width / 2) - groupFormPanel.Width / 2 : groupFormPanel.Visible = True
        listPanel.Enabled = False : employlist.Enabled = False
        topPanel.Enabled = False
    End Sub

    Private Sub daysBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles daysBox.TextChanged
        ' Both boxes are reset to normal first, then flagged when the day count does not fit the
        ' pay term: term 1 needs 7, term 2 needs 14, term 3 needs 28 and term 4 accepts 28 to 31;
        ' other terms are never flagged.
        daysBox.BackColor = wageModule.RGB(200, 224, 200) : workdaysBox.BackColor = wageModule.RGB(200, 224, 200)
        If Val(employaray0(employrecnum).payterm0) = 1 And Val(daysBox.Text) <> 7 Then daysBox.BackColor = Color.OrangeRed
        If Val(employaray0(employrecnum).payterm0) = 2 And Val(daysBox.Text) <> 14 Then daysBox.BackColor = Color.OrangeRed
        If Val(employaray0(employrecnum).payterm0) = 3 And Val(daysBox.Text) <> 28 Then daysBox.BackColor = Color.OrangeRed
        If Val(employaray0(employrecnum).payterm0) = 4 And Val(daysBox.Text) < 28 Then daysBox.BackColor = Color.OrangeRed
        If Val(employaray0(employrecnum).payterm0) = 4 And Val(daysBox.Text) > 31 Then daysBox.BackColor = Color.OrangeRed
        ' workdaysBox mirrors the result so both boxes show the same warning.
        workdaysBox.BackColor = daysBox.BackColor
    End Sub

    Private Sub HideUnemployCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles HideUnemployCk.CheckedChanged
    End Sub

    Private Sub HideUnemployCk_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HideUnemployCk.MouseUp
        ' Timer2 is stopped before employForm_VisibleChanged is called directly to rebuild the
        ' list with the new hide setting.
        Timer2.Enabled = False
        If HideUnemployCk.Checked Then
            HideUnemployCk.ForeColor = RGB(192, 0, 0)
        Else
            HideUnemployCk.ForeColor = Color.Indigo
        End If
        employForm_VisibleChanged(0, Nothing)
    End Sub

    Private Sub PrintOnBlankBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintOnBlankBut.Click, PrintOnFromBut.Click
        ' formtype 1 prints through printtype with doctype 12 and skips the per-employee group
        ' loop.
        If formtype = 1 Then  'defined in layoutprint
            doctype = 12
            printtype()
            Me.Cursor = Cursors.Default : Me.Refresh() : Activate()
            Me.BringToFront() : exitGroupBut_Click(Nothing, Nothing) : notePanel.Visible = False
            Exit Sub
        End If

        Dim J As Integer = 1
        ' PrintOnFromBut selects doctype 22, which groupformload pairs with the group alignment
        ' offsets; the other button uses doctype 2.
        If sender Is PrintOnFromBut Then doctype = 22 Else doctype = 2
        ' A single selection with Yes: employtemparay0 is 1-based, so the list index is offset by
        ' one; CNT becomes 10 so groupformload hands off to printtype, and the jump skips both
        ' loops.
        If employlist.SelectedIndices.Count = 1 And CNT = vbYes Then
            employrecnum = Val(employtemparay0(employlist.FocusedItem.Index + 1).employnum0)
            CNT = 10 : groupformload() : GoTo again
        End If
        If CNT = vbYes Then  ' multi print
            ' J walks employtemparay0 from 1 while list items are 0-based, hence J - 1; each
            ' selected employee gets its own groupformload call.
            Do Until J > employtempendi
                If employlist.Items(J - 1).Selected Then
                    employrecnum = Val(employtemparay0(J).employnum0)
                    groupformload()
                End If
                J += 1
            Loop
        Else  ' all print
            ' Every employee in employtemparay0 is printed, one groupformload call each.
            Do Until J > employtempendi
                employrecnum = Val(employtemparay0(J).employnum0)
                groupformload()
                J += 1
            Loop
        End If
' Common exit for every path: restore cursor and form, then close the group panel.
again:  Me.Cursor = Cursors.Default : Me.Refresh() : Activate()
        Me.BringToFront() : exitGroupBut_Click(Nothing, Nothing)
        notePanel.Visible = False  ' end timer1 in undoallBut_Click
    End Sub

    Private Sub alinetopbox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
             Handles copysBox.Leave, alineleftbox.Leave, alinetopbox.Leave

        ' A copies count of 0 or non-numeric is forced to 1 before anything is stored.
        If Val(copysBox.Text) = 0 Then copysBox.Text = "1"
        ' formtype 0 stores the group layout fields and any other value the statement ones, so
        ' each layout keeps its own offsets and copies.
        If formtype = 0 Then
            CompSetup0.TOPalineGroup0 = Trim(alinetopbox.Text)
            CompSetup0.grouptaxCopys0 = Trim(copysBox.Text)
            If Val(CompSetup0.grouptaxCopys0) = 0 Then CompSetup0.grouptaxCopys0 = "1"
            CompSetup0.LEFTalinegroup0 = Trim(alineleftbox.Text)
        Else
            CompSetup0.TOPalineStatement0 = Trim(alinetopbox.Text)
            CompSetup0.statementTaxCopys0 = Trim(copysBox.Text)
            If Val(CompSetup0.statementTaxCopys0) = 0 Then CompSetup0.statementTaxCopys0 = "1"
            CompSetup0.LEFTalineStatement0 = Trim(alineleftbox.Text)
        End If
        ' Settings are saved as soon as any of the three boxes is left, to a file named for this
        ' computer.
        rwmod.saveone("wageSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles openSBarBut.Click, openBut.Click
        ' The open button is shown only while the scroll panel is hidden, so one of them is always
        ' available to toggle back.
        If scrollPanel.Visible = True Then
            scrollPanel.Visible = False : openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub
    Private Sub PTopBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        employlist.Focus()
        ' HOME goes to the focused list so the selection jumps to the first employee; True waits
        ' until the key has been processed.
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

End Class
