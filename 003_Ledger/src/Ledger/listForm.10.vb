' Handles the actions a user can run on several selected rows of the transaction list Listall at
' once: sending paid income transactions back to their invoices as unpaid, and setting one
' statement date on many transactions. It also handles the list scroll buttons and the tax-year
' buttons. A list index i always maps to temp0(i + 1), and that entry's araynum0 points into rec0.
' Ledger records are read into temprec0 with loadone and written back with saveone, in files named
' month-year plus ".LG3". The statement-date change takes two clicks: multiStatementDateBut shows
' the picker, and multiOkBut writes the date. Both multi actions end by reloading the data and
' calling listForm_VisibleChanged to refresh.
Imports System.Windows.Forms
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing

Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two passes. The first pass checks every selected transaction and aborts the whole
    ''' click before anything is written. The second pass reopens and updates each invoice, then
    ''' clears the matching ledger record.
    ''' </summary>
    Private Sub RetINVBut_Click(sender As System.Object, e As System.EventArgs) Handles retInvBut.Click
        '********************************************************************retinv**************************************************

        Dim TransIndex As Integer
        ' Starts at 0 and becomes 1 once the bulk-deposit warning is accepted, so that warning
        ' appears at most once per click.
        Dim pay1tag As Integer
        Dim filedate As String
        Dim names As String
        Dim acctNum As Integer
        If Listall.SelectedIndices.Count = 0 Then Beep() : Exit Sub
        ' The focused item must also be one of the selected items; otherwise the user is asked to
        ' reselect.
        listallindex = Listall.FocusedItem.Index

        If Listall.Items.Item(listallindex).Selected = False Then
            MsgBox("Record is not selected with Focus.  Please Re-Select One of the highlighted items and give it focus", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' List indices are zero-based and temp0 is offset by one, so list row 0 is temp0(1).
        For Each TransIndex In Listall.SelectedIndices

            ' A reconciled transaction stops the whole operation, because un-paying it would
            ' change bank totals.
            If Val(temp0(TransIndex + 1).bkrec0) = 1 Then MsgBox("One of the Transactions you wish to un-pay to Invoicing is reconciled. " & Chr(13) & Trim(temp0(TransIndex + 1).inv0) & " " &
                                                        Trim(temp0(TransIndex + 1).nam0) & Chr(13) & " You must unreconcile and check your bank totals before Moving.", MsgBoxStyle.Critical, " MULTI-UN-PAY TRANSACTION ") : Exit Sub
            ' Category values below 101 are rejected as not income, so "100" stops the click and
            ' "101" passes.
            If Val(temp0(TransIndex + 1).cat0) < 101 Then MsgBox("One of the Transactions you wish to un-pay to Invoicing " & Chr(13) & Trim(temp0(TransIndex + 1).inv0) & " " &
                                                        Trim(temp0(TransIndex + 1).nam0) & "- is not an Income. ", MsgBoxStyle.Critical, " MULTI-UN-PAY TRANSACTION ") : Exit Sub
            ' inv0 holds a type letter followed by the number. "A12" yields 12 and passes, while a
            ' bare letter yields 0 and is rejected.
            If Val(Mid(temp0(TransIndex + 1).inv0, 2)) < 1 Then MsgBox("One of the Transactions you wish to un-pay to Invoicing " & Chr(13) & Trim(temp0(TransIndex + 1).inv0) & " " &
                                                        Trim(temp0(TransIndex + 1).nam0) & "- has no valid Invoice Number. ", MsgBoxStyle.Critical, " MULTI-UN-PAY TRANSACTION ") : Exit Sub
            If Val(temp0(TransIndex + 1).AcctSuppNum0) < 1 Then MsgBox("One of the Transactions you wish to un-pay to Invoicing " & Chr(13) & Trim(temp0(TransIndex + 1).inv0) & " " &
                                                        Trim(temp0(TransIndex + 1).nam0) & "- has no Account Number. ", MsgBoxStyle.Critical, " MULTI-UN-PAY TRANSACTION ") : Exit Sub
            ' A Critical message box shows only an OK button, so any collated transaction in the
            ' selection always ends the click.
            If Trim(UCase(temp0(TransIndex + 1).chk0)) = "COLLATED" Then If MsgBox("One of the Transactions you wish to un-pay to Invoicing " & Chr(13) & Trim(temp0(TransIndex + 1).inv0) & " " &
                                                        Trim(temp0(TransIndex + 1).nam0) & Chr(13) &
                                                        "Is multiple Invoices, Collated Transaction. " & Chr(13) & "Press OK to stop and fix Manually",
                                                        MsgBoxStyle.Critical, " MULTI-UN-PAY TRANSACTION ") = vbOK Then Exit Sub
            ' Rows tagged 2 can go ahead only if the user picks OK, and any collated totals are
            ' left for manual adjustment.
            If Val(temp0(TransIndex + 1).pay1tag0) = 2 Then If MsgBox("One of the Transactions you wish to un-pay to Invoicing " & Chr(13) & Trim(temp0(TransIndex + 1).inv0) & " " &
                                                             Trim(temp0(TransIndex + 1).nam0) & Chr(13) &
                                                        "Is part of multiple Invoices Collated. " & Chr(13) & "You may need to ajust the collated totals" & Chr(13) & "Press OK To Continue  " & Chr(13) & "Or CANCEL To Un-Pay Manually",
                                                        MsgBoxStyle.OkCancel + MsgBoxStyle.Question, " MULTI-UN-PAY TRANSACTION ") = vbCancel Then Exit Sub
            ' A leading "#" in dis0 or a tag of 1 marks one payment covering several invoices;
            ' Cancel aborts the whole operation.
            If Mid(temp0(TransIndex + 1).dis0, 1, 1) = "#" Or Val(temp0(TransIndex + 1).pay1tag0) = 1 Then If MsgBox("One of the Transactions you wish to un-pay to Invoicing " & Chr(13) & Trim(temp0(TransIndex + 1).inv0) & " " &
                                                             Trim(temp0(TransIndex + 1).nam0) & Chr(13) &
                                                        "Is multiple Invoices, paid as one Transaction. " & Chr(13) & "Press OK To Continue  " & Chr(13) & "Or CANCEL To Un-Pay Manually",
                                                        MsgBoxStyle.OkCancel + MsgBoxStyle.Question, " MULTI-UN-PAY TRANSACTION ") = vbCancel Then Exit Sub
            ' pay1tag is still 0 here until the first bulk-deposit row is accepted.
            If Trim(temp0(TransIndex + 1).bulkdep0) <> "" And pay1tag = 0 Then
                If MsgBox("Any Bulk Deposit amount or Tags will be lost!." & Chr(13) &
                          "Should other transactions be part of the Bulk Deposit the amount may have to be changed manually on others." _
                            , MsgBoxStyle.OkCancel + vbCritical + vbMsgBoxSetForeground) = vbCancel Then Exit Sub
                pay1tag = 1 ' So it dosen't get asked twice
            End If

        Next

        ' Writing pass. A row skipped by Continue For leaves the rows already saved unchanged, and
        ' nothing is rolled back.
        For Each TransIndex In Listall.SelectedIndices
            listallindex = Listall.FocusedItem.Index
            ' The first character of inv0 and the number after it pick the invoice that
            ' loadInvoice reads into invView.
            invView.Pre = Mid(Trim(temp0(TransIndex + 1).inv0), 1, 1) 'the letter which determins the invoice type
            invView.InvNumber = Val(Mid(Trim(temp0(TransIndex + 1).inv0), 2))
            invView.loadInvoice(invView.Pre, invView.InvNumber)
            ' The loaded invoice must carry the transaction's account number and its own record
            ' number; if not, only this row is skipped.
            If Not Val(invView.ivtoprec0.Actnum0) = Val(temp0(TransIndex + 1).AcctSuppNum0) Or Not Val(invView.ivtoprec0.recordnum0) = invView.InvNumber Then _
                MsgBox(" Invoice No. " & invView.Pre & invView.InvNumber.ToString & " - " & Trim(temp0(TransIndex + 1).nam0) &
                   " Did not match the saved Invoice", MsgBoxStyle.Critical) : Continue For

            ' An invoice locked for editing is skipped, so another open editor does not overwrite
            ' this change.
            If Val(invView.ivtoprec0.locktag0) = 1 Then
                MsgBox(" Invoice No. " & invView.Pre & invView.InvNumber.ToString & " - " & Trim(temp0(TransIndex + 1).nam0) &
                   " Is locked as being edited, please close before return can be done! ", MsgBoxStyle.Critical)
                Continue For
            End If

            ' For an invoice already unpaid with a part payment, this amount is taken off.
            ' PartPaid 150 minus 50 gives "00000100.00", since the format always shows eight
            ' integer digits.
            If invView.ivtoprec0.Stat0 = "N" And Not Val(invView.ivtoprec0.PartPaid0) = 0 Then
                invView.ivtoprec0.PartPaid0 = Trim(Format(Val(invView.ivtoprec0.PartPaid0) - Val(temp0(TransIndex + 1).RecTot0), "#00000000.00"))
            End If

            filedate = temp0(TransIndex + 1).day0 & "-" & temp0(TransIndex + 1).mon0 & "-" & temp0(TransIndex + 1).year0
            ' Rebuilds the text of the part-payment line: the amount in local currency format, the
            ' date and chk0. It must match exactly to be found below.
            names = Trim(Format(Val(temp0(TransIndex + 1).RecTot0), "c") & " Part Paid on " & filedate & " by " & Trim(temp0(TransIndex + 1).chk0)) 'build name from date
            I = 0
            For I = 1 To 80
                ' Only the first of the 80 invoice lines whose trimmed text equals the built text
                ' is blanked to 45 spaces.
                If Trim(invView.ivlist0(I).partname0) = names Then invView.ivlist0(I).partname0 = Space(45) : Exit For
            Next I

            ' For a paid invoice where this payment was not the full total, the rest stays as part
            ' paid. A total of 200 with a 50 payment gives 150.
            If invView.ivtoprec0.Stat0 = "P" And Not Val(temp0(TransIndex + 1).RecTot0) = Val(invView.ivtoprec0.invTotal0) Then invView.ivtoprec0.PartPaid0 = Trim(Format(Val(invView.ivtoprec0.invTotal0) - Val(temp0(TransIndex + 1).RecTot0), "#00000000.00"))

            ' The invoice day comes from ivDaydate0 when it is set, and otherwise from the
            ' transaction's day.
            If Val(temp0(TransIndex + 1).ivDaydate0) = 0 Then
                invView.ivtoprec0.IDay0 = Trim(Format(Val(temp0(TransIndex + 1).day0), "#00"))
            Else
                invView.ivtoprec0.IDay0 = Trim(Format(Val(temp0(TransIndex + 1).ivDaydate0), "#00"))
            End If
            ' "000000" is appended so Mid always has enough characters. Characters 1 to 4 become
            ' the year and 5 to 6 the month, so an empty crdate0 gives "0000" and "00".
            invView.ivtoprec0.IMonth0 = Trim(Format(Val(Mid(temp0(TransIndex + 1).crdate0 & "000000", 5, 2)), "#00"))
            invView.ivtoprec0.IYear0 = Trim(Format(Val(Mid(temp0(TransIndex + 1).crdate0 & "000000", 1, 4)), "#0000"))

            'Bit to reduce Loyalty points here )


            If Val(invView.ivtoprec0.Actnum0) > 1 Then
                acctNum = Val(invView.ivtoprec0.Actnum0)
                ' Reads the customer record for this account; its fields are then checked through
                ' custrec0.
                loadone("Anamedata.bw3", 0, acctNum, 8, custln)

                If custrec0.pointYN0 = "1" Then
                    If MsgBox("Do you wish to REMOVE the loyalty Points from - " & Trim(temp0(TransIndex + 1).nam0) & " as the Invoice will now be unpaid.", MsgBoxStyle.Question + vbYesNo + vbDefaultButton2, "LOYALTY POINTS") = vbYes Then
                        ' The lock message only informs the user. The record is read again and the
                        ' points change still goes ahead.
                        If custrec0.locktag0 = "1" Then
                            MsgBox("CUSTOMER - " & Trim(temp0(TransIndex + 1).nam0) & "  IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) &
                            "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe.", MsgBoxStyle.Information)
                            loadone("Anamedata.bw3", 0, acctNum, 8, custln)
                        End If
                        ' Subtracts the invoice's points from the customer's balance, rounded to a
                        ' whole number: 120 minus 15 gives "105". The lock tag is then cleared and
                        ' the record saved.
                        tot = Val(invView.ivtoprec0.pointBAL0)
                        custrec0.pointBAL0 = Format((CDec(Val(custrec0.pointBAL0)) - tot), "0")
                        custrec0.locktag0 = "0"
                        saveone("Anamedata.bw3", 0, acctNum, 9, custln)
                    End If
                End If
            End If


            ' The status is set last, after the part-paid and date edits, so a single save writes
            ' all the changes.
            invView.ivtoprec0.Stat0 = "N" 'Sets the Invoice to Unpaid.
            invView.saveInvoice(invView.Pre, invView.InvNumber)

            filedate0 = temp0(TransIndex + 1).mon0 & "-" & temp0(TransIndex + 1).year0
            ' araynum0 is the index into rec0, and that entry's recnum0 is the record's position
            ' in the month file.
            recnum = Val(temp0(TransIndex + 1).araynum0) : FILErecnum = Val(rec0(recnum).recnum0)
            loadone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)
            If temprec0.locktag0 = "1" Then I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & Trim(temp0(TransIndex + 1).nam0) &
                           Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to move only.",
                            MsgBoxStyle.Information)
            'save to weeks in line with how it is loaded. 
            ClearABKRecord(recnum)
            ' ClearABKRecord runs on rec0 before that entry is copied to temprec0. This order lets
            ' the cleared contents, not the old ones, be saved.
            temprec0 = rec0(recnum)
            saveone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)

        Next
        ' Hides the multi-action panel and then rebuilds the list, so the changed rows show their
        ' new state.
        exitMultiBut_Click(Nothing, e)  'make the display disapear
        listForm_VisibleChanged(0, e)

    End Sub

    ''' <summary>
    ''' First step of the statement-date change. Every selected row must belong to the same bank as
    ''' the focused row.
    ''' </summary>
    Private Sub multiStatementDateBut_Click(sender As System.Object, e As System.EventArgs) Handles multiStatementDateBut.Click
        If Listall.SelectedIndices.Count = 0 Then Beep() : Exit Sub
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1  'set record number
        banknum = Val(temp0(listallnum).BANK0)

        For Each I In Listall.SelectedIndices
            If Not Val(temp0(I + 1).BANK0) = banknum Then MsgBox(" One or more Transaction you wish to edit is not in the same Bank. " & Chr(13) &
                                  " You can only change Statement Date in transaction of the same bank.",
                                   MsgBoxStyle.Critical, " MULTI-CHANGE TRANSACTION ") : Exit Sub

        Next

        ' Hides the other multi-action buttons so that only the date picker and OK remain, and
        ' multiOkBut then applies the date.
        collateBut.Visible = False
        chBulkBut.Visible = False
        retInvBut.Visible = False
        RetCredBut.Visible = False
        multiBankChangeBut.Visible = False
        multiCatChangeBut.Visible = False
        multiStatementDateBut.Visible = False
        multiMoveBut.Visible = False
        multiSDLabel.Visible = True
        multiOkBut.Visible = True
        MultiDatePicker.Visible = True
    End Sub


    ''' <summary>
    ''' Restores the panels and buttons first, then writes the picked date into every selected
    ''' transaction.
    ''' </summary>
    Private Sub multiOkBut_Click(sender As System.Object, e As System.EventArgs) Handles multiOkBut.Click
        collateBut.Visible = True
        chBulkBut.Visible = True
        multiChangePanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True
        retInvBut.Visible = True
        RetCredBut.Visible = True
        multiBankChangeBut.Visible = True
        multiCatChangeBut.Visible = True
        multiStatementDateBut.Visible = True
        multiMoveBut.Visible = True
        multiSDLabel.Visible = False
        multiOkBut.Visible = False
        MultiDatePicker.Visible = False

        For Each I In Listall.SelectedIndices

            filedate0 = temp0(I + 1).mon0 & "-" & temp0(I + 1).year0
            ' H is the rec0 index, so the in-memory array can be kept in step with the file.
            H = Val(temp0(I + 1).araynum0)
            ' Unlike RetINVBut_Click, the file position comes straight from temp0's recnum0.
            loadone(filedate0 & ".LG3", 0, Val(temp0(I + 1).recnum0), 1, RCln)
            ' A nine-character picker text gains a leading zero to make ten characters, and a
            ' ten-character text loses the added zero.
            temprec0.reconDate0 = Microsoft.VisualBasic.Right("0" & MultiDatePicker.Text, 10)
            ' temp0, rec0 and the file all receive the same record, so the three copies agree.
            temp0(I + 1) = temprec0
            rec0(H) = temprec0
            saveone(filedate0 & ".LG3", 0, Val(temp0(I + 1).recnum0), 1, RCln)
        Next
        ' Reloads the year's data, then refreshes the list from it.
        loadYearFile()
        listForm_VisibleChanged(0, e)

    End Sub

    Private Sub exitMultiBut_MouseEnter(sender As System.Object, e As System.EventArgs) Handles exitMultiBut.MouseEnter, multiMoveBut.MouseEnter, multiCatChangeBut.MouseEnter, multiStatementDateBut.MouseEnter, multiBankChangeBut.MouseEnter, multiOkBut.MouseEnter, MultiDatePicker.MouseEnter, RetCredBut.MouseEnter, retInvBut.MouseEnter, chBulkBut.MouseEnter, collateBut.MouseEnter, Button2.MouseEnter, move2But.MouseEnter
        ' Each button's Tag holds its help text, read through late binding on sender.
        helpbox.Text = sender.tag
    End Sub

    Private Sub openSBarBut_Click(sender As System.Object, e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        ' Toggles between the scroll panel and the button that reopens it.
        If scrollPanel.Visible = True Then scrollPanel.Visible = False : openSBarBut.Visible = True Else scrollPanel.Visible = True : openSBarBut.Visible = False
    End Sub

    Private Sub PTopBut_Click(sender As System.Object, e As System.EventArgs) Handles PTopBut.Click
        Listall.Focus()
        ' Focus must be on Listall first so that the sent key moves its selection.
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub
    Public Sub PBotBut_Click(sender As System.Object, e As System.EventArgs) Handles PBotBut.Click
        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' keyRepeat is given the key and the list; the MouseUp and MouseLeave handlers below set
        ' keyrept to 0.
        keyRepeat("{UP}", Listall)
    End Sub

    Private Sub DnBut_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", Listall)
    End Sub

    Private Sub YupBut_Click(sender As System.Object, e As System.EventArgs) Handles YupBut.Click
        ' The year moves only while it lies strictly between 1900 and 3000.
        If Val(dateyear0) > 1900 And Val(dateyear0) < 3000 Then dateyear0 = LTrim(Str(Val(dateyear0) + 1))
        TaxYearSet()
        datelabelset()

        ' The year file is reloaded only when the tax year really changes, and delnum is reset
        ' with it.
        If Not Val(taxyear) = loadedyear Then loadedyear = Val(taxyear) : loadYearFile() : delnum = 0
        refreshBut_Click(Nothing, Nothing)
    End Sub

    Private Sub YdnBut_Click(sender As System.Object, e As System.EventArgs) Handles YdnBut.Click
        Cursor = Cursors.WaitCursor
        ' Same as YupBut_Click but one year back, with a wait cursor while the data loads.
        If Val(dateyear0) > 1900 And Val(dateyear0) < 3000 Then dateyear0 = LTrim(Str(Val(dateyear0) - 1))
        TaxYearSet()
        datelabelset()

        If Not Val(taxyear) = loadedyear Then loadedyear = Val(taxyear) : loadYearFile() : delnum = 0
        refreshBut_Click(Nothing, Nothing)
        Cursor = Cursors.Arrow
    End Sub

    Private Sub YearLabel_Click(sender As System.Object, e As System.EventArgs) Handles YearLabel.Click
        Cursor = Cursors.WaitCursor
        ' Clicking the label returns both the shown year and the tax year to the current tax year.
        dateyear0 = todaytaxyear0
        taxyear = todaytaxyear0

        If Not Val(taxyear) = loadedyear Then loadedyear = Val(taxyear) : loadYearFile() : delnum = 0
        refreshBut_Click(Nothing, Nothing)
        Cursor = Cursors.Arrow
    End Sub

    Private Sub YearLabel_TextChanged(sender As System.Object, e As System.EventArgs) Handles YearLabel.TextChanged
        ' Yellow marks that a tax year other than the current one is being viewed.
        If Not Val(todaytaxyear0) = Val(taxyear) Then
            YearLabel.BackColor = Color.Yellow
        Else
            YearLabel.BackColor = Color.White
        End If

    End Sub

    Private Sub PUpBut_MouseDown(sender As System.Object, e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", Listall)
    End Sub

    Private Sub PDnBut_MouseDown(sender As System.Object, e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", Listall)
    End Sub

    Private Sub upBut_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseUp, RighBut.MouseUp, upBut.MouseUp, DnBut.MouseUp, PUpBut.MouseUp, PDnBut.MouseUp
        ' Setting keyrept to 0 stops the key repeat started on MouseDown, and focus is given back
        ' to the list.
        keyrept = 0
        Listall.Focus()
    End Sub

    Private Sub upBut_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LeftBut.MouseLeave, RighBut.MouseLeave, upBut.MouseLeave, DnBut.MouseLeave, PUpBut.MouseLeave, PDnBut.MouseLeave
        ' Leaving the button also stops the repeat, in case the mouse is released elsewhere.
        keyrept = 0
        Listall.Focus()
    End Sub

    Private Sub LeftBut_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        ' Control+Left is sent to the list.
        keyRepeat("^{LEFT}", Listall)
    End Sub

    Private Sub RighBut_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("^{RIGHT}", Listall)
    End Sub

End Class
End Namespace
