' Handlers for the employee input form that keep dependent controls consistent with the choices
' made, show age and length of service from the date pickers, and derive standard hours and yearly
' pay totals. The wage and super buttons link the employee to an account in the Snamedata.bw3
' files: they run okbut_Click, let the user pick or confirm an account through catsuppform, and
' then either create a new account or lock an existing one. They then open custInputForm and save
' the employee record with the link. Both buttons pass state through shared fields rather than
' arguments: custnum carries the chosen account into and out of the dialogs, custrec0, cmemo0,
' notes0, custbank0 and contactaray0 hold the account being edited, and empeeTag tells later code
' which link is being made.
Partial Public Class employInputForm
    Inherits System.Windows.Forms.Form

    Private Sub SpecialCombo_Leave(sender As Object, e As EventArgs) Handles SpecialCombo.Leave
        If SpecialCombo.SelectedIndex = 0 Then
            creditorPanel.Enabled = True
            TaxBeforeCk.Enabled = True
        End If
        ' Any choice other than the first locks the tax checkbox, so the Checked values set below
        ' for indices 1 to 8 cannot be changed by hand. With no selection (-1) none of the blocks
        ' match and nothing changes.
        If SpecialCombo.SelectedIndex > 0 Then TaxBeforeCk.Enabled = False
        If SpecialCombo.SelectedIndex = 1 Then
            TaxBeforeCk.Checked = True
            creditorPanel.Enabled = True
        End If
        If SpecialCombo.SelectedIndex = 2 Then
            TaxBeforeCk.Checked = False
            creditorPanel.Enabled = False
            CreditorBox.Text = " "
            PayRefBox.Text = " "
            ' Changing PaymentCombo from code raises PaymentCombo_SelectedIndexChanged, so index 2
            ' also disables credDebPanel. Indices 3 and 4 set it to 0, which enables that panel.
            PaymentCombo.SelectedIndex = 2
        End If
        If SpecialCombo.SelectedIndex = 3 Then
            TaxBeforeCk.Checked = True
            creditorPanel.Enabled = True
            PaymentCombo.SelectedIndex = 0
        End If
        If SpecialCombo.SelectedIndex = 4 Then
            TaxBeforeCk.Checked = False
            creditorPanel.Enabled = True
            PaymentCombo.SelectedIndex = 0
        End If
        If SpecialCombo.SelectedIndex = 5 Then
            TaxBeforeCk.Checked = True
            creditorPanel.Enabled = False
            CreditorBox.Text = " "
            PayRefBox.Text = " "
            PaymentCombo.SelectedIndex = 2
        End If
        If SpecialCombo.SelectedIndex = 6 Then
            TaxBeforeCk.Checked = False
            creditorPanel.Enabled = False
            CreditorBox.Text = " "
            PayRefBox.Text = " "
            PaymentCombo.SelectedIndex = 2
        End If
        ' Indices 7 and 8 uncheck the box and enable the creditor panel but leave the payment
        ' method as the user set it.
        If SpecialCombo.SelectedIndex = 7 Or SpecialCombo.SelectedIndex = 8 Then
            TaxBeforeCk.Checked = False
            creditorPanel.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same mapping as the Leave handler. The one difference is that index 0 also
    ''' clears TaxBeforeCk here, while the Leave handler keeps whatever the user ticked for index 0.
    ''' </summary>
    Private Sub SpecialCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SpecialCombo.SelectedIndexChanged
        If SpecialCombo.SelectedIndex = 0 Then
            creditorPanel.Enabled = True
            TaxBeforeCk.Enabled = True
            TaxBeforeCk.Checked = False
        End If
        If SpecialCombo.SelectedIndex > 0 Then TaxBeforeCk.Enabled = False
        If SpecialCombo.SelectedIndex = 1 Then
            TaxBeforeCk.Checked = True
            creditorPanel.Enabled = True
        End If
        If SpecialCombo.SelectedIndex = 2 Then
            TaxBeforeCk.Checked = False
            creditorPanel.Enabled = False
            CreditorBox.Text = " "
            PayRefBox.Text = " "
            PaymentCombo.SelectedIndex = 2
        End If
        If SpecialCombo.SelectedIndex = 3 Then
            TaxBeforeCk.Checked = True
            creditorPanel.Enabled = True
            PaymentCombo.SelectedIndex = 0
        End If
        If SpecialCombo.SelectedIndex = 4 Then
            TaxBeforeCk.Checked = False
            creditorPanel.Enabled = True
            PaymentCombo.SelectedIndex = 0
        End If
        If SpecialCombo.SelectedIndex = 5 Then
            TaxBeforeCk.Checked = True
            creditorPanel.Enabled = False
            CreditorBox.Text = " "
            PayRefBox.Text = " "
            PaymentCombo.SelectedIndex = 2
        End If
        If SpecialCombo.SelectedIndex = 6 Then
            TaxBeforeCk.Checked = False
            creditorPanel.Enabled = False
            CreditorBox.Text = " "
            PayRefBox.Text = " "
            PaymentCombo.SelectedIndex = 2
        End If
        If SpecialCombo.SelectedIndex = 8 Or SpecialCombo.SelectedIndex = 7 Then
            TaxBeforeCk.Checked = False
            creditorPanel.Enabled = True
        End If
    End Sub

    Private Sub DOBBox_ValueChanged(sender As Object, e As EventArgs) Handles DOBBox.ValueChanged
        On Error GoTo eh
        Dim datein_Renamed As Date
        Dim difdatex As TimeSpan
        Dim tempdate As Date

        datein_Renamed = DOBBox.Value
        ' The age is built by adding the day count to a Date left at its default of 1 January year
        ' 1, then taking one off each part. For example, 400 days gives 5 February year 2, shown
        ' as "Age 1 Y 1 M 4 D". Months and days are therefore counted on the calendar of year 1.
        difdatex = Date.Today - datein_Renamed
        ' A birth date in the future makes the day count negative, so AddDays throws. On Error
        ' then shows zero age.
        tempdate = tempdate.AddDays(difdatex.Days)
        ageLabel.Text = "Age " & (tempdate.Year - 1).ToString & " Y  " & (tempdate.Month - 1).ToString & " M  " & (tempdate.Day - 1).ToString & " D"
        Exit Sub
