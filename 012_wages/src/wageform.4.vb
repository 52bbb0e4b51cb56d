' Edits the payroll tax scale tables and the medicare table, sets up the creditor account used for
' tax payments, and handles keyboard movement and help text for the form's controls. The table
' editors share the scalechange flag: edits set it to 1, every save handler resets it to 0, and
' switching tables asks for confirmation while it is 1. A table is read by loadNoPath into the
' 12-line medicare0 or scale0 array, copied into the row1/row2/row3 grid or the three scale-4
' boxes, and copied back before saveNoPath writes it. The tax creditor button uses catsuppform to
' pick an account, then either creates a blank record set across several files or loads and locks
' an existing one before custInputForm opens. Other buttons start programs or open reference web
' pages through loadprogram.
Partial Public Class wageform
    Inherits System.Windows.Forms.Form

    Private Sub medicare_Click(sender As Object, e As EventArgs) Handles mediBut.Click
        ' Unsaved grid edits are dropped only if the user picks OK; vbDefaultButton2 makes Cancel
        ' the default, so pressing Enter keeps the current table open with its edits.
        If scalechange = 1 Then

            If MsgBox("You have not saved Scale Table", vbOKCancel + vbExclamation + vbDefaultButton2, "SAVE TABLE") = vbCancel Then      ' Identifies the default button
                Exit Sub
            End If
        End If
        ' ReDim without Preserve clears the array to 12 fresh entries, 0 to 11, which is the range
        ' every grid loop below reads.
        ReDim medicare0.taxline0(11)
        Button1.BackColor = RGB(215, 238, 187)
        Button2.BackColor = RGB(215, 238, 187)
        Button3.BackColor = RGB(215, 238, 187)
        Button4.BackColor = RGB(215, 238, 187)
        Button5.BackColor = RGB(215, 238, 187)
        Button6.BackColor = RGB(215, 238, 187)
        mediBut.BackColor = RGB(255, 238, 255)

        ' The flag is cleared here because the grid is about to be refilled from file, so nothing
        ' on screen is unsaved yet.
        scalechange = 0
        savescaleBut.Visible = False
        ' Swapping the save buttons makes the grid write back to Medicare.fil rather than to
        ' TaxFileName.
        savemedicareBut.Visible = True

        scalePanel.Visible = True
        scale4Panel.Visible = False
        Panelmed.Visible = True
        scaleLabel.Text = "MEDICARE SCALE for tax scales 2, 6 and 7"
        LabelMAIN.Text = "Scale 2"
        LabelA.Text = "Scale 6"
        LabelB.Text = "Scale 7"
        ' savemedicareBut_Click writes with the same file name and arguments, so the two calls
        ' must stay in step.
        loadNoPath("Medicare.fil", 0, 1, 22, scaleln)
        I = 0

        ' Each of the 12 lines fills one row across the three grid columns: amount0 into row1, A0
        ' into row2, B0 into row3.
        Do While I <= 11
            row1(I).Text = Trim(medicare0.taxline0(I).amount0)
            row2(I).Text = Trim(medicare0.taxline0(I).A0)
            row3(I).Text = Trim(medicare0.taxline0(I).B0)
            I += 1
        Loop
        ' The edit position starts at the first row, and calling row1_0_Click directly runs the
        ' same selection logic as a user click on that cell.
        TaxRow = 0
        taxcol = 1
        EditBox.Text = Trim(row1(0).Text)

        row1_0_Click(row1(0), Nothing)


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If scalechange = 1 Then
            If MsgBox("You have not saved Scale Table", vbOKCancel + vbExclamation + vbDefaultButton2, "SAVE TABLE") = vbCancel Then      ' Identifies the default button
                Exit Sub
            End If
        End If
        ' scale0 is also used by the grid editor, so rebuilding it here leaves only what
        ' taxscale4.fil supplies.
        ReDim scale0.taxline0(11)
        scalechange = 0
        Button1.BackColor = RGB(215, 238, 187)
        Button2.BackColor = RGB(215, 238, 187)
        Button3.BackColor = RGB(215, 238, 187)
        Button5.BackColor = RGB(215, 238, 187)
        Button6.BackColor = RGB(215, 238, 187)
        mediBut.BackColor = RGB(215, 238, 187)
        Button4.BackColor = RGB(255, 238, 255)
        scalePanel.Visible = False
        ' Scale 4 has its own panel of three boxes at a fixed position instead of the 12-row grid.
        scale4Panel.Top = 100
        scale4Panel.Left = 132
        scale4Panel.Visible = True
        Panelmed.Visible = False
        ' Both savescale4But_Click and savescaleBut_Click write to TaxFileName, so after this
        ' either one targets taxscale4.fil.
        TaxFileName = "taxscale4.fil"
        loadNoPath(TaxFileName, 0, 1, 21, scaleln)


        Tax4Box1.Text = Trim(scale0.taxline0(0).A0)
        tax4Box2.Text = Trim(scale0.taxline0(1).A0)
        Tax4box3.Text = Trim(scale0.taxline0(2).A0)


        ' Reselects the grid cell at the current TaxRow even though the grid panel is now hidden.
        row1_0_Click(row1(TaxRow), Nothing)

    End Sub

    Private Sub savemedicareBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savemedicareBut.Click
        I = 0

        ' Reverse of the load loop in medicare_Click: each cell is trimmed and stored as text,
        ' with no numeric check.
        Do While I <= 11
            medicare0.taxline0(I).amount0 = Trim(row1(I).Text)
            medicare0.taxline0(I).A0 = Trim(row2(I).Text)
            medicare0.taxline0(I).B0 = Trim(row3(I).Text)
            I += 1
        Loop
        saveNoPath("Medicare.fil", 0, 1, 22, scaleln)
        scalechange = 0
    End Sub

    Private Sub savescaleBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savescaleBut.Click
        I = 0

        Do While I <= 11
            scale0.taxline0(I).amount0 = Trim(row1(I).Text)
            scale0.taxline0(I).A0 = Trim(row2(I).Text)
            scale0.taxline0(I).B0 = Trim(row3(I).Text)
            I += 1
        Loop
        ' The target file is whichever scale file set TaxFileName last.
        saveNoPath(TaxFileName, 0, 1, 21, scaleln)
        scalechange = 0
    End Sub

    Private Sub savescale4But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savescale4But.Click
        I = 0

        Do While I <= 11
            scale0.taxline0(I).amount0 = "10000000"
            scale0.taxline0(I).A0 = "0"
            scale0.taxline0(I).B0 = "0"
            I += 1
        Loop


        scale0.taxline0(0).A0 = Trim(Tax4Box1.Text)
        scale0.taxline0(1).A0 = Trim(tax4Box2.Text)
        scale0.taxline0(2).A0 = Trim(Tax4box3.Text)

        saveNoPath(TaxFileName, 0, 1, 21, scaleln)
        scalechange = 0
    End Sub


    Private Sub Tax4Box1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tax4Box1.Leave, tax4Box2.Leave
        ' Marks the scale-4 table as edited so a later table switch asks before dropping the
        ' values.
        scalechange = 1
    End Sub

    Private Sub Button1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter,
        Button5.MouseEnter, Button7.MouseEnter, Button2.MouseEnter, Button6.MouseEnter, Button3.MouseEnter, Button4.MouseEnter, mediBut.MouseEnter
        ' Each button's Tag holds its help text; sender is Object, so reading Tag here is a
        ' late-bound call.
        helpbox.Text = sender.tag
    End Sub

    Private Sub taxBankCombo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxBankCombo.Enter, dayCombo.Enter
        ' Opens the drop-down list as soon as the combo gets focus.
        sender.DroppedDown = True
    End Sub
    Private Sub taxBankCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles taxBankCombo.KeyDown, dayCombo.KeyDown
        ' KeyData includes modifiers, so only a plain Enter or Right moves forward and a plain
        ' Left moves back; SuppressKeyPress keeps the key from reaching the combo.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Right Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Left Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub listCatBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listCatBut.Click
        catlistType = 1

        ' catlistType and catnum are set before the dialog opens and read after it closes.
        catnum = Val(TaxCatBox.Text)


        catsuppform.ShowDialog()
        Activate()
        BringToFront()
        ' A catnum of 0 or less leaves the box unchanged. Str puts a leading space before positive
        ' numbers, so 5 becomes " 5" and Trim gives "5".
        If catnum > 0 Then
            TaxCatBox.Text = Trim(Str(catnum))
        End If


    End Sub

    Private Sub TaxCredBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxCredBut.Click
        empeeTag = 0
        catlistType = 0
        ' custnum goes in as the current tax creditor account and is read back after the dialog: 0
        ' exits, below 2 offers to create a new account, anything else is used as the account
        ' number.
        custnum = Val(AllSetup0.TaxCredAct0)
        Me.Cursor = Cursors.WaitCursor
        catsuppform.ShowDialog()
        Activate()
        BringToFront()
        Me.Cursor = Cursors.Default
        If custnum = 0 Then
            Exit Sub
        End If

        If custnum < 2 Then
            If MsgBox("No Creditor was Selected for TAX Payments." & Chr(13) & "Do you wish to Start a new creditor account", vbOKCancel, "Creditors") = vbCancel Then
                Exit Sub
            End If
        End If
        AllSetup0.TaxCredAct0 = (custnum).ToString
        ReDim contactaray0.cLine0(4)
        If Val(AllSetup0.TaxCredAct0) < 2 Then      ' 2 is superfund as 1 is banking account

            CUSTNEW = 0
            ' H goes in as custendi; if it comes back as 0, no record was added and nothing else
            ' is written.
            H = custendi

            Me.Cursor = Cursors.WaitCursor
            Savenewcust("Snamedata.bw3", H, custnum, custln)
            Me.Cursor = Cursors.Default
            If H = 0 Then
                MsgBox("file full 20000 records", vbOKOnly)
                Exit Sub
            End If

            ' Assigned again after Savenewcust so the setup holds the record number custnum now
            ' has.
            AllSetup0.TaxCredAct0 = (custnum).ToString
            ' custrec0 is a shared buffer, so every field is given a value before the first write;
            ' otherwise fields from a previously loaded record would carry into the new one.
            custrec0.name0 = " "
            custrec0.first0 = " "
            custrec0.add0 = "  "
            custrec0.city0 = " "
            custrec0.post0 = " "

            custrec0.ph0 = " "
            custrec0.fax0 = " "
            custrec0.MOB0 = " "
            custrec0.term0 = "5"
            custrec0.lastdate0 = AllSetup0.PayRunDate0 & " "
            custrec0.rate0 = "C"
            custrec0.md0 = "D"
            custrec0.credact0 = " "
            custrec0.taxnum0 = " "
            custrec0.serday0 = " "
            custrec0.email0 = " "
            custrec0.LINK0 = " "
            custrec0.add2Tag0 = "0"
            custrec0.Dadd0 = " "

            custrec0.Dcity0 = " "
            custrec0.Dpost0 = " "
            ' The new creditor takes the super category of the currently loaded employee record.
            custrec0.ccat0 = Val(employrec0.superCatNo0).ToString          ' default supercat
            custrec0.ActToPay0 = "0"
            custrec0.actType0 = "1"
            custrec0.spare0 = Space(14)
            custrec0.employtag0 = " "
            custrec0.contactNum0 = "1"
            custrec0.chTag0 = " "

            ' locktag0 "1" is the same flag the existing-account branch checks before opening a
            ' record.
            custrec0.locktag0 = "1"
            ' Each file gets one record at index custnum with a fixed length: 256 for the memo,
            ' 2000 for notes, 128 for bank details and 750 for contacts, and each buffer is filled
            ' before its write.
            saveone("Snamedata.bw3", 0, custnum, 9, custln)
            cmemo0.TextMemo0 = Space(256)
            saveone("SNameMemo.bw1", 0, custnum, 31, 256)
            notes0.TextNotes0 = Space(2000)
            saveone("SNameNote.bw1", 0, custnum, 32, 2000)
            ' set floating accounts for transactions
            custbank0.CustBankName0 = " "
            custbank0.CustBankBranch0 = " "
            custbank0.CustBankActName0 = " "
            custbank0.description0 = " "
            custbank0.BsbAcct0 = " "
            custbank0.useAba0 = "0"
            saveone("SNamebank.bw1", 0, custnum, 14, 128)
            ' Only the first of the five contact lines cleared by the ReDim above gets values,
            ' copied from the blank record fields.
            contactaray0.cLine0(0).contactname0 = custrec0.first0
            contactaray0.cLine0(0).cph0 = custrec0.ph0
            contactaray0.cLine0(0).cfax0 = custrec0.fax0
            contactaray0.cLine0(0).cMOB0 = custrec0.MOB0
            contactaray0.cLine0(0).cemail0 = custrec0.email0
            saveone("SNamecont.bw1", 0, custnum, 13, 750)
        Else
            custnum = Val(AllSetup0.TaxCredAct0)

            ' The chosen account is written to AllSetup.fil before the creditor record is opened.
            saveone("AllSetup.fil", 0, 1, 6, SUln)

            loadone("Snamedata.bw3", 0, custnum, 9, custln)
            If custrec0.locktag0 = "1" Then

                I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", vbOKCancel + vbInformation)
                ' 2 is the value MsgBox returns for Cancel.
                If I = 2 Then
                    Exit Sub
                End If

            End If


            ' Guarantees at least one contact line before the editor opens.
            If Val(custrec0.contactNum0) < 1 Then custrec0.contactNum0 = "1"
            custrec0.locktag0 = "1"
            ' The record is marked in use and written back before custInputForm opens.
            saveone("Snamedata.bw3", 0, custnum, 9, custln)

            loadone("SNameMemo.bw1", 0, custnum, 31, 256)
            loadone("SNameNote.bw1", 0, custnum, 32, 2000)
            loadone("SNamebank.bw1", 0, custnum, 14, 128)
            loadone("SNamecont.bw1", 0, custnum, 13, 750)
            CUSTNEW = 0
        End If
        custInputForm.ShowDialog()
        ' The label is refreshed after the editor closes so it shows the account just set.
        Label49.Text = "Tax Payment Account " & Trim(AllSetup0.TaxCredAct0)
        Activate()
        BringToFront()

    End Sub

    Private Sub stockbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stockbut.Click
        ' Across this file, loadprogram mode 0 is used with a program name, 1 with a web address
        ' and 2 with a full file path.
        loadprogram("Stock.exe", 0, " ")
    End Sub

    Private Sub holidayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holidayBut.Click
        Me.Cursor = Cursors.WaitCursor
        ' Leave totals are built first, then doctype 10 selects the report that
        ' employForm.printtype prints.
        get_Leave_accural_tot()
        doctype = 10

        employForm.printtype()
        Refresh()
        Activate()
        BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ABNBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SuperConBox.KeyDown, FBTGrossUpBox.KeyDown, FBTfreeBox.KeyDown, TaxCatBox.KeyDown, lslyearsBox.KeyDown, alinetopbox.KeyDown,
            ABNBox.KeyDown, alineleftbox.KeyDown
        ' Number-only entry: Enter or Down moves forward and Up moves back. The decimal point
        ' (numpad Decimal, or KeyValue 190 for the main-keyboard period), Right, Backspace and
        ' Delete pass through. Any other key outside 0 to 9 on either key row, or any key held
        ' with a modifier, is suppressed, so Shift+5 and Left are blocked while numpad 7 passes.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyValue = Keys.Decimal Or e.KeyValue = 190 Then
            Exit Sub
        End If
        If e.KeyData = Keys.Right Then
            Exit Sub
        End If
        If e.KeyData = Keys.Back Then
            Exit Sub
        End If
        If e.KeyData = Keys.Delete Then
            Exit Sub
        End If
        If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Or e.Modifiers <> Keys.None Then
            If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then   'and keys numpad too
                e.SuppressKeyPress = True
            End If
        End If

    End Sub

    Private Sub tBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles taxReferBox.KeyDown, pcodeBox.KeyDown, stateBox.KeyDown, contactBox.KeyDown, CityBox.KeyDown, companybox.KeyDown, BranchBox.KeyDown, AddBox.KeyDown, phBox.KeyDown, EmailBox.KeyDown
        ' for text entry      stops suppress beep  
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Left Then Exit Sub
        If e.KeyData = Keys.Right Then Exit Sub
        If e.KeyData = Keys.Back Then Exit Sub
        If e.KeyData = Keys.Delete Then
        End If
    End Sub


    Private Sub but1004_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but1004.Click
        ' This and the handlers below open published tax tables, schedules and forms by web
        ' address through loadprogram mode 1.
        loadprogram("https://www.ato.gov.au/Rates/Schedule-1---Statement-of-formulas-for-calculating-amounts-to-be-withheld/", 1, " ")
    End Sub

    Private Sub But2173_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But2173.Click
        loadprogram("https://www.ato.gov.au/uploadedFiles/Content/MEI/downloads/HELP-SSL-TSL-weekly-tax-table-2018-19.pdf", 1, " ")

    End Sub

    Private Sub memoBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memoBut.Click
        loadprogram("MemoMail.exe", 0, " ")
    End Sub

    Private Sub menuBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBut.Click
        loadprogram("menu.exe", 0, " ")

    End Sub

    Private Sub menuBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBut.MouseEnter, ButNat1013.MouseEnter, memoBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub terminationBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles terminationBut.Click
        loadprogram("https://www.ato.gov.au/Rates/Schedule-7---Tax-table-for-unused-leave-payments-on-termination-of-employment/", 1, " ")

    End Sub

    Private Sub ButNat1013_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButNat1013.Click
        loadprogram("https://softwaredevelopers.ato.gov.au/sites/default/files/resource-attachments/NAT_1013.pdf", 1, " ")
    End Sub

    Private Sub ButNat1005_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButNat1005.Click
        loadprogram("https://www.ato.gov.au/Rates/Weekly-tax-table/?page=10#PAYG_withholding_publications", 1, " ")
    End Sub

    Private Sub alltablebut_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alltablebut.Click
        loadprogram("https://www.ato.gov.au/rates/tax-tables/", 1, " ")
    End Sub

    Private Sub allowtablebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allowtablebut.Click
        loadprogram("https://www.ato.gov.au/Business/PAYG-withholding/Payments-you-need-to-withhold-from/Payments-to-employees/Allowances-and-reimbursements/Withholding-for-allowances/", 1, " ")
    End Sub

    Private Sub nat4466but_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nat4466but.Click
        loadprogram("https://softwaredevelopers.ato.gov.au/sites/default/files/resource-attachments/NAT_4466.pdf", 1, " ")
    End Sub

    Private Sub WorkingHolBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkingHolBut.Click
        loadprogram("https://www.ato.gov.au/Rates/Schedule-15---Tax-table-for-working-holiday-makers/", 1, " ")
    End Sub

    Private Sub PortalBUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortalBUT.Click
        loadprogram("https://www.vendor.example/ozedi.html", 1, " ")
    End Sub

    Private Sub Panel2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.DoubleClick
        'starts aero admin application
        loadprogram("c:\aeroadmin\AeroAdmin_aoe.exe", 2, " ")
    End Sub

    Private Sub SuperConBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuperConBox.Leave
        ' Removes a typed percent sign, then Val reads the leading number: "9.5 %" becomes 9.5 and
        ' is shown as "9.5", and text with no leading number becomes "0".
        If InStr(Trim(SuperConBox.Text), "%") > 0 Then
            SuperConBox.Text = Replace(Trim(SuperConBox.Text), "%", " ")
        End If
        SuperConBox.Text = Val(SuperConBox.Text).ToString
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Releases the designer's component container only on an explicit Dispose, then lets the
        ' base form release the rest.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
