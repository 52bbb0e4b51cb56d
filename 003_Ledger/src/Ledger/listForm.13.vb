Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ' Statement lists: -12 lists the one statement picked in statementDateForm, -11 every
    ' statement of the bank up to and including it.
    Sub bankALLStatementsUpToADate()
        statementDateForm.ShowDialog()
        Dim pick As Date
        ' Rub is read after statementDateForm closes; if it is not a date it is blanked, and the
        ' Rub <> "" test in the loop below then keeps every record out, so the list comes up
        ' empty.
        If Not Date.TryParse(Rub, pick) Then Rub = ""
        toptext = "Statement " & Rub & " for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
        If listtype = -11 Then toptext = "Statements up to " & Rub & " for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True
        ' temp0 is sized to recENDI + 100, which leaves room for every record. Its count and all
        ' list and sublist totals restart at zero before records are added back.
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
        Dim rdate As Date
        For I = 1 To recENDI
            ' Only categories 1 to 150 are listed; Val gives 0 for a blank or non-numeric cat0, so
            ' such records drop out.
            If Rub <> "" And Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                ' The record must be reconciled (bkrec0 = 1), belong to the current bank and carry
                ' a reconDate0 that parses as a date.
                If Val(rec0(I).bkrec0) = 1 And Val(rec0(I).BANK0) = banknum And Date.TryParse(Trim(rec0(I).reconDate0), rdate) Then
                    ' For -12 only an exact date match is kept; -11 also keeps earlier dates. So a
                    ' record reconciled one month before the picked date appears in the -11 list
                    ' but not in the -12 list.
                    If rdate = pick Or (listtype = -11 And rdate < pick) Then loadMonthYearRec(I, StartDateNum, EndDateNum)
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ' True when the record holds finddata in one of the ticked fields and passes the
    ' reconciled, statement date, creation date and payment type filters of the find panel.
    Private Function findMatch(ByVal r As reccord) As Boolean
        ' The ticked fields are joined with a tab after each one. A search word with no tab
        ' therefore cannot match across the joint of two fields. If no box is ticked, s stays
        ' empty and any non-blank search fails.
        Dim s As String = ""
        If AcctCk.Checked Then s &= r.AcctSuppNum0 & vbTab
        If NameCk.Checked Then s &= r.nam0 & vbTab
        If InvoiceCk.Checked Then s &= r.inv0 & vbTab
        If chekCk.Checked Then s &= r.chk0 & vbTab
        If DesCk.Checked Then s &= r.dis0 & vbTab
        If OrderCk.Checked Then s &= r.order0 & vbTab
        If RemitCk.Checked Then s &= r.remit0 & vbTab
        If DepositCk.Checked Then s &= r.deposit0 & vbTab
        If bknamCk.Checked Then s &= r.bankname0 & vbTab
        If AccNamCk.Checked Then s &= r.accountdep0 & vbTab
        If BranchCk.Checked Then s &= r.branchdep0 & vbTab
        If bulkdepCk.Checked Then s &= r.bulkdep0 & vbTab
        ' The amount is matched in its two-decimal form. A stored "12.5" becomes "12.50", which
        ' both "12.5" and "12.50" find.
        If AmountCk.Checked Then s &= Format(Val(r.RecTot0), "0.00") & vbTab
        ' A blank search skips the text test, so only the filters below decide. The test ignores
        ' case because both sides are upper-cased.
        If Trim(finddata) <> "" And InStr(UCase(s), UCase(Trim(finddata))) = 0 Then Return False
        ' RecOpt keeps only reconciled records and unOpt only unreconciled ones; with neither
        ' option set, both kinds pass.
        If RecOpt.Checked And Val(r.bkrec0) <> 1 Then Return False
        If unOpt.Checked And Val(r.bkrec0) = 1 Then Return False
        ' This is a plain text comparison against the picker in dd/MM/yyyy form. A stored date
        ' written without leading zeros would not match.
        If paydateCk.Checked And Trim(r.reconDate0) <> Format(PayDatebox.Value, "dd/MM/yyyy") Then Return False
        ' The creation date must equal the two combo texts joined together, with no separator.
        If CreateDateCk.Checked And Trim(r.crdate0) <> Trim(createCombo.Text) & Trim(monCombo.Text) Then Return False
        If PaytypeCk.Checked Then
            ' CHEQUE matches any record whose chk0 has a non-zero numeric value. Every other pay
            ' type must equal the trimmed, upper-cased chk0 exactly.
            If payTypeCombo.Text = "CHEQUE" Then
                If Val(r.chk0) = 0 Then Return False
            ElseIf UCase(Trim(r.chk0)) <> payTypeCombo.Text Then
                Return False
            End If
        End If
        Return True
    End Function

    ' Lists the records of rec0 (all of them, or only those in the current list) that match.
    Private Sub findList(ByVal inList As Boolean)
        ' The rec0 indexes of the records now listed are noted first, because temp0 is
        ' re-dimensioned below and loses them. Indexes outside 1 to recENDI are ignored.
        Dim keep(recENDI + 1) As Boolean
        For I = 1 To tempENDI
            If Val(temp0(I).araynum0) > 0 And Val(temp0(I).araynum0) <= recENDI Then keep(CInt(Val(temp0(I).araynum0))) = True
        Next
        ' List types 15 and -15 are tied to one bank, so the title names it and the loop below
        ' keeps only that bank's records.
        If listtype = 15 Or listtype = -15 Then
            toptext = "Find " & finddata & " for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
        Else
            toptext = "Find " & finddata & " in "
        End If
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
            ' With inList set, only records noted in keep are tried; otherwise every record of
            ' rec0 is tried.
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 And (keep(I) Or Not inList) Then
                ' A search over all records also needs the record's category to have tag0 = 1. A
                ' search inside the list skips this test.
                If inList Or Val(cat0(CInt(Val(rec0(I).cat0))).tag0) = 1 Then
                    If (listtype <> 15 And listtype <> -15) Or Val(rec0(I).BANK0) = banknum Then
                        If findMatch(rec0(I)) Then loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        findPanel.Visible = False
        listPanel.Visible = True
        listPanel.Enabled = True
        totalPanel.Enabled = True
        resetlistall()
    End Sub

    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click
        ' Searches every record of rec0.
        finddata = findTextBox.Text
        findList(False)
    End Sub

    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click
        ' Searches only within the records already shown.
        finddata = findTextBox.Text
        findList(True)
    End Sub

    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click
        ' Closes the find panel and leaves the list as it was.
        findPanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
    End Sub

    Private Sub findsavebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findsavebut.Click
        ' Each tick is stored as "1" or "0". The file name includes computer, so the stored ticks
        ' are kept per computer value.
        pinSetup0.AcctCk0 = IIf(AcctCk.Checked, "1", "0")
        pinSetup0.NameCk0 = IIf(NameCk.Checked, "1", "0")
        pinSetup0.InvoiceCk0 = IIf(InvoiceCk.Checked, "1", "0")
        pinSetup0.chekCk0 = IIf(chekCk.Checked, "1", "0")
        pinSetup0.DesCk0 = IIf(DesCk.Checked, "1", "0")
        pinSetup0.OrderCk0 = IIf(OrderCk.Checked, "1", "0")
        pinSetup0.RemitCk0 = IIf(RemitCk.Checked, "1", "0")
        pinSetup0.DepositCk0 = IIf(DepositCk.Checked, "1", "0")
        pinSetup0.bknamCk0 = IIf(bknamCk.Checked, "1", "0")
        pinSetup0.AccNamCk0 = IIf(AccNamCk.Checked, "1", "0")
        pinSetup0.BranchCk0 = IIf(BranchCk.Checked, "1", "0")
        pinSetup0.bulkdepCk0 = IIf(bulkdepCk.Checked, "1", "0")
        pinSetup0.AmountCk0 = IIf(AmountCk.Checked, "1", "0")
        saveone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
    End Sub

    ''' <summary>
    ''' Ticking and unticking share one handler; sender decides which. Only CheckBoxes placed
    ''' directly in GroupBox1 are changed.
    ''' </summary>
    Private Sub tickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tickBut.Click, untickBut.Click
        For Each c As Control In GroupBox1.Controls
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = (sender Is tickBut)
        Next
    End Sub

    Private Sub CreateDateCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateDateCk.CheckedChanged, PaytypeCk.CheckedChanged, paydateCk.CheckedChanged
        ' All three filters are re-synced whichever box changed. Each picker or combo is usable
        ' only while its box is ticked.
        createCombo.Enabled = CreateDateCk.Checked : monCombo.Enabled = CreateDateCk.Checked
        payTypeCombo.Enabled = PaytypeCk.Checked
        PayDatebox.Enabled = paydateCk.Checked
        If Not PaytypeCk.Checked Then payTypeCombo.SelectedIndex = -1
        ' In this single-line If, both combos are cleared only when the box is unticked.
        If Not CreateDateCk.Checked Then createCombo.Text = "" : monCombo.Text = ""
    End Sub

    ' Sets the bank's statement date as the main window's picker does, then lists again (Mono raises
    ' ValueChanged, not CloseUp, when a day is picked, and also when the main window sets the picker
    ' before the list is shown, while Mono gives its Text as "": so the date is taken from Value).
    Private Sub listDatePicker_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles listDatePicker.CloseUp, listDatePicker.ValueChanged
        statementDateAray(banknum) = Format(listDatePicker.Value, "dd/MM/yyyy")
        StatementDateBox2.Text = statementDateAray(banknum).Trim
        abkform.StatementDateBox.Text = statementDateAray(banknum).Trim
        AllSetup0.bankdate0 = ""
        ' bankdate0 holds 40 slots of exactly 10 characters, one per bank 1 to 40. Mid with
        ' Space(10) pads a short entry or cuts a long one, so an empty entry becomes ten spaces.
        For I = 1 To 40
            AllSetup0.bankdate0 += Mid(statementDateAray(I) + Space(10), 1, 10)
        Next
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        ' The list is rebuilt by calling the VisibleChanged handler directly.
        listForm_VisibleChanged(0, e)
    End Sub

    Private Sub YupBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles YupBut.MouseEnter, YdnBut.MouseEnter
        ' The help box shows the Tag of the button under the mouse.
        helpbox.Text = sender.tag
    End Sub

    Private Sub multiChangebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles multiChangebut.Click
        If Listall.SelectedIndices.Count = 0 Then Beep() : Exit Sub
        For Each I In Listall.SelectedIndices
            ' SelectedIndices start at 0 and temp0 at 1, hence I + 1. One reconciled record or one
            ' locked bank stops the whole change before anything is written.
            If Val(temp0(I + 1).bkrec0) = 1 Or Val(bank0(Val(temp0(I + 1).BANK0)).reconlock0) = 1 Then
                MsgBox(" One or more Transaction you wish to change is reconciled or its bank is locked. ", MsgBoxStyle.Critical, " MULTI-CHANGE TRANSACTION ")
                Exit Sub
            End If
        Next
        ' The other panels are disabled so that only the change panel takes input.
        multiChangePanel.Visible = True
        multiChangePanel.BringToFront()
        listPanel.Enabled = False
        totalPanel.Enabled = False
        Listall.Enabled = False
        toppanel.Enabled = False
    End Sub

    Private Sub exitMultiBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitMultiBut.Click, chokbut.Click, exitchbut.Click
        ' chokbut and exitchbut close the panel in the same way.
        multiChangePanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True
    End Sub

    ' Rewrites every highlighted record with the new category (newcat > 0) or bank (newbank > 0).
    Private Sub multiRewrite(ByVal newcat As Integer, ByVal newbank As Integer)
        For Each I In Listall.SelectedIndices
            ' The record's month and year name its file, so month M and year Y give M-Y.LG3.
            filedate0 = temp0(I + 1).mon0 & "-" & temp0(I + 1).year0
            H = Val(temp0(I + 1).araynum0)
            ' The record at recnum0 is loaded, changed in temprec0 and then saved back to the same
            ' position of the same file.
            loadone(filedate0 & ".LG3", 0, Val(temp0(I + 1).recnum0), 1, RCln)
            ' The category is written with three digits (7 becomes "007") and the bank with two (3
            ' becomes "03").
            If newcat > 0 Then temprec0.cat0 = Format(newcat, "000")
            If newbank > 0 Then temprec0.BANK0 = Format(newbank, "00")
            saveone(filedate0 & ".LG3", 0, Val(temp0(I + 1).recnum0), 1, RCln)
        Next
        ' Once every record has been written, the year file is reloaded, the panel is closed and
        ' the list is rebuilt.
        loadYearFile()
        exitMultiBut_Click(Nothing, Nothing)
        listForm_VisibleChanged(0, Nothing)
    End Sub

    Private Sub multiCatChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles multiCatChangeBut.Click
        ' catform changes catnum, so the current value is saved and restored after the dialog.
        ' listreturn is 1 only while the dialog is open.
        Dim catnumsave = catnum
        listreturn = 1
        catform.ShowDialog()
        listreturn = 0
        Dim newcat = catnum
        catnum = catnumsave
        ' A value outside 1 to 150 leaves every record unchanged.
        If newcat < 1 Or newcat > 150 Then Exit Sub
        multiRewrite(newcat, 0)
    End Sub

    Private Sub multiBankChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles multiBankChangeBut.Click
        ' Val gives 0 for blank or non-numeric input, which the range test rejects.
        Dim newbank = Val(InputBox("New bank number (1 to 40) for all highlighted transactions", "MULTI-CHANGE TRANSACTION"))
        If newbank < 1 Or newbank > 40 Then Exit Sub
        multiRewrite(0, newbank)
    End Sub

    ' Both open the move panel; moveokbut moves the highlighted transactions.
    Private Sub multiMoveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles multiMoveBut.Click, move2But.Click
        If Listall.SelectedIndices.Count = 0 Then Beep() : Exit Sub
        multiChangePanel.Visible = False
        movePanel.Visible = True
        movePanel.BringToFront()
        listPanel.Enabled = False
        totalPanel.Enabled = False
        Listall.Enabled = False
        toppanel.Enabled = False
        ' The move panel starts from the current month and year, shown in moveLabel and copied
        ' into movem and movey.
        moveLabel.Text = datemonth0 & datedash0 & dateyear0
        movem = Val(datemonth0)
        movey = Val(dateyear0)
    End Sub
End Class
End Namespace