eh:
        ageLabel.Text = "Age 0 Y  0 M  0 D"
    End Sub

    Private Sub StopAdjCK_CheckedChanged(sender As Object, e As EventArgs) Handles StopAdjCK.CheckedChanged
        StopDate.Enabled = StopAdjCK.Checked
    End Sub

    Private Sub CreditorBox_Leave(sender As Object, e As EventArgs) Handles CreditorBox.Leave
        ' Val reads only the leading digits, so "12abc" becomes 12 and text with no digits becomes
        ' 0. Account numbers 0 and 1 are not looked up, and the supplier label is blanked instead.
        custnum = CInt(Val(CreditorBox.Text))
        If custnum > 1 Then
            rwmod.loadone("Snamedata.bw3", 0, custnum, 9, custln)
            Supplabel.Text = custrec0.name0
        Else
            Supplabel.Text = " "
        End If
    End Sub

    Private Sub StartDatebox_ValueChanged(sender As Object, e As EventArgs) Handles StartDatebox.ValueChanged
        On Error GoTo eh
        Dim datein_Renamed As Date
        Dim difdatex As TimeSpan
        Dim tempdate As Date

        datein_Renamed = StartDatebox.Value
        difdatex = Date.Today - datein_Renamed
        tempdate = tempdate.AddDays(difdatex.Days)
        ' Keeps the raw day count in a shared field. If the start date is in the future, the error
        ' is raised before this line runs, so lsltot keeps its previous value.
        lsltot = difdatex.Days
        empTimeLabel.Text = (tempdate.Year - 1).ToString & " Y  " & (tempdate.Month - 1).ToString & " M  " & (tempdate.Day - 1).ToString & " D"
        Exit Sub
