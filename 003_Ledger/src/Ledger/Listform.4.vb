' Builds and shows a transaction list each time listForm becomes visible, choosing the rows from
' the module-level value listtype. The VisibleChanged handler clears the category total arrays and
' sets panel and button colours by whether Abs(listtype) is above 6. It then dispatches to one
' loader, which empties the shared temp0 buffer and its counters and passes qualifying rec0
' indexes to loadMonthYearRec with StartDateNum and EndDateNum. Each loader then calls
' resetlistall, which sorts temp0, reselects the current record and shows the totals. Loaders must
' reset the counters before filling, and resetlistall must run after the filling loop.
Imports Ledger.ledgermodule
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.ComponentModel
Imports System.Data.OleDb

Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub listForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        ' ReDim without Preserve throws away the old contents, so the category accumulators start
        ' empty on every showing. Each array has indexes 0 to 153 by 0 to 13.
        ReDim cattot(153, 13), catper(153, 13), catTax(153, 13), catXtot(153, 13), catXtax(153, 13)
        bankcolor = 0
        deposPanel.Visible = False
        listPanel.Visible = True
        listPanel.Enabled = False
        depostotPanel.Visible = False
        totalPanel.Visible = True
        ' The empty first branch means the reconcile button is disabled only for magnitudes up to
        ' 6. For 7 and above it keeps its previous state until a bank case below enables it.
        If Math.Abs(listtype) > 6 Then
        Else
            reconcileBut.Enabled = False
        End If
        If Math.Abs(listtype) > 6 Then
            listPanel.BackColor = RGB(215, 238, 187)
        Else
            listPanel.BackColor = RGB(241, 221, 158)
        End If

        setdates()
        graphbut.Enabled = True

        but_Paint(refreshBut)
        but_Paint(taggedbut)
        But_Paint(nottagbut)
        but_Paint(exitbut)
        but_Paint(undeletebut)
        but_Paint(spreadbutList)
        but_Paint(printBut)
        but_Paint(multiChangebut)
        but_Paint(invbut)
        but_Paint(graphbut)
        but_Paint(findBut)
        but_Paint(deletebut)
        but_Paint(changebut)
        but_Paint(addbut)
        but_Paint(reconcileBut)
        ' Magnitudes above 6 are the bank and deposit cases of the Select below, and they get the
        ' green images and the statement date panel. For example, listtype -11 gives Abs 11, which
        ' is above 6, so it takes the green branch.
        If Math.Abs(listtype) > 6 Then
            listPanel.BackColor = RGB(215, 238, 187)
            totalPanel.BackgroundImage = My.Resources.butbarG1
            refreshBut.BackgroundImage = My.Resources.butbutG1
            taggedbut.BackgroundImage = My.Resources.butbutG1
            nottagbut.BackgroundImage = My.Resources.butbutG1
            refreshBut.BackColor = RGB(215, 238, 187)
            taggedbut.BackColor = RGB(215, 238, 187)
            nottagbut.BackColor = RGB(215, 238, 187)
            statedatePanel.Visible = True

        Else
            listPanel.BackColor = RGB(241, 221, 158)
            totalPanel.BackgroundImage = My.Resources.butorng
            refreshBut.BackgroundImage = My.Resources.butbuto1
            taggedbut.BackgroundImage = My.Resources.butbuto1
            nottagbut.BackgroundImage = My.Resources.butbuto1
            refreshBut.BackColor = RGB(241, 221, 158)
            taggedbut.BackColor = RGB(241, 221, 158)
            nottagbut.BackColor = RGB(241, 221, 158)
            statedatePanel.Visible = False
        End If


        ' A negative value selects the same list as its positive counterpart, except where a case
        ' needs extra handling. For -1 to -3 the leading character is removed from the current
        ' sort column header, sort goes back to column 2, and listtype becomes positive so the
        ' next showing does not repeat this step. Values with no case, such as 9 or -7, only
        ' refocus the list.
        Select Case listtype
            Case 1, -1

                graphbut.Visible = True
                showincexp = 0
                If listtype = -1 Then
                    ' Mid(text, 2, Len - 1) drops only the first character, which is the "*"
                    ' marker that resetlistall puts in front of the sorted column's header. For
                    ' example, "*Amount" becomes "Amount".
                    Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, (Len(Listall.Columns(sort).Text) - 1))
                    sort = 2
                    listtype = 1
                End If
                LISTALLFILES()
            Case 2, -2
                graphbut.Visible = True
                showincexp = 1
                If listtype = -2 Then
                    Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, (Len(Listall.Columns(sort).Text) - 1))
                    sort = 2
                    listtype = 2
                End If
                listexpfiles()
            Case 3, -3
                graphbut.Visible = True
                showincexp = 2
                If listtype = -3 Then
                    Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, (Len(Listall.Columns(sort).Text) - 1))
                    sort = 2
                    listtype = 3
                End If
                listincfiles()

            ' The find list leaves the sort column and its header as they are. The work happens in
            ' listfindfiles.
            Case 4, -4
                graphbut.Visible = True
                listfindfiles()
            Case 5, -5
                graphbut.Visible = True
                ' Unlike cases 1 to 3, this strips the header marker and resets sort whatever the
                ' sign of listtype, and listtype keeps its sign.
                Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, (Len(Listall.Columns(sort).Text) - 1))
                sort = 2
                listcatfiles()
            ' The one-day income list keeps the graph button visible but disabled.
            Case 6
                graphbut.Visible = True
                graphbut.Enabled = False
                listdayfiles()
            ' Every bank case first runs getbankrecbal and then shows bankrectot(banknum) plus
            ' start0(banknum). For example, "250" plus "1000" shows as 1250 in currency format.
            ' Val returns 0 for a start value that is not numeric, whereas CDbl raises an error on
            ' non-numeric text.
            Case 7
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankallexpfiles()
            Case 8
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankALLincfiles()
            Case -9
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                BankALLunrec()
            Case -10
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankALLrec()
            Case -11
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankALLStatementsUpToADate()
            Case 11
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankexprec()
            ' -12 and -11 both load the list through bankALLStatementsUpToADate. Only -11 later
            ' shows the balance panel in resetlistall.
            Case -12
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankALLStatementsUpToADate()
            Case 12
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankincrec()
            Case 13
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankexpunrec()
            Case 14
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankincunrec()
            Case 15, -15
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankFIND()
            Case -16
                bankcolor = 1
                reconcileBut.Enabled = True
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankall()
            Case 17
                bankcolor = 1
                ' For each deposit type, a setup value of "1" ticks its box and disables its total
                ' label. Any other value, including an empty one, clears the box and enables the
                ' label.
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
            Case Else

        End Select
        Listall.Focus()
    End Sub
    Sub resetlistall()
        ' From here on any runtime error moves to the next statement. For example, when tempENDI
        ' is 0 the list has no items, so selecting index 0 fails and is skipped.
        On Error Resume Next
        ' A value of 1 means a tax-year heading. Anything else shows the single date made from
        ' datemonth0, datedash0 and dateyear0.
        If MonYearselect = 1 Then
            topdatePanel.Visible = False
            YearLabel.Text = "Tax Year " & taxyear
            toplabel.Text = toptext & taxyear
            K = 0
            ' Quarters are named only when at least one quarter box is unchecked. With the 1st and
            ' 3rd boxes checked, the heading becomes toptext followed by "1st 3rd Quarters in "
            ' and taxyear. If no box is checked, K stays 0 and the heading set just above remains.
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
                If K = 1 Then
                    toplabel.Text = toptext & "Quarters in " & taxyear
                    K = 0
                End If
            Else
                toplabel.Text = toptext & taxyear
            End If
        Else
            topdatePanel.Visible = True
            YearLabel.Text = ""
            datelabel.Text = datemonth0 & datedash0 & dateyear0
            toplabel.Text = toptext & datemonth0 & datedash0 & dateyear0
            ' The date label turns yellow when the shown date string differs from todayDate0 by
            ' plain string comparison.
            If todayDate0 <> datemonth0 & datedash0 & dateyear0 Then
                datelabel.BackColor = Color.Yellow
            Else
                datelabel.BackColor = Color.White
            End If
        End If
        ' The previous row number is reset to 1 when it is 0 or beyond the new count.
        If listallnum = 0 Or listallnum > tempENDI Then listallnum = 1
        Listall.BeginUpdate()
        ' Entries 1 to tempENDI of temp0 are ordered by the column in sort. With a single entry
        ' nothing needs ordering.
        If tempENDI > 1 Then ArraySort(temp0, sort, 1, tempENDI)
        ' After sorting, this finds the row whose araynum0 matches recnum, so the same record
        ' stays selected. For example, if recnum 42 lands at sorted position 7, listallnum becomes
        ' 7 and the zero-based index becomes 6. With no match, the value from the check above is
        ' kept.
        For I = 1 To tempENDI
            If recnum = Val(temp0(I).araynum0) Then listallnum = I : Exit For
        Next I

        Listall.VirtualListSize = tempENDI
        listallindex = listallnum - 1
        ' Multi-select is switched off while one row is focused and selected, then switched back
        ' on, so only that row starts out selected.
        Listall.MultiSelect = False
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True
        perLabel.Text = Format(listper, "currency")
        taxLabel.Text = Format(listtax, "currency")
        totLabel.Text = Format(CDbl(listtot), "currency")
        ' Only the statements-up-to view shows a running balance, calculated as start balance plus
        ' list total. For example, "500" plus 120.5 shows as 620.50 in currency format.
        If listtype = -11 Then
            balPanel.Left = Label6.Left
            balPanel.Visible = True
            bankbalLabel.Text = Format(Val(start0(banknum)) + CDbl(listtot), "currency")
            Label27.Text = "Start Balance + Total All Up To Statement " & SelStatedate.Trim & "  End"
        Else
            balPanel.Visible = False
        End If

        ' The marker is stripped before the Name column text is rewritten and added back
        ' afterwards. When sort is 3, the rewritten text therefore still receives its marker. With
        ' 25 rows, the text reads "   Name   ( 25 Loaded  )".
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, (Len(Listall.Columns(sort).Text) - 1))
        Listall.Columns(3).Text = "   Name   ( " & tempENDI.ToString & " Loaded  )"
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
        Listall.EndUpdate()

    End Sub
    ''' <summary>
    ''' Takes every record whose category is 1 to 150. Val turns a category that is not numeric into
    ''' 0, so such a record is left out.
    ''' </summary>
    Sub LISTALLFILES()
        toptext = "All Transactions in "
        listPanel.Visible = True
        bkLabel.Visible = False
        banktotLabel.Visible = False
        changebalbut.Visible = False
        tempENDI = recENDI
        ' The buffer is sized from recENDI with 100 spare slots. The totals are zeroed here, and
        ' resetlistall shows listper, listtax and listtot after the loop.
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
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then loadMonthYearRec(I, StartDateNum, EndDateNum)
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub
    ''' <summary>
    ''' Takes categories 1 to 100, the expense range, and leaves out 101 to 150.
    ''' </summary>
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
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then loadMonthYearRec(I, StartDateNum, EndDateNum)
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub
    ''' <summary>
    ''' Takes categories 101 to 150, the income range.
    ''' </summary>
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
            ' The nested single-line If acts as an And, so a record must be income and its day0
            ' must equal Val(finddata). Text in finddata that is not numeric counts as 0.
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then If Val(rec0(I).day0) = Val(finddata) Then loadMonthYearRec(I, StartDateNum, EndDateNum)
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub
    Sub listfindfiles()
        ' When findshow is 0 the search runs at once through the OK handler, with no sender and no
        ' event arguments. Otherwise findshow is cleared and the find panel is shown.
        If findshow = 0 Then
            findOkBut_Click(Nothing, Nothing)
        Else
            findshow = 0
            findPanel.Visible = True
            ' The pay date box is filled in from the bank's statement date only when that date is
            ' not blank. The Try block discards any exception raised by the assignment.
            If statementDateAray(banknum).Trim <> "" Then
                Try
                    PayDatebox.Text = statementDateAray(banknum).Trim
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Takes categories 1 to 150 whose entry in cat0 has tag0 equal to 1. For example, a record in
    ''' category "12" is listed when cat0(12).tag0 is "1".
    ''' </summary>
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
                ' Val(rec0(I).cat0) is used directly as the index into cat0. The range check just
                ' above limits it to 1 to 150.
                If Val(cat0(Val(rec0(I).cat0)).tag0) = 1 Then loadMonthYearRec(I, StartDateNum, EndDateNum)
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub
    Sub bankallexpfiles()
        ' The heading puts the bank number in brackets before the trimmed bank name. For example,
        ' bank 3 gives "[3] " followed by the name and " in ".
        toptext = "All Expenses for " & "[" & Trim(Str(banknum)) & "]" & " " & Trim(bank0(banknum).bankname0) & " in "
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True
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
            ' An expense record must also have Val(BANK0) equal to banknum, so only the selected
            ' bank's expenses are loaded and the bank total controls are shown.
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then If Val(rec0(I).BANK0) = banknum Then loadMonthYearRec(I, StartDateNum, EndDateNum)
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub
    Sub bankALLincfiles()
        toptext = "All Income for " & "[" & Trim(Str(banknum)) & "]" & " " & Trim(bank0(banknum).bankname0) & " in "
        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True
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
            ' Same as the expense version above, but for categories 101 to 150, the income range
            ' for the selected bank.
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then If Val(rec0(I).BANK0) = banknum Then loadMonthYearRec(I, StartDateNum, EndDateNum)
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub
End Class
End Namespace
