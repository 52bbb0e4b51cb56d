' Prepares an STP payroll report from the employee list form. STPbut_Click fills a setup panel
' with the pay-run dates and with the business and per-computer settings loaded from file.
' STPruncombo_DropDownClosed turns the chosen run into a single-date view of the list.
' biznameOKBut_Click checks the panel and saves both setup files. If the user goes on, it also
' checks whether the run was sent before, gathers pay rows, and builds the XML header plus one
' record for each tagged employee. Module-level state such as AllSetup0, CompSetup0, stpdates0,
' tempyear0 and rundate carries values between these handlers, and only STPbut_Click shows the
' panel.
Imports System.Object
Imports System.IO
Imports System.Xml
Imports RareFind.DigitalDocumentCreation

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Sub STPbut_Click(ByVal sender As System.Object,
    ByVal e As System.EventArgs) Handles STPbut.Click
        ' Stops before FocusedItem is read on an empty list or when no row has focus.
        If Listall.Items.Count = 0 OrElse Listall.FocusedItem Is Nothing Then Exit Sub
        ' Strips the first character, the "*" sort marker, from the current sort column header
        ' before the marker moves to column 1.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
        fileTag = "S"
        sort = 1
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
        ' Rows in tempyear0 start at 1, so the zero-based ListView index is shifted by one to find
        ' the record behind the focused row.
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        recnum = Val(tempyear0(listallnum).YearRecnum0)
        resetlistall()
        Listall.Focus()
        STPbutPanel.Enabled = False
        payrunCombo.Items.Clear()
        STPruncombo.Items.Clear()
        payrunCombo.Items.Add("All Dates")
        ' Adds a date only when it differs from the entry before it, so only back-to-back
        ' duplicates are dropped. STPruncombo gets the same dates without "All Dates", so each of
        ' its indexes is one lower than in payrunCombo.
        For J = 1 To payrunendi
            If payrunAray(J) <> payrunAray(J - 1) Then
                payrunCombo.Items.Add(payrunAray(J))
                STPruncombo.Items.Add(payrunAray(J))
            End If
        Next
        If payrunCombo.SelectedIndex = -1 Then payrunCombo.SelectedIndex = 0
        ' Called directly to pick the default pay run and refresh the list before the panel is
        ' shown.
        STPruncombo_DropDownClosed(STPruncombo, Nothing)
        BizSetupPanel.Left = 360
        BizSetupPanel.Top = 50
        toppanel.Enabled = False
        listPanel.Enabled = False

        ' Fills AllSetup0 with the shared business details shown in the panel's company fields.
        loadone("AllSetup.fil", 0, 1, 6, SUln)  ' load the ALL Setup file.
        companybox.Focus()
        companybox.Text = Trim(AllSetup0.BizName0)
        clientidBox.Text = Trim(AllSetup0.clientid0)
        BranchBox.Text = Trim(AllSetup0.abnWageBranch0)
        ABNBox.Text = Trim(cleannumber(AllSetup0.TaxPayRef0))
        wpnBox.Text = Trim(AllSetup0.abnWpnWage0)
        AddBox.Text = Trim(AllSetup0.BizAdd0)
        CityBox.Text = Trim(AllSetup0.Bizcity0)
        stateBox.Text = Trim(AllSetup0.BizState0)
        pcodeBox.Text = Trim(AllSetup0.BizPcode0)
        contactBox.Text = Trim(AllSetup0.Bizcontact0)
        BizPhBox.Text = Trim(AllSetup0.BizPh0)
        emailBox.Text = Trim(pinSetup0.EmailAdd0)

        BizSetupPanel.Visible = True : BizSetupPanel.BringToFront()

        'load in the last wage setup for this computer
        loadone("wageSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        ' The certifying name and the agent contact both default to the current user, and the
        ' certification date defaults to today's date parts.
        CertNamebox.Text = Trim(User0(UH + 1).username0)
        YYbox.Text = dateyear0
        MMbox.Text = datemonth0
        ddBox.Text = dateday0
        If CompSetup0.STPprintYN0 = "1" Then STPprintCk.Checked = True Else STPprintCk.Checked = False
        agentABNbox.Text = Trim(CompSetup0.agentABN0)
        AgentRegobox.Text = Trim(CompSetup0.agentRego0)
        AgentemailBox.Text = Trim(CompSetup0.agentEmail0)
        AgentContactBox.Text = Trim(User0(UH + 1).username0)
        AgentIDbox.Text = Trim(CompSetup0.agentDECkID0)
        agentPHbox.Text = Trim(CompSetup0.agentPH0)
        agentYearBox.Text = dateyear0
        agentmonthBox.Text = datemonth0
        agentdaybox.Text = dateday0
        ' The send panel is re-enabled only when the certify box is already ticked.
        If certCk.Checked Then STPbutPanel.Enabled = True
        If CompSetup0.useagent0 = "1" Then agentusedCk.Checked = True Else agentusedCk.Checked = False
        amendCk.Checked = False
        alldone = 0
    End Sub
    Private Sub STPruncombo_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STPruncombo.DropDownClosed
        If STPruncombo.SelectedIndex > -1 Then
            ' The last STPruncombo index equals payrunCombo.Count - 2 because of the extra "All
            ' Dates" entry. For example, with 4 items in payrunCombo, index 2 is the latest run.
            ' Any other pick only brings up a message, and the selection stays.
            If STPruncombo.SelectedIndex <> payrunCombo.Items.Count - 2 Then MsgBox("Is the date selected right?")
        Else
            ' With nothing selected, the latest pay run is chosen.
            STPruncombo.SelectedIndex = payrunCombo.Items.Count - 2
        End If
        ' Adds one to skip "All Dates", so both combos point at the same date.
        payrunCombo.SelectedIndex = STPruncombo.SelectedIndex + 1
        rundate = Trim(payrunCombo.Text)
        listtype = 2  'using listtype to identify this requirement is to display single day by ByVal #2
        chtag = 1
        ' Rebuilds the list view for the single date now held in rundate.
        Call listForm_VisibleChanged(0, e)
    End Sub

    Private Sub biznameOKBut_Click(ByVal sender As System.Object,
      ByVal e As System.EventArgs) Handles biznameOKBut.Click, stpexitbut.Click

        Dim r As Integer
        ' Handles both the OK and the exit button. On exit the message is only a warning, and
        ' every check below still runs.
        If sender.text = "E&xit Save" Then MsgBox("All details must still be entered before you can Exit")
        If Trim(companybox.Text) = "" Then MsgBox("Company Name not entered") : Return
        ' An empty or zero branch becomes 1 instead of being rejected.
        If Val(BranchBox.Text) < 1 Then BranchBox.Text = "1"
        ' The ABN check counts characters, not digits. Either an 11-character ABN or a non-blank
        ' WPN is required, but both 11 characters long are refused.
        If Len(Trim(ABNBox.Text)) < 11 And Trim(wpnBox.Text) = "" Then MsgBox("Your ABN or WPN is not entered") : Return
        If Len(Trim(ABNBox.Text)) = 11 And Len(Trim(wpnBox.Text)) = 11 Then MsgBox("Your WPN should be blank") : Return
        ' A blank email passes. Only non-empty text without "@" is refused.
        If InStr(emailBox.Text, "@") = 0 And Len(emailBox.Text) > 0 Then MsgBox("email Address must be entered") : Return
        If Trim(AddBox.Text) = "" Then MsgBox("Address not entered") : Return
        If Trim(CityBox.Text) = "" Then MsgBox("City Name not entered") : Return
        If Trim(stateBox.Text) = "" Then MsgBox("State not entered [NSW VIC QLD NT WA SA ACT TAS]") : Return
        ' Val reads the leading number, so a postcode below 1000 or starting with letters fails.
        If Val(pcodeBox.Text) < 1000 Then MsgBox("Post code not entered") : Return
        If Trim(contactBox.Text) = "" Then MsgBox("Contact Name not entered") : Return
        If Trim(clientidBox.Text) = "" Then MsgBox("Client ID Number not entered") : Return
        If Trim(CertNamebox.Text) = "" Then MsgBox("Certified Name not entered") : Return
        If Val(ddBox.Text) < 1 Or Val(ddBox.Text) > 31 Then MsgBox("Certified Day date not entered") : Return
        If Val(MMbox.Text) < 1 Or Val(MMbox.Text) > 12 Then MsgBox("Certified Month date not entered") : Return
        If Val(YYbox.Text) < 1950 Or Val(YYbox.Text) > 2099 Then MsgBox("Certified Year date not entered") : Return

        ' Agent fields are checked only when the agent box is ticked. Even so, they are all saved
        ' into CompSetup0 further down.
        If agentusedCk.Checked Then
            If Trim(AgentContactBox.Text) = "" Then MsgBox("Agent Contact Name was not entered") : Return
            If Trim(agentPHbox.Text) = "" Then MsgBox("Agents Area and Phone Number was not entered") : Return
            ' The phone number must have at least 10 characters after cleannumber, so an area code
            ' is expected.
            Rub = cleannumber(agentPHbox.Text & " ")
            If Len(Rub) < 10 Then MsgBox("Phone Number with Area code has not been entered") : Return

            If Trim(agentABNbox.Text) = "" Then MsgBox("The Agents ABN is not entered") : Return
            If Trim(AgentemailBox.Text) = "" Then MsgBox("Agents email not entered") : Return
            If Trim(AgentIDbox.Text) = "" Then MsgBox("Certified Agents id/Name not entered") : Return
            If Val(agentdaybox.Text) < 1 Or Val(agentdaybox.Text) > 31 Then MsgBox("Agents Certified Day date not entered") : Return
            If Val(agentmonthBox.Text) < 1 Or Val(agentmonthBox.Text) > 12 Then MsgBox("Agents Certified Month date not entered") : Return
            If Val(agentYearBox.Text) < 1950 Or Val(agentYearBox.Text) > 2099 Then MsgBox("Agents Certified Year date not entered") : Return
        End If

        ' Each stored field gets a trailing space added. Free-text fields also go through
        ' xmlclean1, since they later end up in the XML report.
        AllSetup0.BizName0 = xmlclean1(Trim(companybox.Text) + " ")
        AllSetup0.clientid0 = Trim(clientidBox.Text) + " "
        AllSetup0.abnWageBranch0 = Trim(BranchBox.Text) + " "
        AllSetup0.TaxPayRef0 = Trim(ABNBox.Text) + " "
        AllSetup0.abnWpnWage0 = Trim(wpnBox.Text) + " "
        AllSetup0.BizAdd0 = xmlclean1(Trim(AddBox.Text) + " ")
        AllSetup0.Bizcity0 = xmlclean1(Trim(CityBox.Text) + " ")
        AllSetup0.BizState0 = xmlclean1(Trim(stateBox.Text) + " ")
        AllSetup0.BizPcode0 = xmlclean1(Trim(pcodeBox.Text) + " ")
        AllSetup0.Bizcontact0 = xmlclean1(Trim(contactBox.Text) + " ")
        AllSetup0.BizPh0 = Trim(BizPhBox.Text) + " "
        Rub = cleannumber(AllSetup0.BizPh0)
        ' This check comes after AllSetup0 has already been updated in memory. If it fails, the
        ' edits stay in AllSetup0, but AllSetup.fil is not written.
        If Len(Rub) < 10 Then MsgBox("Phone Number with Area code has not been entered") : Return
        AllSetup0.BizPh0 = Rub
        saveone("AllSetup.fil", 0, 1, 6, SUln)  ' save the ALL Setup file.

        CompSetup0.STPsignName0 = xmlclean1(Trim(CertNamebox.Text) + " ")
        ' Month and day are padded to two digits. The year uses "###0" here but "0000" for the
        ' agent date, so only the agent date pads a short year.
        CompSetup0.STPsignDate0 = Format(Val(YYbox.Text), "###0") + "-" + Format(Val(MMbox.Text), "00") + "-" + Format(Val(ddBox.Text), "00")
        If STPprintCk.Checked = True Then
            CompSetup0.STPprintYN0 = "1"
        Else
            CompSetup0.STPprintYN0 = "0"
        End If
        CompSetup0.agentABN0 = cleannumber(agentABNbox.Text) + " "
        CompSetup0.agentRego0 = cleannumber(AgentRegobox.Text) + " "
        CompSetup0.agentEmail0 = ascClean(AgentemailBox.Text) + " "
        CompSetup0.agentcontact0 = xmlclean1(Trim(AgentContactBox.Text) + " ")
        CompSetup0.agentDECkID0 = AgentIDbox.Text + " "
        CompSetup0.agentPH0 = cleannumber(agentPHbox.Text) + " "
        agentDate = Format(Val(agentYearBox.Text), "0000") + "-" + Format(Val(agentmonthBox.Text), "00") + "-" + Format(Val(agentdaybox.Text), "00")

        If agentusedCk.Checked Then CompSetup0.useagent0 = "1" Else CompSetup0.useagent0 = "0"
        If agentsignCk.Checked Then CompSetup0.agentSign0 = "1" Else CompSetup0.agentSign0 = "0"
        saveone("wageSetup" + computer + ".fil", 0, 1, 7, compsetupln)  ' save the current setup info for this computer before adding the names

        ' A pay run date is required only when the user goes on to build the report. Exit skips
        ' this check.
        If STPruncombo.Text = "" And UCase(Mid(sender.text.ToString(), 1, 5)) <> "E&XIT" Then MsgBox("Pay Run Date not entered") : Return

        Dim xxxx As String, EmployerRecord As Integer
        ' Passed as text to both XML builders to mark the report as an update or not.
        xxxx = "false"
        If amendCk.Checked Then xxxx = "true"

        BizSetupPanel.Visible = False : toppanel.Enabled = True : listPanel.Enabled = True
        ' Exit stops here, after both setup files have been saved, and builds no report.
        If UCase(Mid(sender.text.ToString, 1, 5)) = "E&XIT" Then Return
        Listall.BeginUpdate() : Listall.Enabled = False : fileRepCK.Checked = False

        I = 0 : FindPayStpSent(dateyear0 + "payruns.fil", 0, I, stpln)
        ' An update for a run never sent only gets a warning. Cancel restores the form and stops,
        ' and OK goes on.
        If I = 0 And amendCk.Checked Then
            If MsgBox("This Pay Run " + rundate + " was NOT sent Before" + vbCr + "Updates should be done to update an already sent Pay Run" + vbCr + "But you can, still send just an update!", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.MsgBoxSetForeground, " Warning only ") = MsgBoxResult.Cancel Then
                Enabled = True
                Call listForm_VisibleChanged(Nothing, Nothing)
                Listall.Enabled = True : Listall.EndUpdate()
                Cursor = Cursors.Default
                Exit Sub
            End If

        End If

        If I > 0 And amendCk.Checked = False Then
            ' dateSent0 is kept as yyyymmdd, so its Mid pieces show it as dd/mm/yyyy.
            H = Val(MsgBox("This Pay Run " + rundate + " was sent Before" + vbCr + "By " + Trim(stpdates0.sentName0) + " On " + Mid(stpdates0.dateSent0, 7, 2) + "/" + Mid(stpdates0.dateSent0, 5, 2) + "/" + Mid(stpdates0.dateSent0, 1, 4) + vbCr + vbCr + "Press OK if file has NOT been Sent to ATO Portal" + vbCr + vbCr + "Press CANCEL to Send an [Update file] for all employees" + vbCr + _
                             "         Re-Select the [Update] option button.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.MsgBoxSetForeground, " Warning only "))
            ' MsgBoxResult.Cancel has the value 2, so Cancel restores the form and stops, and OK
            ' sends the run again as a new report.
            If H = 2 Then
                Enabled = True
                Call listForm_VisibleChanged(Nothing, Nothing)
                Listall.Enabled = True : Listall.EndUpdate()
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        Cursor = Cursors.WaitCursor : Me.Enabled = False

        ' Loads the previous year's pay rows into payyear0 first, so the loop can copy some of
        ' them before the current year's file replaces them.
        LoadYearpays("wages" + (Val(listyear) - 1).ToString + ".run", payyearendi, payLn) 'wages(year-1).run

        ' Sized from the previous-year row count, and tempendi counts the rows that are kept.
        ReDim tempyear0(payyearendi + 5) : tempendi = 0

        For I = 1 To payyearendi
            Try
                ' Keeps rows dated on or after 1 April of the previous year that have an
                ' fbtReportable amount above zero. Rows whose date will not convert are skipped by
                ' the empty Catch.
                If CDate(payyear0(I).Paydate0) >= CDate("01/04/" + (Val(listyear) - 1).ToString) And Val(payyear0(I).fbtReportable0) > 0 Then
                    tempendi = tempendi + 1
                    tempyear0(tempendi) = payyear0(I)
                End If
            Catch ex As Exception
            End Try
        Next
        groupyear = listyear
        ' payyear0 now holds the current year's rows, while tempyear0 keeps the previous-year rows
        ' chosen above.
        LoadYearpays("wages" + Trim(listyear) + ".run", payyearendi, payLn) 'wages(year).run

        abn = cleannumber(AllSetup0.TaxPayRef0)
        WPN = cleannumber(AllSetup0.abnWpnWage0)
        ' With no WPN, an ABN of exactly 11 characters is required. The user gets one InputBox to
        ' fix it, and the upload stops if it is still wrong.
        If Len(Trim(WPN)) = 0 Then
            If Len(abn) <> 11 Then abn = cleannumber(InputBox("Input your ABN ", , abn))
            FileABN = abn
            If Len(abn) <> 11 Then
                MsgBox("No ABN Upload Aborted")
                Enabled = True
                Call listForm_VisibleChanged(Nothing, Nothing)
                Listall.Enabled = True : Listall.EndUpdate()
                Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            ' The WPN names the file only when it is 11 characters long and no ABN is stored.
            ' Otherwise the ABN is used.
            If Len(Trim(WPN)) = 11 And Len(Trim(abn)) = 0 Then
                FileABN = WPN
            Else
                FileABN = abn
            End If
        End If
        ' make new report for em.
        Call makeATO_STPheaderXML(xxxx)
        ' R started at 0 when declared as r, so tagged employees are numbered 1, 2, 3 and so on in
        ' the order of their records. Untagged records get no number.
        EmployerRecord = 1 : ReDim STPemployRec(employendi + 1)
        While EmployerRecord <= employendi
            If employTAG(EmployerRecord) = 1 Then
                ' yeartotload reads employrecnum, so it must be set before the totals are loaded
                ' for that employee.
                R += 1 : employrecnum = EmployerRecord
                Call yeartotload()
                Call MakeSTP_EMPfileXML(R, xxxx)
            End If
            EmployerRecord = EmployerRecord + 1
        End While
        ' Yes launches the upload portal through loadprogram. No jumps to k, which skips the help
        ' dialog and leaves the run unrecorded as sent.
        If MsgBox("Do you wish to open the Portal Now", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground) = vbYes Then
            loadprogram("https://dashboard-stp.ozedi.com.au/upload?link=YOUR_LINK_ID", 1, " ")
        Else : GoTo k
        End If

        helpstpform.abnbox.Text = abn : helpstpform.clientbox.Text = clientidBox.Text
        helpstpform.Filebox.Text = pathSTP
        ' The file name shown is FileABN, a hyphen, FileID and ".XML", under the pathSTP folder.
        helpstpform.filnamBox.Text = FileABN + "-" + FileID + ".XML"
        ' The form is minimized while the help dialog is shown, then restored and brought to the
        ' front.
        WindowState = FormWindowState.Minimized
        helpstpform.ShowDialog()
        WindowState = FormWindowState.Normal
        BringToFront()
        ' rundate is read as dd/mm/yyyy and stored as yyyymmdd, so a later FindPayStpSent can
        ' match this run.
        stpdates0.payruntag0 = Mid(rundate, 7, 4) + Mid(rundate, 4, 2) + Mid(rundate, 1, 2)
        stpdates0.sentName0 = Trim(User0(UH + 1).username0) + " "
        stpdates0.dateSent0 = dateyear0 + datemonth0 + dateday0
        ' Writes the sent record to this year's payruns file. It is written only on the portal
        ' path.
        saveone(dateyear0 + "payruns.fil", 0, 1, 28, stpln)

' Every exit after the list was frozen must re-enable the form, rebuild the list and end
' BeginUpdate. The early returns repeat these same steps.
k:
        Enabled = True
        Call listForm_VisibleChanged(Nothing, Nothing)
        Listall.Enabled = True : Listall.EndUpdate()
        Cursor = Cursors.Default
    End Sub

    Public Sub killfileSTP()
        On Error Resume Next
        ' On Error Resume Next makes MkDir harmless when the folder already exists, and lets Kill
        ' pass when there is nothing to delete.
        MkDir(pathSTP)

        ' Deletes every file in the STP output folder, so earlier reports are not mixed with new
        ' ones.
        Kill(pathSTP + "*.*")

    End Sub

End Class
