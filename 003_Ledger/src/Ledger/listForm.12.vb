' The partial listForm class runs a virtual ListView, Listall, over temp0, a 1-based filtered copy
' of records whose araynum0 field points back into rec0. Each visible row i reads temp0(i + 1).
' The bank* and depositlist builders clear the running totals and resize temp0. They then pick
' rec0 entries by category range, bank number and reconciled flag, pass each one to
' loadMonthYearRec with the date window, and finish with resetlistall. The month buttons and the
' date label change datemonth0 and dateyear0, reload the year file only when the tax year changes,
' and rebuild through listForm_VisibleChanged. The add, change, move and invoice handlers turn the
' focused row into recnum before they open other forms or rewrite records in MM-YYYY.LG3 files.
' Throughout, categories above 100 are treated as the income or deposit side and the rest as the
' expense side.
Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds each row on demand. ItemIndex is 0-based and temp0 is 1-based, so row 0 is filled
    ''' from temp0(1). The first column is araynum0, the record's index into rec0.
    ''' </summary>
    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem
        e.Item = New ListViewItem(temp0(e.ItemIndex + 1).araynum0)

        ' Categories above 100 are drawn in blue and all others in green. The lighter shade is
        ' used only when the record is reconciled (bkrec0 = 1) and the bankcolor setting is 1.
        If Val(temp0(e.ItemIndex + 1).cat0) > 100 Then
            If Val(temp0(e.ItemIndex + 1).bkrec0) = 1 And bankcolor = 1 Then
                e.Item.ForeColor = Color.DodgerBlue
            Else
                e.Item.ForeColor = Color.MediumBlue
            End If
        Else : If Val(temp0(e.ItemIndex + 1).bkrec0) = 1 And bankcolor = 1 Then
                e.Item.ForeColor = Color.LimeGreen
            Else
                e.Item.ForeColor = Color.DarkGreen
            End If
        End If

        ' Stripes rows by their 1-based number. Row 0 is number 1, which is odd, so it gets grey
        ' (240); row 1 is number 2 and gets white.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = Color.FromArgb(240, 240, 240)
        End If
        ' The Date column is shown as month, a dash, then day.
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).mon0 & "-" & temp0(e.ItemIndex + 1).day0))
        ' The category column shows the number, a dash, then the name from cat0, which is indexed
        ' by the numeric category. A cat0 value of "105" gives "105-" followed by the name held in
        ' cat0(105).
        e.Item.SubItems.Add((Val(temp0(e.ItemIndex + 1).cat0)).ToString & "-" & Trim(cat0(Val(temp0(e.ItemIndex + 1).cat0)).catnam0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).nam0))
        ' Columns as listForm's header: Statement, Invoice, Cheque, Bulk/Dep, Bank, Amount, Tax,
        ' Personal, Order, Dp/Rmit, Created, Account, Description and the deposit bank fields.
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).reconDate0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).inv0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).chk0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).bulkdep0))
        ' Rub is a shared scratch string. Here it holds the Y or N reconciled flag that is
        ' appended to the bank number in the Bank column.
        If Val(temp0(e.ItemIndex + 1).bkrec0) = 1 Then
            Rub = "Y"
        Else
            Rub = "N"
        End If
        e.Item.SubItems.Add(temp0(e.ItemIndex + 1).BANK0 & "-" & Rub)
        ' Amount, Tax and Personal are formatted with the current culture's currency format.
        e.Item.SubItems.Add(Format(temp0(e.ItemIndex + 1).RecTot0, "currency"))
        e.Item.SubItems.Add(Format(temp0(e.ItemIndex + 1).tax0, "currency"))
        e.Item.SubItems.Add(Format(temp0(e.ItemIndex + 1).RecPer0, "currency"))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).order0))
        ' The Dp/Rmit column shows the deposit list number for categories above 100 and the
        ' remittance value for the rest.
        If Val(temp0(e.ItemIndex + 1).cat0) > 100 Then
            e.Item.SubItems.Add(temp0(e.ItemIndex + 1).deposit0)
        Else : e.Item.SubItems.Add(temp0(e.ItemIndex + 1).remit0)
        End If
        ' crdate0 is read as year then month. Its first four characters, a dash, then characters
        ' five and six make up the Created column.
        e.Item.SubItems.Add(Mid(temp0(e.ItemIndex + 1).crdate0, 1, 4) & "-" & Mid(temp0(e.ItemIndex + 1).crdate0, 5, 2))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).AcctSuppNum0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).dis0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).bankname0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).branchdep0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).accountdep0))

    End Sub

    ''' <summary>
    ''' Changes the sort column and rebuilds the list, keeping track of the focused record.
    ''' </summary>
    Private Sub Listall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick
        If Listall.Items.Count = 0 Then : Exit Sub : End If
        ' Drops the first character of the previous sort column's header, which is the "*" marker
        ' added further down. This assumes that header was marked earlier.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)

        sort = e.Column
        ' Column 3 is rewritten from scratch with the loaded count, tempENDI. This also removes
        ' any marker on it, so the next line marks it again only if column 3 is the new sort
        ' column.
        Listall.Columns(3).Text = "   Name   ( " & tempENDI.ToString & " Loaded )"
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text

        If (Listall.Items.Count < 1) Then
            Beep()
        Else
            ' The focused row's rec0 index is saved in recnum before resetlistall rebuilds temp0,
            ' because row positions change after a re-sort. With nothing focused, the first row is
            ' used.
            If Listall.FocusedItem Is Nothing Then listallindex = 0 Else listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1
            recnum = Val(temp0(listallnum).araynum0)
            resetlistall()
        End If
    End Sub

    ''' <summary>
    ''' Starts a new record in the working month. On Error Resume Next means any failing step is
    ''' skipped silently. For example, with nothing focused, FocusedItem.Index fails and
    ''' listallindex keeps its old value.
    ''' </summary>
    Public Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click, addbut2.Click

        On Error Resume Next
        ' Asks the user only when the working month differs from today's month. Yes keeps the
        ' working month, No switches to today through datelabel_Click, and Cancel stops.
        If todayDate0 <> datemonth0 & datedash0 & dateyear0 Then
            H = MsgBox("PLEASE CHECK Press YES to add to " & datemonth0 & datedash0 & dateyear0 & " Or  NO For current month " & todayDate0, MsgBoxStyle.Critical + MsgBoxStyle.YesNoCancel, " ADD NEW RECORD")
            If H = MsgBoxResult.Cancel Then : Exit Sub
            Else : If H = MsgBoxResult.No Then
                    datelabel_Click(0, e)
                    Application.DoEvents()
                End If
            End If
        End If

        filedate0 = datemonth0 & datedash0 & dateyear0
        ' H goes into loadone for the working month's file and is tested afterwards. When it is
        ' positive, the second call loads record H into temprec0, which lastrecin then summarises
        ' as category / name = amount.
        loadone(filedate0 & ".LG3", H, 0, 0, RCln)

        If H > 0 Then
            loadone(filedate0 & ".LG3", 0, H, 1, RCln)
            lastrecin = Trim(cat0(Val(temprec0.cat0)).catnam0) & " / " & Trim(temprec0.nam0) & " = " & Format(temprec0.RecTot0, "currency")
            listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1
            recnum = Val(temp0(listallnum).araynum0)
        End If

        ' Falls back to record 1 so later code that indexes rec0 with recnum has a valid slot.
        If recnum = 0 Then : recnum = 1 : End If
        ' newrec = 1 and listreturn = 1 are shared flags that are set before the category and
        ' input forms open.
        newrec = 1
        listreturn = 1
        ' The category picker is modal. A catnum above zero means a category was chosen, so the
        ' input form opens and this form hides; otherwise the new-record flag is cleared.
        catform.ShowDialog()
        Me.BringToFront()
        If catnum > 0 Then
            inputform.Show() : Me.Hide()
        Else
            newrec = 0

        End If
    End Sub

    ''' <summary>
    ''' Opens the input form on one existing record after checking the lock state and the in-use
    ''' tag.
    ''' </summary>
    Private Sub changebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changebut.Click, changebut2.Click
        If (Listall.Items.Count < 1) Then : Beep() : Exit Sub : End If
        If Listall.FocusedItem Is Nothing Then listallindex = -1 Else listallindex = Listall.FocusedItem.Index
        ' OrElse keeps Items(-1) from being evaluated when nothing is focused. Exactly one row
        ' must be both focused and selected.
        If listallindex < 0 OrElse (Listall.Items(listallindex).Selected = 0 Or Listall.SelectedIndices.Count > 1) Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        listallnum = listallindex + 1

        recnum = Val(temp0(listallnum).araynum0)
        If recnum = 0 Then : recnum = 1 : End If
        ' The reconcile lock is checked against the in-memory rec0 copy here. It is checked again
        ' below against the copy freshly read from the month file.
        If Val(bank0(Val(rec0(recnum).BANK0)).reconlock0) = 1 And Val(rec0(recnum).bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to change is reconciled locked for " & Trim(rec0(recnum).nam0) & vbCr & _
            " You must unlock and be careful with bank totals.", MsgBoxStyle.Critical, " CHANGE TRANSACTION ") : Exit Sub
        End If
        ' FILErecnum is the record's position inside its month file, unlike recnum, which indexes
        ' rec0.
        FILErecnum = Val(rec0(recnum).recnum0)
        catnum = Val(rec0(recnum).cat0)
        ' Compares year-then-month as one number. When the record belongs to a different month,
        ' the working month moves to it so that filedate0 names the record's own file.
        If Val(rec0(recnum).year0 & rec0(recnum).mon0) <> Val(dateyear0 & datemonth0) Then
            MsgBox(" The Default Month has been changed to " & rec0(recnum).mon0 & datedash0 & rec0(recnum).year0 & " to Edit this record ", MsgBoxStyle.Information, " CHANGE TRANSACTION ")
            datemonth0 = rec0(recnum).mon0
            dateyear0 = rec0(recnum).year0
        End If
        filedate0 = datemonth0 & datedash0 & dateyear0

        loadone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)

        ' A locktag0 of "1" marks the record as open elsewhere. The user can continue with OK or
        ' stop with Cancel.
        If temprec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information) : If I = MsgBoxResult.Cancel Then : Exit Sub
            End If
        End If

        If Val(bank0(Val(temprec0.BANK0)).reconlock0) = 1 And Val(temprec0.bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to change is reconciled locked for " & Trim(rec0(recnum).nam0) & vbCr & _
            " You must unlock and be careful with bank totals.", MsgBoxStyle.Critical, " CHANGE TRANSACTION ") : Exit Sub
        End If

        ' Marks the record as in use and writes it back to its month file before the input form
        ' opens.
        temprec0.locktag0 = "1"
        saveone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)
        newrec = 0
        listreturn = 1


        inputform.Show()
        Listall.Select()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Adds up only the selected rows. The labels turn yellow to show that they hold a subtotal
    ''' rather than the list total.
    ''' </summary>
    Private Sub taggedbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taggedbut.Click
        perLabel.BackColor = Color.Yellow
        taxLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow
        I = 0
        sublisttot = 0
        sublisttax = 0
        sublistper = 0
        sublistTotLessPerTax = 0
        For Each I In Listall.SelectedIndices
            ' Works out the tax share. For RecTot0 = 110, tax0 = 10 and RecPer0 = 22, the ratio is
            ' 110/10 = 11.0000 and tax = (110 - 22)/11 = 8.0000. Taxxper is then 88 - 8 = 80.00. A
            ' zero tax or total gives tax 0.
            If Val(temp0(I + 1).tax0) <> 0 And Val(temp0(I + 1).RecTot0) <> 0 Then
                tax = Format(Val(temp0(I + 1).RecTot0) / Val(temp0(I + 1).tax0), "0.0000")
                tax = Format((Val(temp0(I + 1).RecTot0) - Val(temp0(I + 1).RecPer0)) / CDec(tax), "0.0000")
            Else
                tax = 0
            End If

            taxxper = Format((Val(temp0(I + 1).RecTot0) - Val(temp0(I + 1).RecPer0)) - CDec(tax), "0.00")
            ' When listtype is above 1, every row is added. Otherwise categories below 101 are
            ' subtracted and the rest added, so the subtotal is a net of the two sides.
            If listtype > 1 Then
                sublisttot = sublisttot + CDec(Val(temp0(I + 1).RecTot0))
                sublisttax = sublisttax + CDec(Val(temp0(I + 1).tax0))
                sublistper = sublistper + CDec(Val(temp0(I + 1).RecPer0))
                sublistTotLessPerTax = sublistTotLessPerTax + taxxper
            Else
                If Val(temp0(I + 1).cat0) < 101 Then
                    sublisttot = sublisttot - CDec(Val(temp0(I + 1).RecTot0))
                    sublistper = sublistper - CDec(Val(temp0(I + 1).RecPer0))
                    sublisttax = sublisttax - CDec(Val(temp0(I + 1).tax0))
                    sublistTotLessPerTax = sublistTotLessPerTax - taxxper
                Else
                    sublisttot = sublisttot + CDec(Val(temp0(I + 1).RecTot0))
                    sublistper = sublistper + CDec(Val(temp0(I + 1).RecPer0))
                    sublisttax = sublisttax + CDec(Val(temp0(I + 1).tax0))
                    sublistTotLessPerTax = sublistTotLessPerTax + taxxper
                End If
            End If
        Next I
        perLabel.Text = Format(sublistper, "currency")
        taxLabel.Text = Format(sublisttax, "currency")
        totLabel.Text = Format(sublisttot, "currency")

        Listall.Focus()
    End Sub

    ''' <summary>
    ''' Puts back the full-list totals listper, listtax and listtot, and the lavender background
    ''' that marks them.
    ''' </summary>
    Private Sub nottagbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nottagbut.Click

        perLabel.BackColor = Color.Lavender
        taxLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender

        perLabel.Text = Format(listper, "currency")
        taxLabel.Text = Format(listtax, "currency")
        totLabel.Text = Format(listtot, "currency")
        Listall.Focus()
    End Sub

    ''' <summary>
    ''' Leaves by the same path as texitbut: abkform is shown and this form is hidden.
    ''' </summary>
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click, exitbut2.Click
        texitbut_Click(0, e)
        Exit Sub

    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        abkform.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Cycles the window size. A maximized window goes to normal at 718 by 1020. A window smaller
    ''' than 710 high and 1010 wide is set to that size. Anything else is maximized.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal : Height = 718 : Width = 1020 : Listall.Focus() : Exit Sub
        End If
        If Height < 710 And Width < 1010 Then
            Height = 718 : Width = 1020
        Else
            WindowState = FormWindowState.Maximized
        End If
        Listall.Focus()
    End Sub

    ''' <summary>
    ''' Shows the working month and turns it yellow when it is not today's month.
    ''' </summary>
    Sub datelabelset()
        datelabel.Text = datemonth0 & datedash0 & dateyear0
        If todayDate0 <> datemonth0 & datedash0 & dateyear0 Then : datelabel.BackColor = Color.Yellow : Else : datelabel.BackColor = Color.White : End If
    End Sub

    ''' <summary>
    ''' Moves the working month forward. Right("0" &amp; n, 2) pads to two digits, so "09" becomes
    ''' "10". "12" becomes "13", which the check below turns into "01" of the next year.
    ''' </summary>
    Private Sub dateMupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateMupbut.Click
        Cursor = Cursors.WaitCursor
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Val(datemonth0) + 1)), 2)
        If Val(datemonth0) > 12 Then
            dateyear0 = LTrim(Str(Val(dateyear0) + 1))
            datemonth0 = "01"
        End If
        TaxYearSet()
        datelabelset()
        ' loadedyear records the tax year currently in memory, so the year file is reread only
        ' when the new month falls in a different tax year.
        If Val(taxyear) <> loadedyear Then
            loadedyear = Val(taxyear)
            loadYearFile()
        End If
        Listall.Focus()
        ' The list is rebuilt through the VisibleChanged handler for the new month.
        listForm_VisibleChanged(0, e)
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Moves the working month back. "01" becomes "00" (Str(0) is " 0", trimmed and padded), which
    ''' is below 1, so the month wraps to "12" of the previous year.
    ''' </summary>
    Private Sub dateMdnbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateMdnbut.Click
        Cursor = Cursors.WaitCursor
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Val(datemonth0) - 1)), 2)
        If Val(datemonth0) < 1 Then
            dateyear0 = LTrim(Str(Val(dateyear0) - 1))
            datemonth0 = "12"
        End If
        TaxYearSet()
        datelabelset()
        If Val(taxyear) <> loadedyear Then
            loadedyear = Val(taxyear)
            loadYearFile()
        End If
        Listall.Focus()
        listForm_VisibleChanged(0, e)
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Closes the move panel without moving anything and re-enables the panels that were disabled
    ''' while it was open.
    ''' </summary>
    Private Sub moveexitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles moveexitbut.Click
        movePanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Rereads the year file and rebuilds the list, keeping the focused record in recnum.
    ''' </summary>
    Public Sub refreshBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles refreshBut.Click, dRefreshBut.Click
        Cursor = Cursors.WaitCursor

        On Error Resume Next
        ' Set to 0 first so that, under On Error Resume Next, a missing FocusedItem leaves index 0
        ' instead of a stale value.
        listallindex = 0
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        recnum = Val(temp0(listallnum).araynum0)
        Call loadYearFile()
        listForm_VisibleChanged(0, e)
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Opens the invoice behind one selected record.
    ''' </summary>
    Private Sub invbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles invbut.Click, invbut2.Click
        If Listall.Items.Count < 1 Then Beep() : Exit Sub
        If Listall.FocusedItem Is Nothing Then Beep() : Exit Sub

        listallindex = Listall.FocusedItem.Index
        If Listall.Items.Item(listallindex).Selected <> True Or Listall.SelectedIndices.Count > 1 Then _
          MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation) : Exit Sub

        listallnum = listallindex + 1
        recnum = Val(temp0(listallnum).araynum0)
        If recnum = 0 Then Beep() : Exit Sub

        If Trim(rec0(recnum).inv0) = "" Then Beep() : Exit Sub
        ' inv0 is split into a one-character prefix and a number. "A123" gives Pre "A" and
        ' InvNumber 123. An entry with no digits gives 0 and is rejected.
        invView.Pre = Mid(Trim(rec0(recnum).inv0), 1, 1)
        invView.InvNumber = Val(Mid(Trim(rec0(recnum).inv0), 2, Len(Trim(rec0(recnum).inv0))))
        If invView.InvNumber = 0 Then Beep() : Exit Sub
        ' Only categories from 101 up have an invoice to show.
        If Val(rec0(recnum).cat0) < 101 Then Beep() : Exit Sub
        invView.loadInvoice(invView.Pre, invView.InvNumber)

        ' viewtype 20 is set before viewform opens. This form stays disabled while the view is
        ' shown.
        viewtype = 20
        viewform.Show()
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Enabled = False
        viewform.Activate()
    End Sub

    ''' <summary>
    ''' Moves the move-target year back by one and updates the MM-YYYY label.
    ''' </summary>
    Private Sub dateydnbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateydnbut.Click
        movey = movey - 1
        moveLabel.Text = Microsoft.VisualBasic.Right("0" & LTrim(Str(movem)), 2) & "-" & Trim(Str(movey))
    End Sub

    ''' <summary>
    ''' Moves every selected entry to the month movem and year movey chosen in the move panel.
    ''' </summary>
    Private Sub moveokbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles moveokbut.Click
        movePanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True

        ' When the target falls in a different tax year from the one loaded, the move is refused
        ' if any selected entry is reconciled, whether or not it is locked.
        If loadedyear <> taxYearF(movem, movey) Then
            For Each I In Listall.SelectedIndices
                If Val(bank0(Val(temp0(I + 1).BANK0)).reconlock0) = 1 And Val(temp0(I + 1).bkrec0) = 1 Then
                    MsgBox(" One or more Transactions you wish to move are reconciled locked for " & vbCr & " You must unlock and be careful with bank totals.", vbCritical, " MOVE TRANSACTION ")
                    Exit Sub
                End If
                If Val(temp0(I + 1).bkrec0) = 1 Then
                    MsgBox(" One or more Transaction you wish to move is reconciled. " & vbCr & " You must unreconcile and check your bank totals before moving.", vbCritical, " MOVE TRANSACTION ")
                    Exit Sub
                End If
            Next
        End If

        ' J = 6 is MsgBoxResult.Yes. In that case each moved entry's crdate0 is rewritten to the
        ' target year and month.
        J = MsgBox(" Do You wish to change the Creation Dates to" & Str(movem) & "-" & Trim(Str(movey)) & " on tranactions being moved? ", vbQuestion + vbYesNo, " MOVE TRANSACTION ")
        For Each I In Listall.SelectedIndices
            ' Entries already in the target month are left alone.
            If Val(temp0(I + 1).mon0) <> movem Or Val(temp0(I + 1).year0) <> movey Then

                ' Source file name is "MM-YYYY.LG3", built from the entry's current month and
                ' year.
                filedate0 = temp0(I + 1).mon0 & "-" & temp0(I + 1).year0
                ' H is the entry's rec0 index. It is used here to warn about deposit-listed
                ' entries crossing tax years.
                H = Val(temp0(I + 1).araynum0)

                If Val(rec0(H).deposit0) > 0 And loadedyear <> taxYearF(movem, movey) Then
                    MsgBox("The transaction for [" & Trim(rec0(H).nam0) & "] was on deposit list [" & rec0(H).deposit0 & "] and has been moved to a different tax year")
                End If


                ' rec0(H) is passed through ClearABKRecord and then written over the entry's old
                ' slot, recnum0, in its source month file.
                ClearABKRecord(H)
                temprec0 = rec0(H)
                saveone(filedate0 & ".LG3", 0, Val(temp0(I + 1).recnum0), 1, RCln) 'add record number to same file
                ' The moved copy is rebuilt from temp0 with the new month and year, and filedate0
                ' now names the target file.
                temprec0 = temp0(I + 1)
                temprec0.mon0 = Format(movem, "#00")
                temprec0.year0 = Format(movey, "0000")
                If J = 6 Then temprec0.crdate0 = Format(movey, "0000") & Format(movem, "#00")
                filedate0 = Format(movem, "#00") & "-" & Format(movey, "0000")
                ' Within the loaded tax year, Savenew writes the entry. Otherwise loadone is run
                ' on the target file with H, and the entry is written at position H + 1.
                If loadedyear = taxYearF(movem, movey) Then

                    Savenew(filedate0 & ".LG3", 0, 0, RCln)
                Else

                    loadone(filedate0 & ".LG3", H, 0, 0, RCln)
                    saveone(filedate0 & ".LG3", 0, H + 1, 1, RCln) 'add record number to same file
                End If

            End If
        Next

        ' Reloads the year and rebuilds the list, because entries have changed files.
        loadYearFile()
        listForm_VisibleChanged(0, e) 'resort


    End Sub

    ''' <summary>
    ''' Moves the move target forward by a month, wrapping 12 to 1 and bumping the year.
    ''' </summary>
    Private Sub moveupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles moveupbut.Click
        movem = movem + 1
        If movem > 12 Then
            movey = movey + 1
            movem = 1
        End If
        moveLabel.Text = Microsoft.VisualBasic.Right("0" & LTrim(Str(movem)), 2) & "-" & Trim(Str(movey))
    End Sub

    ''' <summary>
    ''' Moves the move target back by a month, wrapping 1 to 12 and dropping the year.
    ''' </summary>
    Private Sub movednbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles movednbut.Click
        movem = movem - 1
        If movem < 1 Then
            movey = movey - 1
            movem = 12
        End If
        moveLabel.Text = Microsoft.VisualBasic.Right("0" & LTrim(Str(movem)), 2) & "-" & Trim(Str(movey))

    End Sub

    ''' <summary>
    ''' Lists the entries on the last deposit list of the current bank. The file name uses the tax
    ''' year, "DL", and the bank number padded to two digits, so bank 3 reads taxyear &amp;
    ''' "DL03.led".
    ''' </summary>
    Sub depositlist()
        Rub = Format(banknum, "#00")
        LOADFile(taxyear & "DL" & Trim(Rub) & ".led", deposENDI, 7, depln)
        deposrec = deposENDI
        toptext = "Deposit list " & deposit0(deposENDI).deposnum0 & " for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
        depostotPanel.Visible = True
        listPanel.Visible = False
        deposPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        totalPanel.Visible = False
        tempENDI = recENDI
        PrtResetbut.Enabled = True

        ' temp0 is sized from recENDI with 100 spare slots. tempENDI restarts at 0 and is advanced
        ' as loadMonthYearRec adds entries.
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
            ' Only categories 101 to 150 whose deposit number matches the last list and whose bank
            ' is the current bank are passed on with the date window.
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                If rec0(I).deposit0 = deposit0(deposENDI).deposnum0 Then
                    If Val(rec0(I).BANK0) = banknum Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        deposittot()
        ' The computed total is stored back on the deposit list entry as a string.
        deposit0(deposENDI).totaldep0 = CStr(Depostotal)
    End Sub

    ''' <summary>
    ''' Splits the listed entries into cash, cheque and other totals. A chk0 of "cash" in any case
    ''' counts as cash, "1042" counts as a cheque, and a blank or non-numeric value counts as other.
    ''' </summary>
    Sub deposittot()
        deposcashtot = 0
        deposchqtot = 0
        deposOthertot = 0
        Depostotal = 0

        For I = 1 To tempENDI
            If UCase(Trim(temp0(I).chk0)) = "CASH" Then
                deposcashtot = deposcashtot + CDec(Val(temp0(I).RecTot0))
            Else
                If Val(temp0(I).chk0) > 0 Then
                    deposchqtot = deposchqtot + CDec(Val(temp0(I).RecTot0))
                Else
                    deposOthertot = deposOthertot + CDec(Val(temp0(I).RecTot0))
                End If
            End If
        Next
        Depostotal = Depostotal + deposcashtot
        Depostotal = Depostotal + deposchqtot
        Depostotal = Depostotal + deposOthertot
        cashtotLabel.Text = Format(deposcashtot, "currency")
        ChequetotLabel.Text = Format(deposchqtot, "currency")
        othertotlabel.Text = Format(deposOthertot, "currency")

        depostotlabel.Text = Format(Depostotal, "currency")
        Listall.Focus()
    End Sub

    ''' <summary>
    ''' Lists every entry in categories 1 to 150 for the current bank inside the date window.
    ''' </summary>
    Sub bankall()
        toptext = "All Transactions for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        tempENDI = recENDI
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
                If Val(rec0(I).BANK0) = banknum Then
                    loadMonthYearRec(I, StartDateNum, EndDateNum)
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists the current bank's entries whose text fields contain finddata, ignoring case. Only
    ''' categories whose tag0 is 1 are searched.
    ''' </summary>
    Sub bankFIND()
        toptext = "Find " & finddata & " for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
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
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                If Val(cat0(CInt(Val(rec0(I).cat0))).tag0) = 1 Then
                    Rub = UCase(rec0(I).nam0 & rec0(I).nam0 & rec0(I).dis0 & rec0(I).inv0 & rec0(I).chk0 & rec0(I).order0 & rec0(I).remit0 & rec0(I).deposit0 & rec0(I).bankname0 & rec0(I).branchdep0 & rec0(I).accountdep0)
                    ' finddata is uppercased in place, so it stays uppercase after the search.
                    ' toptext was built before this and keeps the case as typed.
                    finddata = UCase(finddata)
                    If Val(rec0(I).BANK0) = banknum Then
                        If InStr(Rub, finddata) > 0 Then
                            loadMonthYearRec(I, StartDateNum, EndDateNum)
                        End If
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists the current bank's entries in categories 1 to 150 that are not reconciled (bkrec0 =
    ''' 0).
    ''' </summary>
    Sub BankALLunrec()
        toptext = "All Unreconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        tempENDI = recENDI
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
                If Val(rec0(I).bkrec0) = 0 Then
                    If Val(rec0(I).BANK0) = banknum Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub

    ''' <summary>
    ''' Lists the current bank's entries in categories 1 to 150 that are reconciled (bkrec0 = 1).
    ''' </summary>
    Sub bankALLrec()
        toptext = "All Reconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True


        tempENDI = recENDI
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
                If Val(rec0(I).bkrec0) = 1 Then
                    If Val(rec0(I).BANK0) = banknum Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists reconciled entries in categories 1 to 100 for the current bank.
    ''' </summary>
    Sub bankexprec()
        toptext = "Expenses Reconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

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
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then
                If Val(rec0(I).BANK0) = banknum Then
                    If Val(rec0(I).bkrec0) = 1 Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists reconciled entries in categories 101 to 150 for the current bank.
    ''' </summary>
    Sub bankincrec()
        toptext = "Income Reconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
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
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                If Val(rec0(I).BANK0) = banknum Then
                    If Val(rec0(I).bkrec0) = 1 Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub

    ''' <summary>
    ''' Lists unreconciled entries in categories 1 to 100 for the current bank.
    ''' </summary>
    Sub bankexpunrec()
        toptext = "Expenses Unreconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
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
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then
                If Val(rec0(I).BANK0) = banknum Then
                    If Val(rec0(I).bkrec0) = 0 Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub

    ''' <summary>
    ''' Lists unreconciled entries in categories 101 to 150 for the current bank.
    ''' </summary>
    Sub bankincunrec()
        toptext = "Income Unreconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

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
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                If Val(rec0(I).BANK0) = banknum Then
                    If Val(rec0(I).bkrec0) = 0 Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub
    ''' <summary>
    ''' Resets the working date to today. Day and month are padded to two digits.
    ''' </summary>
    Private Sub datelabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datelabel.Click
        Cursor = Cursors.WaitCursor
        dateday0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Microsoft.VisualBasic.DateAndTime.Day(Microsoft.VisualBasic.DateAndTime.Now))), 2)
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Microsoft.VisualBasic.DateAndTime.Month(Microsoft.VisualBasic.DateAndTime.Now))), 2)
        ' Str puts a leading space before a positive number, so Mid from position 2 for 4
        ' characters keeps only the four-digit year.
        dateyear0 = Mid(Str(Microsoft.VisualBasic.DateAndTime.Year(Microsoft.VisualBasic.DateAndTime.Now)), 2, 4)
        TaxYearSet()
        datelabelset()
        ' As with the month buttons, the year file is reread only when today's tax year differs
        ' from the one loaded.
        If Val(taxyear) <> loadedyear Then
            loadedyear = Val(taxyear)
            loadYearFile()
        End If
        Listall.Focus()
        listForm_VisibleChanged(0, e)
        Cursor = Cursors.Arrow
    End Sub

End Class
End Namespace