eh:
        empTimeLabel.Text = "0 Y  0 M  0 D"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Errors from the resets below are skipped, so a failing Load leaves the other controls
        ' still reset.
        On Error Resume Next

        PictureText.Text = ""
        PictureBox2.Image = My.Resources.employ1
        PictureBox2.ImageLocation = ""
        PictureBox1.Image = My.Resources.employ1
        PictureBox1.ImageLocation = ""
        PictureBox2.Load()
        PictureBox1.Load()
    End Sub


    Private Sub wageCredBut_Click(sender As Object, e As EventArgs) Handles wageCredBut.Click

        ' Runs okbut_Click before anything reads employrec0.
        okbut_Click(sender, e)
        custnum = CInt(Val(employrec0.WageCredActNo0))
        ' Resets the contact lines to five empty entries (indices 0 to 4), so a new account starts
        ' with no leftover contacts.
        ReDim contactaray0.cLine0(4)
        empeeTag = 1
        ' An account that is already linked is kept only if its surname matches the employee's,
        ' ignoring case and outer spaces. Otherwise custnum is set to 0, which forces the picker
        ' below.
        If Val(employrec0.WageCredActNo0) > 1 Then
            rwmod.loadone("Snamedata.bw3", 0, custnum, 9, custln)
            If UCase(Trim(employrec0.name0)) <> UCase(Trim(custrec0.name0)) Then custnum = 0
        End If

        If custnum < 2 Then
            catlistType = 0
            custnum = CInt(Val(employrec0.WageCredActNo0))
            Cursor = Cursors.WaitCursor
            ' custnum goes into catsuppform and comes back as the user's choice: 0 abandons the
            ' link, 1 or less asks to start a new account, and 2 or more is an existing account.
            My.Forms.catsuppform.ShowDialog()
            Activate()
            Me.BringToFront()
            Cursor = Cursors.Default
            If custnum = 0 Then GoTo ex
            ' The surname is checked against the picked entry in custaray0. Cancelling the warning
            ' leaves the employee unlinked, while OK links the account anyway.
            If UCase(Trim(employrec0.name0)) <> UCase(Trim(custaray0(custnum).name0)) And custnum > 1 Then
                If MsgBox("Surname is not the same. Please fix before link can be made", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Check") = MsgBoxResult.Cancel Then GoTo ex
            End If
            If custnum < 2 Then
                If MsgBox("No Creditor record was Selected for Employee. So a new account will now be Started", MsgBoxStyle.OkCancel, "Employee Data") = MsgBoxResult.Cancel Then GoTo ex
            End If
            employrec0.WageCredActNo0 = custnum.ToString
        End If

        ' A stored account number below 2 means a new account must be created. H is set to
        ' custendi before Savenewcust, and an H of 0 afterwards means the file has no free record.
        If Val(employrec0.WageCredActNo0) < 2 Then
            CUSTNEW = 0
            H = custendi
            Cursor = Cursors.WaitCursor
            rwmod.Savenewcust("Snamedata.bw3", H, custnum, custln)
            Cursor = Cursors.Default
            If H = 0 Then
                MsgBox("file full 20000 records")
                Exit Sub
            End If
            ' Stores the account number as custnum stands after Savenewcust, then fills the new
            ' account from the employee's details.
            employrec0.WageCredActNo0 = custnum.ToString
            custrec0.name0 = employrec0.name0 & " "
            custrec0.first0 = employrec0.first0 & " "
            custrec0.add0 = employrec0.add0 & "  "
            custrec0.city0 = Trim(employrec0.city0) & " " & Trim(employrec0.State0)
            custrec0.post0 = employrec0.post0 & " "
            custrec0.ph0 = employrec0.ph0 & " "
            custrec0.fax0 = employrec0.fax0 & " "
            custrec0.MOB0 = employrec0.MOB0 & " "
            custrec0.term0 = "5"
            custrec0.lastdate0 = AllSetup0.PayRunDate0 & " "
            custrec0.rate0 = "C"
            custrec0.md0 = "D"
            ' Val drops leading zeros and text, so an employee number of "0042" gives "Employee-42
            ' ".
            custrec0.credact0 = "Employee-" & Val(employrec0.employnum0).ToString & " "
            ' An ABN value above 100 is used as the tax number for a contractor. Otherwise the tax
            ' file number is used.
            If Val(employrec0.contratorABN0) > 100 Then
                custrec0.taxnum0 = employrec0.contratorABN0 & " "
            Else
                custrec0.taxnum0 = employrec0.taxfileno0 & " "
            End If
            custrec0.serday0 = " "
            custrec0.email0 = employrec0.email0 & " "
            custrec0.LINK0 = " "
            custrec0.add2Tag0 = "0"
            custrec0.Dadd0 = employrec0.add0 & "  "
            custrec0.Dcity0 = Trim(employrec0.city0) & " " & Trim(employrec0.State0)
            custrec0.Dpost0 = employrec0.post0 & " "
            custrec0.ccat0 = Val(employrec0.wagesCatNo0).ToString
            custrec0.ActToPay0 = "0"
            custrec0.actType0 = "1"
            custrec0.spare0 = Space(13)
            custrec0.employtag0 = "E"
            custrec0.contactNum0 = "1"
            custrec0.chTag0 = " "
            custrec0.spare20 = " "
            custrec0.SupWAdd0 = " "
            ' The account is saved marked as in use while custInputForm edits it. The branch for
            ' an existing account checks this mark and warns.
            custrec0.locktag0 = "1"
            ' The account record, memo, notes, contacts and bank details are written at the same
            ' record number, custnum, in five separate files, so each file stays aligned by
            ' account number.
            rwmod.saveone("Snamedata.bw3", 0, custnum, 9, custln)
            cmemo0.TextMemo0 = Space(256)
            rwmod.saveone("SNameMemo.bw1", 0, custnum, 31, 256)
            notes0.TextNotes0 = Space(2000)
            rwmod.saveone("SNameNote.bw1", 0, custnum, 32, 2000)
            ' The first contact line copies the name, phone, fax, mobile and email from the
            ' account just built.
            contactaray0.cLine0(0).contactname0 = custrec0.first0
            contactaray0.cLine0(0).cph0 = custrec0.ph0
            contactaray0.cLine0(0).cfax0 = custrec0.fax0
            contactaray0.cLine0(0).cMOB0 = custrec0.MOB0
            contactaray0.cLine0(0).cemail0 = custrec0.email0
            rwmod.saveone("SNamecont.bw1", 0, custnum, 13, 750)
            custbank0.CustBankName0 = " "
            custbank0.CustBankBranch0 = " "
            custbank0.CustBankActName0 = Trim(Trim(employrec0.first0) & " " & Trim(employrec0.name0)) & " "
            custbank0.description0 = "Wages"
            custbank0.BsbAcct0 = " "
            custbank0.useAba0 = "0"
            rwmod.saveone("SNamebank.bw1", 0, custnum, 14, 128)
        Else
            custnum = CInt(Val(employrec0.WageCredActNo0))
            rwmod.loadone("Snamedata.bw3", 0, custnum, 9, custln)
            ' A lock mark already set means the record may be open elsewhere. Cancel leaves
            ' without changing anything, and OK takes the record over.
            If custrec0.locktag0 = "1" Then
                I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel)
                If I = vbCancel Then GoTo ex
            End If
            ' Makes sure the account has at least one contact before it is marked in use and
            ' written back. After that its memo, notes, bank and contact records are loaded for
            ' editing.
            If Val(custrec0.contactNum0) < 1 Then custrec0.contactNum0 = "1"
            custrec0.locktag0 = "1"
            rwmod.saveone("Snamedata.bw3", 0, custnum, 9, custln)

            rwmod.loadone("SNameMemo.bw1", 0, custnum, 31, 256)

            rwmod.loadone("SNameNote.bw1", 0, custnum, 32, 2000)

            rwmod.loadone("SNamebank.bw1", 0, custnum, 14, 128)

            rwmod.loadone("SNamecont.bw1", 0, custnum, 13, 750)

            CUSTNEW = 0
        End If

        ' custInputForm edits the loaded or new account. Afterwards the employee record is saved
        ' at employrecnum so the link in WageCredActNo0 is kept.
        My.Forms.custInputForm.ShowDialog()
        Label11.Text = "Wage Payment Account " & Trim(employrec0.WageCredActNo0)
        rwmod.saveone("employdata7.bw1", 0, employrecnum, 10, employln)

