' Handles editing and saving of one employee's pay run on the pay form. Leaving a tax, super or
' accrual box copies its numeric value into paydataRec0 and reruns adjustmentCalc with pay weeks
' and rates from employrec0 and hours from the form. The save button copies computed totals and
' form values into paydataRec0 and checks the paid-to date. It then builds the adjustment string,
' stores the record in paydata0 and passes it, the memo and the employee record to saveone. The
' no-pay button runs the normal pay handler with the noPay flag raised.
Imports System.Drawing.Printing
Imports C1.Win.C1Spell
Partial Public Class employForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Val reads only the leading number, so "12.5x" is stored as "12.5" and a blank or non-numeric
    ''' box as "0".
    ''' </summary>
    Private Sub TextBoxTax_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTax.Leave, TextBoxsuper.Leave, rdoacrueBox.Leave, tottaxBox.Leave
        paydataRec0.supercon0 = Val(TextBoxsuper.Text).ToString
        paydataRec0.Tax0 = Val(TextBoxTax.Text).ToString
        paydataRec0.rdoacrue0 = Val(rdoacrueBox.Text).ToString
        paydataRec0.allTaxTot0 = Val(tottaxBox.Text).ToString

        ' The record fields are set before this call, so the recalculation sees the values just
        ' typed; any blank hours box counts as 0.
        adjustmentCalc(CDec(Val(paydataRec0.PayWeeks0)), CDec(Val(employrec0.StdHourRate10)), CDec(Val(employrec0.StdHourRate20)), CDec(Val(employrec0.StdHourRate30)), CDec(Val(employrec0.overTimeRate10)), CDec(Val(employrec0.overTimeRate20)), CDec(Val(RunHoursStd1Box.Text)), CDec(Val(RunHoursStd2Box.Text)), CDec(Val(RunHoursStd3Box.Text)), CDec(Val(RunHoursOvT1Box.Text)), CDec(Val(RunHoursOvT2Box.Text)), CDec(Val(rdoBox.Text)))
        ' Both text handlers are called directly with 0 as sender, after the recalculation.
        TextBoxTax_TextChanged(0, e)
        TextBoxsuper_TextChanged(0, e)

    End Sub
    Private Sub TagSaveBut_Click(ByVal sender As System.Object,
    ByVal e As System.EventArgs) Handles TagSaveBut.Click

        ' The panels are re-enabled and the summary hidden before the date check below, so they
        ' stay that way even when that check stops the save.
        topPanel.Enabled = True
        employlist.Enabled = True
        payPanel.Enabled = True
        sumeryPanel.Visible = False

        paydataRec0.employnum0 = employrec0.employnum0
        paydataRec0.Paydate0 = AllSetup0.PayRunDate0
        paydataRec0.PaidOnDate0 = AllSetup0.PaidonDate0
        paydataRec0.childG0 = childG.ToString  'for cust
        paydataRec0.ChildD0 = childd.ToString   'for cust

        paydataRec0.fname0 = Trim(employrec0.first0)
        paydataRec0.daystot0 = daysBox.Text

        paydataRec0.daysWork0 = workdaysBox.Text
        paydataRec0.BaseWage0 = base.ToString
        ' "0.00" always gives two decimals, so 1234.5 becomes "1234.50".
        paydataRec0.STPGross = Format(NewGross, "0.00")
        paydataRec0.StdHrRate10 = employrec0.StdHourRate10
        paydataRec0.StdHrRate20 = employrec0.StdHourRate20
        paydataRec0.StdHrRate30 = employrec0.StdHourRate30
        paydataRec0.OvTHrRate10 = employrec0.overTimeRate10
        paydataRec0.OvTHrRate20 = employrec0.overTimeRate20
        paydataRec0.HoursWorked10 = RunHoursStd1Box.Text
        paydataRec0.HoursWorked20 = RunHoursStd2Box.Text
        paydataRec0.HoursWorked30 = RunHoursStd3Box.Text
        paydataRec0.HoursWorkedOvT10 = RunHoursOvT1Box.Text
        paydataRec0.HoursWorkedOvT20 = RunHoursOvT2Box.Text
        paydataRec0.taxoffset0 = taxoffset.ToString
        paydataRec0.taxadj0 = taxadj.ToString
        paydataRec0.fbtReportable0 = fbtSalSacTot.ToString
        ' "###0.##" drops trailing zeros, so 3.50 becomes "3.5" and 0 becomes "0".
        paydataRec0.holiday0 = Format(holidayTot, "###0.##")
        paydataRec0.sick0 = Format(sickdays, "###0.##")
        paydataRec0.LSerLeve0 = Format(lslholiday, "###0.##")
        paydataRec0.TaxableIncTot0 = tottaxableInc.ToString
        paydataRec0.Tax0 = taxtot.ToString
        paydataRec0.allTaxTot0 = alltax.ToString

        paydataRec0.Gross0 = Gross.ToString
        paydataRec0.inHandTot0 = inhand.ToString


        paydataRec0.PaidToDate0 = PaidToDateBox.Text
        ' A short date shows a message and nothing is saved.
        If Len(Trim(paydataRec0.PaidToDate0)) < 9 Then
            MsgBox("date error")
            Exit Sub
        End If
        ' A nine-character date gets a leading zero to make ten characters; longer dates are kept
        ' as entered.
        If Len(Trim(paydataRec0.PaidToDate0)) = 9 Then paydataRec0.PaidToDate0 = "0" &
            (Trim(paydataRec0.PaidToDate0))

        paydataRec0.Hours1base0 = rate1hrs.Text
        paydataRec0.Holidayloading0 = holidayloading.ToString

        paydataRec0.supercon0 = supercon.ToString
        paydataRec0.superOther0 = superOther.ToString
        paydataRec0.medicare0 = medicare.ToString

        paydataRec0.super0 = super.ToString
        ' The sent flag is reset to "0" on every save of this record.
        paydataRec0.supersent0 = "0"

        paydataRec0.deductions0 = deduct.ToString
        paydataRec0.YearRecnum0 = " "

        paydataRec0.Rdo0 = Val(rdoBox.Text).ToString
        paydataRec0.BulkAmt0 = bulk.ToString
        paydataRec0.rdoacrue0 = Val(rdoacrueBox.Text).ToString
        paydataRec0.Allowance0 = allowance.ToString
        paydataRec0.BulkTaxAmt0 = bulkTax.ToString

        paydataRec0.Dlump0 = Dlumpsum.ToString
        paydataRec0.adjcost0 = ""
        ' The loop runs for I = 1 to 20. Each value is formatted to two decimals and padded to ten
        ' characters, so 5 becomes "5.00" plus six spaces. PadRight does not cut longer values.
        I = 1

        Do
            paydataRec0.adjcost0 = paydataRec0.adjcost0 & Format(Val(adjcost0(I)), "0.00").PadRight(10)
            I = I + 1
        Loop While I <= 20

        ' The record is placed in paydata0 at employrecnum before that same index is passed to
        ' saveone.
        paydata0(employrecnum) = paydataRec0
        Call saveone("New.run", 0, employrecnum, 12, payLn)

        If showMemoCk.Checked Then
            ' The first character of the memo flags whether it is shown: "*" when the box is
            ' checked, a space when not.
            paymemo0.MemoText0 = "*" & Trim(paymemobox.Text)
        Else
            paymemo0.MemoText0 = " " & Trim(paymemobox.Text)
        End If

        Call saveone("payMemoNew.run", 0, employrecnum, 8, 256)


        ' The list entry is found by employlistnum, which is separate from the record index
        ' employrecnum used in the saves.
        employtemparay0(employlistnum).chTag0 = "Y"
        employlist.Focus()
        changetag1 = 0
        employlist.Enabled = True
        TagToPayBut.BackColor = Color.Transparent
        ' A negative in-hand total only shows a warning. The pay record is already saved at this
        ' point.
        If inhand < 0 Then
            MsgBox("The in hand total is less than 0 !" & Chr(13) &
                   "  In-hand = " & Format(inhand, "####0.00"))
        End If
        employrec0.locktag0 = "0"
        Call saveone("employdata7.bw1", 0, employrecnum, 10, employln)
    End Sub


    Private Sub noPayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noPayBut.Click
        ' noPay is 1 only while DoPaysBut_Click runs and is set back to 0 afterwards.
        noPay = 1
        DoPaysBut_Click(0, e)
        noPay = 0
    End Sub

End Class
