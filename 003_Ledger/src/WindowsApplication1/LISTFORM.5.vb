' Event handlers for the ledger list form that move selected transactions to another month-year
' file, delete or undelete one transaction, start a find, print or export the list, save deposit
' checkbox settings and load an earlier deposit list. The handlers share module-level state. rec0
' holds the loaded records, and temp0 holds the displayed rows, 1-based, each pointing back into
' rec0 through araynum0. temprec0 is set before each ledger saveone and read after each ledger
' loadone. Most handlers end by calling listForm_VisibleChanged to rebuild the list, and delete
' and undelete share delnum and UNDELETE0.
Namespace WindowsApplication1
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the move panel and re-enables the rest of the form first, so each Exit Sub below also
    ''' leaves the form usable.
    ''' </summary>
    Private Sub moveokbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles moveokbut.Click
        movePanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True

        ' Reconciled rows are refused only when the target month-year lies in a different tax year
        ' from the one loaded; moves within the loaded tax year skip these checks.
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

        ' The question is asked once and the answer applies to every moved row; 6 is the Yes
        ' result.
        J = MsgBox(" Do You wish to change the Creation Dates to" & Str(movem) & "-" & Trim(Str(movey)) & " on tranactions being moved? ", vbQuestion + vbYesNo, " MOVE TRANSACTION ")
        For Each I In Listall.SelectedIndices
            ' Rows already in the target month-year are left untouched.
            If Val(temp0(I + 1).mon0) <> movem Or Val(temp0(I + 1).year0) <> movey Then

                ' The source file is named from the row's own month and year, giving
                ' "mm-yyyy.led".
                filedate0 = temp0(I + 1).mon0 & "-" & temp0(I + 1).year0
                H = Val(temp0(I + 1).araynum0)

                If Val(rec0(H).deposit0) > 0 And loadedyear <> taxYearF(movem, movey) Then
                    MsgBox("The transaction for [" & Trim(rec0(H).nam0) & "] was on deposit list [" & rec0(H).deposit0 & "] and has been moved to a different tax year")
                End If


                ' rec0(H) is cleared and written back to its original record number in the source
                ' file, so that slot no longer holds the transaction.
                ClearABKRecord(H)
                temprec0 = rec0(H)
                saveone(filedate0 & ".led", 0, Val(temp0(I + 1).recnum0), 1, RCln) 'add record number to same file
                ' The moved copy is built from the list row, because rec0(H) was cleared above.
                temprec0 = temp0(I + 1)
                ' "#00" pads the month to two digits (3 becomes "03") and "0000" pads the year to
                ' four, matching the file name format.
                temprec0.mon0 = Format(movem, "#00")
                temprec0.year0 = Format(movey, "0000")
                ' With Yes, the creation date becomes year then month, as "yyyymm".
                If J = 6 Then temprec0.crdate0 = Format(movey, "0000") & Format(movem, "#00")
                filedate0 = Format(movem, "#00") & "-" & Format(movey, "0000")
                ' Inside the loaded tax year the record is appended to the target file with
                ' Savenew; otherwise it passes through loadone and saveone on the target file at
                ' positions H and H + 1.
                If loadedyear = taxYearF(movem, movey) Then

                    Savenew(filedate0 & ".led", 0, 0, RCln)
                Else

                    loadone(filedate0 & ".led", H, 0, 0, RCln)
                    saveone(filedate0 & ".led", 0, H + 1, 1, RCln) 'add record number to same file
                End If

            End If
        Next

        ' The year file is reloaded before the list is rebuilt, because the files on disk changed
        ' under rec0.
        loadYearFile()
        listForm_VisibleChanged(0, e) 'resort


    End Sub

    ''' <summary>
    ''' Month 12 plus one wraps to month 1 of the next year. Right("0" &amp; "3", 2) gives "03", and
    ''' for 11 "011" gives "11".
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
    ''' Month 1 minus one wraps to month 12 of the previous year.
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
    ''' Changes the year only and keeps the month.
    ''' </summary>
    Private Sub dateydnbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateydnbut.Click
        movey = movey - 1
        moveLabel.Text = Microsoft.VisualBasic.Right("0" & LTrim(Str(movem)), 2) & "-" & Trim(Str(movey))
    End Sub

    ''' <summary>
    ''' The label is built from the stored date parts with datedash0 as the separator, and movem and
    ''' movey take their numeric values.
    ''' </summary>
    Private Sub datetodaybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datetodaybut.Click
        moveLabel.Text = datemonth0 & datedash0 & dateyear0
        movem = Val(datemonth0)
        movey = Val(dateyear0)
    End Sub

    Private Sub dateyupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateyupbut.Click
        movey = movey + 1
        moveLabel.Text = Microsoft.VisualBasic.Right("0" & LTrim(Str(movem)), 2) & "-" & Trim(Str(movey))
    End Sub
    ''' <summary>
    ''' Deletes one transaction, which must be the single selected row and must also hold focus.
    ''' </summary>
    Private Sub deletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebut.Click, deletebut2.Click

        Listall.Select()

        If Listall.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If

        If Listall.FocusedItem Is Nothing Then listallindex = -1 Else listallindex = Listall.FocusedItem.Index
        If listallindex < 0 OrElse (Not Listall.Items(listallindex).Selected Or Listall.SelectedIndices.Count > 1) Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        listallnum = listallindex + 1

        recnum = Val(temp0(listallnum).araynum0)
        ' The first reconcile checks use the in-memory rec0 copy; the disk copy read below is
        ' checked again.
        If Val(bank0(Val(rec0(recnum).BANK0)).reconlock0) = 1 And Val(rec0(recnum).bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to delete is reconciled locked for " & Trim(rec0(recnum).nam0) & vbCr & " You must unlock and unreconcile and check your bank totals before deleting.", vbCritical, " DELETE TRANSACTION ")
            Exit Sub
        End If
        If Val(rec0(recnum).bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to delete is reconciled. " & Trim(rec0(recnum).nam0) & vbCr & " You must unreconcile and check your bank totals before deleting.", vbCritical, " DELETE TRANSACTION ")
            Exit Sub
        End If

        ' A result of 2 is Cancel.
        H = MsgBox("Do you wish to delete " & Trim(rec0(recnum).nam0) & vbCr & " " & vbCr & "TIP: To delete a lot of records use the move button and move to 1980", vbCritical + vbOKCancel, " DELETE TRANSACTION ")
        If H = 2 Then Exit Sub
        FILErecnum = Val(rec0(recnum).recnum0)
        filedate0 = temp0(listallnum).mon0 & "-" & temp0(listallnum).year0
        ' The disk copy is read because it can carry another user's lock tag and may differ from
        ' the copy in memory.
        loadone(filedate0 & ".led", 0, FILErecnum, 1, RCln) 'read temprec0
        If temprec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Nothing)

            If I = 2 Then Exit Sub
        End If

        If Val(bank0(Val(temprec0.BANK0)).reconlock0) = 1 And Val(temprec0.bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to Delete is reconciled locked for " & Trim(rec0(recnum).nam0) & vbCr & " You must unlock and be careful with bank totals.", vbCritical, " DELETE TRANSACTION ")
            Exit Sub
        End If

        ' delnum and UNDELETE0 keep the disk copy for a one-step undo, and a later delete
        ' overwrites them.
        delnum = recnum
        UNDELETE0 = temprec0
        ClearABKRecord(recnum)
        temprec0 = rec0(recnum)
        saveone(filedate0 & ".led", 0, FILErecnum, 1, RCln) 'add record number to same file

        ' The in-memory entry is not removed but gets month " 0", so rec0 indices in temp0 keep
        ' their positions.
        rec0(recnum).mon0 = " 0"

        ' When the deleted row was last in the list, recnum moves to the previous row's rec0
        ' index, giving the rebuilt list a row to land on.
        If listallindex + 1 = Listall.Items.Count Then recnum = Val(temp0(listallnum - 1).araynum0)

        listForm_VisibleChanged(0, e)

    End Sub

    ''' <summary>
    ''' Restores only the most recent delete; delnum 0 means there is nothing to restore.
    ''' </summary>
    Private Sub undeletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles undeletebut.Click, undeletebut2.Click

        Listall.Focus()
        If delnum = 0 Then
            Beep()
            Exit Sub
        End If
        recnum = delnum
        FILErecnum = Val(UNDELETE0.recnum0)
        filedate0 = UNDELETE0.mon0 & "-" & UNDELETE0.year0
        loadone(filedate0 & ".led", 0, FILErecnum, 1, RCln) 'read temprec0

        ' A nonzero category in the disk slot means a new record has reused it, so the undo is
        ' dropped rather than overwriting that record.
        If Val(temprec0.cat0) > 0 Then
            MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", vbCritical, Nothing)
            delnum = 0
            Exit Sub
        End If
        If temprec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Nothing)

            If I = 2 Then Exit Sub
        End If
        ' The lock tag is cleared before the record is written back to memory and to its original
        ' file position.
        UNDELETE0.locktag0 = "0"
        rec0(recnum) = UNDELETE0
        temprec0 = rec0(recnum)
        saveone(filedate0 & ".led", 0, FILErecnum, 1, RCln) 'add record number to same file
        delnum = 0
        listForm_VisibleChanged(0, e)

    End Sub

    ''' <summary>
    ''' Both branches open catform with listreturn = 1 and stop if no category was picked (catnum
    ''' 0). When bankcolor is 1, list type 15 is used and the prompt also offers bank fields;
    ''' otherwise list type 4 is used.
    ''' </summary>
    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click
        If bankcolor = 1 Then
            newrec = 2
            listreturn = 1
            catform.ShowDialog()
            Me.BringToFront()
            listreturn = 0
            If catnum = 0 Then Exit Sub

            listtype = 15
            ' An empty default is seeded with a space, so accepting the default unchanged passes
            ' the empty check below; a blank answer or Cancel returns "" and exits.
            If finddata = "" Then finddata = " "
            finddata = InputBox(" TYPE IN THE TEXT YOU WISH TO FIND." & vbCr & " Name, Desription, Invoice No, Cheque No, Order No, Remit.No, Deposit No, Bank Name, Bank Account Name. ", " FIND TRANSACTION ", finddata)
            If finddata = "" Then
                Exit Sub
            End If
        Else

            newrec = 2
            listreturn = 1
            catform.ShowDialog()
            Me.BringToFront()
            listreturn = 0
            If catnum = 0 Then Exit Sub
            listtype = 4
            If finddata = "" Then finddata = " "
            finddata = InputBox(" TYPE IN THE TEXT YOU WISH TO FIND." & vbCr & " Name, Desription, Invoice No, Cheque No, Order No, Remit.No, Deposit No. ", " FIND TRANSACTION ", finddata)
            If finddata = "" Then
                Exit Sub
            End If
        End If
        listForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' With several rows selected, CNT ends as 6 for "selected only" or 0 for "all", and
    ''' taggedbut_Click runs in both cases. doctype 3 prints the list.
    ''' </summary>
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        Listall.Select()
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & "Press NO to print All items.", vbQuestion + vbYesNo, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
            taggedbut_Click(0, e)
        End If
        doctype = 3
        printtype()

        Activate()
    End Sub
    ''' <summary>
    ''' Same flow as printing, but doctype 4 selects the spreadsheet output.
    ''' </summary>
    Private Sub spreadbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spreadbut.Click
        Listall.Select()
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & "Press NO to print All items.", vbQuestion + vbYesNo, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
            taggedbut_Click(0, e)
        End If
        doctype = 4
        printtype()

        Activate()
    End Sub


    ''' <summary>
    ''' Setup record 1 of AllSetup.fil (record length 1024) is reloaded before one flag changes, so
    ''' the other settings on disk are kept when it is saved back. A checked box disables its
    ''' matching total label.
    ''' </summary>
    Private Sub CashCK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashCK.CheckedChanged

        loadone("AllSetup.fil", 0, 1, 6, 1024)
        If CashCK.Checked Then
            AllSetup0.DeposCashCk0 = "1"
            cashtotLabel.Enabled = False
        Else
            AllSetup0.DeposCashCk0 = "0"
            cashtotLabel.Enabled = True
        End If
        saveone("AllSetup.fil", 0, 1, 6, 1024)
    End Sub
    Private Sub ChequeCK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChequeCK.CheckedChanged

        loadone("AllSetup.fil", 0, 1, 6, 1024)
        If ChequeCK.Checked Then
            AllSetup0.DeposChqCk0 = "1"
            ChequetotLabel.Enabled = False
        Else
            AllSetup0.DeposChqCk0 = "0"
            ChequetotLabel.Enabled = True
        End If
        saveone("AllSetup.fil", 0, 1, 6, 1024)
    End Sub
    Private Sub OtherCK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherCK.CheckedChanged

        loadone("AllSetup.fil", 0, 1, 6, 1024)
        If OtherCK.Checked Then
            AllSetup0.DeposOtherCk0 = "1"
            othertotlabel.Enabled = False
        Else
            AllSetup0.DeposOtherCk0 = "0"
            othertotlabel.Enabled = True
        End If
        saveone("AllSetup.fil", 0, 1, 6, 1024)
    End Sub
    ''' <summary>
    ''' The virtual list asks for row e.ItemIndex, and deposit0 is 1-based. Even rows get grey 235
    ''' and odd rows 240 for alternating shading.
    ''' </summary>
    Private Sub deposlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles deposlist.RetrieveVirtualItem
        e.Item = New ListViewItem(deposit0(e.ItemIndex + 1).deposnum0)
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(235, 235, 235)
        Else
            e.Item.BackColor = Color.FromArgb(240, 240, 240)
        End If
        ' The all-zero date marks the open deposit, which shows as "Current".
        If deposit0(e.ItemIndex + 1).deposdate0 = "0000-00-00" Then
            e.Item.SubItems.Add("Current")
        Else
            e.Item.SubItems.Add(Trim(deposit0(e.ItemIndex + 1).deposdate0))
        End If

        e.Item.SubItems.Add(Format(Val(deposit0(e.ItemIndex + 1).totaldep0), "currency"))
        e.Item.SubItems.Add(" ")

    End Sub

    ''' <summary>
    ''' Sizes the virtual list to deposENDI entries and, when no deposit has been chosen yet
    ''' (deposrec below 1), focuses the last one.
    ''' </summary>
    Private Sub olddeposbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles olddeposbut.Click

        deposlistpanel.Left = 354
        deposlistpanel.Visible = True
        deposlistpanel.BringToFront()
        deposPanel.Enabled = False
        toppanel.Enabled = False
        deposlist.BeginUpdate()
        deposlist.VirtualListSize = deposENDI
        deposlist.EndUpdate()
        If deposrec < 1 Then deposrec = deposENDI
        deposlist.Items(deposrec - 1).Focused = True
        deposlist.Items(deposrec - 1).Selected = True
        deposlist.EnsureVisible(deposrec - 1)
        deposlist.Focus()
    End Sub
    Private Sub exitdepbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitdepbut.Click

        deposlistpanel.Visible = False
        deposPanel.Enabled = True
        depostotPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True

    End Sub
    Private Sub okdepbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okdepbut.Click

        deposlistpanel.Visible = False
        deposPanel.Enabled = True
        depostotPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True
        ' The focused 0-based item becomes the 1-based deposrec. The reset button is enabled only
        ' when the chosen deposit is the last one, that is, when deposENDI is not greater than
        ' deposrec.
        deposrec = deposlist.FocusedItem.Index + 1
        If deposENDI > deposrec Then
            PrtResetbut.Enabled = False
        Else
            PrtResetbut.Enabled = True


        End If

        toptext = "Deposit list " & deposit0(deposrec).deposnum0 & "  for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        tempENDI = recENDI
        ' temp0 is reallocated with 100 spare rows and all running totals are zeroed before it is
        ' refilled.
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
            ' Only categories 101 to 150 are taken, with the chosen deposit number and the current
            ' bank, and loadMonthYearRec further limits rows to the StartDateNum to EndDateNum
            ' range.
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                If rec0(I).deposit0 = deposit0(deposrec).deposnum0 Then
                    If Val(rec0(I).BANK0) = banknum Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next

        ' The list is redrawn from the new temp0, and the deposit totals are then recalculated.
        resetlistall()
        deposittot()
    End Sub
End Class
End Namespace
