' Shows a list of stored pay records filtered by the mode in listtype: the whole year, one
' employee, one pay run, one employee in one run, or records whose super is not yet sent up to a
' run date. On load the form fills the year drop-down and sizes and places itself from the screen
' area and the pinSetup0 flags. Each time it becomes visible it may rebuild the pay run
' drop-downs, then zeroes the shared totals and tempendi. It then passes each matching payyear0
' index to loadRecAndTotals, and resetlistall sorts the rows in tempyear0 and shows them in the
' virtual Listall view.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub listForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Wages - " & bizName
        sort = 1
        '------load drop down list with years 
        For I = 0 To 50
            ' Adds 51 entries, from taxyear + 1 down to taxyear - 49, newest first.
            yearCombo.Items.Add((Val(taxyear) + 1 - I).ToString)
        Next
        'load drop down list with years 


        '---------------------------------------------choose either maminized screen or user pre set screen
        Dim rec As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Width is capped at 1660, is the screen width less 20 between 1025 and 1660, and is never
        ' below 1024; for example, a 1280 wide work area gives 1260.
        If rec.Width > 1660 Then
            wt = 1660
        Else
            If rec.Width > 1024 Then
                wt = rec.Width - 20
            Else
                wt = 1024
            End If
        End If
        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' Centres the form's default height Ht vertically, but on screens under 780 high the form
        ' is pinned 5 pixels from the top instead.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then
            topp = 5
        End If

        '----------changes made to:  maximize screen if low resolution, space out each mode user selected
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
        Else
            ' When this flag is set the form uses nearly the full screen height, leaving 20
            ' pixels.
            If pinSetup0.Maxheight0 = "1" Then
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt
            Else
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt
            End If

            'move screens to other monitors
            If wageform.Left > Screen.PrimaryScreen.WorkingArea.Size.Width Then
                ' Centres this form on wageform when wageform sits right of the primary screen;
                ' for example, a primary width of 1920, wageform.Left 2000 and width 800 give I =
                ' 80, then (400 + 80) * 2 = 960, then Left = (960 - 1660) / 2 + 1920 = 1570, so
                ' the centre at 2400 matches wageform's.
                I = wageform.Left - Screen.PrimaryScreen.WorkingArea.Size.Width
                I = (CInt(wageform.Width / 2) + I) * 2
                Me.Left = CInt((I - wt) / 2) + Screen.PrimaryScreen.WorkingArea.Size.Width
            Else
                ' On the primary screen the form is centred horizontally using the width wt chosen
                ' above.
                Me.Left = (Screen.PrimaryScreen.WorkingArea.Size.Width - wt) / 2
            End If
            'move screens to other monitors
        End If
        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If


    End Sub
    Private Sub listForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then

            'make invisible funcs for prompt:
            listPanel.Enabled = False
            totalPanel.Visible = True

            ' A year in the combo that differs from listyear forces the pay run lists to be
            ' rebuilt below.
            If Val(yearCombo.Text) <> Val(listyear) Then
                chtag = 0
            End If


            '-------------------------------------------------------------------------------------------------fill paylist if year change
            If chtag = 0 Then 'check if list change for new year loading
                payrunCombo.Items.Clear()
                STPruncombo.Items.Clear()
                SuperRunCombo.Items.Clear()

                payrunCombo.Items.Add("All Dates")
                For J = 1 To payrunendi
                    ' An entry is added only when it differs from the one before it, so repeated
                    ' run dates that sit next to each other appear once; index 0 is read only for
                    ' comparison.
                    If payrunAray(J) <> payrunAray(J - 1) Then
                        payrunCombo.Items.Add(payrunAray(J))
                        STPruncombo.Items.Add(payrunAray(J))
                        SuperRunCombo.Items.Add(payrunAray(J))
                    End If
                Next J

                ' Index 0 is the "All Dates" entry added above, so it always exists when nothing
                ' is selected.
                If payrunCombo.SelectedIndex = -1 Then
                    payrunCombo.SelectedIndex = 0
                End If
                ' Selects the last run date; with no run dates the count minus one is -1, which
                ' leaves nothing selected.
                SuperRunCombo.SelectedIndex = SuperRunCombo.Items.Count - 1
            End If
            ' Marks the lists as built, so later showings skip the rebuild unless the year or
            ' chtag changes.
            chtag = 1
            '-------------------------------------------------------------------------------------------------fill paylist if year change

            '--------------------------------------------reset the totals from the last screen display otherwise it accumulates and muddles the total display.
            Gnetwage = 0 : Gtaxtot = 0 : GGross = 0 : Gsuper = 0 : Gsupercon = 0 : Gdeduct = 0 : Gloading = 0
            gbase = 0 : gbasew = 0 : GtaxableIncTot = 0
            ' tempendi restarts at zero here and is the row count that resetlistall uses.
            tempendi = 0
            Ghours1 = 0 : Ghours2 = 0 : Ghours3 = 0 : Govertime = 0 : Gsick = 0 : Gholidays = 0 : Gallowance = 0 : gbulk = 0 : gbulkTax = 0
            GchildD = 0 : GchildG = 0
            '--------------------------------------------reset the totals from the last screen display otherwise it accumulates and muddles the total display.


            '------------------------------------------------------------------------------------------------------------------rewrite screen if year change; else goto case
            Select Case listtype
                Case 0 '----by year
                    payrunCombo.SelectedIndex = 0
                    yearCombo.Text = listyear
                    toplabel.Text = listyear & " Wages Paid"
                    AdjustBut.Enabled = False
                    superBut.Enabled = False

                    ' Each mode resizes tempyear0 to payyearendi + 5 before loading, so it can
                    ' take every stored record.
                    ReDim tempyear0(payyearendi + 5)
                    For I = 1 To payyearendi
                        '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                        Call loadRecAndTotals(I)
                        '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                    Next I

                Case 1 '----by employee
                    toplabel.Text = listyear & " Wages Paid for " & Trim(employrec0.first0) & " " & Trim(employrec0.name0)
                    payrunCombo.SelectedIndex = 0
                    yearCombo.Text = listyear
                    AdjustBut.Enabled = True
                    superBut.Enabled = True


                    ReDim tempyear0(payyearendi + 5)
                    For I = 1 To payyearendi
                        ' Only records whose employee number matches employrecnum are passed on.
                        If Val(payyear0(I).employnum0) = employrecnum Then
                            '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                            Call loadRecAndTotals(I)
                            '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                        End If
                    Next I

                Case 2 '----by pay run
                    toplabel.Text = "Wages Paid In Payrun" & rundate
                    ReDim tempyear0(payyearendi + 5)
                    AdjustBut.Enabled = False
                    superBut.Enabled = False
                    yearCombo.Text = listyear


                    ' ReDim clears employTAG, so each employee is counted once per run in
                    ' stpCount; two records for the same employee in one run still give a count of
                    ' 1.
                    ReDim employTAG(employendi)
                    stpCount = 0

                    For I = 1 To payyearendi
                        If payyear0(I).Paydate0 = rundate Then
                            If employTAG(Val(payyear0(I).employnum0)) = 0 Then
                                stpCount = stpCount + 1
                            End If
                            employTAG(Val(payyear0(I).employnum0)) = 1

                            '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                            Call loadRecAndTotals(I)
                            '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                        End If
                    Next I

                Case 3 '-----------payrun for one person
                    toplabel.Text = listyear & " Wages Paid in Payrun " & rundate & " for " & Trim(employrec0.first0) & " " & Trim(employrec0.name0)
                    ReDim tempyear0(payyearendi + 5)
                    AdjustBut.Enabled = True
                    superBut.Enabled = True

                    For I = 1 To payyearendi
                        ' Both the employee number and the pay date must match.
                        If Val(payyear0(I).employnum0) = employrecnum And payyear0(I).Paydate0 = rundate Then
                            '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                            Call loadRecAndTotals(I)
                            '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                        End If
                    Next I
                Case 4  '--------------------superannuation not sent list
                    toplabel.Text = ("Wages Super Not Sent")
                    ReDim tempyear0(payyearendi + 5)
                    AdjustBut.Enabled = False
                    superBut.Enabled = False
                    yearCombo.Text = listyear
                    SuperCount = 0

                    '--------load super array from payyear file with chosen parameters.
                    For I = 1 To payyearendi
                        ' Blank pay dates are skipped before CDate, which cannot convert an empty
                        ' string.
                        If Trim(payyear0(I).Paydate0) <> "" Then
                            ' Includes every record paid on or before rundate whose supersent0
                            ' flag is "0".
                            If CDate(payyear0(I).Paydate0) <= CDate(rundate) Then
                                If payyear0(I).supersent0 = "0" Then
                                    '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                                    Call loadRecAndTotals(I)
                                    '-------------------loadRecAndTotals-------------------------------------------------------loadRecAndTotals---------------------------------------------------
                                End If
                            End If
                        End If
                    Next I
            End Select
                '------------------------------------------------------------------------------------------------------------------rewrite screen if year change; else goto case


                resetlistall()

                ' Handing focus to Listall after the rebuild puts keyboard input on the list
                ' straight away.
                listPanel.Enabled = True
                Listall.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Sorts the loaded rows, finds the row for the current recnum, sizes the virtual list to
    ''' tempendi and selects and scrolls to that row.
    ''' </summary>
    Public Sub resetlistall()
        On Error Resume Next
        ' A remembered position of 0, or one beyond the new row count, falls back to the last row.
        If listallnum = 0 Or listallnum > tempendi Then
            listallnum = tempendi
        End If

        Listall.BeginUpdate()

        ' Sorting runs only for two or more rows, on rows 1 to tempendi, using the key in sort,
        ' which is set to 1 on load.
        If tempendi > 1 Then
            Call ArraySort(tempyear0, sort, 1, tempendi)
        End If


        ' The row is looked up after sorting, so the selection follows the record recnum rather
        ' than its old position; if no row matches, the clamped listallnum above is kept.
        For I = 1 To tempendi
            If recnum = Val(tempyear0(I).YearRecnum0) Then
                listallnum = I : Exit For
            End If
        Next I

        Listall.VirtualListSize = tempendi
        ' listallnum counts from 1, but the ListView item index counts from 0.
        listallindex = listallnum - 1
        ' MultiSelect stays off while the single row gets focus and selection, and is turned back
        ' on afterwards.
        Listall.MultiSelect = False
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True
        Listall.EndUpdate()

        Call nottagbut_Click(0, Nothing)


    End Sub

End Class
