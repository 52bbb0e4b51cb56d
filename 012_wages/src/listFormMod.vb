' Shows one year's wage payments in a virtual ListView, where each row is built on demand from the
' 1-based tempyear0 array and employee names come from employaray0. Clicking the list or pressing
' a key fills the summary boxes, on a honeydew background, from the G-prefixed total fields. The
' tagged button instead sums only the selected rows and shows them in yellow. Delete blanks one
' payment in the year's wages file, keeps a copy in UNDELETE0 and calls delHolidaysSick(1) on the
' employee record. Undelete writes that copy back if its slot is still empty and calls
' delHolidaysSick(0); both then reload through listForm_VisibleChanged.
Imports C1.Win.C1Spell
Imports RareFind.DigitalDocumentCreation
Imports System.text
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Virtual-mode callback. ItemIndex is 0-based but tempyear0 starts at 1, so row n reads
    ''' tempyear0(n + 1). The item text joins the record number and employee number with a hyphen.
    ''' </summary>
    Private Sub Listall_RetrieveVirtualItem(sender As Object, e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem
        e.Item = New ListViewItem(tempyear0(e.ItemIndex + 1).YearRecnum0 & "-" & tempyear0(e.ItemIndex + 1).employnum0)
        ' Rows alternate by 1-based position: ItemIndex 0 is position 1, which is odd and so light
        ' green, and ItemIndex 1 is white.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = Color.FromArgb(243, 255, 233)
        End If
        ' A supersent0 of "0" gives indigo text and, further down, an "@" before the super column,
        ' so both mark the same rows.
        If tempyear0(e.ItemIndex + 1).supersent0 = "0" Then
            e.Item.ForeColor = Color.Indigo
        Else
            e.Item.ForeColor = Color.DarkGreen
        End If
        e.Item.SubItems.Add(Trim(tempyear0(e.ItemIndex + 1).Paydate0))
        e.Item.SubItems.Add(Trim(tempyear0(e.ItemIndex + 1).PaidToDate0))
        e.Item.SubItems.Add(Trim(tempyear0(e.ItemIndex + 1).daystot0))
        ' The employee number text goes through Val and CInt to index employaray0, so a blank or
        ' non-numeric number reads entry 0.
        e.Item.SubItems.Add(Trim(employaray0(CInt(Val(tempyear0(e.ItemIndex + 1).employnum0))).name0) & " " & Trim(tempyear0(e.ItemIndex + 1).fname0))
        ' Ordinary hours are the sum of three fields and overtime the sum of two. Val turns a
        ' blank field into 0.
        e.Item.SubItems.Add(Val(tempyear0(e.ItemIndex + 1).HoursWorked10) + Val(tempyear0(e.ItemIndex + 1).HoursWorked20) + Val(tempyear0(e.ItemIndex + 1).HoursWorked30))
        e.Item.SubItems.Add((Val(tempyear0(e.ItemIndex + 1).HoursWorkedOvT10) + Val(tempyear0(e.ItemIndex + 1).HoursWorkedOvT20)).ToString)
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).Gross0), "c"))
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).allTaxTot0), "currency"))
        If tempyear0(e.ItemIndex + 1).supersent0 = "0" Then
            Rub = "@"
        Else
            Rub = ""
        End If
        ' Combined super is supercon0 plus super0. For example, 10 and 5 on an unsent row show as
        ' "@" followed by 15 in currency format.
        e.Item.SubItems.Add(Rub & Format(Val(tempyear0(e.ItemIndex + 1).supercon0) + Val(tempyear0(e.ItemIndex + 1).super0), "currency"))
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).deductions0), "c"))
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).Allowance0), "c"))
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).BulkAmt0), "c"))
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).Holidayloading0), "c"))
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).inHandTot0), "c"))
        e.Item.SubItems.Add(Trim(tempyear0(e.ItemIndex + 1).sick0))
        e.Item.SubItems.Add(Trim(tempyear0(e.ItemIndex + 1).holiday0))
        e.Item.SubItems.Add(Trim(tempyear0(e.ItemIndex + 1).daysWork0))
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).BaseWage0), "c"))
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).supercon0), "c"))
        e.Item.SubItems.Add(Format(Val(tempyear0(e.ItemIndex + 1).super0), "c"))
        ' The last column holds the 1-based tempyear0 index of the row.
        e.Item.SubItems.Add((e.ItemIndex + 1).ToString)



    End Sub

    Private Sub Listall_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick
        If Listall.Items.Count = 0 Then Exit Sub
        ' Dropping the first character strips the "*" sort marker from the old column, so "*Gross"
        ' becomes "Gross". This relies on that header carrying the marker.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
        sort = e.Column
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
        ' When no row has focus, the header marker has already moved, but resetlistall is not
        ' called.
        If Listall.FocusedItem Is Nothing Then Beep() : Exit Sub
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        ' recnum holds the focused row's record number when resetlistall runs.
        recnum = Val(tempyear0(listallnum).YearRecnum0)
        resetlistall()
        Listall.Focus()
    End Sub

    Private Sub Listall_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Listall.MouseEnter
        ' rf acts as a one-shot flag: the list is refreshed once when rf is 1 and windowsXP0 is
        ' "1", and rf is then cleared.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then Listall.Refresh() : rf = 0
        Listall.Focus()
        helpbox.Text = CStr(sender.tag)
    End Sub
    Private Sub texitbut_Click(sender As System.Object, e As System.EventArgs) Handles texitbut.Click
        ' listreturn selects the form to go back to. Values other than 0 or 1 leave this form
        ' showing.
        If listreturn = 1 Then
            employForm.Show()
            Me.Hide()
        ElseIf listreturn = 0 Then
            wageform.Show()
            Me.Hide()
        End If
    End Sub
    Private Sub tmaxbut_Click(sender As System.Object, e As System.EventArgs) Handles tmaxbut.Click

        ' with button restores FORM to TOP - MIDDLE 
        ' IF IN FULL SCREEN or MIN POSITION
        ' ELSE MAXimises 
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        ElseIf Me.Height < (Ht - 2) Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt

        ElseIf (Me.Height > Ht + 1 And Me.WindowState <> FormWindowState.Maximized) Or Hgt < 780 Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.Top = 5
            Me.Height = Hgt - 40
            Me.Width = wt
        End If


    End Sub
    Private Sub exitbut_Click(sender As System.Object, e As System.EventArgs) Handles exitbut.Click
        ' texitbut_Click does not read its sender, so passing 0 is harmless.
        Me.texitbut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Puts the G-prefixed totals in every box and also sets printHours, tottaxableInc and btax.
    ''' Those shared fields therefore follow whichever set of boxes was filled last.
    ''' </summary>
    Private Sub nottagbut_Click(sender As System.Object, e As System.EventArgs) Handles nottagbut.Click
        basebox.Text = (Ghours1 + Ghours2 + Ghours3).ToString
        basebox.BackColor = Color.Honeydew
        otBox.Text = Govertime.ToString
        otBox.BackColor = Color.Honeydew
        printHours = Govertime + (Ghours1 + Ghours2 + Ghours3)
        grossbox.Text = Format(GGross, "currency")
        grossbox.BackColor = Color.Honeydew
        taxbox.Text = Format(Gtaxtot, "currency")
        taxbox.BackColor = Color.Honeydew
        superbox.Text = Format(Gsupercon + Gsuper, "currency")
        superbox.BackColor = Color.Honeydew
        deductBox.Text = Format(Gdeduct, "currency")
        deductBox.BackColor = Color.Honeydew
        loadingBox.Text = Format(Gloading, "currency")
        loadingBox.BackColor = Color.Honeydew
        allowBox.Text = Format(Gallowance, "currency")
        allowBox.BackColor = Color.Honeydew
        netBox.Text = Format(Gnetwage, "currency")
        netBox.BackColor = Color.Honeydew
        sickBox.Text = Gsick.ToString
        sickBox.BackColor = Color.Honeydew
        holiBox.Text = Gholidays.ToString
        holiBox.BackColor = Color.Honeydew
        Bulkbox.Text = Format(gbulk, "currency")
        Bulkbox.BackColor = Color.Honeydew
        BaseWBox.Text = Format(gbasew, "currency")
        BaseWBox.BackColor = Color.Honeydew
        SupConBox.Text = Format(Gsupercon, "currency")
        SupConBox.BackColor = Color.Honeydew
        SupExtBox.Text = Format(Gsuper, "currency")
        SupExtBox.BackColor = Color.Honeydew
        tottaxableInc = GtaxableIncTot
        btax = gbulkTax

        Listall.Focus()

    End Sub

    ''' <summary>
    ''' The shared accumulators are reset before the loop so earlier sums do not carry over. The
    ''' sick and holi locals start at zero.
    ''' </summary>
    Private Sub taggedbut_Click(sender As System.Object, e As System.EventArgs) Handles taggedbut.Click
        Dim H As Integer = 0
        Dim sick As Decimal
        Dim holi As Decimal
        basew = 0.0
        base = 0.0
        totHours2 = 0.0
        Gross = 0.0
        taxtot = 0.0
        super = 0.0
        supercon = 0.0
        deduct = 0.0
        holidayloading = 0.0
        allowance = 0.0
        inhand = 0.0
        bulk = 0.0
        bulkTax = 0.0
        tottaxableInc = 0.0
        printHours = 0
        ' SelectedIndices is 0-based, so H + 1 picks the matching tempyear0 entry. With nothing
        ' selected, every box shows zero.
        For Each H In Listall.SelectedIndices
            base = base + CDec(Val(tempyear0(H + 1).HoursWorked10) + Val(tempyear0(H + 1).HoursWorked20) + Val(tempyear0(H + 1).HoursWorked30))
            totHours2 = totHours2 + CDec(Val(tempyear0(H + 1).HoursWorkedOvT10) + Val(tempyear0(H + 1).HoursWorkedOvT20))
            ' Recomputed each pass, so it ends as ordinary plus overtime hours. With nothing
            ' selected the loop never runs and printHours stays at the 0 set above.
            printHours = totHours2 + base
            Gross = Gross + CDec(Val(tempyear0(H + 1).Gross0))
            taxtot = taxtot + CDec(Val(tempyear0(H + 1).allTaxTot0))
            super = super + CDec(Val(tempyear0(H + 1).super0))
            supercon = supercon + CDec(Val(tempyear0(H + 1).supercon0))
            deduct = deduct + CDec(Val(tempyear0(H + 1).deductions0))
            holidayloading = holidayloading + CDec(Val(tempyear0(H + 1).Holidayloading0))
            allowance = allowance + CDec(Val(tempyear0(H + 1).Allowance0))
            inhand = inhand + CDec(Val(tempyear0(H + 1).inHandTot0))
            sick = sick + CDec(Val(tempyear0(H + 1).sick0))
            holi = holi + CDec(Val(tempyear0(H + 1).holiday0))
            bulk = bulk + CDec(Val(tempyear0(H + 1).BulkAmt0))
            bulkTax = bulkTax + CDec(Val(tempyear0(H + 1).BulkTaxAmt0))
            basew = basew + CDec(Val(tempyear0(H + 1).BaseWage0))
            tottaxableInc = tottaxableInc + CDec(Val(tempyear0(H + 1).TaxableIncTot0))
        Next H

        basebox.Text = base.ToString
        basebox.BackColor = Color.Yellow
        otBox.Text = totHours2.ToString
        otBox.BackColor = Color.Yellow
        grossbox.Text = Format(Gross, "currency")
        grossbox.BackColor = Color.Yellow
        taxbox.Text = Format(taxtot, "currency")
        taxbox.BackColor = Color.Yellow
        superbox.Text = Format(supercon + super, "currency")
        superbox.BackColor = Color.Yellow
        deductBox.Text = Format(deduct, "currency")
        deductBox.BackColor = Color.Yellow
        loadingBox.Text = Format(holidayloading, "currency")
        loadingBox.BackColor = Color.Yellow
        allowBox.Text = Format(allowance, "currency")
        allowBox.BackColor = Color.Yellow
        netBox.Text = Format(inhand, "currency")
        netBox.BackColor = Color.Yellow
        sickBox.Text = sick.ToString
        sickBox.BackColor = Color.Yellow
        holiBox.Text = holi.ToString
        holiBox.BackColor = Color.Yellow
        Bulkbox.Text = Format(bulk, "currency")
        Bulkbox.BackColor = Color.Yellow
        BaseWBox.Text = Format(basew, "currency")
        BaseWBox.BackColor = Color.Yellow
        SupConBox.Text = Format(supercon, "currency")
        SupConBox.BackColor = Color.Yellow
        SupExtBox.Text = Format(super, "currency")
        SupExtBox.BackColor = Color.Yellow
        ' btax receives the selected rows' bulk tax sum, in step with tottaxableInc, which the
        ' loop updates directly.
        btax = bulkTax


        Listall.Focus()

    End Sub

    Private Sub Listall_Click(sender As System.Object, e As System.EventArgs) Handles Listall.Click
        ' A plain click always returns the boxes to the totals and drops any tagged sum.
        Me.nottagbut_Click(0, e)

    End Sub
    Private Sub Listall_DoubleClick(sender As Object, e As System.EventArgs) Handles Listall.DoubleClick
        nottagbut_Click(0, e)
        ' A slip is printed only when fewer than two rows are selected.
        If Listall.SelectedIndices.Count < 2 Then printslipBut_Click(sender, e)
    End Sub
    Private Sub Listall_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyDown
        ' Any key shows the totals. Enter also prints a slip.
        nottagbut_Click(0, e)
        If e.KeyData = Keys.Enter Then _
        printslipBut_Click(sender, e)
    End Sub

    Private Sub changebut_Click(sender As System.Object, e As System.EventArgs) Handles changebut.Click

        MsgBox("To change a Wage Payment! First Delete the Payment, then redo the payrun for the Deleted pay only (or pays)" & vbCr & "See Help Files for steps [?]", MsgBoxStyle.Information, "HOW TO CHANGE PAY")
    End Sub
    Private Sub deletebut_Click(sender As System.Object, e As System.EventArgs) Handles deletebut.Click
        H = 0
        Listall.Focus()
        If Listall.Items.Count = 0 Then MsgBox("No Items In List ") : Exit Sub
        If Listall.SelectedIndices.Count = 0 Then MsgBox("A Reccord Was Not Selected") : Exit Sub
        If Listall.FocusedItem Is Nothing Then Beep() : Exit Sub
        listallindex = Listall.FocusedItem.Index
        ' Deletion needs exactly one selected row, and that row must also be the focused one.
        If Listall.Items(listallindex).Selected = False Or Listall.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        listallnum = listallindex + 1
        recnum = Val(tempyear0(listallnum).YearRecnum0)
        ' Loads record recnum of the year's wages file. The code then reads the payment from
        ' paydataRec0.
        loadone("wages" & Trim(listyear) & ".run", H, recnum, 12, payLn)
        loadone("employdata7.bw1", 0, Val(paydataRec0.employnum0), 10, employln)

        H = MsgBox("Do you wish to delete Wage to " & Trim(employaray0(Val(paydataRec0.employnum0)).name0) & " " & Trim(paydataRec0.fname0) & vbCr & paydataRec0.Paydate0 & " to " & paydataRec0.PaidToDate0 & vbCr & "NOTE: Payment Transactions sent to Creditors or Ledger will need to be corrected or deleted manually", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, " DELETE TRANSACTION ")
        ' MsgBox returns 2 for Cancel.
        If H = 2 Then Exit Sub
        delnum = recnum
        delyear = listyear

        ' Only one deleted payment is held, so a second delete replaces the copy kept for
        ' undelete.
        UNDELETE0 = paydataRec0

        H = Val(UNDELETE0.employnum0)
        ' The employee record is reloaded from the payment's employee number, adjusted by
        ' delHolidaysSick(1) and saved back.
        loadone("employdata7.bw1", 0, H, 10, employln)
        delHolidaysSick(1)
        saveone("employdata7.bw1", 0, H, 10, employln)

        ' The blanked record replaces the entry in both tempyear0 and payyear0 and is then written
        ' over the same file slot.
        cleanPayData(paydataRec0)
        tempyear0(listallnum) = paydataRec0
        payyear0(recnum) = paydataRec0
        saveone("wages" & Trim(listyear) & ".run", 0, recnum, 12, payLn)
        ' After deleting the last row, recnum moves to the previous row's record.
        If listallindex + 1 = Listall.Items.Count Then
            recnum = Val(tempyear0(listallnum - 1).YearRecnum0)
        End If
        listForm_VisibleChanged(0, e)
    End Sub

    Private Sub undeletebut_Click(sender As System.Object, e As System.EventArgs) Handles undeletebut.Click
        Listall.Focus()
        ' A delnum of 0 means there is nothing to restore.
        If delnum = 0 Then
            Beep()
            Exit Sub
        End If
        recnum = delnum
        loadone("wages" & Trim(delyear) & ".run", 0, recnum, 12, payLn)
        ' A non-blank fname0 shows the slot has been reused. The restore is refused and delnum is
        ' cleared, so the copy can no longer be restored.
        If Trim(paydataRec0.fname0) <> "" Then
            MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", MsgBoxStyle.Critical, Nothing)
            delnum = 0
            Exit Sub
        End If

        ' The saved payment is restored into the same year and slot it was deleted from.
        paydataRec0 = UNDELETE0

        payyear0(recnum) = paydataRec0
        saveone("wages" & Trim(delyear) & ".run", 0, recnum, 12, payLn)

        H = Val(paydataRec0.employnum0)
        loadone("employdata7.bw1", 0, H, 10, employln)
        ' delHolidaysSick(0) is the counterpart of the call with 1 made during delete.
        delHolidaysSick(0)
        saveone("employdata7.bw1", 0, H, 10, employln)
        delnum = 0
        Me.listForm_VisibleChanged(0, e)
        ' The button result is not used. The box only confirms the undelete.
        H = MsgBox("Wage to " & Trim(employaray0(Val(paydataRec0.employnum0)).name0) & " " & Trim(paydataRec0.fname0) & vbCr & paydataRec0.Paydate0 & " to " & paydataRec0.PaidToDate0 & vbCr & "Has been Undeleted", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, " DELETE TRANSACTION ")
    End Sub

End Class
