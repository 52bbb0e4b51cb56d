' Prints pay rows and super summaries, filters the pay list by year and pay run, and drives
' navigation, hover help and the super upload panel. The shared value listtype selects what
' listForm_VisibleChanged rebuilds: pay-run changes move it between 0 and 2 or between 1 and 3,
' and super uploads set it to 4. Listall row k always stands for tempyear0(k + 1), so handlers
' find the record behind the focused item by adding one. Handlers call each other: a year change
' runs the pay-run handler, which reloads the list, so the order in which these flags change
' matters.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one pay record, tempyear0(AC), as a printed row at height T and advances T through
    ''' ByRef so the caller's next row starts below it; text is placed at fixed x positions, one per
    ''' column.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        ' The period column joins the first five characters of the pay date and the paid-to date,
        ' so both fields must hold at least five characters.
        Dim printstring As String = tempyear0(AC).Paydate0.Substring(0, 5) & " - " & tempyear0(AC).PaidToDate0.Substring(0, 5)
        ' The name combines the employee table entry picked by the record's employee number with
        ' the record's own fname0 text, wrapped by TextLongprint within the name column.
        PrintText(e, printstring, 5, T, True) : TextLongprint(e, Trim(employaray0(Val(tempyear0(AC).employnum0)).name0) & " " & Trim(tempyear0(AC).fname0), 120, 85, T, 1, 0, 0)
        ' The gross column adds the bulk amount and removes the super contribution, e.g. gross
        ' 1000, bulk 200, supercon 50 prints 1150 in the regional currency format.
        printstring = Format(Val(tempyear0(AC).Gross0) + Val(tempyear0(AC).BulkAmt0) - Val(tempyear0(AC).supercon0), "currency") : PrintText(e, printstring, 280, T, False)
        printstring = Format(Val(tempyear0(AC).allTaxTot0), "currency") : PrintText(e, printstring, 340, T, False)
        ' The super column shows super0 plus supercon0, so salary-sacrificed contributions appear
        ' here rather than in gross.
        printstring = Format(Val(tempyear0(AC).super0) + Val(tempyear0(AC).supercon0), "currency") : PrintText(e, printstring, 410, T, False)
        printstring = Format(Val(tempyear0(AC).Holidayloading0), "currency") : PrintText(e, printstring, 470, T, False)
        printstring = Format(Val(tempyear0(AC).deductions0), "currency") : PrintText(e, printstring, 540, T, False)
        printstring = Format(Val(tempyear0(AC).Allowance0), "currency") : PrintText(e, printstring, 600, T, False)
        printstring = Format(Val(tempyear0(AC).inHandTot0), "currency") : PrintText(e, printstring, 670, T, False)
        ' Hours worked is the sum of the three ordinary and two overtime hour fields, e.g. 38 + 0
        ' + 0 + 2 + 1.5 prints 41.5.
        printstring = Format(Val(tempyear0(AC).HoursWorked10) + Val(tempyear0(AC).HoursWorked20) + Val(tempyear0(AC).HoursWorked30) + Val(tempyear0(AC).HoursWorkedOvT10) + Val(tempyear0(AC).HoursWorkedOvT20), "0.0") : PrintText(e, printstring, 710, T, False)
        printstring = Format(Val(tempyear0(AC).holiday0), "0.0") : PrintText(e, printstring, 740, T, False)
        printstring = Format(Val(tempyear0(AC).sick0), "0.0") : PrintText(e, printstring, 765, T, False)
        ' A non-zero bulk amount gets an extra line below, printed in the allowance column, so
        ' that row uses 26 units of height instead of 13.
        If Val(tempyear0(AC).BulkAmt0) <> 0 Then
            T = T + 13
            printstring = Format(Val(tempyear0(AC).BulkAmt0), "currency") : PrintText(e, printstring, 600, T, False)
        End If
        T = T + 13
    End Sub
    ''' <summary>
    ''' A right click opens the adjust action only when exactly one row is selected, so
    ''' multi-selections are not adjusted together.
    ''' </summary>
    Private Sub Listall_MouseClick(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Listall.SelectedIndices.Count = 1 Then
                AdjustBut_Click(sender, e)
            End If
        End If
    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("wagelist.htm")
    End Sub
    ''' <summary>
    ''' Escape closes the window and F1 opens help; SuppressKeyPress stops the key from also
    ''' reaching the focused control.
    ''' </summary>
    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
        End If
    End Sub
    ''' <summary>
    ''' rf is set to 1 when the pointer leaves the list and back to 0 when it enters the total panel
    ''' or the top label.
    ''' </summary>
    Private Sub Listall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave
        rf = 1
    End Sub
    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub
    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub
    ''' <summary>
    ''' Clears both listreturn and listtype to 0, dropping any pay-run or super filter, then
    ''' rebuilds the list.
    ''' </summary>
    Private Sub allbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allbut.Click
        Listall.Focus()
        listreturn = 0 : listtype = 0 : listForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' One handler serves many controls, some on keyboard focus and some on mouse hover, and each
    ''' puts its Tag text into the help box.
    ''' </summary>
    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, exitbut.Enter, changebut.Enter, deletebut.Enter, undeletebut.Enter, printslipBut.Enter, listPrintbut.Enter, findBut.Enter, allbut.Enter, AdjustBut.Enter, nottagbut.Enter, taggedbut.Enter, payrunCombo.MouseEnter, STPbut.Enter, STPruncombo.MouseEnter, amendCk.MouseEnter, certCk.MouseEnter, agentusedCk.MouseEnter, agentsignCk.MouseEnter, STPprintCk.MouseEnter, uploadBut.Enter, SuperUpBut.Enter, SuperTagBut.Enter, SupListBut.Enter
        helpbox.Text = sender.tag
    End Sub
    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseEnter, allowBox.MouseEnter, superbox.MouseEnter, deductBox.MouseEnter, grossbox.MouseEnter, basebox.MouseEnter, otBox.MouseEnter, taxbox.MouseEnter, loadingBox.MouseEnter, netBox.MouseEnter, holiBox.MouseEnter, sickBox.MouseEnter, Bulkbox.MouseEnter, BaseWBox.MouseEnter, SupExtBox.MouseEnter, SupConBox.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Index 0 of the pay-run list clears the run filter; any other item filters by that run date.
    ''' Run filtering turns listtype 0 into 2 and 1 into 3, and clearing turns them back, while a
    ''' super list (4) always falls back to the unfiltered or filtered plain list.
    ''' </summary>
    Private Sub payrunCombo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles payrunCombo.DropDownClosed
        If payrunCombo.SelectedIndex <> 0 Then
            ' The 4 to 0 reset must come before the 0 to 2 test so that a super list becomes a
            ' run-filtered list in one pass.
            rundate = Trim(payrunCombo.SelectedItem.ToString) : If listtype = 4 Then listtype = 0
            If listtype = 0 Then listtype = 2
            If listtype = 1 Then listtype = 3
            listForm_VisibleChanged(Nothing, Nothing)
        Else
            If listtype = 4 Then listtype = 0
            If listtype = 2 Then listtype = 0
            If listtype = 3 Then listtype = 1
            listForm_VisibleChanged(Nothing, Nothing)
        End If
        ' Sending End moves the focused list to its last row after the reload.
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub
    Private Sub yearCombo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles yearCombo.DropDownClosed
        ' Yellow marks a chosen year that differs from the current tax year.
        If Val(taxyear) <> Val(Trim(yearCombo.Text)) Then yearCombo.BackColor = Color.Yellow Else yearCombo.BackColor = Color.White
        chtag = 0
        listyear = Trim(yearCombo.Text)
        ' Loads the whole year's pay records from the file named after the chosen year, e.g.
        ' wages2023.run for 2023, before the list is rebuilt.
        Loadyearpays("wages" & Trim(listyear) & ".run", payyearendi, payLn)
        payrunCombo_DropDownClosed(sender, e)
        ' After the pay-run handler has re-derived listtype, a run filter (2 or 3) is dropped back
        ' to 0 or 1, because a run date picked for the old year would not apply to the new one.
        If listtype = 2 Then allbut_Click(sender, e)
        If listtype = 3 Then listtype = 1 : listForm_VisibleChanged(Nothing, Nothing)
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    ''' <summary>
    ''' Totals super-related adjustments and super contributions over either the selected rows or
    ''' all rows, then prints them with document type 4.
    ''' </summary>
    Private Sub superBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles superBut.Click
        Listall.Focus() : Listall.Select()

        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ") : Exit Sub
        ElseIf Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Record Was Not Selected") : Exit Sub
        Else
            ' Prints anyway after the warning; the warning only reminds the user that the list
            ' should be sorted by pay run date.
            If sort <> 1 Then MsgBox("Note this list is not sorted by Pay Run Date! Please resort.")
            If Listall.FocusedItem Is Nothing Then Beep() : Exit Sub
            listallindex = Listall.FocusedItem.Index
            Me.Cursor = Cursors.WaitCursor
            CNT = 0

            ' A selection is already guaranteed here, so the Yes/No prompt always appears; Yes (6)
            ' keeps CNT at 6 and prints only the selected rows.
            If Listall.SelectedIndices.Count > 0 Then
                CNT = MsgBox("Press YES to print Selected Items Only" &
                vbCr & "Press NO to print All items.", vbQuestion + vbYesNo, "More than one Item was selected")
                If CNT <> 6 Then
                    CNT = 0 : nottagbut_Click(0, e)
                Else
                    taggedbut_Click(0, e)
                End If
            End If
            ' Loads the employee record, its adjustment definitions and the fund records,
            ' including the fund entry chosen by the employee's super account number, before the
            ' totals are built.
            loadone("employdata7.bw1", 0, employrecnum, 10, employln)
            loadAdjlist(employrec0.listdata0)
            Loadcust("Snamedata.bw3", custendi, custln)
            loadone("Snamedata.bw3", 0, Val(employrec0.superCredActNo0), 9, custln)

            ' ReDim clears the totals. Rows 1 to 4 of adjlinesuper hold per-record amounts by
            ' category, and row 5 holds the category totals, with column 5 of row 5 holding the
            ' total super contributions.
            ReDim adj(20), adjlinesuper(5, tempendi + 5)
            firstdate = "" : lastdate = "" : J = 1
            If CNT = 6 Then
                While J <= tempendi
                    ' List row J - 1 is the same record as tempyear0(J).
                    If Listall.Items(J - 1).Selected Then
                        paydataRec0 = tempyear0(J)
                        If firstdate = "" Then firstdate = paydataRec0.Paydate0
                        Dim t As Integer = 0
                        For i = 1 To 20
                            ' adjcost0 packs 20 amounts in fixed 10-character slices; slot i
                            ' starts at character 10 * (i - 1), e.g. slot 3 reads characters 20 to
                            ' 29.
                            adjcost0(i) = paydataRec0.adjcost0.Substring(t, 10)
                            ' Only adjustments with SpecialDeduct0 from 3 to 6 and type 0 count,
                            ' and only when the amount is non-zero and the record has super. Each
                            ' code maps to a row by subtracting 2, e.g. code 4 goes to row 2, and
                            ' that row's total builds up in adjlinesuper(5, 2).
                            If Val(Adjmain0(i).SpecialDeduct0) > 2 And Val(Adjmain0(i).SpecialDeduct0) < 7 Then
                                If Val(Adjmain0(i).AdjustType0) = 0 And Val(adjcost0(i)) <> 0 And Val(paydataRec0.super0) <> 0 Then

                                    adj(i) += Val(adjcost0(i)) : adjlinesuper(Val(Adjmain0(i).SpecialDeduct0) - 2, J) = Val(adjcost0(i))
                                    adjlinesuper(5, Val(Adjmain0(i).SpecialDeduct0) - 2) += Val(adjcost0(i))
                                End If
                            End If
                            t = t + 10
                        Next i
                        adjlinesuper(5, 5) += CDec(Val(paydataRec0.supercon0))
                    End If
                    J = J + 1
                End While
            Else
                ' Same totals as above, taken over every record instead of only the selected ones.
                While J <= tempendi
                    paydataRec0 = tempyear0(J)
                    If firstdate = "" Then firstdate = paydataRec0.Paydate0
                    Dim t As Integer = 0
                    For i = 1 To 20
                        adjcost0(i) = paydataRec0.adjcost0.Substring(t, 10)
                        If Val(Adjmain0(i).SpecialDeduct0) > 2 And Val(Adjmain0(i).SpecialDeduct0) < 7 Then
                            If Val(Adjmain0(i).AdjustType0) = 0 And Val(adjcost0(i)) <> 0 And Val(paydataRec0.super0) <> 0 Then

                                adj(i) += Val(adjcost0(i)) : adjlinesuper(Val(Adjmain0(i).SpecialDeduct0) - 2, J) = Val(adjcost0(i))
                                adjlinesuper(5, Val(Adjmain0(i).SpecialDeduct0) - 2) += Val(adjcost0(i))
                            End If
                        End If
                        t = t + 10
                    Next i
                    adjlinesuper(5, 5) += CDec(Val(paydataRec0.supercon0))
                    J = J + 1
                End While
            End If
            ' lastdate is still empty here, so it takes the pay date of the last record processed.
            If lastdate = "" Then lastdate = paydataRec0.Paydate0
            doctype = 4 : printtype()
            Me.Refresh() : Activate() : BringToFront() : Me.Cursor = Cursors.Default : notePanel.Visible = False
        End If

    End Sub
    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        If scrollPanel.Visible Then
            scrollPanel.Visible = False : openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True : openSBarBut.Visible = False
        End If
    End Sub

    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        Listall.Focus() : My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        Listall.Focus() : My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        keyRepeat("{UP}", Listall)
    End Sub
    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", Listall)
    End Sub
    Private Sub PUpBut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", Listall)
    End Sub
    Private Sub PDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", Listall)
    End Sub
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseUp, PDnBut.MouseUp, DnBut.MouseUp, RighBut.MouseUp, PUpBut.MouseUp, upBut.MouseUp
        keyrept = 0 : Listall.Focus()
    End Sub
    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftBut.MouseLeave, PDnBut.MouseLeave, DnBut.MouseLeave, RighBut.MouseLeave, PUpBut.MouseLeave, upBut.MouseLeave
        keyrept = 0 : Listall.Focus()
    End Sub
    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", Listall)
    End Sub
    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", Listall)
    End Sub
    ''' <summary>
    ''' Restarts the timer instead of loading the memo at once, so the memo is read after the
    ''' selection change is processed.
    ''' </summary>
    Private Sub Listall_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listall.SelectedIndexChanged

        Timer2.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer runs once per selection change. Any error, such as no focused item or a memo read
    ''' failure, jumps to L0 and blanks the memo label.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        On Error GoTo L0
        Timer2.Enabled = False
        Listall.Focus() : Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ") : Exit Sub
        End If
        listallindex = Listall.FocusedItem.Index : listallnum = listallindex + 1
        ' The record's YearRecnum0 locates its memo in that year's memo file.
        recnum = Val(tempyear0(listallnum).YearRecnum0)
        loadone("payMemo" & Trim(listyear) & ".run", 0, recnum, 8, 256)
        ' Line feeds become spaces so the memo fits on the single-line label.
        paymemoLabel.Text = Trim(paymemo0.MemoText0).Replace(vbLf, " ")
        Exit Sub
L0:
        paymemoLabel.Text = ""
    End Sub

    Private Sub SuperUpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuperUpBut.Click
        MsgBox("NOTE: Super Reporting can now be Done, but At this time Ozedi Super Reporting is done Separately to Wages STP, ( this will change some time in 2024 ). First time uploading you will need to start a new Account for Super with Ozedi." & vbCr &
            "Ring GarroNex for more info/Help 0400000000" _
        , , " SUPER UPLOADS ")
        ' Switches to the super list (listtype 4) for the chosen super run and reloads it; if
        ' nothing is found, the list goes back to the full unfiltered view.
        listtype = 4 : rundate = SuperRunCombo.Text : chtag = 1 : listForm_VisibleChanged(0, e)
        If Listall.Items.Count = 0 Then
            MsgBox("No Un-Sent Super Items Found ", MsgBoxStyle.MsgBoxSetForeground) : payrunCombo.SelectedIndex = 0 : listtype = 0 : chtag = 1 : listForm_VisibleChanged(0, e) : Exit Sub

        End If
        If Listall.FocusedItem Is Nothing Then Beep() : Exit Sub
        ' Takes the leading asterisk off the current sort column's header, e.g. "*Name" becomes
        ' "Name", then marks column 1 as the sort column.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1) : sort = 1
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text : listallindex = Listall.FocusedItem.Index : listallnum = listallindex + 1
        recnum = Val(tempyear0(listallnum).YearRecnum0) : resetlistall() : Listall.Focus()
        ' Opens the super panel at a fixed position with the latest super run selected, and
        ' disables the toolbar, top panel and list so that only the panel accepts input.
        STPbutPanel.Enabled = False : SuperRunCombo.SelectedIndex = SuperRunCombo.Items.Count - 1 : SuperPanel.Left = 360 : SuperPanel.Top = 50
        toppanel.Enabled = False : listPanel.Enabled = False
        loadone("AllSetup.fil", 0, 1, 6, SUln) : companybox2.Focus()
        ' Fills the panel's business, contact and super login fields from the shared setup record.
        companybox2.Text = Trim(AllSetup0.BizName0) : clientidBox2.Text = Trim(AllSetup0.clientid0) : BranchBox2.Text = Trim(AllSetup0.abnWageBranch0) : ABNBox2.Text = Trim(cleannumber(AllSetup0.TaxPayRef0)) : wpnBox2.Text = Trim(AllSetup0.abnWpnWage0) : AddBox2.Text = Trim(AllSetup0.BizAdd0) : CityBox2.Text = Trim(AllSetup0.Bizcity0) : stateBox2.Text = Trim(AllSetup0.BizState0) : pcodeBox2.Text = Trim(AllSetup0.BizPcode0) : contactBox2.Text = Trim(AllSetup0.Bizcontact0) : BizPhBox2.Text = Trim(AllSetup0.BizPh0) : emailBox2.Text = Trim(pinSetup0.EmailAdd0) : supUserBox.Text = Trim(AllSetup0.superuser0) : supPassBox.Text = Trim(AllSetup0.superPass0) : SuperPanel.Visible = True : SuperPanel.BringToFront()
        loadone("wageSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        CertNamebox.Text = Trim(User0(UH + 1).username0) : YYbox2.Text = dateyear0 : MMbox2.Text = datemonth0 : DDbox2.Text = dateday0

        ' SuperPrint0 codes: 0 clears both print boxes, 1 checks detail and leaves the list box as
        ' it was, 2 checks the list box only, and 3 checks both.
        If CompSetup0.SuperPrint0 = "0" Then PrintSupDetailCk.Checked = False : printSupListCk.Checked = False
        If CompSetup0.SuperPrint0 = "1" Then PrintSupDetailCk.Checked = True
        If CompSetup0.SuperPrint0 = "2" Then printSupListCk.Checked = True : PrintSupDetailCk.Checked = False
        If CompSetup0.SuperPrint0 = "3" Then PrintSupDetailCk.Checked = True : printSupListCk.Checked = True
        If certCk.Checked Then STPbutPanel.Enabled = True
        amendCk.Checked = False : alldone = 0
    End Sub

End Class
