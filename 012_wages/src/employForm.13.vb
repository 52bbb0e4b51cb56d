' Commits the prepared pay run. For each employee whose pending pay date equals
' AllSetup0.PayRunDate0, it writes creditor or ledger entries for wage adjustments, deductions,
' tax, super and net pay, then saves the pay into tax-year files and clears the pending record.
' The steps share module-level state: loadone fills employrec0 and loadAdjlist fills Adjmain0.
' Each posting step fills creddata0 before calling loadledrec or FindEmptycreddata, and H is
' reused as a record number. The leave total is read before the loop and again after it, and the
' run date is blanked only once every employee is done.
Imports System.IO
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    Private Sub DoPaysBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoPaysBut.Click
        Cursor = Cursors.WaitCursor
        Dim sTemp As String
        Dim dateval As String
        Dim y As Integer
        Dim taxyear As Integer
        ' Leave totals are worked out before anything is written, so holTot(0, 0) below holds the
        ' figure from before this run.
        get_Leave_accural_tot()
        ' The audit line holds the current time, the user's name and the run date, and is handed
        ' to loadfiletext with the year's .aud path before any pay is committed.
        sTemp = Now & " - " & Trim(User0(UH + 1).username0) & " - commit pays " & AllSetup0.PayRunDate0 & vbNewLine
        loadfiletext(NetPath & dateyear0 & "w.aud", sTemp, 1, 1)
        Dim sumSick As Decimal
        ' This is the accrual total from before the run. After the loop it is subtracted from the
        ' recomputed total. For example, 1200 before and 1350 after gives a leave accrual of 150
        ' for this pay.
        sumSick = holTot(0, 0)
        Dim printem As Integer = 0
        Dim tKey As MsgBoxResult = MsgBox("Do you wish to Print or Email Pay Slips'", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Employee Pay Slips")
        If tKey = MsgBoxResult.Yes Then
            doctype = 15
            printtype()
            Activate()
            BringToFront()
            ' K is left set by printtype. Below, 1 means print only, 4 means email only and 6
            ' means both, and any other value, including the 0 set for No, sends no slips.
            printem = K
        Else
            printem = 0
        End If
        ' The pending pay lines are reloaded so the loop works from what is saved in New.run.
        loadPayRun("New.run", 0, payLn)
        preCommit = 0
        ' A positive noPay makes every employee jump to the payments label, so no creditor or
        ' ledger entries are made. Answering No raises it to 2, which also leaves the last-paid
        ' and paid-to dates as they were.
        If noPay > 0 Then
            Dim tKey1 As MsgBoxResult = MsgBox("Do you wish to change Employee 'Last paid date' and 'Paid up to date'" & vbCr & "NO if redoing an old pay." & vbCr & "YES if redoing the current pay.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Employee Dates")
            If tKey1 = MsgBoxResult.No Then
                noPay = 2
            End If

        End If
        ' The creditor list is loaded because the entry names below index custaray0 by creditor
        ' account number.
        Loadcust("Snamedata.bw3", custendi, custln)
        For y = 1 To employendi
            ' Only employees whose pending pay date matches the run date are committed. Everyone
            ' else is left untouched.
            If paydata0(y).Paydate0 <> AllSetup0.PayRunDate0 Then
                Continue For
            End If
            ' Fills employrec0 for employee y. Any defaults set below go back into the employee
            ' file when saveone runs after the payments label.
            loadone("employdata7.bw1", 0, y, 10, employln)
            ' Wage bank numbers must be 1 to 40, and anything outside that range falls back to
            ' bank 1.
            If Val(employrec0.wagebankNo0) > 40 Or Val(employrec0.wagebankNo0) < 1 Then
                employrec0.wagebankNo0 = "1"
            End If
            If Val(employrec0.wagesCatNo0) = 0 Then
                employrec0.wagesCatNo0 = "1"
                MsgBox("Ledger Category was not set for " _
                       & Trim(employrec0.first0) _
                       & " " _
                       & Trim(employrec0.name0) _
                       & "Please check employee record and creditors transactions after pay run is done")
            End If
            ' A super creditor account below 2 is treated as unset, so super is paid to the wage
            ' creditor account.
            If Val(employrec0.superCredActNo0) < 2 Then
                employrec0.superCredActNo0 = employrec0.WageCredActNo0
            End If
            loadAdjlist(employrec0.listdata0)
            Dim q As Integer = 0
            ' paydata0(y).adjcost0 holds 20 amounts of 10 characters each, taken at offsets 0, 10
            ' and so on up to 190. The string therefore needs at least 200 characters, or
            ' Substring throws.
            For I = 1 To 20
                adjcost0(I) = paydata0(y).adjcost0.Substring(q, 10)
                q = q + 10
            Next
            ' Adds up type 1 adjustments paid to their own bank, which are later taken off the net
            ' wage entry so the same money is not paid twice.
            Dim adjwagescost As Decimal = 0
            If noPay > 0 Then
                GoTo payments
            End If
            'HERE DO NO PAY RECORDS for ii = 1 To 20  '
            For I = 1 To 20
                ' Slots with no amount, deactivated adjustments, type 2 adjustments and type 1
                ' adjustments without a bank are skipped, so no entry is made for them.
                If Val(adjcost0(I)) = 0 Then
                    Continue For
                End If
                If Adjmain0(I).Deactivate0 = "1" Then
                    Continue For
                End If
                If Adjmain0(I).AdjustType0 = "2" Then
                    Continue For
                End If
                If Adjmain0(I).AdjustType0 = "1" And Val(Adjmain0(I).AdjBank0) = 0 Then
                    Continue For
                End If
                ' Clears creddata0 at the start of every slot. The ordinary deduction branch below
                ' relies on this, since it does not clear the record itself.
                ClearcredRecord(creddata0)
                If Adjmain0(I).AdjustType0 = "1" And Val(Adjmain0(I).AdjBank0) > 0 Then
                    adjwagescost = adjwagescost + CDec(Val(adjcost0(I)))
                    banknum = Val(Adjmain0(I).AdjBank0)
                    If Val(Adjmain0(I).AdjCat0) = 0 Then
                        Adjmain0(I).AdjCat0 = employrec0.wagesCatNo0
                    End If
                    creddata0.cat0 = Adjmain0(I).AdjCat0
                    ' PayRunDate0 is read by position: a two-digit day at 0, a two-digit month at
                    ' 3 and a four-digit year at 6. crdate0 joins the year and month, so year 2024
                    ' and month 03 give 202403.
                    creddata0.mon0 = AllSetup0.PayRunDate0.Substring(3, 2) ' employ record to creditors file 
                    creddata0.year0 = AllSetup0.PayRunDate0.Substring(6, 4)
                    creddata0.day0 = AllSetup0.PayRunDate0.Substring(0, 2)
                    creddata0.nam0 = Mid(employrec0.first0, 1, 1) & " " & Trim(employrec0.name0)
                    creddata0.dis0 = Adjmain0(I).DesAdjust0 & " "
                    creddata0.PayReferance0 = "Wage " & Trim(Adjmain0(I).DesAdjust0)
                    creddata0.inv0 = " "
                    creddata0.chk0 = "  "
                    creddata0.order0 = "Wage"
                    creddata0.BANK0 = banknum.ToString
                    creddata0.RecTot0 = adjcost0(I)
                    creddata0.RecPer0 = "0  "
                    creddata0.tax0 = "0  "
                    creddata0.crdate0 = AllSetup0.PayRunDate0.Substring(6, 4) & AllSetup0.PayRunDate0.Substring(3, 2)
                    creddata0.supplier0 = employrec0.WageCredActNo0
                    ' SendWageAdj0 = "1" sends the entry to the monthly ledger file. Any other
                    ' value adds it to the creditor file credrec.led.
                    If AllSetup0.SendWageAdj0 = "1" Then
                        loadledrec()
                        filedate0 = ledrec0.mon0 & "-" & ledrec0.year0
                        FindEmptyLedRec(filedate0 & ".LG3", H, 320)
                        ' H = 0 means no free ledger record was found. Exit Sub then stops the
                        ' whole run. Employees already processed stay committed, the rest are not,
                        ' and the run date is not cleared.
                        If H = 0 Then
                            MsgBox(ledrec0.inv0 & " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                            Cursor = Cursors.Default
                            Exit Sub
                        End If
                    Else
                        Dim xx As Integer
                        FindEmptycreddata("credrec.led", 0, xx, 256)
                    End If
                End If
                '
                If Adjmain0(I).AdjustType0 = "0" And Val(Adjmain0(I).HandlePayAdj0) = 0 Then
                    ' Type 0 adjustments handled here are deductions. Special kinds 3 and 4 are
                    ' left out, because the next block writes those as super payments.
                    If Val(Adjmain0(I).SpecialDeduct0) <> 3 And Val(Adjmain0(I).SpecialDeduct0) <> 4 Then
                        ' A deduction is paid from the employee's wage bank and booked to the wage
                        ' category, but the creditor is the one set on the adjustment.
                        banknum = Val(employrec0.wagebankNo0)
                        creddata0.cat0 = employrec0.wagesCatNo0
                        creddata0.mon0 = AllSetup0.PayRunDate0.Substring(3, 2) ' employ record to creditors file 
                        creddata0.year0 = AllSetup0.PayRunDate0.Substring(6, 4)
                        creddata0.day0 = AllSetup0.PayRunDate0.Substring(0, 2)
                        creddata0.nam0 = Mid(employrec0.first0, 1, 1) & " " _
                            & Trim(employrec0.name0) & " / " _
                            & Trim(custaray0(Val(Adjmain0(I).creditorAct0)).name0)
                        creddata0.dis0 = Adjmain0(I).DesAdjust0 & " "
                        creddata0.PayReferance0 = Adjmain0(I).RefPayAdj0
                        creddata0.inv0 = " "
                        creddata0.chk0 = "  "
                        creddata0.order0 = "Deduction"
                        creddata0.BANK0 = banknum.ToString
                        creddata0.RecTot0 = adjcost0(I)
                        creddata0.RecPer0 = "0  "
                        creddata0.tax0 = "0  "
                        creddata0.crdate0 = AllSetup0.PayRunDate0.Substring(6, 4) & AllSetup0.PayRunDate0.Substring(3, 2)
                        creddata0.supplier0 = Adjmain0(I).creditorAct0
                        If AllSetup0.SendWageAdj0 = "1" Then
                            loadledrec()
                            filedate0 = ledrec0.mon0 & "-" & ledrec0.year0
                            FindEmptyLedRec(filedate0 & ".LG3", H, 320)
                            If H = 0 Then
                                MsgBox(ledrec0.inv0 & " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                                Cursor = Cursors.Default
                                Exit Sub
                            End If
                        Else
                            Dim xx As Integer
                            FindEmptycreddata("credrec.led", 0, xx, 256)
                        End If
                    End If
                End If
                If Adjmain0(I).AdjustType0 = "0" And Val(Adjmain0(I).HandlePayAdj0) = 0 Then
                    ' Special deductions 3 and 4 become extra super entries in the super category.
                    ' Whether they go to the ledger depends on SendWageSuper0, not SendWageAdj0.
                    If Val(Adjmain0(I).SpecialDeduct0) = 3 Or Val(Adjmain0(I).SpecialDeduct0) = 4 Then
                        banknum = Val(employrec0.wagebankNo0)
                        ClearcredRecord(creddata0)
                        creddata0.cat0 = employrec0.superCatNo0
                        creddata0.mon0 = AllSetup0.PayRunDate0.Substring(3, 2) ' employ record to creditors file 
                        creddata0.year0 = AllSetup0.PayRunDate0.Substring(6, 4)
                        creddata0.day0 = AllSetup0.PayRunDate0.Substring(0, 2)
                        creddata0.nam0 = Mid(employrec0.first0, 1, 1) & " " & Trim(employrec0.name0) _
                            & " / " _
                            & Trim(custaray0(Val(Adjmain0(I).creditorAct0)).name0)
                        creddata0.dis0 = "Super Extra " & Trim(Adjmain0(I).DesAdjust0) & " "
                        creddata0.inv0 = " "
                        creddata0.PayReferance0 = Adjmain0(I).RefPayAdj0
                        creddata0.chk0 = "  "
                        creddata0.order0 = "Super"
                        creddata0.BANK0 = banknum.ToString
                        creddata0.SupPay0 = "0"
                        creddata0.RecTot0 = adjcost0(I)
                        creddata0.RecPer0 = "0  "
                        creddata0.tax0 = "0  "
                        creddata0.crdate0 = AllSetup0.PayRunDate0.Substring(6, 4) & AllSetup0.PayRunDate0.Substring(3, 2)
                        creddata0.supplier0 = Adjmain0(I).creditorAct0
                        If AllSetup0.SendWageSuper0 = "1" Then
                            loadledrec()
                            filedate0 = ledrec0.mon0 & "-" & ledrec0.year0
                            FindEmptyLedRec(filedate0 & ".LG3", H, 320)
                            If H = 0 Then
                                MsgBox(ledrec0.inv0 & " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                                Cursor = Cursors.Default
                                Exit Sub
                            End If
                        Else
                            Dim xx As Integer
                            FindEmptycreddata("credrec.led", 0, xx, 256)
                        End If
                    End If
                End If

            Next   'HERE DO NO PAY RECORDS for ii = 1 To 20
            ' A tax entry is made only when the employee's total tax is more than 0.99.
            If Val(paydata0(y).allTaxTot0) > 0.99 Then ' write tax record 
                ' The setup's tax bank is checked against the same 1 to 40 range, with the
                ' employee's already-checked wage bank as the fallback. The change stays in
                ' AllSetup0 for the remaining employees, until the setup is reloaded after the
                ' loop.
                If Val(AllSetup0.TaxBankNum0) > 40 Or Val(AllSetup0.TaxBankNum0) < 1 Then
                    AllSetup0.TaxBankNum0 = employrec0.wagebankNo0
                End If
                banknum = Val(AllSetup0.TaxBankNum0)
                ' Once the tax category falls back to the wage category it is non-zero, because
                ' wagesCatNo0 was forced to 1 if unset. So this message can show only once per
                ' run.
                If Val(AllSetup0.TaxCatNum0) = 0 Then
                    MsgBox("Tax category is Not set please fix, wage cat will be used")
                    AllSetup0.TaxCatNum0 = employrec0.wagesCatNo0
                End If
                ClearcredRecord(creddata0)
                creddata0.cat0 = AllSetup0.TaxCatNum0
                creddata0.mon0 = AllSetup0.PayRunDate0.Substring(3, 2)
                creddata0.year0 = AllSetup0.PayRunDate0.Substring(6, 4)
                creddata0.day0 = AllSetup0.PayRunDate0.Substring(0, 2)
                creddata0.nam0 = Mid(employrec0.first0, 1, 1) & " " _
                    & Trim(employrec0.name0) & " / " _
                    & Trim(custaray0(Val(AllSetup0.TaxCredAct0)).name0)
                creddata0.dis0 = "Tax Payment"
                creddata0.PayReferance0 = AllSetup0.TaxPayRef0
                creddata0.order0 = "WageTax"
                creddata0.inv0 = " "
                creddata0.chk0 = " "
                creddata0.BANK0 = banknum.ToString
                creddata0.SupPay0 = "0"
                ' The tax amount is passed through Val, so the stored text becomes a plain number
                ' string.
                creddata0.RecTot0 = Val(paydata0(y).allTaxTot0).ToString
                creddata0.RecPer0 = "0  "
                creddata0.tax0 = "0  "
                creddata0.crdate0 = AllSetup0.PayRunDate0.Substring(6, 4) & AllSetup0.PayRunDate0.Substring(3, 2)
                creddata0.supplier0 = AllSetup0.TaxCredAct0
                If AllSetup0.SendWageTax0 = "1" Then
                    loadledrec()
                    filedate0 = ledrec0.mon0 & "-" & ledrec0.year0
                    FindEmptyLedRec(filedate0 & ".LG3", H, 320)
                    If H = 0 Then
                        MsgBox(ledrec0.inv0 & " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                Else
                    Dim xx As Integer
                    FindEmptycreddata("credrec.led", 0, xx, 256)
                End If
            End If  ' Val(paydata0(y).allTaxTot0) > 0.99 write
            ' The check adds super0 to supercon0, but the amount below takes superOther0 off
            ' super0 first.
            If Val(paydata0(y).supercon0) + Val(paydata0(y).super0) > 0.1 Then  ' write super record
                ' WRITE SUPER ???? IF UNPAID SUPER MIGHT HAVE different bank account
                If Val(employrec0.superbankNo0) > 40 Or Val(employrec0.superbankNo0) < 1 Then
                    employrec0.superbankNo0 = "1"
                End If
                banknum = Val(employrec0.superbankNo0)
                ' This fallback category is saved back into the employee record when saveone runs
                ' after the payments label.
                If Val(employrec0.superCatNo0) = 0 Then
                    MsgBox("Super category is Not set please fix, wage cat will be used")
                    employrec0.superCatNo0 = employrec0.wagesCatNo0
                End If
                ClearcredRecord(creddata0)
                creddata0.cat0 = employrec0.superCatNo0
                creddata0.mon0 = AllSetup0.PayRunDate0.Substring(3, 2)  ' employ record to creditors file 
                creddata0.year0 = AllSetup0.PayRunDate0.Substring(6, 4)
                creddata0.day0 = AllSetup0.PayRunDate0.Substring(0, 2)
                creddata0.nam0 = Mid(employrec0.first0, 1, 1) & " " _
                    & Trim(employrec0.name0) & " / " _
                    & Trim(custaray0(Val(employrec0.superCredActNo0)).name0)
                ' For example, supercon0 = 50, super0 = 300 and superOther0 = 20 give the
                ' description "Super Con 50 + 280 added". The total on the next line is then 330.
                creddata0.dis0 = "Super Con " & Trim(paydata0(y).supercon0) & " + " _
                    & Trim((Val(paydata0(y).super0) - Val(paydata0(y).superOther0)).ToString) & " added"
                creddata0.inv0 = " " ' employ record to creditors file 
                creddata0.PayReferance0 = employrec0.superPayRefer0
                creddata0.chk0 = "  "
                creddata0.order0 = "Super"
                creddata0.BANK0 = banknum.ToString
                creddata0.SupPay0 = "0"
                creddata0.RecTot0 = (Val(paydata0(y).supercon0) + (Val(paydata0(y).super0) - Val(paydata0(y).superOther0))).ToString
                creddata0.RecPer0 = "0  "
                creddata0.tax0 = "0  "
                creddata0.crdate0 = AllSetup0.PayRunDate0.Substring(6, 4) & AllSetup0.PayRunDate0.Substring(3, 2)
                creddata0.supplier0 = employrec0.superCredActNo0
                If AllSetup0.SendWageSuper0 = "1" Then
                    loadledrec()
                    filedate0 = ledrec0.mon0 & "-" & ledrec0.year0
                    FindEmptyLedRec(filedate0 & ".LG3", H, 320)
                    If H = 0 Then
                        MsgBox(ledrec0.inv0 & " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                Else
                    Dim xx As Integer
                    FindEmptycreddata("credrec.led", 0, xx, 256)
                End If
            End If  '  Val(paydata0(y).supercon0 write
            ' write employ wage credit record 
            If Val(paydata0(y).inHandTot0) > 1 Then
                ' The bank is checked again because a noPay skip does not come here, and this
                ' branch must not rely on the earlier check.
                If Val(employrec0.wagebankNo0) > 40 Or Val(employrec0.wagebankNo0) < 1 Then
                    employrec0.wagebankNo0 = "1"
                End If
                banknum = Val(employrec0.wagebankNo0)
                ClearcredRecord(creddata0)
                creddata0.cat0 = employrec0.wagesCatNo0
                creddata0.mon0 = AllSetup0.PayRunDate0.Substring(3, 2) ' employ record to creditors file 
                creddata0.year0 = AllSetup0.PayRunDate0.Substring(6, 4)
                creddata0.day0 = AllSetup0.PayRunDate0.Substring(0, 2)
                creddata0.nam0 = Mid(employrec0.first0, 1, 1) & " " _
                    & Trim(employrec0.name0)
                creddata0.dis0 = "Wages Net"
                creddata0.inv0 = " "
                creddata0.PayReferance0 = employrec0.PayRefer0
                creddata0.chk0 = "  "
                creddata0.order0 = "Wage"
                creddata0.BANK0 = banknum.ToString
                creddata0.SupPay0 = "0"
                ' Net pay minus the type 1 adjustments already paid on their own. For example,
                ' 1000 in hand with 150 of such adjustments gives 850.
                creddata0.RecTot0 = (Val(paydata0(y).inHandTot0) - adjwagescost).ToString
                creddata0.RecPer0 = "0  "
                creddata0.tax0 = "0  "
                creddata0.crdate0 = AllSetup0.PayRunDate0.Substring(6, 4) & AllSetup0.PayRunDate0.Substring(3, 2)
                creddata0.supplier0 = employrec0.WageCredActNo0
                If AllSetup0.SendWageNet0 = "1" Then
                    loadledrec()
                    filedate0 = ledrec0.mon0 & "-" & ledrec0.year0
                    FindEmptyLedRec(filedate0 & ".LG3", H, 320)
                    If H = 0 Then
                        MsgBox(ledrec0.inv0 & " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                Else
                    Dim xx As Integer
                    FindEmptycreddata("credrec.led", 0, xx, 256)
                End If
            End If
' From here on, every step runs whether or not noPay skipped the postings.
payments:
            calcHolidaysSick(y)

            ' The last-paid and paid-to dates move forward only when noPay is 0 or 1. A value of 2
            ' keeps them as they are.
            If noPay < 2 Then
                employrec0.datelastpay0 = paydata0(y).Paydate0
                employrec0.PaidToDate0 = paydata0(y).PaidToDate0

            End If
            saveone("employdata7.bw1", 0, y, 10, employln)
            ' The tax year comes from the run date's month and year, and it names the yearly wage
            ' and memo files.
            taxyear = taxYearF(CInt(Val(AllSetup0.PayRunDate0.Substring(3, 2))), CInt(Val(AllSetup0.PayRunDate0.Substring(6, 4))))
            dateval = taxyear.ToString
            loadone("wages" & Trim(dateval) & ".run", H, y, 0, payLn)
            paydataRec0 = paydata0(y)
            ' H, as left after loadone, is raised by one to give the new record number. That
            ' number is stored in YearRecnum0 so the yearly pay record can be found again.
            H = H + 1
            paydataRec0.YearRecnum0 = H.ToString
            saveone("wages" & Trim(dateval) & ".run", 0, H, 12, payLn)
            paymemo0.MemoText0 = Trim(paymemobox.Text)
            ' The memo for employee y is read from the pending memo file and saved into the yearly
            ' memo file at the same record number H as the pay record.
            loadone("payMemoNew.run", 0, y, 8, 256)
            saveone("payMemo" & Trim(dateval) & ".run", 0, H, 8, 256)
            ' Year-to-date totals are read after the new record is saved, so they include this pay
            ' before any slip is printed or emailed.
            getYTDtotals("wages" & Trim(dateval) & ".run", payyearendi, y, payLn)
            If printem = 1 Or printem = 6 Then
                ' While printing, runtime errors are skipped, not raised.
                On Error Resume Next
                doctype = 5
                Cursor = Cursors.WaitCursor
                J = 0
                exportboxs = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                ' The left and top offsets from company setup are multiplied by 3.935 before the
                ' print handler uses them.
                alinex = Val(CompSetup0.LEFTaline0) * 3.935
                aliney = Val(CompSetup0.TOPaline0) * 3.935
                PrintDocument1.Print()
                On Error GoTo 0
            End If
            If printem = 4 Or printem = 6 Then
                doctype = 5
                J = 0
                I = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                Label16.Text = " Email Working "
                notePanel.Visible = True
                ' The form is disabled while the email export and remittance run, and turned back
                ' on afterwards. emalAllTag is 1 only while emailRemit runs.
                Enabled = False
                exportToEmail()
                emalAllTag = 1
                emailRemit()
                timedelay(2)
                emalAllTag = 0
                Enabled = True
                Cursor = Cursors.Default
                Refresh()
                Activate()
                BringToFront()
                notePanel.Visible = False
            End If
            ' The cleaned record goes back into memory and New.run at slot y. The pending memo is
            ' overwritten with 254 spaces, so nothing from this employee stays pending.
            cleanPayData(paydataRec0)
            paydata0(y) = paydataRec0
            saveone("New.run", 0, y, 12, payLn)
            paymemo0.MemoText0 = (" ").PadRight(254)
            saveone("payMemoNew.run", 0, y, 8, 256)
        Next
        ' The employee list, pending pay lines and leave totals are reloaded after the loop, so
        ' the accrual difference uses the saved results.
        employendi = 0
        LoadEmployAray("employdata7.bw1", employendi, employLn)
        loadPayRun("New.run", 0, payLn)
        get_Leave_accural_tot()
        ' Reloading the setup from file drops the tax bank and category fallbacks made in the
        ' loop, before the accrual figure is stored.
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        AllSetup0.leaveAccrual0 = (holTot(0, 0) - sumSick).ToString
        noPay = 0
        ' Format with "c" shows the accrual in the system's currency format.
        Dim tKey2 As MsgBoxResult = MsgBox("Leave accrual this Pay = " & Format(Val(AllSetup0.leaveAccrual0), "c") & vbCr & vbCr & "Press Yes to Print Pay Run Totals", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAY RUN DONE")
        If tKey2 = MsgBoxResult.Yes Then
            PrintPaysBut_Click(e, Nothing)
        End If
        ' Blanking and saving PayRunDate0 marks that no run is waiting to be committed. This
        ' happens only when the loop finishes without an early Exit Sub.
        AllSetup0.PayRunDate0 = " "
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        ' The form's refresh handler runs and the employee tab is shown again, with the controls
        ' that were locked during the run turned back on.
        employForm_VisibleChanged(0, e)
        payTabBut.Enabled = True
        payPanel.Enabled = True
        employlist.Enabled = True
        empTabBut.Enabled = True
        DoPayPanel.Visible = False
        empTabBut_Click(0, e)
        Cursor = Cursors.Default
        Enabled = True
        Cursor = Cursors.Default
        Refresh()
        Activate()
        BringToFront()
        ListAllBut_Click(Nothing, Nothing)
        ' The other form's list is refreshed through its button handler so it shows the committed
        ' pays.
        listForm.STPbut_Click(Nothing, Nothing)


    End Sub

End Class
