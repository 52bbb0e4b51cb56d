' Part of the bank reconciliation form: it steps through the bank-in records, toggles whether
' reconciled records are shown, refreshes the list, totals all or only the selected rows, changes
' a bank's start balance, sets the statement date and the working month, adds a new record and
' routes list view clicks and keys. The handlers share form-level state such as bkrecnum,
' BKinEndi, bankinrec0, temp0, listtype and refreshOnly. Most handlers that change data set
' refreshOnly = 1, call bankinform_VisibleChanged to rebuild the list, then call nottagbut_Click
' to repaint the totals in that order.
Namespace Ledger
Partial Public Class bankinform
    Inherits System.Windows.Forms.Form

#Region "Reconcile Button"

    ''' <summary>
    ''' Moves to the next bank record and loops back to Start past any record with a nonzero stat0
    ''' unless recchk0 is "1". Going past BKinEndi wraps to record 1, beeps and paints that record
    ''' whatever its status, so the loop always ends. Example: BKinEndi = 5, bkrecnum = 3, records 4
    ''' and 5 have stat0 = 1 and recchk0 = "0"; 4 and 5 are skipped, 6 wraps to 1, and the sub exits
    ''' without refreshing the list.
    ''' </summary>
    Private Sub ButDnNext_Click(sender As Object, e As EventArgs) Handles ButDnNext.Click
Start:
        bkrecnum = bkrecnum + 1
        If bkrecnum > BKinEndi Then
            bkrecnum = 1
            ' The opposite button is only useful when there is more than one record to step to.
            If BKinEndi > 1 Then ButUpNext.Enabled = True Else ButUpNext.Enabled = False
            Beep()
            reconcilPaint(bkrecnum)
            Exit Sub
        End If
        If (Val(bankinrec0(bkrecnum).stat0) = 0 Or AllSetup0.recchk0 = "1") Then
            If BKinEndi > 1 Then ButUpNext.Enabled = True Else ButUpNext.Enabled = False
            reconcilPaint(bkrecnum)
        Else
            GoTo Start
        End If
        listtype = 2
        refreshOnly = 1
        bankinform_VisibleChanged(0, e)
        nottagbut_Click(Nothing, e)
    End Sub

    ''' <summary>
    ''' Mirror of ButDnNext_Click going backwards: it skips records the same way and wraps below 1
    ''' to the last record, BKinEndi.
    ''' </summary>
    Private Sub ButUpNext_Click(sender As Object, e As EventArgs) Handles ButUpNext.Click
Start:
        bkrecnum = bkrecnum - 1
        If bkrecnum < 1 Then
            bkrecnum = BKinEndi
            If BKinEndi > 1 Then ButDnNext.Enabled = True Else ButDnNext.Enabled = False
            Beep()
            reconcilPaint(bkrecnum)
            Exit Sub
        End If
        If Val(bankinrec0(bkrecnum).stat0) = 0 Or AllSetup0.recchk0 = "1" Then
            If BKinEndi > 1 Then ButDnNext.Enabled = True Else ButDnNext.Enabled = False
            reconcilPaint(bkrecnum)
        Else
            GoTo Start
        End If
        listtype = 2
        refreshOnly = 1
        bankinform_VisibleChanged(0, e)
        nottagbut_Click(Nothing, e)
    End Sub

    ''' <summary>
    ''' setonly = 1 suppresses this handler while the check box is set from code. Otherwise the
    ''' setup record is loaded, recchk0 is set from the box, and the record is saved back with the
    ''' same arguments before the list is rebuilt.
    ''' </summary>
    Private Sub RecCheck_CheckedChanged(sender As Object, e As EventArgs) Handles RecCheck.CheckedChanged

        If setonly = 1 Then Exit Sub
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        If RecCheck.Checked = True Then AllSetup0.recchk0 = "1" Else AllSetup0.recchk0 = "0"
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        ' Turning this option on clears listRecCk, so both boxes are never left checked by this
        ' handler.
        If RecCheck.Checked = True Then listRecCk.Checked = False
        refreshOnly = 1
        bankinform_VisibleChanged(0, e)
        nottagbut_Click(e, Nothing)
    End Sub

    Sub refreshBut_Click(sender As Object, e As EventArgs) Handles refreshBut.Click
        Cursor = Cursors.WaitCursor

        ' With no focused row, FocusedItem.Index raises an error. It is skipped, so listallindex
        ' keeps the 0 set just before it.
        On Error Resume Next
        listallindex = 0
        listallindex = Listall.FocusedItem.Index
        ' List rows are zero-based while temp0 is one-based; araynum0 gives the record number
        ' behind the row.
        listallnum = listallindex + 1
        recnum = Val(temp0(listallnum).araynum0)
        refreshOnly = 1

        loadYearFile()

        delnum = 0
        bankinform_VisibleChanged(0, e)
        nottagbut_Click(e, Nothing)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the whole-list totals on lavender labels; the yellow that taggedbut_Click uses marks
    ''' totals of the selected rows only.
    ''' </summary>
    Private Sub nottagbut_Click(sender As Object, e As EventArgs) Handles nottagbut.Click
        perLabel.BackColor = Color.Lavender : taxLabel.BackColor = Color.Lavender : totLabel.BackColor = Color.Lavender
        perLabel.Text = Format(listper, "currency") : taxLabel.Text = Format(listtax, "currency") : totLabel.Text = Format(listtot, "currency")
        Listall.Focus()
    End Sub

    Private Sub taggedbut_Click(sender As Object, e As EventArgs) Handles taggedbut.Click
        perLabel.BackColor = Color.Yellow : taxLabel.BackColor = Color.Yellow : totLabel.BackColor = Color.Yellow


        I = 0 : sublisttot = 0 : sublisttax = 0 : sublistper = 0 : sublistTotLessPerTax = 0
        For Each I In Listall.SelectedIndices
            If Val(temp0(I + 1).tax0) <> 0 And Val(temp0(I + 1).RecTot0) <> 0 Then
                ' tax is first a ratio of total to tax, rounded to four places, then the tax share
                ' of total less RecPer. Example: RecTot0 110, tax0 10, RecPer0 22 gives a ratio of
                ' 11, tax (110 - 22) / 11 = 8 and taxxper 88 - 8 = 80. A zero tax or total skips
                ' the division and uses 0.
                tax = CDec(Format(Val(temp0(I + 1).RecTot0) / Val(temp0(I + 1).tax0), "0.0000"))
                tax = CDec(Format((Val(temp0(I + 1).RecTot0) - Val(temp0(I + 1).RecPer0)) / tax, "0.0000"))
            Else
                tax = 0
            End If
            taxxper = CDec(Format((Val(temp0(I + 1).RecTot0) - Val(temp0(I + 1).RecPer0)) - tax, "0.00"))

            ' With listtype above 1 every selected row is added. Otherwise rows whose cat0 is
            ' below 101 are subtracted and the rest are added.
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
        Next

        perLabel.Text = Format(sublistper, "currency") : taxLabel.Text = Format(sublisttax, "currency") : totLabel.Text = Format(sublisttot, "currency")
        Listall.Focus()
    End Sub