' Every cancel path lands here and brings the employee form back to the front. The "file full"
' exit returns without passing through here.
ex:
        Activate()
        BringToFront()
    End Sub

    Private Sub wageCatBox_Leave(sender As Object, e As EventArgs) Handles wageCatBox.Leave, superCatBox.Leave
        ' sender is late-bound here, so the same code serves both category boxes. Values above 100
        ' are reset to "1" with a beep, so "150" becomes "1" while "100" is kept.
        If Val(sender.text) > 100 Then
            sender.text = "1"
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the wage link, the picker is always shown, there is no surname check, and empeeTag is
    ''' 2.
    ''' </summary>
    Private Sub superCredBut_Click(sender As Object, e As EventArgs) Handles superCredBut.Click
        okbut_Click(sender, e)
        custnum = CInt(Val(employrec0.superCredActNo0))
        ReDim contactaray0.cLine0(4)

        catlistType = 0

        custnum = CInt(Val(employrec0.superCredActNo0))
        empeeTag = 2
        Cursor = Cursors.WaitCursor
        My.Forms.catsuppform.ShowDialog()
        Activate()
        Me.BringToFront()
        Cursor = Cursors.Default

        If custnum = 0 Then
            GoTo ex
        End If

        If custnum < 2 Then
            If MsgBox("No Creditor was Selected for Super Con. Payments." & vbCr & "Do you wish to Start a new creditor account", MsgBoxStyle.OkCancel, "Creditors") = MsgBoxResult.Cancel Then GoTo ex
        End If

        ' The choice is written to the employee before the account is created, so a custnum below
        ' 2 sends the code into the creation branch.
        employrec0.superCredActNo0 = custnum.ToString

        If Val(employrec0.superCredActNo0) < 2 Then
            CUSTNEW = 0
            H = custendi
            Cursor = Cursors.WaitCursor
            rwmod.Savenewcust("Snamedata.bw3", H, custnum, custln)
            Cursor = Cursors.Default
            ' When the file is full, the code leaves through ex, while the wage button returns
            ' directly.
            If H = 0 Then
                MsgBox("file full 20000 records")
                GoTo ex
            End If

            employrec0.superCredActNo0 = custnum.ToString
            ' A new super account starts blank apart from its category, terms, pay run date and
            ' the "S" tag. The user fills in the fund's details in custInputForm.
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
            custrec0.ccat0 = Val(employrec0.superCatNo0).ToString
            custrec0.ActToPay0 = "0"
            custrec0.actType0 = "1"
            custrec0.spare0 = Space(13)
            custrec0.employtag0 = "S"
            custrec0.contactNum0 = "1"
            custrec0.chTag0 = " "
            custrec0.SMSF0 = " "
            custrec0.SupWAdd0 = " "
            custrec0.locktag0 = "1"
            rwmod.saveone("Snamedata.bw3", 0, custnum, 9, custln)

            cmemo0.TextMemo0 = Space(256)
            rwmod.saveone("SNameMemo.bw1", 0, custnum, 31, 256)

            notes0.TextNotes0 = Space(2000)
            rwmod.saveone("SNameNote.bw1", 0, custnum, 32, 2000)

            custbank0.CustBankName0 = " "
            custbank0.CustBankBranch0 = " "
            custbank0.CustBankActName0 = " "
            custbank0.description0 = " "
            custbank0.BsbAcct0 = " "
            custbank0.useAba0 = "0"
            rwmod.saveone("SNamebank.bw1", 0, custnum, 14, 128)

            contactaray0.cLine0(0).contactname0 = custrec0.first0
            contactaray0.cLine0(0).cph0 = custrec0.ph0
            contactaray0.cLine0(0).cfax0 = custrec0.fax0
            contactaray0.cLine0(0).cMOB0 = custrec0.MOB0
            contactaray0.cLine0(0).cemail0 = custrec0.email0
            rwmod.saveone("SNamecont.bw1", 0, custnum, 13, 750)
        Else
            custnum = CInt(Val(employrec0.superCredActNo0))

            rwmod.loadone("Snamedata.bw3", 0, custnum, 9, custln)

            ' An existing account picked for super is re-tagged "S", and the save below stores
            ' that tag together with the lock mark.
            If UCase(custrec0.employtag0) <> "S" Then custrec0.employtag0 = "S"
            If custrec0.locktag0 = "1" Then
                I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel)
                If I = vbCancel Then GoTo ex
            End If
            If Val(custrec0.contactNum0) < 1 Then custrec0.contactNum0 = "1"
            custrec0.locktag0 = "1"
            rwmod.saveone("Snamedata.bw3", 0, custnum, 9, custln)

            rwmod.loadone("SNameMemo.bw1", 0, custnum, 31, 256)

            rwmod.loadone("SNameNote.bw1", 0, custnum, 32, 2000)

            rwmod.loadone("SNamebank.bw1", 0, custnum, 14, 128)

            rwmod.loadone("SNamecont.bw1", 0, custnum, 13, 750)

            CUSTNEW = 0
        End If

        My.Forms.custInputForm.ShowDialog()
        Label14.Text = "Super Contribution Account " & Trim(employrec0.superCredActNo0)
        rwmod.saveone("employdata7.bw1", 0, employrecnum, 10, employln)

