' Keeps employee leave balances in step with individual pay records, and builds adjustment
' reports, payslips and pay lists from rows chosen in the Listall list. Each button handler checks
' the list and its selection, then asks whether to use only selected rows or all rows. It loads
' the employee, wages and memo records through rwmod into shared records such as employrec0 and
' paydataRec0, and sets doctype. It then passes control to printtype, viewAdjustPrint or
' viewSlipPrint. Those routines show utilform or viewform and read the user's choice back from the
' shared K: 1 print, 2 printer setup, 3 export, 4 email, 5 preview. The shared page and total
' counters (J, I, pageNum, tot, subtot, Gtot and others) are reset to zero before every print,
' preview or email pass.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When del is 1, undoes a pay record's effect on the leave balances: it removes the accrual
    ''' and gives back the leave taken. Any other value applies the record instead. Only ordinary
    ''' hours, plus the extra and overtime rates flagged "1", count toward accrual. Example: 38
    ''' counted hours at HoursPerDay0 7.6 gives 5 days, but daysWork0 of 3 caps days at 3.
    ''' </summary>
    Private Sub delHolidaysSick(ByVal del As Integer)
        Dim hours As Decimal
        hours = Val(paydataRec0.HoursWorked10)
        If employrec0.rate2CalcHols0 = "1" Then hours = hours + Val(paydataRec0.HoursWorked20)
        If employrec0.rate3CalcHols0 = "1" Then hours = hours + Val(paydataRec0.HoursWorked30)
        If employrec0.Orate1CalcHolidays0 = "1" Then hours = hours + Val(paydataRec0.HoursWorkedOvT10)
        If employrec0.Orate2CalcHolidays0 = "1" Then hours = hours + Val(paydataRec0.HoursWorkedOvT20)
        Dim days As Decimal
        days = hours / Val(employrec0.HoursPerDay0)
        If Val(paydataRec0.daysWork0) < days Then
            days = Val(paydataRec0.daysWork0)
        End If
        Dim tdays, ndays As Integer
        tdays = Val(paydataRec0.daysWork0)
        ndays = Val(Format(days, "0"))
        ''''' RDO ONLY IF RDO ACCRUES
        If Val(employrec0.Rdotype0) > 0 Then
            If del = 1 Then
                employrec0.RdoDue0 = Format(Val(employrec0.RdoDue0) - Val(paydataRec0.rdoacrue0), "0.0#####")
                employrec0.RdoDue0 = Format(Val(employrec0.RdoDue0) + Val(paydataRec0.Rdo0), "0.0#####")
            Else
                employrec0.RdoDue0 = Format(Val(employrec0.RdoDue0) + Val(paydataRec0.rdoacrue0), "0.0#####")
                employrec0.RdoDue0 = Format(Val(employrec0.RdoDue0) - Val(paydataRec0.Rdo0), "0.0#####")
            End If
        End If
        Dim rdoHrs As Decimal
        rdoHrs = hours
        If Val(employrec0.Rdotype0) > 0 And Val(employrec0.Rdotype0) < 4 Then rdoHrs = rdoHrs - Val(paydataRec0.rdoacrue0)
        If Val(employrec0.Rdotype0) > 3 Then rdoHrs = rdoHrs - Val(paydataRec0.Rdo0)

        Dim days2 As Decimal
        ' Pro-rates the yearly entitlement over 260 working days. Example: YearHoliDays0 of 20 and
        ' days of 5 gives 20 / 260 * 5 ≈ 0.3846 days accrued.
        days2 = Val(employrec0.YearHoliDays0)
        days2 = days2 / 260
        days2 = days2 * days
        ' The two steps are mirror images, so running the record with del 1 and then with another
        ' value restores the starting balance, apart from rounding to six decimals.
        If del = 1 Then
            employrec0.HoliDaysDue0 = Format(Val(employrec0.HoliDaysDue0) - days2, "0.0#####")
            employrec0.HoliDaysDue0 = Format(Val(employrec0.HoliDaysDue0) + Val(paydataRec0.holiday0), "0.0#####")
        Else
            employrec0.HoliDaysDue0 = Format(Val(employrec0.HoliDaysDue0) + days2, "0.0#####")
            employrec0.HoliDaysDue0 = Format(Val(employrec0.HoliDaysDue0) - Val(paydataRec0.holiday0), "0.0#####")
        End If
        days2 = 0
        days2 = Val(employrec0.YearSickDays0)
        days2 = days2 / 260
        days2 = days2 * days
        If del = 1 Then
            employrec0.SickDaysDue0 = Format(Val(employrec0.SickDaysDue0) - days2, "0.0#####")
            employrec0.SickDaysDue0 = Format(Val(employrec0.SickDaysDue0) + Val(paydataRec0.sick0), "0.0#####")
        Else
            employrec0.SickDaysDue0 = Format(Val(employrec0.SickDaysDue0) + days2, "0.0#####")
            employrec0.SickDaysDue0 = Format(Val(employrec0.SickDaysDue0) - Val(paydataRec0.sick0), "0.0#####")
        End If
        ' With sick10Chk0 set to 1, the sick balance cannot exceed one year's entitlement.
        ' Example: a balance of 10.4 against YearSickDays0 of 10 is cut to 10.
        If Val(employrec0.sick10Chk0) = 1 And Val(employrec0.SickDaysDue0) > Val(employrec0.YearSickDays0) Then employrec0.SickDaysDue0 = employrec0.YearSickDays0.ToString
        days2 = 0
        ' Long service leave uses the same 260-day pro-rating as holidays and sick days.
        days2 = Val(employrec0.LSLYear0)
        days2 = days2 / 260
        days2 = days2 * days
        If del = 1 Then
            employrec0.LSLDaysDue0 = Format(Val(employrec0.LSLDaysDue0) - days2, "0.0#####")
            employrec0.LSLDaysDue0 = Format(Val(employrec0.LSLDaysDue0) + Val(paydataRec0.LSerLeve0), "0.0#####")
        Else
            employrec0.LSLDaysDue0 = Format(Val(employrec0.LSLDaysDue0) + days2, "0.0#####")
            employrec0.LSLDaysDue0 = Format(Val(employrec0.LSLDaysDue0) - Val(paydataRec0.LSerLeve0), "0.0#####")
        End If
    End Sub
    ''' <summary>
    ''' Sets the shared flags listreturn and listtype to 1 and moves payrunCombo back to its first
    ''' entry, then runs the texitbut handler with those flags in place.
    ''' </summary>
    Private Sub findBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBut.Click


        listreturn = 1
        payrunCombo.SelectedIndex = 0
        listtype = 1
        texitbut_Click(0, e)

    End Sub

    ''' <summary>
    ''' Adds up the 20 adjustment amounts over the chosen pay records into adj. When the sender is a
    ''' button, the result goes through printtype. When the sender is Listall itself, selected rows
    ''' are used without asking and the result is previewed through viewAdjustPrint.
    ''' </summary>
    Private Sub AdjustBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdjustBut.Click


        ' The list is focused first so that FocusedItem, read below, refers to the current row.
        Listall.Focus()
        Listall.Select()


        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If

        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected")
            Exit Sub
        End If

        If Listall.FocusedItem Is Nothing Then Beep() : Exit Sub
        ' tempyear0 starts at 1, so list row n matches tempyear0(n + 1).
        listallindex = Listall.FocusedItem.Index


        Me.Cursor = Cursors.WaitCursor

        If Not sender.name.ToString = "Listall" Then

            CNT = 0
            If Listall.SelectedIndices.Count > 0 Then
                ' MsgBox returns 6 for Yes, and only Yes leaves CNT at 6, which means selected
                ' rows only. Any other answer sets CNT to 0 and applies the untagged filter.
                CNT = MsgBox("Press YES to print Selected Items Only" + Chr(13) + "Press NO to print All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Item was selected")

                If CNT <> 6 Then
                    CNT = 0
                    nottagbut_Click(0, e)
                Else
                    taggedbut_Click(0, e)

                End If
            End If

        Else
            CNT = 6
            taggedbut_Click(0, e)
            employrecnum = Val(tempyear0(listallindex + 1).employnum0)
        End If


        Dim filename As String

        Dim linenum, recnum As Integer

        recnum = 0

        filename = "employdata7.bw1"

        linenum = 10

        ' Loads the employee record from employdata7.bw1, using a line count of 10. Its listdata0
        ' then supplies loadAdjlist.
        rwmod.loadone(filename, recnum, employrecnum, linenum, employln)
        rwmod.loadAdjlist(employrec0.listdata0)

        ' ReDim without Preserve clears every total to zero. Slots 1 to 20 are used.
        ReDim adj(20)  'depending on type of list 6 and 7 (adjustment list)

        firstdate = ""
        lastdate = ""

        ' J runs from 1 to tempendi, and list row J - 1 is tempyear0(J).
        J = 1
        Dim Kn As Integer

        If CNT = 6 Then

            Do Until J > tempendi
                If Listall.Items(J - 1).Selected = True Then
                    paydataRec0 = tempyear0(J)

                    If firstdate = "" Then firstdate = paydataRec0.Paydate0

                    Kn = 0
                    For I = 1 To 20

                        adjcost0(I) = paydataRec0.adjcost0.Substring(Kn, 10)

                        If Val(adjcost0(I)) <> 0 Then

                            adj(I) = adj(I) + Val(adjcost0(I))
                        End If
                        Kn = Kn + 10
                    Next
                End If
                J = J + 1

            Loop
        Else

            Do Until J > tempendi

                paydataRec0 = tempyear0(J)

                If firstdate = "" Then firstdate = paydataRec0.Paydate0

                Kn = 0
                For I = 1 To 20

                    adjcost0(I) = paydataRec0.adjcost0.Substring(Kn, 10)

                    If Val(adjcost0(I)) <> 0 Then

                        adj(I) = adj(I) + Val(adjcost0(I))
                    End If
                    Kn = Kn + 10
                Next

                J = J + 1
            Loop


        End If

        ' lastdate comes from the last record loaded into paydataRec0: the last selected row in
        ' selected mode, or row tempendi otherwise.
        If lastdate = "" Then lastdate = paydataRec0.Paydate0

        If Not sender.name.ToString = "Listall" Then

            doctype = 6
            printtype()
            Me.Refresh()
            Me.Activate()
            Me.BringToFront()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            notePanel.Visible = False

        Else
            doctype = 6
            viewAdjustPrint()
            Me.Refresh()
            Me.Activate()
            Me.BringToFront()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            notePanel.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Previews the adjustment report. K is set to 5 before viewform opens, and viewform can change
    ''' K. Afterwards 3 exports the report, 4 emails it, and any other value just restores the form.
    ''' </summary>
    Private Sub viewAdjustPrint()

        Me.Cursor = Cursors.WaitCursor
        J = 0
        I = 0
        pageNum = 1
        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0

        ' Both alignment offsets from the company setup are scaled by the same 3.935 factor before
        ' drawing.
        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935

        K = 5
        doctype = 6
        viewform.ShowDialog()

        If K = 3 Then export()

        If K = 4 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Label16.Text = " Email Working "
            notePanel.Visible = True
            ' The form stays disabled while exportToEmail and emailRemit run, so no other button
            ' can start work until the email is sent.
            Me.Enabled = False

            employForm.exportToEmail()
            employForm.emailRemit()
            Me.Enabled = True

        End If

        Me.Cursor = Cursors.Default
        Me.Refresh()
        Me.Activate()
        Me.BringToFront()
    End Sub


    ''' <summary>
    ''' Prints a payslip for the focused row. With more than one row selected, MsgBox returns 1 for
    ''' OK and 2 for Cancel. OK (CNT 1) prints every selected row directly, with no print dialog. A
    ''' single selection (CNT 0) goes through printtype. When the sender is Listall, the slip is
    ''' previewed through viewSlipPrint instead.
    ''' </summary>
    Private Sub printslipBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles printslipBut.Click

        Listall.Focus()
        Listall.Select()


        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If

        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected")
            Exit Sub
        End If

        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press OK to print Selected Items Only " + Chr(13) + "Press Cancel to Cancel." + Chr(13) + "NOTE: If you press OK Printing will start now!" + Chr(13) + "NOTE: To Email you must select one at a time!", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "More than one Item was selected")

            If CNT = 2 Then
                CNT = 0
                Exit Sub
            End If

        End If


        If Listall.FocusedItem Is Nothing Then Beep() : Exit Sub
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        ' YearRecnum0 is the record's position in that year's wages file. It is also used for the
        ' matching record in the memo file.
        recnum = Val(tempyear0(listallnum).YearRecnum0)

        Dim recnumtemp As Integer

        Dim filename As String
        Dim n As Integer

        Dim linenum As Integer

        linenum = 12
        Dim recnumPay As Integer
        recnumPay = recnum

        ' Year-specific file names are built from listyear, for example wages plus the trimmed
        ' year plus .run.
        filename = "wages" + Trim(listyear) + ".run"

        n = 0
        rwmod.loadone(filename, n, recnumPay, linenum, payLn)

        filename = "payMemo" + Trim(listyear) + ".run"

        n = 0
        ' The memo record is read with line count 8 and width 256 at the same record number as the
        ' wages record.
        rwmod.loadone(filename, n, recnumPay, 8, 256)

        filename = "employdata7.bw1"
        recnum = 0
        ' The employee number is read from paydataRec0 after the wages file has been loaded.
        recnumtemp = Val(paydataRec0.employnum0)
        rwmod.loadone(filename, recnum, recnumtemp, 10, employln)

        ' Year-to-date totals for this employee are gathered from the year's wages file, up to
        ' payyearendi.
        rwmod.getYTDtotals("wages" + Trim(listyear) + ".run", payyearendi, Val(paydataRec0.employnum0), payLn)


        If Not sender.name.ToString = "Listall" Then

            preCommit = 0
            ' In batch mode each selected row reloads its own memo, employee record and YTD totals
            ' before printing, so no slip uses the focused row's data.
            If CNT = 1 Then
                Me.Cursor = Cursors.WaitCursor
                J = 1
                Do
                    If Listall.Items(J - 1).Selected = True Then
                        recnumtemp = Val(tempyear0(J).employnum0)
                        paydataRec0 = tempyear0(J)

                        recnumPay = Val(tempyear0(J).YearRecnum0)
                        filename = "payMemo" + Trim(listyear) + ".run"
                        n = 0
                        rwmod.loadone(filename, n, recnumPay, 8, 256)

                        filename = "employdata7.bw1"
                        recnum = 0
                        rwmod.loadone(filename, recnum, recnumtemp, 10, employln)
                        rwmod.getYTDtotals("wages" + Trim(listyear) + ".run", payyearendi, recnumtemp, payLn)

                        On Error Resume Next
                        doctype = 5
                        pageNum = 1
                        temptot = 0
                        tot = 0
                        subtot = 0
                        Gtot = 0
                        alinex = Val(CompSetup0.LEFTaline0) * 3.935
                        aliney = Val(CompSetup0.TOPaline0) * 3.935

                        ' Each slip is printed as its own print job, with the counters reset
                        ' beforehand.
                        PrintDocument1.Print()
                        J = J + 1
                    Else

                        J = J + 1
                    End If
                    ' The check comes after J is incremented, so the last row checked is tempendi.
                    If J > tempendi Then Exit Do
                Loop
            Else

                doctype = 5
                pageNum = 1
                printtype()

            End If



            Me.Refresh()
            Me.Activate()
            Me.BringToFront()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            notePanel.Visible = False
        Else
            preCommit = 0
            viewSlipPrint()
            Me.Refresh()
            Me.Activate()
            Me.BringToFront()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            notePanel.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same flow as viewAdjustPrint, but with doctype 5 for a payslip preview.
    ''' </summary>
    Private Sub viewSlipPrint()

        Me.Cursor = Cursors.WaitCursor
        J = 0
        I = 0
        pageNum = 1
        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0

        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935

        K = 5
        doctype = 5
        viewform.ShowDialog()

        If K = 3 Then export()

        If K = 4 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Label16.Text = " Email Working "
            notePanel.Visible = True
            Me.Enabled = False

            employForm.exportToEmail()
            employForm.emailRemit()
            Me.Enabled = True

        End If

        Me.Cursor = Cursors.Default

        Me.Refresh()
        Me.Activate()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Prints the pay list (doctype 7). If any rows are selected, Yes keeps only the tagged rows
    ''' and No applies the untagged filter. With no selection, it prints without changing the
    ''' filter.
    ''' </summary>
    Private Sub listPrintbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles listPrintbut.Click

        Listall.Select()


        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If

        CNT = 0
        If Listall.SelectedIndices.Count > 0 Then

            CNT = MsgBox("Press YES to print Selected Items Only" + Chr(13) + "Press NO to print All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Item was selected")

            If CNT <> 6 Then
                CNT = 0
                nottagbut_Click(0, e)
            Else
                taggedbut_Click(0, e)

            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        doctype = 7

        printtype()

        Me.Cursor = Cursors.Default

        Me.Refresh()
        Me.Activate()
        Me.BringToFront()
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' One handler serves every listed control and shows that control's Tag text in helpbox.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpbox.MouseEnter, exitbut.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, allbut.MouseEnter, nottagbut.MouseEnter, taggedbut.MouseEnter, yearCombo.MouseEnter, findBut.MouseEnter, AdjustBut.MouseEnter, printslipBut.MouseEnter, listPrintbut.MouseEnter, changebut.MouseEnter, deletebut.MouseEnter, undeletebut.MouseEnter, STPbut.MouseEnter, biznameOKBut.MouseEnter, stpexitbut.MouseEnter, lastPayBut.MouseEnter, updateSTPBut.MouseEnter, uploadBut.MouseEnter, SuperUpBut.MouseEnter, SuperTagBut.MouseEnter, SupListBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Shows utilform again and again until the user picks something other than print or printer
    ''' setup. K of 0 returns at once. 1 prints. 2 runs printer setup and shows the dialog again. 5,
    ''' 4 and 3 leave the loop for preview, email or export.
    ''' </summary>
    Public Sub printtype()
        pag = 1

        Do
            K = 0
            P = 0
            ' Slips and adjustment reports (doctype below 7) offer email. The email button turns
            ' green only when employrec0.email0 contains "@".
            If doctype < 7 Then
                utilform.emailbut.Visible = True
                If InStr(employrec0.email0, "@") > 0 Then
                    utilform.emailbut.BackColor = Color.LawnGreen
                Else
                    utilform.emailbut.BackColor = Color.LightGray
                End If
                utilform.ShowCk.Visible = True
                utilform.folderCk.Visible = True
            Else
                utilform.emailbut.Visible = False
                utilform.ShowCk.Visible = False
                utilform.folderCk.Visible = False
            End If


            utilform.formatPanel.Visible = False
            utilform.PrintPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()

            Me.BringToFront()

            If K = 0 Then Exit Sub

            If K = 1 Then
                exportboxs = 0
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                alinex = Val(CompSetup0.LEFTaline0) * 3.935
                aliney = Val(CompSetup0.TOPaline0) * 3.935

                ' For doctype below 4, the report prints pag times, each with freshly reset
                ' counters. pag starts at 1 and is updated by printer setup. Example: pag 3 gives
                ' three print jobs. Other doc types always print once.
                If doctype < 4 Then

                    For start = 1 To pag
                        J = 0

                        I = 0
                        pageNum = 1
                        temptot = 0
                        negtot = 0
                        postot = 0
                        tot = 0
                        subtot = 0
                        Gtot = 0
                        PrintDocument1.Print()
                    Next
                Else
                    J = 0
                    I = 0
                    pageNum = 1
                    temptot = 0
                    negtot = 0
                    postot = 0
                    tot = 0
                    subtot = 0
                    Gtot = 0
                    PrintDocument1.Print()
                End If
                ' start is the shared loop variable and is set back to 0 once printing ends.
                start = 0

            ElseIf K = 2 Then

                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                If doctype < 4 Then
                    pag = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, pag)
                Else
                    ' Other doc types always pass 1 as the copy count.
                    pag = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, 1)
                End If
                Me.Cursor = System.Windows.Forms.Cursors.Default

            Else
                Exit Do
            End If
        Loop
        If K = 5 Then 'preview
            Me.Cursor = Cursors.WaitCursor
            J = 0
            I = 0
            pageNum = 1
            ' exportboxs is 1 only while the preview is open and is cleared as soon as viewform
            ' closes.
            exportboxs = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            viewform.ShowDialog()
            exportboxs = 0
            Me.Activate()
            Me.BringToFront()
        End If
        If K = 4 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Label16.Text = " Email Working "
            notePanel.Visible = True
            Me.Enabled = False

            employForm.exportToEmail()
            employForm.emailRemit()
            Me.Enabled = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me.Refresh()
            Me.Activate()
            Me.BringToFront()
            ' The email path returns early, after restoring the form, so the export check below
            ' never runs for K of 4.
            Exit Sub
        End If
        If K = 3 Then export()
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
End Class