#End Region

#Region "Change Balance"

    Private Sub changebalbut_Click(sender As Object, e As EventArgs) Handles changebalbut.Click
        ' Builds a left-click event so the button runs the same code as clicking the balance
        ' label.
        Dim er As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        banktotLabel_MouseClick(0, er)
    End Sub

    Private Sub banktotLabel_MouseClick(sender As Object, e As MouseEventArgs) Handles banktotLabel.MouseClick
        ' A bank with reconlock0 = "1" cannot have its balance changed here.
        If bank0(banknum).reconlock0 = "1" Then
            MsgBox(" THE BANK'S RECONCILE LOCK IS ON AND MUST BE TURNED OF TO CHANGE BALANCE ", vbExclamation, "BANK IS LOCKED")
            Exit Sub
        End If
        ' The default answer is the current reconciled balance, bankrectot plus the start balance.
        ' An empty reply cancels.
        Rub = InputBox("To change the Reconciled balance for Bank, " & vbCr & "No." & Str(banknum) & " - " & Trim(bank0(banknum).bankname0) & vbCr & "The current Start Balance of " & Format(Val(start0(banknum)), "currency") & " will be changed automatically!" & vbCr & "ENTER NEW RECONCILED BALANCE BELOW.", "CHANGE RECONCILED BALANCE", CStr(bankrectot(banknum) + CDec(Val(start0(banknum)))))
        If Trim(Rub) = "" Then Exit Sub

        ' The new start balance works out to new reconciled balance minus bankrectot. Example:
        ' start 1000 and bankrectot 250 give 1250; entering 1300 makes subtot -50, so the new
        ' start is 1000 - (-50) = 1050, and 250 + 1050 = 1300.
        subtot = bankrectot(banknum) + Val(start0(banknum)) - Val(Rub)
        subtot = CDec(Val(start0(banknum))) - subtot
        K = MsgBox("The Bank's old start balance was ........... " & Format(Val(start0(banknum)), "currency") & vbCr & "The Bank's new start balance will be ....... " & Format(subtot, "currency") & vbCr & vbCr & "The difference of the two totals is ......... " & Format(subtot - Val(start0(banknum)), "currency") & vbCr & vbCr & "The Bank's new reconciled balance will be . " & Format(bankrectot(banknum) + Val(start0(banknum)) + (subtot - Val(start0(banknum))), "currency"), MsgBoxStyle.OkCancel, "PLEASE CHECK AMOUNTS")
        ' A reply of 2 is Cancel, so nothing is stored or saved.
        If K = 2 Then Exit Sub
        ' The start balance is kept as a two-decimal string and written to the tax year's START
        ' file at the bank's slot.
        start0(banknum) = Trim((Format(subtot, "0.00")))
        saveone(Trim(taxyear) & "START.LED", 0, banknum, 10, 15)

        banktotLabel.Text = Format(bankrectot(banknum) + Val(start0(banknum)), "currency")
    End Sub

