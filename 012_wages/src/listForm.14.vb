' Lets the user mark superannuation payments as paid or unpaid, start end-of-year or update
' reports, and print a super payments report. The paid flag is flipped on each selected row,
' copied back into payyear0 and saved to the year's run file. The two report handlers refuse to
' run before the pay run date, then mark in employTAG every employee with a pay record on or after
' the 01/07 date built from listyear minus one, count them in stpCount, and pass control to
' biznameOKBut_Click. The print routine is called once per page, using the shared J and pageNum to
' carry its place from one call to the next.
Imports System.IO
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub SuperTagBut_Click( sender As System.Object,  e As System.EventArgs) Handles SuperTagBut.Click
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If

        ' CNT is shared state holding the selection count, and it is reset to zero when the user
        ' cancels.
        CNT = Listall.SelectedIndices.Count
        If CNT = 0 Then
            MsgBox("A Reccord Was Not Selected")
            Exit Sub
        Else
            If Listall.SelectedIndices.Count > 1 Then
                Dim change As MsgBoxResult
                change = MsgBox("Press OK to Change All " & CNT.ToString & " Selected Items Only" & Chr(13) & "Press Cancel if you did Not Select more than One.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, "More than one Item was selected")
                If change = MsgBoxResult.Cancel Then
                    CNT = 0
                    Exit Sub
                End If
            End If

            ' List rows are zero-based while tempyear0 starts at 1, so list item J-1 is record J.
            ' For example, the first row (item 0) is tempyear0(1).
            J = 1
            Do While J <= tempendi
                If Listall.Items(J - 1).Selected Then
                    ' Only "0" counts as unpaid. Any other value, including blank, is treated as
                    ' paid and flipped to "0".
                    If tempyear0(J).supersent0 = "0" Then
                        MsgBox("Tag Super as PAiD for " & Trim(tempyear0(J).fname0) & " " & tempyear0(J).PaidOnDate0, MsgBoxStyle.Information)
                        tempyear0(J).supersent0 = "1"
                    Else
                        MsgBox("UN-PAY Super for " & Trim(tempyear0(J).fname0) & " " & tempyear0(J).PaidOnDate0, MsgBoxStyle.Exclamation)
                        tempyear0(J).supersent0 = "0"
                    End If
                    ' The row stores its own record number, so the change lands in the matching
                    ' payyear0 slot. Only that record is saved, to the run file named by listyear.
                    paydataRec0 = tempyear0(J)
                    recnum = Val(tempyear0(J).YearRecnum0)
                    payyear0(recnum) = paydataRec0
                    saveone("wages" & (Trim(listyear)) & ".run", 0, recnum, 12, payLn)
                End If
                J += 1
            Loop
        End If
    End Sub

    Private Sub lastPayBut_Click(sender As Object, e As EventArgs) Handles lastPayBut.Click
        ' Rearranges a rundate of the form dd/mm/yyyy, taking characters 7-10, 4-5 and 1-2, into
        ' year-month-day order so CDate reads it the same way regardless of culture.
        Dim daterun As Date = CDate(Mid(rundate, 7, 4) & "-" & Mid(rundate, 4, 2) & "-" & Mid(rundate, 1, 2))
        Dim datenow As Date = CDate((dateyear0 & "-" & datemonth0 & "-" & dateday0))
        Dim cmp As Integer = DateTime.Compare(daterun, datenow)
        ' A positive result means the run date is later than today, so the report is blocked.
        If cmp > 0 Then
            MsgBox("A update can only be done after the date of the Payrun " & Chr(13) & "DO NOT upload file before this the PAYRUN DATE!!.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
            Exit Sub
        End If
        Dim ans = MsgBox("This option is ONLY used to DO a End of Financial Year, for any Employees that have been paid in pay runs." & Chr(13) & "Only use this option after Final Pay Run has been sent to Tax office as this is a EOFY tag via an Update Report." & Chr(13) & "NOTE : The Last Pay Run Date must be used for the Financial Year in this Report ", MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "END OF YEAR")

        If ans = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ans = MsgBox("DANGER HAVE YOU ENTERED ANY FBT AMOUNTS and if taxable for this year" & Chr(13) & "FBT must be reported end of Year in this Report. " & Chr(13) & "Add FBT in [Wage Payment Settings] in each employee details change." & Chr(13) & "Press OK only if done or there is none.", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxSetForeground, "DANGER")
        If ans = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' fileTag "E" and alldone 1 mark this as end-of-year, while the update handler below uses
        ' "U" and 0.
        fileTag = "E"
        amendCk.Checked = True
        alldone = 1
        ' ReDim clears every flag to zero, and the array is indexed by employee number.
        ReDim employTAG(employendi)
        stpCount = 0
        Dim lastRec As Integer = payyearendi
        I = 1
        Do While I <= lastRec
            ' A date that cannot be parsed, or an employee number beyond employendi, throws here
            ' and the empty Catch skips that record.
            Try
                ' A record whose first two date characters do not give a positive number is
                ' treated as an empty slot.
                If Val(Mid(payyear0(I).Paydate0, 1, 2)) > 0 Then
                    If CDate(payyear0(I).Paydate0) >= CDate("01/07/" & (Val(listyear) - 1).ToString) Then
                        ' Each employee is counted once. Three records for employee 4 raise
                        ' stpCount by one and leave employTAG(4) at 1.
                        If employTAG(Val(payyear0(I).employnum0)) = 0 Then
                            stpCount += 1
                        End If
                        employTAG(Val(payyear0(I).employnum0)) = 1
                    End If
                End If
            Catch ex As Exception
            End Try
            I += 1
        Loop
        ' Both report handlers finish in the same shared build step, which relies on the flags set
        ' above.
        biznameOKBut_Click(sender, e)
    End Sub

    Private Sub helpButt_Click(sender As Object, e As EventArgs) Handles helpButt.Click
        loadhelp("wagsuper.htm")
    End Sub
    Private Sub SupListBut_Click(sender As Object, e As EventArgs) Handles SupListBut.Click
        ' Switches the list to type 4 for the run date chosen in the combo box and reloads it
        ' through the visibility handler.
        listtype = 4
        rundate = SuperRunCombo.Text
        chtag = 0
        listForm_VisibleChanged(0, e)
    End Sub

    Private Sub updateSTPBut_Click(sender As Object, e As EventArgs) Handles updateSTPBut.Click
        ' Mirrors the end-of-year handler, except the confirmation comes before the date check and
        ' the tags are "U" and 0.
        Dim ans = MsgBox("This option is ONLY used to Update and Correct Year to Date Totals for ALL Employees that have been paid in pay runs to Tax office." & Chr(13) & " Update Reports are year to date and will correct all ALREADY PAID ONLY employees totals ect.." & Chr(13) & "NOTE : The Last Pay Run Date must be used for this Report " & Chr(13) & "DO NOT upload file before this DATE!!.", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
        If ans = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        Dim daterun As Date = CDate(Mid(rundate, 7, 4) & "-" & Mid(rundate, 4, 2) & "-" & Mid(rundate, 1, 2))
        Dim datenow As Date = CDate((dateyear0 & "-" & datemonth0 & "-" & dateday0))
        Dim cmp As Integer = DateTime.Compare(daterun, datenow)
        If cmp > 0 Then
            MsgBox("A update can only be done after the date of the Payrun " & Chr(13) & "DO NOT upload file before this the PAYRUN DATE!!.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
            Exit Sub
        End If
        amendCk.Checked = True
        fileTag = "U"
        alldone = 0
        ReDim employTAG(employendi)
        stpCount = 0
        Dim lastRec As Integer = payyearendi
        I = 1
        Do While I <= lastRec
            Try
                If Val(Mid(payyear0(I).Paydate0, 1, 2)) > 0 Then
                    If CDate(payyear0(I).Paydate0) >= CDate("01/07/" & (Val(listyear) - 1).ToString) Then
                        If employTAG(Val(payyear0(I).employnum0)) = 0 Then
                            stpCount += 1
                        End If
                        employTAG(Val(payyear0(I).employnum0)) = 1
                    End If
                End If
            Catch ex As Exception
            End Try
            I += 1
        Loop
        biznameOKBut_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Prints one page of super rows per call. J is not reset at the end of a page, so the next
    ''' call resumes at the first unprinted row, and a J of 0 means start at row 1.
    ''' </summary>
    Sub PrintSuperDetails(ByVal e As Object)
        If J = 0 Then
            J = 1
        End If
        On Error GoTo L1
        Rub = ""
        PrintTopBox(e, "All Current Super Payments On " & superPaidDate, 0)
        PFontSize = 9
        PFontBold = True
        PFontItalic = True
        Dim leftStart As Integer = 5
        Dim stpTop As Integer = 70
        PrintText(e, "Start-PaidTo", -2, stpTop, True)
        PrintText(e, "Employee Name", 90, stpTop, True)
        PrintText(e, "Tax File No.", 210, stpTop, True)
        PrintText(e, "Super Company Name", 290, stpTop, True)
        PrintText(e, "USI Fund No.", 455, stpTop, True)
        PrintText(e, "Super Con.", 550, stpTop, True)
        PrintText(e, "Super S.Sac.", 620, stpTop, True)
        PrintText(e, "Super Vol.", 700, stpTop, True)
        stpTop = stpTop + 20
        PDrawWidth = 1.5F
        PrintLine(e, 0, stpTop, 765, stpTop)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        stpTop = stpTop + 5
        PFontSize = 8
        ' The first row starts at 95 and each row adds 13, so after row n stpTop is 95+13n. It
        ' first passes 1050 at row 74 (1057), which breaks the page if rows remain.
        Do While J <= supercnt
            PrintsuperpaidLine(e, stpTop, J)
            J = J + 1
            If stpTop > 1050 And J <= supercnt Then
                pageNum = pageNum + 1
                GoTo L1prn
            End If
        Loop
        PDrawWidth = 1
        ' pageNum 0 tells the code below that this is the last page, so totals print.
        pageNum = 0
L1prn:
        stpTop = stpTop + 5

        PDrawWidth = 1
        ' Column rules are drawn after the rows so they run from the header line down to the last
        ' printed row.
        PrintLine(e, 0, 90, 0, stpTop)
        PDrawWidth = 0.25F
        PrintLine(e, 80, 90, 80, stpTop)
        PrintLine(e, 205, 90, 205, stpTop)
        PrintLine(e, 280, 90, 280, stpTop)
        PrintLine(e, 450, 90, 450, stpTop)
        PrintLine(e, 550, 90, 550, stpTop)
        PrintLine(e, 620, 90, 620, stpTop)
        PrintLine(e, 690, 90, 690, stpTop)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, stpTop)
        ' Continued pages end with a note and no totals, because the totals are still incomplete.
        If pageNum > 0 Then
            PDrawWidth = 0.25F
            PrintLine(e, 0, stpTop, 765, stpTop)
            stpTop = stpTop + 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, stpTop, True)
            Exit Sub
        End If
        PrintLine(e, 0, stpTop, 765, stpTop)
        PDrawWidth = 0.25F
        stpTop = stpTop + 7
        PFontBold = True
        PFontSize = 10
        PrintText(e, "Totals =->", 20, stpTop, True)
        PFontSize = 8
        PFontBold = False
        ' The overall total is the sum of the three column totals built up by PrintsuperpaidLine.
        temptot = tot + subtot + Gtot
        PrintText(e, Format(temptot, "currency"), 200, stpTop, 0)
        PrintText(e, Format(tot, "currency"), 620, stpTop, 0)
        PrintText(e, Format(subtot, "currency"), 690, stpTop, 0)
        PrintText(e, Format(Gtot, "currency"), 760, stpTop, 0)
        stpTop = stpTop + 15
        PFontBold = False
        PFontSize = 8
        Exit Sub
L1:
        ' Shows the row being printed when the error occurred, and clears pageNum so no further
        ' page is requested.
        MsgBox("line" & Str(J) & " Error in document (PrintSuperDetails)" & Str(Err.Number) & Err.Description)
        pageNum = 0

    End Sub
    ''' <summary>
    ''' Loads the super company record and the employee record named by row AC, prints one line and
    ''' adds its amounts to the running totals. T is passed ByRef, so the caller's position moves
    ''' down 13 per row.
    ''' </summary>
    Private Sub PrintsuperpaidLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        loadone("Snamedata.bw3", 0, Val(Supertemp0(AC).creditorAct0), 9, custln)
        employrecnum = Val(Supertemp0(AC).employnum0)
        loadone("employdata7.bw1", 0, employrecnum, 10, employln)
        Dim dt As String

        ' Takes the first five characters of each date. A shorter value throws, and the caller's
        ' error handler catches it.
        dt = Supertemp0(AC).startdate0.Substring(0, 5) & " - " & Supertemp0(AC).enddate0.Substring(0, 5)
        PrintText(e, dt, 5, T, True)
        TextLongprint(e, Trim(employrec0.first0) & " " & Trim(employrec0.name0), 120, 85, T, 1, 0, 0)
        PrintText(e, employrec0.taxfileno0, 275, T, False)
        TextLongprint(e, Trim(custrec0.name0), 165, 285, T, 1, 0, 0)
        dt = Trim(custrec0.spare20)
        PrintText(e, dt, 547, T, False)
        ' Val turns a blank or non-numeric amount into 0, so that column prints as zero currency.
        dt = Format(Val(Supertemp0(AC).superCon0), "currency")
        PrintText(e, dt, 620, T, False)
        dt = Format(Val(Supertemp0(AC).SSSuper0), "currency")
        PrintText(e, dt, 690, T, False)
        dt = Format(Val(Supertemp0(AC).VSuper0), "currency")
        PrintText(e, dt, 760, T, False)
        ' These totals are only ever added to here. Nothing in this routine resets them between
        ' reports.
        tot = tot + CDec(Val(Supertemp0(AC).superCon0))
        subtot = subtot + CDec(Val(Supertemp0(AC).SSSuper0))
        Gtot = Gtot + CDec(Val(Supertemp0(AC).VSuper0))
        T = T + 13

    End Sub
    ''' <summary>
    ''' Builds the name of the super CSV file under the network path. Any error shows a message and
    ''' ends the whole program.
    ''' </summary>
    Sub MakeSuperheader()
        On Error GoTo l0
        fileTag = "sup"
        ' Branch number, the "sup" tag, the current second and the paid date are joined. Branch 2
        ' at second 7 gives "2sup7-" followed by superPaidDate.
        FileID = Format(Val(AllSetup0.abnWageBranch0), "0") & fileTag & Format(Val(TimeOfDay.Second), "0") & "-" & superPaidDate
        pathSTP = NetPath & "ATO-Wages/SUPER/"
        Dim datepayeF As New FileInfo(pathSTP & FileABN & "-" & FileID & ".csv")
        ' killfileSTP runs on both branches. When a file with this name already exists, the ID is
        ' rebuilt from the clock's second at that later moment.
        If datepayeF.Exists Then
            killfileSTP()
            FileID = Format(Val(AllSetup0.abnWageBranch0), "0") & fileTag & Format(Val(TimeOfDay.Second), "0") & "-" & superPaidDate
        Else
            killfileSTP()
        End If
        datepayeF = Nothing
        Exit Sub
l0:
        MsgBox("Error in MakeSuperheader  Wages program will end!. " & Str(Err.Number) & " - " & Err.Description)
        Application.Exit()
        End
    End Sub

End Class
