' Builds the ledger's transaction list each time the form is shown, choosing what to load from the
' shared listtype value. The Load handler copies the deposit checkbox settings and the grid-line
' choice. VisibleChanged clears the category arrays, arranges panels, buttons and colours, calls
' setdates, and then runs one loader chosen by listtype. Each loader clears temp0 and the running
' totals, scans rec0 from 1 to recENDI, and filters records by category number. It passes each
' match to loadMonthYearRec with StartDateNum and EndDateNum, then calls resetlistall, which sorts
' temp0, restores the selection, sizes the virtual Listall and writes the totals and headings.
Namespace WindowsApplication1
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub listForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window title is the current directory, " Ledger" and bizName.
        Me.Text = CurDir() & "\" & " Ledger" & " - " & bizName

        ' Val turns the setup string into a number, so only a value equal to 1 ticks the box, and
        ' text that is not numeric counts as 0.
        If Val(AllSetup0.DeposCashCk0) = 1 Then
            CashCK.Checked = True
        Else
            CashCK.Checked = False
        End If

        If Val(AllSetup0.DeposChqCk0) = 1 Then
            ChequeCK.Checked = True
        Else
            ChequeCK.Checked = False
        End If

        If Val(AllSetup0.DeposOtherCk0) = 1 Then
            OtherCK.Checked = True
        Else
            OtherCK.Checked = False
        End If

        ' The grid-line choice compares windowsXP0 with the string "1" rather than converting it
        ' with Val.
        If Utilfile0.windowsXP0 = "1" Then
            deposlist.GridLines = False
        Else
            deposlist.GridLines = True
        End If

    End Sub

    Private Sub listForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' The event fires when the form hides as well as when it shows, so the list is rebuilt
        ' only when the form becomes visible.
        If Visible = False Then Exit Sub

        ' ReDim without Preserve discards the previous per-category totals and leaves fresh zeroed
        ' arrays of 154 by 14 elements.
        ReDim cattot(153, 13)
        ReDim catper(153, 13)
        ReDim catTax(153, 13)
        ReDim catXtot(153, 13)
        ReDim catXtax(153, 13)
        bankcolor = 0
        deposPanel.Visible = False
        listPanel.Visible = True
        listPanel.Enabled = False
        depostotPanel.Visible = False
        totalPanel.Visible = True
        ' The reconcile button takes the graph button's place, and only one of the two stays
        ' visible, chosen by the size of listtype.
        reconcileBut.Top = graphbut.Top
        reconcileBut.Left = graphbut.Left


        ' Math.Abs lets negative codes pick their side as well, so -9 hides the graph button and
        ' uses the green panel, while -5 keeps the graph button and uses the yellow panel.
        If Math.Abs(listtype) > 6 Then
            graphbut.Visible = False
        Else
            reconcileBut.Visible = False
        End If

        If Math.Abs(listtype) > 6 Then
            listPanel.BackColor = RGB(215, 238, 187)
        Else
            listPanel.BackColor = RGB(241, 221, 158)
        End If

        setdates()
        graphbut.Enabled = True

        ' Some codes match only with a sign: 4, 5 and 15 match either sign, -9, -10 and -16 match
        ' only as negative, and the others match only as positive. Any other value gets only the
        ' common setup above.
        Select Case listtype

            Case 1
                graphbut.Visible = True
                showincexp = 0
                LISTALLFILES()
            Case 2
                graphbut.Visible = True
                showincexp = 1
                listexpfiles()
            Case 3
                graphbut.Visible = True
                showincexp = 2
                listincfiles()
            Case 4, -4
                graphbut.Visible = True
                listfindfiles()
            Case 5, -5
                graphbut.Visible = True
                listcatfiles()
            Case 6
                graphbut.Visible = True
                graphbut.Enabled = False
                listdayfiles()

            Case 7
                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                ' The bank label adds the reconciled total from getbankrecbal to the account's
                ' starting balance, so 250 reconciled with a start0 of "1000" shows 1250 in the
                ' local currency format.
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                bankallexpfiles()
            Case 8
                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                bankALLincfiles()

            Case -9
                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                BankALLunrec()

            Case -10
                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                bankALLrec()
            Case 11
                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                bankexprec()

            Case 12
                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                bankincrec()

            Case 13
                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                bankexpunrec()

            Case 14
                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                bankincunrec()
            Case 15, -15

                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                bankFIND()

            Case -16

                bankcolor = 1
                reconcileBut.Visible = True
                getbankrecbal()
                banktotLabel.Text = Format((bankrectot(banknum) + Val(start0(banknum))), "currency")
                bankall()

            ' In the deposit view each total label is disabled when its checkbox is ticked. Here
            ' the setting is compared as the exact string "1", while the Load handler uses Val.
            Case 17
                bankcolor = 1

                If AllSetup0.DeposCashCk0 = "1" Then
                    cashtotLabel.Enabled = False
                    CashCK.Checked = True
                Else
                    cashtotLabel.Enabled = True
                    CashCK.Checked = False
                End If
                If AllSetup0.DeposChqCk0 = "1" Then
                    ChequetotLabel.Enabled = False
                    ChequeCK.Checked = True
                Else
                    ChequetotLabel.Enabled = True
                    ChequeCK.Checked = False
                End If
                If AllSetup0.DeposOtherCk0 = "1" Then
                    othertotlabel.Enabled = False
                    OtherCK.Checked = True
                Else
                    othertotlabel.Enabled = True
                    OtherCK.Checked = False
                End If
                depositlist()
        End Select

        Listall.Focus()

    End Sub

    ''' <summary>
    ''' On Error Resume Next makes any failing statement, such as selecting item 0 of an empty list,
    ''' be skipped, and execution carries on with the next line.
    ''' </summary>
    Public Sub resetlistall()

        On Error Resume Next

        ' When MonYearselect is 1 the heading is built from taxyear and the date panel is hidden.
        ' Otherwise the heading and the date label show datemonth0, datedash0 and dateyear0.
        If MonYearselect = 1 Then
            topdatePanel.Visible = False
            toplabel.Text = toptext & taxyear

            K = 0
            ' Quarter names are added only when at least one of the four quarter boxes is
            ' unticked. With 1st and 3rd ticked, the heading reads "<toptext>1st 3rd Quarters in
            ' <taxyear>". The names are appended to toptext itself, which every loader sets again
            ' before calling here.
            If abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False Then
                If abkform.firstQck.Checked = True Then
                    toptext = toptext & "1st "
                    K = 1
                End If
                If abkform.secondQck.Checked = True Then
                    toptext = toptext & "2nd "
                    K = 1
                End If
                If abkform.thirdQck.Checked = True Then
                    toptext = toptext & "3rd "
                    K = 1
                End If
                If abkform.ForthQck.Checked = True Then
                    toptext = toptext & "4th "
                    K = 1

                End If
                ' When no quarter is ticked, K stays 0 and the plain tax-year heading set above
                ' remains.
                If K = 1 Then
                    toplabel.Text = toptext & "Quarters in " & taxyear
                    K = 0
                End If

            Else
                toplabel.Text = toptext & taxyear
            End If
        Else
            topdatePanel.Visible = True
            datelabel.Text = datemonth0 & datedash0 & dateyear0
            toplabel.Text = toptext & datemonth0 & datedash0 & dateyear0
            ' The date label turns yellow whenever the date shown differs from todayDate0, to mark
            ' a date other than today.
            If todayDate0 <> datemonth0 & datedash0 & dateyear0 Then
                datelabel.BackColor = System.Drawing.Color.Yellow
            Else
                datelabel.BackColor = System.Drawing.Color.White
            End If
        End If

        ' A saved position of 0, or one past the end of the new list, falls back to the first row.
        If listallnum = 0 Or listallnum > tempENDI Then listallnum = 1


        Listall.BeginUpdate()

        ' ArraySort orders entries 1 through tempENDI of temp0 by the current sort column. A list
        ' of zero or one entries needs no sorting.
        If tempENDI > 1 Then

            ArraySort(temp0, sort, 1, tempENDI)
        End If

        ' After sorting, the row that holds record recnum is found so that the same record stays
        ' selected. If it is absent, the clamped listallnum is kept.
        For I = 1 To tempENDI
            If recnum = Val(temp0(I).araynum0) Then
                listallnum = I
                Exit For
            End If
        Next

        ' Listall is a virtual list, so only its size is set here. listallindex converts the
        ' 1-based temp0 position to the list's 0-based row.
        Listall.VirtualListSize = tempENDI
        listallindex = listallnum - 1

        ' Multi-select is turned off while the row is selected so that it becomes the only
        ' selected item, then turned back on for the user.
        Listall.MultiSelect = False
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True

        perLabel.Text = Format(listper, "currency")
        taxLabel.Text = Format(listtax, "currency")
        totLabel.Text = Format(listtot, "currency")

        ' The first character of the sort column's heading is removed, on the assumption that it
        ' is the "*" added below on an earlier call. The marker is then put back.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)

        ' Column 3 is rewritten before the marker is added, so when sort is 3 the "*" still lands
        ' on the new text.
        Listall.Columns(3).Text = "   Name   ( " & tempENDI.ToString & " Loaded )"
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text

        Listall.EndUpdate()
    End Sub

    Sub LISTALLFILES()

        toptext = "All Transactions in "
        listPanel.Visible = True
        bkLabel.Visible = False
        banktotLabel.Visible = False
        changebalbut.Visible = False

        tempENDI = recENDI

        ' temp0 gets room for every record plus 100 spare slots, and ReDim without Preserve clears
        ' the previous list. tempENDI and all the totals restart at zero for the new scan.
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        ' Category numbers 1 to 150 are included here, which covers both the expense range 1 to
        ' 100 and the income range 101 to 150 used by the other loaders.
        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                ' Each matching record index goes to loadMonthYearRec together with the date range
                ' that setdates prepared.
                loadMonthYearRec(I, StartDateNum, EndDateNum)
            End If
        Next

        resetlistall()
        listPanel.Enabled = True

    End Sub

    Sub listexpfiles()

        toptext = "Expense Transactions in "

        bkLabel.Visible = False
        banktotLabel.Visible = False
        changebalbut.Visible = False
        listPanel.Visible = True

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            ' Only categories 1 to 100 are loaded, so a record in category 120 is left out of this
            ' list.
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then
                loadMonthYearRec(I, StartDateNum, EndDateNum)
            End If
        Next
        resetlistall()
        listPanel.Enabled = True


    End Sub

    Sub listincfiles()

        toptext = "Income Transactions in "
        listPanel.Visible = True
        bkLabel.Visible = False
        banktotLabel.Visible = False
        changebalbut.Visible = False

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            ' Only categories 101 to 150 are loaded here.
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                loadMonthYearRec(I, StartDateNum, EndDateNum)
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    Sub listdayfiles()

        toptext = "One Day's Income in "
        listPanel.Visible = True
        bkLabel.Visible = False
        banktotLabel.Visible = False
        changebalbut.Visible = False

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                ' Here finddata holds a day number, compared numerically with each income record's
                ' day0, so "5" and "05" match the same day.
                If Val(rec0(I).day0) = Val(finddata) Then
                    loadMonthYearRec(I, StartDateNum, EndDateNum)
                End If
            End If
        Next

        resetlistall()
        listPanel.Enabled = True
    End Sub

    Sub listfindfiles()

        toptext = "Find Transactions in "
        listPanel.Visible = True
        bkLabel.Visible = False
        banktotLabel.Visible = False
        changebalbut.Visible = False

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI

            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then

                ' Only records whose category has tag0 equal to 1 are searched, so the search is
                ' limited to the tagged categories.
                If Val(cat0(Val(rec0(I).cat0)).tag0) = 1 Then

                    ' The searchable text joins the name, description, invoice, cheque, order,
                    ' remittance and deposit fields and upper-cases them. finddata is upper-cased
                    ' as well, so "smith" matches "Smith Hardware" because InStr reports a
                    ' position greater than 0.
                    Rub = UCase(rec0(I).nam0 & rec0(I).nam0 & rec0(I).dis0 & rec0(I).inv0 & rec0(I).chk0 & rec0(I).order0 & rec0(I).remit0 & rec0(I).deposit0)

                    finddata = UCase(finddata)
                    If InStr(Rub, finddata) > 0 Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub

    Sub listcatfiles()

        toptext = "Category Transactions in "
        listPanel.Visible = True
        bkLabel.Visible = False
        banktotLabel.Visible = False
        changebalbut.Visible = False

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0


        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                ' The category list uses the same tag0 filter as the search, but loads every
                ' record in a tagged category without any text test.
                If Val(cat0(Val(rec0(I).cat0)).tag0) = 1 Then
                    loadMonthYearRec(I, StartDateNum, EndDateNum)
                End If
            End If
        Next

        resetlistall()
        listPanel.Enabled = True

    End Sub


End Class
End Namespace