ex:
        Activate()
        BringToFront()
    End Sub

    Private Sub SuperCk_CheckedChanged(sender As Object, e As EventArgs) Handles SuperCk.CheckedChanged
        superPanel.Enabled = SuperCk.Checked
    End Sub

    Private Sub SuperCk_Leave(sender As Object, e As EventArgs) Handles SuperCk.Leave
        sender.backcolor = RGB(230, 219, 193)
    End Sub

    Private Sub PaymentCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PaymentCombo.SelectedIndexChanged
        ' Only index 0 enables credDebPanel. A missing selection (-1) also enables it.
        If PaymentCombo.SelectedIndex > 0 Then
            credDebPanel.Enabled = False
        Else
            credDebPanel.Enabled = True
        End If
    End Sub

    Private Sub BankCombo2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BankCombo2.SelectedIndexChanged
        ' Any index other than 0, including -1, enables the category panel and moves focus to
        ' catAdjBox.
        If BankCombo2.SelectedIndex = 0 Then
            allcatPanel.Enabled = False
        Else
            allcatPanel.Enabled = True
            catAdjBox.Select()
        End If

    End Sub


    Private Sub clamMedCk_CheckedChanged(sender As Object, e As EventArgs) Handles clamMedCk.CheckedChanged
        If clamMedCk.Checked Then
            ' The violet button shows that the claim box is ticked. mediSaveBut sets the same
            ' colours when the panel closes.
            Medibut.BackColor = Color.Violet
        Else
            Medibut.BackColor = Color.Transparent
        End If

        ' Unticking clears spouse, children and tier to zero and disables them, so earlier values
        ' are not kept with the claim switched off.
        If clamMedCk.Checked = False Then
            SpouseBoxCk.Checked = False
            SpouseBoxCk.Enabled = False
            childrenBox.Text = "0"
            childrenBox.Enabled = False
            Tierbox.Text = "0"
            Tierbox.Enabled = False
            Label4.Enabled = False
            Label96.Enabled = False
        Else
            SpouseBoxCk.Enabled = True
            childrenBox.Enabled = True
            Tierbox.Enabled = True
            Label4.Enabled = True
            Label96.Enabled = True
        End If
    End Sub


    Private Sub Medibut_Click(sender As Object, e As EventArgs) Handles Medibut.Click
        ' mediPanel acts as a modal overlay: the main and top panels stay disabled until
        ' mediSaveBut enables them again.
        mainpanel.Enabled = False
        mediPanel.Visible = True
        topPanel.Enabled = False
        mediPanel.BringToFront()
    End Sub

    Private Sub mediSaveBut_Click(sender As Object, e As EventArgs) Handles mediSaveBut.Click
        mainpanel.Enabled = True
        mediPanel.Visible = False
        topPanel.Enabled = True
        If clamMedCk.Checked Then
            Medibut.BackColor = Color.Violet
        Else
            Medibut.BackColor = Color.Transparent
        End If
    End Sub


    Private Sub HPDayBox_Leave(sender As Object, e As EventArgs) Handles HPDayBox.Leave
        ' A blank or zero value in the hours-per-day box defaults to 7.6.
        If Trim(HPDayBox.Text) = "" Or Trim(HPDayBox.Text) = "0" Then HPDayBox.Text = "7.6"
        ' Standard hours per pay are filled in only when that box is empty, so hours the user
        ' typed are kept. At 7.6 hours a day, indices 1, 2 and 3 give 38, 76 and 152 hours. Index
        ' 4 is left for the user to enter.
        If wageCombo.SelectedIndex = 1 And Trim(HoursStd1Box.Text) = "" Then
            HoursStd1Box.Text = (Val(HPDayBox.Text) * 5).ToString
            ' Calls the hour-rate handler with e in the sender position and Nothing as the event
            ' arguments.
            HourRatebox_Leave(e, Nothing)
        End If
        If wageCombo.SelectedIndex = 2 And Trim(HoursStd1Box.Text) = "" Then
            HoursStd1Box.Text = (Val(HPDayBox.Text) * 10).ToString
            HourRatebox_Leave(e, Nothing)
        End If
        If wageCombo.SelectedIndex = 3 And Trim(HoursStd1Box.Text) = "" Then
            HoursStd1Box.Text = (Val(HPDayBox.Text) * 20).ToString
            HourRatebox_Leave(e, Nothing)
        End If

    End Sub

    Private Sub weekTotBox_TextChanged(sender As Object, e As EventArgs) Handles weekTotBox.TextChanged
        ' The yearly total is the amount per pay times the number of pays (52, 26, 13 or 12),
        ' shown in the current culture's currency format. For example, 500 at index 2 gives
        ' 13,000. Index 0 or no selection leaves the text unchanged.
        If wageCombo.SelectedIndex = 1 Then
            yeartotbox.Text = "x 52 Pays = " & Format(Val(weekTotBox.Text) * 52, "c")
        End If
        If wageCombo.SelectedIndex = 2 Then
            yeartotbox.Text = "x 26 Pays = " & Format(Val(weekTotBox.Text) * 26, "c")
        End If
        If wageCombo.SelectedIndex = 3 Then
            yeartotbox.Text = "x 13 Pays = " & Format(Val(weekTotBox.Text) * 13, "c")
        End If
        If wageCombo.SelectedIndex = 4 Then
            yeartotbox.Text = "x 12 pays = " & Format(Val(weekTotBox.Text) * 12, "c")
        End If
    End Sub


End Class
