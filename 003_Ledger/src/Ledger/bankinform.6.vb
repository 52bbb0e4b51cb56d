' Button and option handlers on the bank form that edit, delete, undelete, reconcile and
' unreconcile the ledger transactions listed in Listall. Each list row maps to temp0(row+1): its
' araynum0 points into the in-memory rec0 array, and its recnum0, mon0 and year0 locate the record
' in its month file for loadone and saveone. Reconcile and unreconcile first check that the signed
' total of the selected rows equals the current import item bankinrec0(bkrecnum). They then flip
' bkrec0 in temp0, rec0 and the saved record, mark the import item in this bank's bankin file and
' refresh the bank balance. The other handlers change settings or records and then rebuild the
' list by setting refreshOnly, calling bankinform_VisibleChanged and then nottagbut_Click.
Imports System.IO.File
Namespace Ledger
Partial Public Class bankinform
    Inherits System.Windows.Forms.Form

    Private Sub changebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changebut.Click
        ' An empty list has no focused item, so this guard must come before FocusedItem is read.
        If Listall.Items.Count < 1 Then Beep() : Exit Sub ' no records

        listallindex = Listall.FocusedItem.Index ' get focus item index

        If Listall.SelectedIndices.Count > 1 Then MsgBox("More than One Transaction was selected. ", vbCritical + vbMsgBoxSetForeground) : Exit Sub

        ' In a ListView the focused row and the selected row can differ, so editing goes ahead
        ' only when the focused row is also selected.
        If Listall.Items.Item(listallindex).Selected = False Then
            MsgBox("The Record selected with does have Focus. " & Chr(13) & " Please Re-Select!", vbExclamation)
            Exit Sub
        End If

        ' temp0 is indexed from 1 while list rows start at 0, so row 0 maps to temp0(1).
        listallnum = listallindex + 1 ' listall array number
        recnum = Val(temp0(listallnum).araynum0)
        ' An array number of 0 falls back to the first rec0 entry.
        If recnum = 0 Then recnum = 1

        ' The edit is refused only when both things hold: the transaction's own bank has the
        ' reconcile lock on, and the transaction is reconciled. Either one alone lets the edit
        ' continue.
        If Val(bank0(Val(rec0(recnum).BANK0)).reconlock0) = 1 And (Val(rec0(recnum).bkrec0) = 1) Then
            MsgBox(" The Transaction you wish to change is reconciled locked for " & Trim(rec0(recnum).nam0) & Chr(13) & " You must unlock and be careful with bank totals.", MsgBoxStyle.Critical, " CHANGE TRANSACTION ")
            Exit Sub
        End If

        FILErecnum = Val(rec0(recnum).recnum0)
        catnum = Val(rec0(recnum).cat0)
        ' The year and month strings are joined before Val, giving a single year-then-month
        ' number, so a difference in either part switches the default period. That switch also
        ' changes which month file is opened below.
        If Val(rec0(recnum).year0 + rec0(recnum).mon0) <> Val(dateyear0 + datemonth0) Then ' wrong date record - try to find it
            MsgBox(" The Default Month has been changed to " & rec0(recnum).mon0 & datedash0 & rec0(recnum).year0 & " to Edit this record ", vbInformation, " CHANGE TRANSACTION ")
            datemonth0 = rec0(recnum).mon0 ' month
            dateyear0 = rec0(recnum).year0 ' year
        End If ' changeable record not in current db

        filedate0 = datemonth0 & datedash0 & dateyear0

        ' The record is reread from its file position, so the checks below look at the stored
        ' copy, which another user may have changed since the list was built.
        loadone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)

        If temprec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", vbOKCancel + vbInformation)
            If I = vbCancel Then Exit Sub ' job is in use
        End If


        ' The reconcile-lock test is repeated on the stored copy because the rec0 check above can
        ' be out of date.
        If Val(bank0(Val(temprec0.BANK0)).reconlock0) = 1 And (Val(temprec0.bkrec0) = 1) Then
            MsgBox(" The Transaction you wish to change is reconciled locked for " & Trim(rec0(recnum).nam0) & Chr(13) & " You must unlock and be careful with bank totals.", MsgBoxStyle.Critical, " CHANGE TRANSACTION ")
            Exit Sub
        End If
        ' The stored record is tagged as in use before the editor opens, so change and delete by
        ' another user will warn on it.
        temprec0.locktag0 = "1"

        saveone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)

        ' These values are set before the editor opens. ShowDialog is modal, so the lines after it
        ' run only once the editor closes.
        newrec = 0
        listreturn = 2
        inputform.ShowDialog()

        ' After the editor closes, focus returns to the list and the form is brought back to the
        ' front.
        Listall.Select()

        Me.Visible = True
        Me.BringToFront()
        Me.Activate()


    End Sub

    Private Sub reconcileBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reconcileBut.Click
        Dim count, count1 As Integer
        Dim Banktot, selecttot As Decimal
        Dim nottag As Integer

        ' The bank's reconcile lock blocks both reconciling and unreconciling.
        If bank0(banknum).reconlock0 = "1" Then
            MsgBox(" THE BANK'S RECONCILE LOCK IS ON AND MUST BE TURNED OF TO RECONCILE OR UN-RECONCILE. ", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "BANK IS LOCKED")
            Exit Sub
        End If

        ' allready check
        If Val(bankinrec0(bkrecnum).stat0) = 1 Then
            MsgBox("The Selected Import item is Reconciled already!", MsgBoxStyle.Critical, "Reconcile Stopped")
            Exit Sub
        End If
        Beep()

        ' The bank's statement date is required because it is written into each reconciled
        ' transaction below.
        If statementDateAray(banknum).Trim() = "" Then
            MsgBox("You need the Statement Date to Reconcile to the Statement!", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "Reconcile Stopped")
            Exit Sub
        End If


        ' bkamount is the import total amount from the statement
        ' Banktot is the amount from the list of receipts that are selected
        ' select total is the number of recipts selected to check the totals again the total (if not equal = selected have not equals the total)

        Banktot = 0 : selecttot = 0 : nottag = 0
        ' Categories below 101 count as money out and the rest as money in. For example, a
        ' category 50 item of 20 and a category 150 item of 50 give Banktot = -20 + 50 = 30, which
        ' must equal the import item's RecTot0.
        For Each I In Listall.SelectedIndices
            If Val(temp0(I + 1).bkrec0) = 1 Then nottag = 1
            If Val(temp0(I + 1).cat0) < 101 Then '  minus figure
                Banktot = Banktot - CDec(Val(temp0(I + 1).RecTot0))
            Else
                Banktot = Banktot + CDec(Val(temp0(I + 1).RecTot0))
            End If
        Next

        selecttot = Listall.SelectedIndices.Count ' number of recipts selected

        ' If any selected row is already reconciled, the whole action is refused, so nothing is
        ' saved for a partly reconciled selection.
        If nottag = 1 Then
            MsgBox("One of the Selected list items is Reconciled already!", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "Reconcile Stopped")
            Exit Sub
        End If

        ' The signed sum must match the import amount exactly; with no rows selected the sum is 0.
        If Not Val(bankinrec0(bkrecnum).RecTot0) = Banktot Then
            MsgBox("The Selected list item or items is not equal to the Selected Import item!", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "Reconcile Stopped")
            Exit Sub
        End If

        ' count holds one date decision for the whole batch: 0 means undecided, 1 keeps existing
        ' reconcile dates, 2 writes the statement date.
        count = 0 : count1 = 0

        For Each I In Listall.SelectedIndices
            H = Val(temp0(I + 1).araynum0)
            filedate0 = temp0(I + 1).mon0 & "-" & temp0(I + 1).year0
            ' The flag and date are written to three copies: temprec0 for saving, temp0 for the
            ' list display and rec0 for later checks. This keeps the file, the list and later
            ' checks in agreement.
            temprec0 = rec0(H)
            If Val(temp0(I + 1).bkrec0) = 0 Then
                temprec0.bkrec0 = "1"
                temp0(I + 1).bkrec0 = "1"

                rec0(H).bkrec0 = "1"

                ' Only the first processed row decides. The question is asked only if that row
                ' already has a different non-blank reconcile date; otherwise every row gets the
                ' statement date.
                If count = 0 Then
                    count = 2 ' make all reconcil date  = statement date
                    If Trim(temprec0.reconDate0) <> "" And (temprec0.reconDate0 <> statementDateAray(banknum).Trim()) Then
                        If (MsgBox("Do wish to Change Statement Date to current Statement Date ?", vbQuestion + vbYesNo + vbMsgBoxSetForeground, "Change Statement Date") = vbNo) Then
                            count = 1
                        Else
                            count = 2
                        End If
                    End If
                End If
                If count = 2 Then
                    temprec0.reconDate0 = statementDateAray(banknum).Trim()
                    temp0(I + 1).reconDate0 = statementDateAray(banknum).Trim()
                    rec0(H).reconDate0 = statementDateAray(banknum).Trim()
                End If
            End If

            ' recnum0 is the record's position in its month file, not the list index. The file
            ' name comes from each row's own month and year, so a selection spanning months saves
            ' to each month's file.
            saveone(filedate0 & ".LG3", 0, Val(temp0(I + 1).recnum0), 1, RCln)       ' index is lower than record number
            ' Redrawing just this row shows its new state without rebuilding the list.
            Listall.RedrawItems(I, I, False)
        Next

        ' mark import record as reconciled
        bankinrec0(bkrecnum).stat0 = "1"
        ' The import item is marked reconciled only after every selected transaction is saved,
        ' then written back at position bkrecnum of this bank's bankin file.
        saveone("bankin" & banknum.ToString & ".lg3", 0, bkrecnum, 27, 128)


        reconcilPaint(bkrecnum)
        ' The displayed balance is the reconciled total from getbankrecbal plus the bank's
        ' starting amount start0.
        getbankrecbal()

        banktotLabel.Text = Format(bankrectot(banknum) + Val(start0(banknum)), "currency")

        ' With more than one import item and the show-next box ticked, the view steps to the next
        ' import item.
        If BKinEndi > 1 And ShowNextChk.Checked = True Then ButDnNext_Click(Nothing, e) ' moves onto the next 

        Listall.Focus()

    End Sub 'reconcile

    Private Sub unreconcileBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unreconcileBut.Click
        Dim count, count1 As Integer
        Dim Banktot As Decimal
        Dim tagtot, nottag As Integer
        Dim daynot As String

        If Val(bank0(banknum).reconlock0) = 1 Then
            MsgBox(" THE BANK'S RECONCILE LOCK IS ON AND MUST BE TURNED OF TO RECONCILE OR UN-RECONCILE. ", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "BANK IS LOCKED")
            Exit Sub
        End If

        '  allready check
        If Val(bankinrec0(bkrecnum).stat0) = 0 Then
            MsgBox("The Selected Import item is Un-Reconciled already!", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "Un-Reconcile Stopped")
            Exit Sub
        End If

        Beep()

        Banktot = 0 : tagtot = 0 : nottag = 0 : daynot = ""

        ' daynot takes the first non-blank reconcile date among the selected rows, and any later
        ' different date, blank included, sets tagtot. For dates blank, A, B: daynot stays blank,
        ' becomes A on the second row, and B flags a mismatch.
        For Each I In Listall.SelectedIndices
            If daynot = "" Then 'get first date
                daynot = Trim(temp0(I + 1).reconDate0)
            End If
            If Trim(temp0(I + 1).reconDate0) <> daynot Then ' if a date is different
                tagtot = 1
            End If
            ' A selected row that is not reconciled refuses the whole action below.
            If Val(temp0(I + 1).bkrec0) = 0 Then ' if tag is not or off
                nottag = 1
            End If ' off tag

            If Val(temp0(I + 1).cat0) < 101 Then '  minus figure
                Banktot = Banktot - CDec(Val(temp0(I + 1).RecTot0))
            Else
                Banktot = Banktot + CDec(Val(temp0(I + 1).RecTot0))
            End If

        Next

        If nottag = 1 Then
            MsgBox("One of the Selected list items is Un-Reconciled already!", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "Un-Reconcile Stopped")
            Exit Sub
        End If

        If Not Val(bankinrec0(bkrecnum).RecTot0) = Banktot Then
            MsgBox("The Selected list item or items is not equal to the Selected Import item amount!", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "Un-Reconcile Stopped")
            Exit Sub
        End If

        ' Mixed reconcile dates only warn; the user may still continue.
        If tagtot = 1 Then ' ask if wish to change statementdate
            If (MsgBox("The Statement Date should to be the same on all transactions to Un-Reconcile!" & Chr(13) & "DO YOU WISH TO CONTINUE", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, "Un-Reconcile Check") = vbNo) Then Exit Sub
        End If

        ' count1 works like count in the reconcile handler: 1 keeps dates and 2 blanks them. The
        ' first reconciled row decides, and a blank date on that row means every row is blanked
        ' without asking.
        count = 0 : count1 = 0

        For Each I In Listall.SelectedIndices
            H = Val(temp0(I + 1).araynum0)
            filedate0 = temp0(I + 1).mon0 & "-" & temp0(I + 1).year0
            temprec0 = rec0(H)

            If Val(temp0(I + 1).bkrec0) = 1 Then
                If count1 = 0 Then
                    count1 = 2 ' make all reconcil date  = statement date
                    If Trim(temprec0.reconDate0) <> "" Then
                        If (MsgBox("Do wish to Remove Statement Date from unreconciled ? ", vbQuestion + vbYesNo + vbMsgBoxSetForeground, "Blank out Statement Date") = vbNo) Then
                            count1 = 1
                        Else
                            count1 = 2
                        End If
                    End If
                End If
                If count1 = 2 Then
                    ' The date is blanked with a single space rather than an empty string.
                    temprec0.reconDate0 = " "
                    temp0(I + 1).reconDate0 = " "
                    rec0(H).reconDate0 = " "

                End If ' done date
                ' The reconciled flag is cleared in all three copies whatever date choice was
                ' made.
                temprec0.bkrec0 = "0"
                temp0(I + 1).bkrec0 = "0"

                rec0(H).bkrec0 = "0"
            End If ' bank reconcil tag

            saveone(filedate0 & ".LG3", 0, Val(temp0(I + 1).recnum0), 1, RCln)       ' index is lower than record number
            Listall.RedrawItems(I, I, False)

        Next

        ' statement off - records
        bankinrec0(bkrecnum).stat0 = "0"

        ' The import item is set back to unreconciled and saved at its position in this bank's
        ' bankin file.
        saveone("bankin" & banknum.ToString & ".lg3", 0, bkrecnum, 27, 128)

        reconcilPaint(bkrecnum)
        getbankrecbal()

        banktotLabel.Text = Format(bankrectot(banknum) + Val(start0(banknum)), "currency")

        If BKinEndi > 1 And ShowNextChk.Checked = True Then ButDnNext_Click(Nothing, e) ' moves onto the next 

        Listall.Focus()

    End Sub 'unreconcile
    Private Sub DaysOpt1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DaysOpt4.MouseUp, DaysOpt3.MouseUp, DaysOpt2.MouseUp, DaysOpt1.MouseUp, DaysOpt5.MouseUp
        ' Setup record 1 is loaded, its import-days field is set from the ticked option (7, 14,
        ' 30, 60 or "00"), and the record is saved back to the same position.
        loadone("AllSetup.fil", 0, 1, 6, SUln)

        If DaysOpt1.Checked = True Then allsetup0.BKimpDays0 = "7"
        If DaysOpt2.Checked = True Then allsetup0.BKimpDays0 = "14"
        If DaysOpt3.Checked = True Then allsetup0.BKimpDays0 = "30"
        If DaysOpt4.Checked = True Then allsetup0.BKimpDays0 = "60"
        If DaysOpt5.Checked = True Then allsetup0.BKimpDays0 = "00"

        saveone("AllSetup.fil", 0, 1, 6, SUln)

        ' Setting refreshOnly before calling the visibility handler directly is how every handler
        ' here rebuilds the list.
        refreshOnly = 1
        bankinform_VisibleChanged(0, e)

        nottagbut_Click(e, Nothing)

    End Sub

    Private Sub deletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebut.Click
        ' Selecting the list gives it focus before FocusedItem is read.
        Listall.Select()
        If Listall.Items.Count < 1 Then Beep() : Exit Sub

        listallindex = Listall.FocusedItem.Index
        If Listall.Items.Item(listallindex).Selected = False Or Listall.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", vbExclamation)
            Exit Sub
        End If

        listallnum = listallindex + 1 ' listall array number
        recnum = Val(temp0(listallnum).araynum0)


        If Val(bank0(Val(rec0(recnum).BANK0)).reconlock0) = 1 And (Val(rec0(recnum).bkrec0) = 1) Then
            MsgBox(" The Transaction you wish to delete is reconciled locked for " & Trim(rec0(recnum).nam0) & Chr(13) & " You must unlock and unreconcile and check your bank totals before deleting.", MsgBoxStyle.Critical, " DELETE TRANSACTION ")
            Exit Sub
        End If

        ' Unlike editing, deleting any reconciled transaction is refused even with the lock off;
        ' it must be unreconciled first so bank totals stay consistent.
        If Val(rec0(recnum).bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to delete is reconciled. " & Trim(rec0(recnum).nam0) & Chr(13) & " You must unreconcile and check your bank totals before deleting.", MsgBoxStyle.Critical, " DELETE TRANSACTION ")
            Exit Sub
        End If


        H = MsgBox("Do you wish to delete " & Trim(rec0(recnum).nam0) & Chr(13) & " " & Chr(13) & "TIP: To delete a lot of records use the move button and move to 1980", vbOKCancel + MsgBoxStyle.Critical, " DELETE TRANSACTION ")

        If H = vbCancel Then Exit Sub

        FILErecnum = Val(rec0(recnum).recnum0)
        ' The month file comes from the list row's month and year, not from the default period.
        filedate0 = temp0(listallnum).mon0 & "-" & temp0(listallnum).year0

        loadone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)

        If temprec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", vbOKCancel + vbInformation)
            If I = vbCancel Then Exit Sub ' job is in use
        End If

        ' lock tag avoid user 1 deleting & user 2 loading recon locked records
        If Val(bank0(Val(temprec0.BANK0)).reconlock0) = 1 And (Val(temprec0.bkrec0) = 1) Then
            MsgBox(" The Transaction you wish to Delete is reconciled locked for " & Trim(rec0(recnum).nam0) & Chr(13) & " You must unlock and be careful with bank totals.", MsgBoxStyle.Critical, " DELETE TRANSACTION ")
            Exit Sub
        End If

        ' Only one deletion is remembered. Each delete overwrites delnum and UNDELETE0, the loaded
        ' stored copy, and undeletebut_Click reads them.
        delnum = recnum ' history
        UNDELETE0 = temprec0 ' history

        ' The cleared rec0 entry is copied to temprec0 and saved over the same file position,
        ' which empties that slot in the file.
        ClearABKRecord(recnum)
        temprec0 = rec0(recnum) ' show delete same record
        saveone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)

        ' A month of " 0" marks the in-memory entry as empty.
        rec0(recnum).mon0 = " 0" ' empty record

        ' When the deleted row was the last in the list, recnum moves to the previous row's array
        ' number.
        If listallindex + 1 = Listall.Items.Count Then recnum = Val(temp0(listallnum - 1).araynum0)


        refreshOnly = 1
        bankinform_VisibleChanged(0, e)

        nottagbut_Click(e, Nothing)


    End Sub

    Private Sub undeletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles undeletebut.Click
        Listall.Focus()
        If delnum = 0 Then Beep() : Exit Sub ' nothing left to undelete

        ' The record goes back to its old rec0 slot and file position, in the month file named
        ' from the saved copy's month and year.
        recnum = delnum ' undelete number
        FILErecnum = Val(UNDELETE0.recnum0)

        filedate0 = UNDELETE0.mon0 & "-" & UNDELETE0.year0
        loadone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)

        ' A category above 0 in the stored slot means a new record has taken it. delnum is cleared
        ' so this copy can no longer be restored.
        If Val(temprec0.cat0) > 0 Then ' record not empty
            MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", vbCritical)
            delnum = 0 ' stops other reserved numbers
            Exit Sub
        End If

        If temprec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", vbOKCancel + vbInformation)
            If I = vbCancel Then Exit Sub ' job is in use
        End If
        ' The saved copy may carry the in-use tag from when it was loaded for deletion, so the tag
        ' is cleared before the copy is written back.
        UNDELETE0.locktag0 = "0"


        rec0(recnum) = UNDELETE0 'put record back
        temprec0 = rec0(recnum)
        saveone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)


        ' Clearing delnum allows only one undelete per delete.
        delnum = 0 ' finish undeleted
        refreshOnly = 1
        bankinform_VisibleChanged(0, e)

        nottagbut_Click(e, Nothing)

    End Sub

    Private Sub pricechek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricechek.Click
        ' The two boxes act as a pair: ticking one unticks the other. listtype becomes 2 here and
        ' 1 for the all box, set before the list is rebuilt.
        allchek.Checked = False
        pricechek.Checked = True
        listtype = 2
        refreshOnly = 1
        bankinform_VisibleChanged(0, e)

        nottagbut_Click(e, Nothing)


    End Sub

    ''' <summary>
    ''' Mirror of the price box handler, selecting list type 1.
    ''' </summary>
    Private Sub allchek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allchek.Click
        pricechek.Checked = False
        allchek.Checked = True
        listtype = 1


        refreshOnly = 1
        bankinform_VisibleChanged(0, e)

        nottagbut_Click(e, Nothing)


    End Sub

End Class
End Namespace