#End Region

#Region "Date and DatePicker"

    Private Sub listDatePicker_CloseUp(sender As Object, e As System.EventArgs) Handles listDatePicker.CloseUp

        ' Prefixing "0" and keeping the right 10 characters pads a 9-character picker text to 10
        ' characters. The date is then copied to the matching boxes on this form and on abkform
        ' and listForm.
        statementDateAray(banknum) = Microsoft.VisualBasic.Strings.Right("0" & listDatePicker.Text, 10)
        abkform.StatementDateBox.Text = (statementDateAray(banknum)).Trim
        listForm.StatementDateBox2.Text = (statementDateAray(banknum)).Trim
        StatementDateBox3.Text = (statementDateAray(banknum)).Trim
        AllSetup0.bankdate0 = ""
        ' bankdate0 is rebuilt as 40 fixed 10-character slots, one per bank, with short entries
        ' padded by spaces, before the setup record is saved.
        For I = 1 To 40
            AllSetup0.bankdate0 += Microsoft.VisualBasic.Mid(statementDateAray(I) + Microsoft.VisualBasic.Space(10), 1, 10)
        Next
        saveone("AllSetup.fil", 0, 1, 6, SUln)

    End Sub

    Private Sub datelabel_Click(sender As Object, e As EventArgs) Handles datelabel.Click
        Cursor = Cursors.WaitCursor
        ' Resets the working month to today. Str puts a leading space before positive numbers, so
        ' Mid from position 2 takes the four-digit year.
        dateday0 = Microsoft.VisualBasic.Strings.Right("0" & LTrim(Str(DateAndTime.Day(Now))), 2)
        datemonth0 = Microsoft.VisualBasic.Strings.Right("0" & LTrim(Str(Month(Now))), 2)
        dateyear0 = Microsoft.VisualBasic.Strings.Mid(Str(DateAndTime.Year(Now)), 2, 4)
        TaxYearSet()
        datelabelset()


        ' The year file is only reloaded when TaxYearSet has moved taxyear away from the year
        ' already loaded.
        If Val(taxyear) <> loadedyear Then
            loadedyear = CInt(Val(taxyear))
            loadYearFile()
        End If

        perLabel.BackColor = Color.Lavender : taxLabel.BackColor = Color.Lavender : totLabel.BackColor = Color.Lavender

        Listall.Focus()
        bankinform_VisibleChanged(0, e)
        Cursor = Cursors.Arrow
    End Sub

    Sub datelabelset()
        datelabel.Text = datemonth0 + datedash0 + dateyear0
        ' Yellow flags a working month other than today's month.
        If todayDate0 = datemonth0 + datedash0 + dateyear0 Then datelabel.BackColor = Color.White Else datelabel.BackColor = Color.Yellow
    End Sub

