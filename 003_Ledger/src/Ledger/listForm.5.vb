' Event handlers for the transaction list form. They set a move month and year, delete or undelete
' a single ledger record, start a category search, and print or export the list. They also toggle
' deposit-type flags, browse and close deposit slips, and change a bank's reconciled balance by
' rewriting its start balance. Record edits read the record's slot from its monthly .LG3 file with
' loadone, check temprec0, then copy the new record into temprec0 and write it back with saveone.
' Delete and undelete share delnum and UNDELETE0, so only the last deletion can be restored. Most
' handlers end by rebuilding the list through listForm_VisibleChanged or resetlistall.
Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub datetodaybut_Click(sender As System.Object, e As System.EventArgs) Handles datetodaybut.Click
        ' Resets the move target to the month and year held in datemonth0 and dateyear0, and keeps
        ' movem and movey in step as numbers so the year button can step from them.
        moveLabel.Text = datemonth0 & datedash0 & dateyear0
        movem = Val(datemonth0)
        movey = Val(dateyear0)
    End Sub
    Private Sub dateyupbut_Click(sender As System.Object, e As System.EventArgs) Handles dateyupbut.Click
        movey = movey + 1
        ' Str puts a leading space on positive numbers, which the trims remove. Padding with "0"
        ' and taking the right two characters makes movem 3 show as "03".
        moveLabel.Text = Strings.Right("0" & LTrim(Str(movem)), 2) & "-" & Trim(Str(movey))
    End Sub
    Private Sub deletebut_Click(sender As System.Object, e As System.EventArgs) Handles deletebut.Click, deletebut2.Click

        ' Giving the list focus first makes FocusedItem reflect the row the user last clicked.
        Listall.Select()
        If Listall.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If

        If Listall.FocusedItem Is Nothing Then listallindex = -1 Else listallindex = Listall.FocusedItem.Index
        ' Deletion goes ahead only when exactly one row is selected and that row is also the
        ' focused one.
        If listallindex < 0 OrElse (Not Listall.Items(listallindex).Selected Or Listall.SelectedIndices.Count > 1) Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' ListView rows count from 0 while temp0 counts from 1, so row 0 maps to temp0(1), whose
        ' araynum0 gives the index into rec0.
        listallnum = listallindex + 1
        recnum = Val(temp0(listallnum).araynum0)
        ' Any reconciled record is refused here, with a different message depending on whether the
        ' bank's reconcile lock is also on.
        If Val(bank0(Val(rec0(recnum).BANK0)).reconlock0) = 1 And Val(rec0(recnum).bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to delete is reconciled locked for " & Trim(rec0(recnum).nam0) & vbCr & " You must unlock and unreconcile and check your bank totals before deleting.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " DELETE TRANSACTION ")
            Exit Sub
        End If
        If Val(rec0(recnum).bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to delete is reconciled. " & Trim(rec0(recnum).nam0) & vbCr & " You must unreconcile and check your bank totals before deleting.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " DELETE TRANSACTION ")
            Exit Sub
        End If
        H = MsgBox("Do you wish to delete " & Trim(rec0(recnum).nam0) & vbCr & " " & vbCr & "TIP: To delete a lot of records use the move button and move to 1980", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, " DELETE TRANSACTION ")
        If H = MsgBoxResult.Cancel Then Exit Sub
        'read file
        FILErecnum = Val(rec0(recnum).recnum0)
        filedate0 = temp0(listallnum).mon0 & "-" & temp0(listallnum).year0
        ' The monthly file is named from the row's month and year, and FILErecnum is the record's
        ' slot inside that file.
        loadone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)
        ' A lock tag of "1" marks the record as open elsewhere, and the user may still go on by
        ' pressing OK.
        If temprec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = MsgBoxResult.Cancel Then Exit Sub
        End If
        ' The lock test is repeated on the copy just read from the file, because it can differ
        ' from the in-memory rec0 entry.
        If Val(bank0(Val(temprec0.BANK0)).reconlock0) = 1 And Val(temprec0.bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to Delete is reconciled locked for " & Trim(rec0(recnum).nam0) & vbCr & " You must unlock and be careful with bank totals.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " DELETE TRANSACTION ")
            Exit Sub
        End If


        delnum = recnum
        ' The file copy is kept before clearing so undeletebut_Click can write it back to the same
        ' slot.
        UNDELETE0 = temprec0
        ' The cleared in-memory record becomes temprec0 and is written over the file slot, which
        ' frees it for reuse.
        ClearABKRecord(recnum)
        temprec0 = rec0(recnum)
        saveone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)
        rec0(recnum).mon0 = " 0"
        ' When the last row was deleted, recnum moves to the record of the row above, so the
        ' rebuilt list has an existing entry to point at.
        If listallindex + 1 = Listall.Items.Count Then recnum = Val(temp0(listallnum - 1).araynum0)
        listForm_VisibleChanged(0, e)

    End Sub
    Private Sub undeletebut_Click(sender As System.Object, e As System.EventArgs) Handles undeletebut.Click, undeletebut2.Click
        Listall.Focus()
        ' delnum stays 0 until a deletion happens and is reset after any restore or failed
        ' restore.
        If delnum = 0 Then Beep() : Exit Sub
        recnum = delnum
        FILErecnum = Val(UNDELETE0.recnum0)
        filedate0 = UNDELETE0.mon0 & "-" & UNDELETE0.year0
        ' The original slot is read again to see whether it is still empty.
        loadone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)
        ' A category above 0 means a new record now occupies the slot, and restoring would
        ' overwrite it, so the saved copy is given up.
        If Val(temprec0.cat0) > 0 Then
            MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", MsgBoxStyle.Critical)
            delnum = 0
            Exit Sub
        End If
        If temprec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = MsgBoxResult.Cancel Then Exit Sub
        End If

        ' The lock tag is cleared so the restored record is not written back marked as in use.
        UNDELETE0.locktag0 = "0"
        ' The record returns to the rec0 index it was deleted from, so its araynum links stay
        ' valid.
        rec0(recnum) = UNDELETE0
        temprec0 = rec0(recnum)
        saveone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)
        delnum = 0
        listForm_VisibleChanged(0, e)
    End Sub

    Private Sub findBut_Click(sender As System.Object, e As System.EventArgs) Handles findBut.Click
        ' Both branches are the same except for listtype, which is 15 when bankcolor is 1 and 4
        ' otherwise. catform runs modally with listreturn set, and a catnum of 0 afterwards means
        ' nothing was chosen.
        If bankcolor = 1 Then
            newrec = 2
            listreturn = 1
            catform.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            listreturn = 0
            If catnum = 0 Then Exit Sub
            listtype = 15
            findshow = 1
            ' An empty search string is replaced by a single space.
            If finddata = "" Then finddata = " "
        Else
            newrec = 2
            listreturn = 1
            catform.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            listreturn = 0
            If catnum = 0 Then Exit Sub
            listtype = 4
            findshow = 1
            If finddata = "" Then finddata = " "
        End If
        listForm_VisibleChanged(0, e)
    End Sub
    Private Sub printBut_Click(sender As System.Object, e As System.EventArgs) Handles printBut.Click
        Listall.Select()
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & "Press NO to print All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Item was selected")
            ' MsgBox returns 6 for YES, so CNT ends up as 6 for selected items only or 0 for all
            ' items. It is set before taggedbut_Click runs.
            If CNT <> 6 Then CNT = 0
            taggedbut_Click(0, e)

        End If

        doctype = 3
        printtype()
        Me.Activate()
        Me.BringToFront()
    End Sub
    Sub spreadbutList_Click(sender As System.Object, e As System.EventArgs) Handles spreadbutList.Click
        Listall.Select()
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & "Press NO to print All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
            taggedbut_Click(0, e)
        End If
        ' Works the same way as printBut_Click except that doctype is 4.
        doctype = 4
        printtype()
        Me.Activate()
        Me.BringToFront()
    End Sub

    Private Sub CashCK_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CashCK.CheckedChanged
        ' The settings record is reloaded just before the flag changes and saved right after, so
        ' only this one flag differs from the file's current contents. A checked box disables its
        ' total label.
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        If CashCK.Checked Then
            AllSetup0.DeposCashCk0 = "1"
            cashtotLabel.Enabled = False
        Else
            AllSetup0.DeposCashCk0 = "0"
            cashtotLabel.Enabled = True
        End If
        saveone("AllSetup.fil", 0, 1, 6, SUln)
    End Sub
    Private Sub ChequeCK_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChequeCK.CheckedChanged
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        If ChequeCK.Checked Then
            AllSetup0.DeposChqCk0 = "1"
            ChequetotLabel.Enabled = False
        Else
            AllSetup0.DeposChqCk0 = "0"
            ChequetotLabel.Enabled = True
        End If
        saveone("AllSetup.fil", 0, 1, 6, SUln)
    End Sub
    Private Sub OtherCK_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OtherCK.CheckedChanged
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        If OtherCK.Checked Then
            AllSetup0.DeposOtherCk0 = "1"
            othertotlabel.Enabled = False
        Else
            AllSetup0.DeposOtherCk0 = "0"
            othertotlabel.Enabled = True
        End If
        saveone("AllSetup.fil", 0, 1, 6, SUln)
    End Sub

    Private Sub deposlist_RetrieveVirtualItem(sender As System.Object, e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles deposlist.RetrieveVirtualItem
        ' The list runs in virtual mode with deposENDI rows, and each row is built on demand.
        ' ItemIndex counts from 0 while deposit0 counts from 1, hence the +1.
        e.Item = New ListViewItem(deposit0(e.ItemIndex + 1).deposnum0)
        ' Shading alternates so that even slip numbers get 235 gray and odd ones 240.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(235, 235, 235)
        Else
            e.Item.BackColor = Color.FromArgb(240, 240, 240)
        End If
        ' The all-zero date marks the slip that is still open, which is shown as "Current".
        If deposit0(e.ItemIndex + 1).deposdate0 = "0000-00-00" Then
            e.Item.SubItems.Add("Current")
        Else
            e.Item.SubItems.Add(Trim(deposit0(e.ItemIndex + 1).deposdate0))
        End If
        e.Item.SubItems.Add(Format(Val(deposit0(e.ItemIndex + 1).totaldep0), "currency"))
        e.Item.SubItems.Add(" ")
    End Sub
    Private Sub olddeposbut_Click(sender As System.Object, e As System.EventArgs) Handles olddeposbut.Click
        deposlistpanel.Left = 354
        deposlistpanel.Visible = True
        deposlistpanel.BringToFront()
        deposPanel.Enabled = False
        toppanel.Enabled = False
        deposlist.BeginUpdate()
        deposlist.VirtualListSize = deposENDI
        deposlist.EndUpdate()
        ' With no slip chosen yet, the view opens on the last slip. deposrec - 1 turns the slip
        ' number into a row index.
        If deposrec < 1 Then deposrec = deposENDI

        deposlist.Items(deposrec - 1).Focused = True
        deposlist.Items(deposrec - 1).Selected = True
        deposlist.EnsureVisible(deposrec - 1)
        deposlist.Focus()
    End Sub
    Private Sub exitdepbut_Click(sender As System.Object, e As System.EventArgs) Handles exitdepbut.Click
        deposlistpanel.Visible = False
        deposPanel.Enabled = True
        depostotPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True
    End Sub
    Private Sub okdepbut_Click(sender As System.Object, e As System.EventArgs) Handles okdepbut.Click
        deposlistpanel.Visible = False
        deposPanel.Enabled = True
        depostotPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True

        ' The focused row gives a slip number counting from 1.
        deposrec = deposlist.FocusedItem.Index + 1
        ' The close-and-reprint button is enabled only when the chosen slip is the last one,
        ' deposENDI, which is the open slip.
        If deposENDI > deposrec Then
            PrtResetbut.Enabled = False
        Else
            PrtResetbut.Enabled = True
        End If
        toptext = "Deposit list " & deposit0(deposrec).deposnum0 & "  for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        tempENDI = recENDI
        ' temp0 is sized from recENDI plus 100, and tempENDI is reset so loadMonthYearRec fills it
        ' from the start.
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

        ' Only records with a category from 101 through 150 that carry this slip number and belong
        ' to the current bank go to loadMonthYearRec, which also gets the date range.
        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                If rec0(I).deposit0 = deposit0(deposrec).deposnum0 Then
                    If Val(rec0(I).BANK0) = banknum Then loadMonthYearRec(I, StartDateNum, EndDateNum)
                End If
            End If
        Next
        resetlistall()
        deposittot()
    End Sub
    Private Sub PrtResetbut_Click(sender As System.Object, e As System.EventArgs) Handles PrtResetbut.Click
        If Listall.Items.Count < 1 Then Beep() : Exit Sub
        Dim deposrecnum As Integer
        ' Characters 5 and 6 of a slip number hold its sequence. A sequence above 90 wraps to 1;
        ' otherwise "03150407" has sequence "04" and the next slip gets 5.
        If Val(Mid(deposit0(deposENDI).deposnum0, 5, 2)) > 90 Then
            deposrecnum = 1
        Else
            deposrecnum = Val(Mid(deposit0(deposENDI).deposnum0, 5, 2)) + 1
        End If
        printslipBut_Click(0, e)
        ' The open slip is closed by storing its total and today's date at its own slot in the
        ' bank's yearly DL file.
        deposit0(deposENDI).totaldep0 = Format(Depostotal, "#00000000.00")
        deposit0(deposENDI).deposdate0 = Format(Year(Now()), "#0000") & "-" & Format(Month(Now()), "#00") & "-" & Format(Microsoft.VisualBasic.DateAndTime.Day(Now()), "#00")
        saveone(taxyear & "DL" & Format(banknum, "#00") & ".led", 0, deposENDI, 13, depln)

        deposENDI = deposENDI + 1
        ' The new open slip's number is month, day, sequence and bank, each two digits. It gets a
        ' zero total and the all-zero date.
        deposit0(deposENDI).deposnum0 = Trim(Format(Month(Now()), "#00") & Format(Microsoft.VisualBasic.DateAndTime.Day(Now()), "#00") & Format(deposrecnum, "#00") & Format(banknum, "#00"))
        deposit0(deposENDI).totaldep0 = "000000000.00"
        deposit0(deposENDI).deposdate0 = "0000-00-00"
        saveone(taxyear & "DL" & Format(banknum, "#00") & ".led", 0, deposENDI, 13, depln)
        deposlist.BeginUpdate()
        ' The virtual list size grows so the new slip row can be displayed.
        deposlist.VirtualListSize = deposENDI
        deposlist.EndUpdate()
        depositlist()
    End Sub
    Private Sub Tminbut_Click(sender As System.Object, e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub banktotLabel_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles banktotLabel.MouseClick
        ' The reconcile lock is compared here as the text "1".
        If bank0(banknum).reconlock0 = "1" Then
            MsgBox(" THE BANK'S RECONCILE LOCK IS ON AND MUST BE TURNED OF TO CHANGE BALANCE ", 48, "BANK IS LOCKED")
            Exit Sub
        End If
        ' The input box defaults to the current reconciled balance, which is bankrectot plus the
        ' start balance.
        Rub = InputBox("To change the Reconciled balance for Bank, " & vbCr & "No." & Str(banknum) & " - " & Trim(bank0(banknum).bankname0) & vbCr & "The current Start Balance of " & Format(Val(start0(banknum)), "currency") & " will be changed automatically!" & vbCr & "ENTER NEW RECONCILED BALANCE BELOW.", "CHANGE RECONCILED BALANCE", bankrectot(banknum) + CDec(Val(start0(banknum))))
        If Trim(Rub) = "" Then Exit Sub
        subtot = bankrectot(banknum) + Val(start0(banknum)) - Val(Rub)
        ' Together with the line above, this makes the new start equal the entered balance minus
        ' bankrectot. With start 100, rectot 400 and 550 entered, subtot becomes 100 - (-50) =
        ' 150, and the new reconciled balance is 400 + 150 = 550.
        subtot = CDec(Val(start0(banknum))) - subtot
        K = MsgBox("The Bank's old start balance was ........... " & Format(Val(start0(banknum)), "currency") & vbCr & "The Bank's new start balance will be ....... " & Format(subtot, "currency") & vbCr & vbCr & "The difference of the two totals is ......... " & Format(subtot - Val(start0(banknum)), "currency") & vbCr & vbCr & "The Bank's new reconciled balance will be . " & Format(bankrectot(banknum) + Val(start0(banknum)) + (subtot - Val(start0(banknum))), "currency"), vbOKCancel, "PLEASE CHECK AMOUNTS")
        ' A result of 2 means Cancel.
        If K = 2 Then Exit Sub
        start0(banknum) = Trim(Format(subtot, "0.00"))
        ' Only the bank's own slot, banknum, is rewritten in the year's START.LED file.
        saveone(Trim(taxyear) & "START.LED", 0, banknum, 10, 15)
        banktotLabel.Text = Format(bankrectot(banknum) + Val(start0(banknum)), "currency")
    End Sub
    Private Sub changebalbut_Click(sender As System.Object, e As System.EventArgs) Handles changebalbut.Click
        ' A made-up left click lets this button reuse the label's handler, which does not read the
        ' mouse arguments.
        Dim BL As MouseEventArgs = New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        banktotLabel_MouseClick(0, BL)
    End Sub
End Class
End Namespace