#End Region

#Region "Enter New Bank"

    Sub addbut_Click(sender As Object, e As EventArgs) Handles addbut.Click


        ' New records cannot be added while the current bank record is reconciled (stat0 = 1).
        If Val(bankinrec0(bkrecnum).stat0) = 1 Then
            MsgBox("The Bank transaction is Reconciled !", vbExclamation + vbMsgBoxSetForeground, " ADD NEW RECORD")
            Exit Sub
        End If

        ' Errors from here on are skipped, for example when no list row has focus; recnum then
        ' falls back to 1 further down.
        On Error Resume Next


        datemonth0 = Trim(bankinrec0(bkrecnum).mon0)
        dateyear0 = Trim(bankinrec0(bkrecnum).year0)

        ' The new record goes by default into the bank record's month. A reply of 2 (Cancel)
        ' stops, and 7 (No) switches the working month to today through datelabel_Click. Yes keeps
        ' the bank record's month.
        If todayDate0 <> datemonth0 + datedash0 + dateyear0 Then
            H = MsgBox("PLEASE CHECK Press YES to add to " & datemonth0 + datedash0 + dateyear0 & " Or  NO For current month " & todayDate0, vbExclamation + vbYesNoCancel, " ADD NEW RECORD")
            If H = 2 Then Exit Sub
            If H = 7 Then
                refreshOnly = 1 : datelabel_Click(0, e)
                System.Windows.Forms.Application.DoEvents()
            End If
        End If

        filedate0 = datemonth0 + datedash0 + dateyear0
        loadone(filedate0 + ".LG3", H, 0, 0, RCln)    'THE DATES
        ' When H is above zero after loading the month file, record H is read to build the
        ' lastrecin text, and recnum is taken from the focused row.
        If H > 0 Then
            loadone(filedate0 + ".LG3", 0, H, 1, RCln)                   'THE DATES
            lastrecin = Trim(cat0(Val(temprec0.cat0)).catnam0) & " / " & Trim(temprec0.nam0) & " = " & Format(temprec0.RecTot0, "currency")
            listallindex = Listall.FocusedItem.Index : listallnum = listallindex + 1
            recnum = Val(temp0(listallnum).araynum0)
        End If
        If recnum = 0 Then recnum = 1
        newrec = 1

        listreturn = 2
        catform.ShowDialog()
        ' A catnum of 0 after the category dialog is treated as a cancel.
        If catnum > 0 Then
            listtype = 2 : newrec = 10 : listreturn = 2

            inputform.ShowDialog() : Me.Visible = True : Me.BringToFront()
            ' The reconcile status the input form left in temprec0 is copied to the bank record
            ' and saved at slot bkrecnum of this bank's bankin file.
            bankinrec0(bkrecnum).stat0 = temprec0.bkrec0
            saveone("bankin" & banknum.ToString & ".lg3", 0, bkrecnum, 27, 128)
            reconcilPaint(bkrecnum)
            refreshOnly = 1
            bankinform_VisibleChanged(0, e)
            nottagbut_Click(e, Nothing)
        Else
            Me.Visible = True : Me.BringToFront() 'THIS MEANS THE USER CLICKED CANCEL
            refreshOnly = 1
            bankinform_VisibleChanged(0, e)
            nottagbut_Click(e, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Shows one bank record's date, name, amount and position. The RecLabel marker and violet
    ''' backgrounds are shown when stat0 is nonzero, white ones when it is 0.
    ''' </summary>
    Sub reconcilPaint(bkc As Integer)
        Labeldate.Text = Trim(bankinrec0(bkc).day0) & "/" & Trim(bankinrec0(bkc).mon0) & "/" & Trim(bankinrec0(bkc).year0)
        Labelname.Text = Trim(bankinrec0(bkc).nam0) & " " & Trim(bankinrec0(bkc).dis0)
        Labelamount.Text = Trim(bankinrec0(bkc).RecTot0)
        labelrecord.Text = bkc.ToString & " of " & BKinEndi.ToString
        If Val(bankinrec0(bkrecnum).stat0) = 0 Then
            RecLabel.Visible = False
            Labelname.BackColor = Color.White : Labelamount.BackColor = Color.White
            Labeldate.BackColor = Color.White : labelrecord.BackColor = Color.White
        Else
            RecLabel.Visible = True
            Labelname.BackColor = Color.Violet : Labelamount.BackColor = Color.Violet
            Labeldate.BackColor = Color.Violet : labelrecord.BackColor = Color.Violet
        End If
    End Sub

#End Region


#Region "Bank Listview"

    Private Sub Listall_KeyDown(sender As Object, e As KeyEventArgs) Handles Listall.KeyDown
        ' In reconcile mode, Enter on a single selected row toggles it. A bkrec0 of 1 means
        ' reconciled, so it is unreconciled, otherwise reconciled. SuppressKeyPress keeps the key
        ' from reaching the list.
        If reconcileBut.Visible = True And e.KeyData = Keys.Return Then
            If Listall.SelectedIndices.Count = 1 Then
                e.SuppressKeyPress = True
                If Val(temp0(Listall.FocusedItem.Index + 1).bkrec0) = 1 Then
                    unreconcileBut_Click(" ", e)
                Else
                    reconcileBut_Click(" ", e)
                End If
                Exit Sub
            Else
                MsgBox("To Reconcile more than one Transaction press the Reconcile button!", vbExclamation + vbMsgBoxSetForeground)
            End If
        End If
        nottagbut_Click(0, e)
    End Sub

    Private Sub Listall_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Listall.ColumnClick
        If Listall.Items.Count = 0 Then Exit Sub
        ' Drops the leading "*" from the old sort column header, then marks the clicked column
        ' with "*" and shows the loaded count in the Name header.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
        sort = e.Column
        Listall.Columns(3).Text = "   Name   ( " + tempENDI.ToString + " Loaded )"
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
        If Listall.Items.Count < 1 Then
            Beep()
            Exit Sub
        Else
            ' Without a focused row the first row is used to pick recnum before the list is
            ' rebuilt.
            If Listall.FocusedItem Is Nothing Then listallindex = 0 Else listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1
            recnum = Val(temp0(listallnum).araynum0)
            resetlistall()
        End If
    End Sub

    Private Sub Listall_Click(sender As Object, e As EventArgs) Handles Listall.Click
        nottagbut_Click(0, e)
    End Sub

    Private Sub Listall_MouseClick(sender As Object, e As MouseEventArgs) Handles Listall.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            changebut_Click(" ", e)
        End If
    End Sub

    Private Sub Listall_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Listall.MouseDoubleClick
        ' A double-click toggles reconciliation for a single selected row exactly as Enter does in
        ' Listall_KeyDown.
        If reconcileBut.Visible = True Then
            If Listall.SelectedIndices.Count = 1 Then
                If Val(temp0(Listall.FocusedItem.Index + 1).bkrec0) = 1 Then
                    unreconcileBut_Click(" ", e)
                Else
                    reconcileBut_Click(" ", e)
                End If
                Exit Sub
            Else
                MsgBox("To Reconcile more than one Transaction press the Reconcile button!", vbExclamation + vbMsgBoxSetForeground)
            End If
        End If
        nottagbut_Click(0, e)
    End Sub

    Private Sub Listall_MouseEnter(sender As Object, e As EventArgs)
        Listall.Focus()
        ' rf is set when the mouse leaves the list and cleared over the total panel or top label.
        ' The list is only repainted on entry when rf is set and windowsXP0 is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            Listall.Refresh()
            rf = 0
        End If
    End Sub

    Private Sub totalPanel_MouseEnter(sender As Object, e As EventArgs) Handles totalPanel.MouseEnter, toplabel.MouseEnter
        rf = 0
    End Sub

    Private Sub Listall_MouseLeave(sender As Object, e As EventArgs) Handles Listall.MouseLeave
        rf = 1
    End Sub
    Private Sub Listall_MouseMove(sender As Object, e As MouseEventArgs) Handles Listall.MouseMove
        ' Shows the Tag of the control under the mouse as help text.
        helpbox.Text = sender.tag
    End Sub
#End Region
End Class
End Namespace
