' Manages the employee input form: okbut_Click checks the entered fields and copies every control
' into the shared employrec0 record. Text is trimmed and given a trailing space, ticks become "1"
' or "0", and combo indexes are stored as strings. Only when okbut itself is the sender does it go
' on to ask for a termination type, store the record in employaray0 and employtemparay0, write the
' record and memo through saveone, and hide the form. exitbut_Click abandons edits, clears the
' lock tag and writes employrec0 back without reading the controls. texitbut_Click and the form's
' Escape key both route into that abort path. The remaining handlers move focus by keyboard, show
' control tags as help, and tidy names and email text.
Imports System.IO
Imports C1.C1Spell
Imports RareFind.DigitalDocumentCreation

Partial Public Class employInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Callers may pass a sender other than the okbut button. Such a sender gets the ABN checks,
    ''' the copy into employrec0 and the picture refresh, but skips the later validation, the
    ''' termination prompt and the save.
    ''' </summary>
    Private Sub okbut_Click(sender As System.Object, e As System.EventArgs) Handles okbut.Click


        ' A blank name does not save; it goes to the abort path, which for a new employee offers
        ' to delete the record.
        If Trim(namebox.Text) = "" Then
            exitbut_Click(sender, e)
            Exit Sub

        End If

        ' The ABN checks run before the sender test below, so they apply to every caller.
        If Len(Trim(contatorABNBox.Text)) > 0 Then
            ' This reads the tax type chosen in TaxCodeCombo, which is stored in TAXindex0 further
            ' down. An index below 18 blocks saving while an ABN is present.
            If Len(Trim(contatorABNBox.Text)) > 0 And TaxCodeCombo.SelectedIndex < 18 Then
                MsgBox("ABN was Entered, But [Employee Tax Type] has not been set to Voluntary Agreement.",
                MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground, "NOTE")
                Exit Sub
            End If

            ' Any trimmed ABN shorter than 11 characters asks for confirmation; answering Yes
            ' carries on with the short value.
            If Len(Trim(contatorABNBox.Text)) < 11 Then
                If MsgBox("ABN number has not been Entered right!" & vbCr & " Continue Y/N?",
                       MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "NOTE") = MsgBoxResult.No Then Exit Sub

            End If

        End If

        ' sender is an Object, so Name is read by late binding; every check inside the Else branch
        ' applies only to the okbut button.
        If sender.NAME <> "okbut" Then
        Else
            ' A tax file number and an ABN are mutually exclusive; saving stops until one is
            ' blank.
            If Len(Trim(contatorABNBox.Text)) > 0 And Len(Trim(TaxfileBox.Text)) > 0 Then
                MsgBox("Tax File Number and ABN can not both be entered leave one BLANK.",
                        MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground, "NOTE")
                Exit Sub
            End If

            If Len(Trim(contatorABNBox.Text)) = 0 Then
                ' The TFN is checked only when there is no ABN. For example, "000000000" has 9
                ' characters and is not "111111111", so it passes without a prompt, while "12345"
                ' or "111111111" both ask to continue.
                If Len(Trim(TaxfileBox.Text)) < 9 Or TaxfileBox.Text = "111111111" Then


                    If MsgBox("Tax File Number has not been Entered right! [9 Numbers only]" & vbCr & "Or 111111111 = waiting for TFN can only be used for 28 days." & vbCr &
                     "000000000 = No TFN. " & vbCr & "Ask ATO for number for under 18 Years.         Continue Y/N ?",
                       MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "NOTE") = MsgBoxResult.No Then Exit Sub
                End If
            End If

            ' Val of a blank box is 0, so an empty Hours Per Day prompts, and so does 1.5. Focus
            ' is moved first so that answering No leaves the cursor in that box.
            If Val(HPDayBox.Text) < 2 Then
                HPDayBox.Select()
                If MsgBox("'Hours Per Day' has not been set for the Employee." & vbCr &
                              "This must be done if still Employed" & vbCr & " Continue Y/N ?",
                            MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "NOTE") = MsgBoxResult.No Then Exit Sub

            End If

            ' A wage creditor account number below 2 counts as not selected, but the prompt
            ' appears only when both the wage and pay type combos are past index 0.
            If Val(employrec0.WageCredActNo0) < 2 Then
                If wageCombo.SelectedIndex > 0 And Val(payTypeCombo.SelectedIndex) > 0 Then

                    If MsgBox("A Creditor account not been Selected for the Employee's Wage to be paid too." & vbCr &
                              "This must be done if still Employed" & vbCr & " Continue ?",
                                       MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "NOTE") = MsgBoxResult.Cancel Then Exit Sub
                End If
            End If

            ' A super creditor account is required only while super contributions are ticked;
            ' Cancel stops the save.
            If SuperCk.Checked Then
                If Val(employrec0.superCredActNo0) < 2 Then
                    If MsgBox("A Creditor account not been Selected for the Super to be paid too." & vbCr &
                    "Or Un-tick Super Contribution Payments",
                    MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "NOTE") = MsgBoxResult.Cancel Then Exit Sub


                End If
            End If
        End If


        ' From here each control is copied into employrec0. Most text fields keep a trailing
        ' space, names and address parts pass through BCaseF, and the TFN and ABN pass through
        ' cleannumber.
        employrec0.name0 = BCaseF(Trim(namebox.Text), 0) + " "
        employrec0.taxfileno0 = cleannumber(Trim(TaxfileBox.Text)) & " "
        employrec0.contratorABN0 = cleannumber(Trim(contatorABNBox.Text)) & " "

        If noIncTaxCk.Checked Then employrec0.notax0 = "1" Else employrec0.notax0 = "0"
        If addsuperOTck.Checked Then employrec0.addsuperOT0 = "1" Else employrec0.addsuperOT0 = "0"
        employrec0.sex0 = sexBox.Text
        employrec0.first0 = BCaseF(Trim(Firstbox.Text), 0) & " "
        employrec0.datebirth0 = Trim(DOBBox.Text) & " "
        employrec0.middle0 = BCaseF(Trim(MidNamebox.Text), 0) & " "
        employrec0.spousename0 = BCaseF(Trim(SpousenamBox.Text), 0) & " "
        employrec0.add0 = BCaseF(Trim(Addressbox1.Text), 0) & " "
        employrec0.city0 = BCaseF(Trim(citybox1.Text), 0) & " "
        employrec0.State0 = BCaseF(Trim(Statebox.Text), 0) & " "
        employrec0.post0 = Trim(Pcodebox1.Text) & " "
        employrec0.DateEmploy0 = StartDatebox.Text
        employrec0.ph0 = Trim(phbox.Text) & " "
        employrec0.fax0 = Trim(Faxbox.Text) & " "
        employrec0.MOB0 = Trim(mobBox.Text) & " "
        employrec0.email0 = ascClean(Trim(EmailBox.Text)) & " "

        ' The email button turns green when the text contains "@" and is cleared to transparent
        ' otherwise.
        If InStr(EmailBox.Text, "@") > 0 Then
            Emailbut.BackColor = System.Drawing.Color.LawnGreen
        Else
            Emailbut.BackColor = System.Drawing.Color.Transparent
        End If


        ' Combo positions are stored as index strings, so a combo with nothing selected stores
        ' "-1".
        employrec0.payterm0 = wageCombo.SelectedIndex.ToString
        employrec0.salarytype0 = payTypeCombo.SelectedIndex.ToString
        employrec0.Rdotype0 = rdoTypeCombo.SelectedIndex.ToString
        employrec0.jobtitle0 = Trim(jobTitleBox.Text) & " "

        If docCk.Checked Then
            employrec0.doc0 = "1"
            Docbut.BackColor = System.Drawing.Color.DeepSkyBlue
        Else
            employrec0.doc0 = "0"
            Docbut.BackColor = System.Drawing.Color.Transparent

        End If

        employrec0.datelastpay0 = LastPayDatebox.Text


        employrec0.StdHourRate10 = Trim(HourRatebox1.Text) & " "
        employrec0.StdHourRate20 = Trim(HourRatebox2.Text) & " "
        employrec0.StdHourRate30 = Trim(HourRatebox3.Text) & " "
        employrec0.overTimeRate10 = Trim(overTimeRate1box.Text) & " "
        employrec0.overTimeRate20 = Trim(overTimeRate2box.Text) & " "

        employrec0.HoursNormWork10 = Trim(HoursStd1Box.Text) & " "
        employrec0.HoursNormWork20 = Trim(HoursStd2Box.Text) & " "
        employrec0.HoursNormWork30 = Trim(HoursStd3Box.Text) & " "
        employrec0.HoursOvertime10 = Trim(HourOvT1Box.Text) & " "
        employrec0.HoursOvertime20 = Trim(HourOvT2Box.Text) & " "


        employrec0.RdoDue0 = Trim(RdoDueBox.Text) & " "
        employrec0.RdoPerweek0 = Trim(RdoPerweekBox.Text) & " "
        employrec0.YearHoliDays0 = Trim(holiBox.Text) & " "
        employrec0.HoliDaysDue0 = Trim(holiDueBox.Text) & " "
        employrec0.LevLoading0 = Trim(levLoadBox.Text) & " "
        employrec0.YearSickDays0 = Trim(Sickbox.Text) & " "
        employrec0.SickDaysDue0 = Trim(sickDueBox.Text) & " "
        employrec0.LSLDaysDue0 = Trim(lsldueBox.Text) & " "
        employrec0.LSLYear0 = Trim(lslBox.Text) & " "

        ' Val drops any non-numeric tail and Format "0" rounds to a whole number: "1234.6" is
        ' stored as "1235", and a blank box as "0".
        employrec0.AnnualFBT0 = Format(Val(AnnualFBTbox.Text), "0")

        If FBTextCK.Checked Then
            employrec0.FBTexTax0 = "1"
        Else
            employrec0.FBTexTax0 = "0"
        End If

        employrec0.PaidToDate0 = PaidToDate.Text
        employrec0.HoursPerDay0 = HPDayBox.Text & " "

        employrec0.TAXindex0 = TaxCodeCombo.SelectedIndex.ToString

        If studentck.Checked Then
            employrec0.student0 = "1"
        Else
            employrec0.student0 = "0"
        End If


        ' Rub is cleared before getstaxscale is given it with TAXcode0, and it is then read as the
        ' suggested scale.
        Rub = ""
        getstaxscale(Rub, employrec0.TAXcode0)

        ' The comparison is numeric, so "2" and "2 " match. When they differ, Yes replaces the box
        ' with Val(Rub) and No keeps the user's scale; either way the box's value is what gets
        ' stored next.
        If Val(TaxScaleBox.Text) <> Val(Rub) Then
            If MsgBox("Tax Scale You Pre-Selected may not be Right?" & vbCr &
                "Yes = Scale " & Rub & " will be set Automatically" & vbCr &
                "No = Keep Scale You Set.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "NOTE") = MsgBoxResult.No Then
            Else
                TaxScaleBox.Text = Val(Rub).ToString
            End If
        End If
        employrec0.taxScale0 = Trim(TaxScaleBox.Text) & " "

        If studentck.Checked Then
            employrec0.student0 = "1"
        Else
            employrec0.student0 = "0"
        End If

        If TaxFreeCk.Checked Then employrec0.taxfreeths0 = "1" Else employrec0.taxfreeths0 = "0"
        If NotAusResCk.Checked Then employrec0.notResident0 = "1" Else employrec0.notResident0 = "0"
        If clamMedCk.Checked Then employrec0.medicarelevy0 = "1" Else employrec0.medicarelevy0 = "0"
        If SpouseBoxCk.Checked Then employrec0.spouse0 = "1" Else employrec0.spouse0 = "0"

        employrec0.children0 = childrenBox.Text
        employrec0.MedTier0 = Tierbox.Text
        employrec0.medicare0 = medcareCombo.SelectedIndex.ToString
        If sick10Chk.Checked Then employrec0.sick10Chk0 = "1" Else employrec0.sick10Chk0 = "0"

        If SuperCk.Checked Then employrec0.super0 = "1" Else employrec0.super0 = "0"
        ' Bank numbers are stored one higher than the combo index: the first entry gives "1", and
        ' no selection (-1) gives "0".
        employrec0.wagebankNo0 = (BankCombo.SelectedIndex + 1).ToString
        employrec0.superbankNo0 = (SuperBankcombo.SelectedIndex + 1).ToString

        employrec0.PayRefer0 = Trim(bsbReferBox.Text) & " "
        employrec0.superPayRefer0 = Trim(SuperBankRefBox.Text) & " "

        ' Val keeps only the leading number, so "12abc" is stored as "12" and a blank box as "0".
        employrec0.wagesCatNo0 = (Val(wageCatBox.Text)).ToString
        employrec0.superCatNo0 = (Val(superCatBox.Text)).ToString

        employrec0.taxoffsetamt0 = (Val(TaxoffsetBx.Text)).ToString
        ' Format "0.00#" keeps two to three decimals: 0.5 becomes "0.50" and 0.1234 becomes
        ' "0.123".
        employrec0.KlmRate0 = Format(Val(rateBox.Text), "0.00#")

        If rate1CalcCk.Checked Then
            employrec0.Orate1CalcHolidays0 = "1"
        Else
            employrec0.Orate1CalcHolidays0 = "0"
        End If

        If rate2CalcCk.Checked Then
            employrec0.Orate2CalcHolidays0 = "1"
        Else
            employrec0.Orate2CalcHolidays0 = "0"
        End If

        If std2SuperCk.Checked Then
            employrec0.rate2Calcsuper0 = "1"
        Else
            employrec0.rate2Calcsuper0 = "0"
        End If

        If std3SuperCk.Checked Then
            employrec0.rate3Calcsuper0 = "1"
        Else
            employrec0.rate3Calcsuper0 = "0"
        End If


        If Calc2HolsCk.Checked Then
            employrec0.rate2CalcHols0 = "1"
        Else
            employrec0.rate2CalcHols0 = "0"
        End If
        If Calc3HolsCk.Checked Then
            employrec0.rate3CalcHols0 = "1"
        Else
            employrec0.rate3CalcHols0 = "0"

        End If

        employrec0.OvTimeName10 = Trim(OvTName1Box.Text) & " "
        employrec0.OvTimeName20 = Trim(OvTName2Box.Text) & " "
        employrec0.StdTimeName20 = Trim(StdName2Box.Text) & " "
        employrec0.StdTimeName30 = Trim(StdName3Box.Text) & " "

        ' From here to the end of the method a runtime error skips to the next statement instead
        ' of stopping, including inside the picture load and the file writes.
        On Error Resume Next
        employrec0.PictName0 = Trim(PictureText.Text) & " "

        ' A blank picture name shows the built-in employ1 resource; otherwise the image is looked
        ' for under NetPath's Pictures folder.
        If Trim(PictureText.Text) = "" Then

            PictureBox2.Image = My.Resources.employ1

        Else
            PictureBox2.ImageLocation = NetPath & "Pictures\" + Trim(PictureText.Text)
        End If

        PictureBox2.Load()

        ' Callers other than okbut stop here, after the in-memory record and picture are
        ' refreshed, with nothing written to disk.
        If sender.NAME <> "okbut" Then Exit Sub

        ' The lock tag is cleared before the record is written, so the saved copy is unlocked.
        employrec0.locktag0 = "0"
        If docCk.Checked Then
            employrec0.doc0 = "1"
        Else
            employrec0.doc0 = "0"
        End If

        ' The adjustment list is passed to saveAdjlist through employrec0.listdata0 before the
        ' record itself is stored.
        saveAdjlist(employrec0.listdata0)



        ' A leading "*" marks a ticked memo and "-" an unticked one; this prefix is part of the
        ' stored text.
        If MemoCk.Checked Then
            memo0.TextMemo0 = "*" & Trim(memoBox.Text) + " "
        Else
            memo0.TextMemo0 = "-" & Trim(memoBox.Text) & " "
        End If
        ' The memo is padded or cut to exactly 256 characters, matching the 256 passed to saveone
        ' for EmployMemo.bw1. The leading "*" or "-" counts toward that length, so a 300-character
        ' memo keeps 255 of its own characters.
        memo0.TextMemo0 = Mid(memo0.TextMemo0 + Space(256), 1, 256)


        ' A pay type index of 0 is treated as not employed, and the shared utilform dialog is set
        ' up to pick a termination code from 0 to 7.
        If Val(employrec0.salarytype0) = 0 Then

            utilform.Label5.Text = "0 = Still Employed  ( Select to cancel and fix. )" & vbCr &
                "1 = Voluntary Left " & vbCr &
                "2 = Ill-Health " & vbCr &
                "3 = Deceased " & vbCr &
                "4 = Redundancy " & vbCr &
                "5 = Dismissal  " & vbCr &
                "6 = End Of Contract " & vbCr &
                "7 = Transfered "

            ' The dialog is seeded with the current termination code so that re-saving a former
            ' employee shows the existing choice.
            utilform.allowtypeBox.Text = Val(employrec0.sakedtype0).ToString

            utilform.LabelAllow.Text = "Employee is Not employed" & vbCr &
                "Select Termination Type"

            utilform.allowPanel.Visible = True

            utilform.Width = 424

            utilform.tableBut.Visible = False

            utilform.ShowDialog()
            ' The answer is upper-cased and stored. A value below 1, including 0, blank or
            ' non-numeric, beeps and leaves without saving, but employrec0 keeps the values
            ' already copied in.
            employrec0.sakedtype0 = UCase(utilform.allowtypeBox.Text)

            If Val(employrec0.sakedtype0) < 1 Then
                Beep()
                Exit Sub
            End If

            ' Only the yearly entitlements are zeroed; the amounts already due are left as
            ' entered.
            employrec0.RdoPerweek0 = "0"
            employrec0.YearHoliDays0 = "0"
            employrec0.YearSickDays0 = "0"
            employrec0.LSLYear0 = "0"
            MsgBox("PER YEAR - Holiday, Sick, L S Leave & RDO" & vbCr & "Have been set to 0 as now unemployed.", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "NOTE")

        Else
            ' An employed record always has termination code "0". A zero yearly holiday, sick or
            ' long service figure only triggers a notice and does not stop the save.
            employrec0.sakedtype0 = "0"
            If Val(employrec0.YearHoliDays0) = 0 Or Val(employrec0.YearSickDays0) = 0 Or Val(employrec0.LSLYear0) = 0 Then
                MsgBox("PER YEAR - Holiday, Sick, L S Leave & RDO Are empty! " & vbCr & "Imput days if needed.", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "NOTE")
            End If
        End If

        ' The employee number is the record number padded to five digits, so record 42 becomes
        ' "00042".
        employrec0.employnum0 = Trim(Format(employrecnum, "00000"))

        ' The record goes into the full array at employrecnum and into the displayed list at
        ' employlistnum, so both views match without reloading.
        employaray0(employrecnum) = employrec0
        employtemparay0(employlistnum) = employrec0

        ' Both files are written at the same record number: the employee record with length
        ' employln, and the memo with 256 to match the padded memo text.
        saveone("employdata7.bw1", 0, employrecnum, 10, employln)
        saveone("EmployMemo.bw1", 0, employrecnum, 11, 256)


        ' This is only a warning; the record is already saved at this point.
        If employForm.HideUnemployCk.Checked And Val(employrec0.salarytype0) = 0 Then
            MsgBox("THIS EMPLOYEE MAY NOT SHOW IN THE LIST!" & vbCr &
                    "AS 'HIDE UNEMPLOYED' IS TICKED" & vbCr &
                    "AT THE TOP OF THE LIST!", MsgBoxStyle.Exclamation, "List Settings")


        End If
        ' The okbut path ends by hiding the form through exitsub.
        If sender.NAME = "okbut" Then exitsub()

    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so the instance and its control values remain;
    ''' employendi is reset to 0 and any error is ignored.
    ''' </summary>
    Private Sub exitsub()
        On Error Resume Next
        employendi = 0
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Neither branch reads the form's controls; employrec0 is written back as it currently stands,
    ''' after its lock tag is cleared.
    ''' </summary>
    Private Sub exitbut_Click(sender As System.Object, e As System.EventArgs) Handles exitbut.Click

        ' For a new employee, Yes wipes the record through ClearemployRecord before it is saved.
        ' No in either branch returns and leaves the form open.
        If employNEW = 1 Then


            If MsgBox("You are about to delete this NEW Employee" & vbCr &
                                "Press Yes to delete record", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "No Name Entered OR Aborted") = MsgBoxResult.No Then Exit Sub

            employrec0.locktag0 = "0"
            ClearemployRecord()

        Else

            If MsgBox("No Name or You are about to Abort changes" & vbCr &
                                "Press Yes to Abort Changes", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then

                Exit Sub
            Else
                employrec0.locktag0 = "0"
            End If

        End If

        employaray0(employrecnum) = employrec0
        saveone("employdata7.bw1", 0, employrecnum, 10, employln)

        exitsub()

    End Sub

    ''' <summary>
    ''' With the adjustment editor showing and its list hidden, the user is asked whether to save
    ''' adjustments: Yes saves them, and No restores the list view. Either way the form stays open.
    ''' </summary>
    Private Sub texitbut_Click(sender As System.Object, e As System.EventArgs) Handles texitbut.Click


        If adjustPanel.Visible And Not adjustmentList.Visible Then
            If MsgBox("Do you wish to save Adjustment Changes", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "SAVE CHANGE") = MsgBoxResult.Yes Then
                SaveAdjBut_Click(Nothing, Nothing)
            Else
                CredPanel.Visible = False
                allowPanel.Visible = False
                adjustmentList.Visible = True
                listButPanel.Visible = True
                adjeditpanel.Visible = False
            End If
            Exit Sub
        End If

        ' With the adjustment list showing, the form switches back to the employee tab; otherwise
        ' it takes the abort path.
        If adjustPanel.Visible Then
            empTabBut_Click(Nothing, Nothing)
        Else
            ' The Integer 0 stands in for the sender; exitbut_Click never reads it.
            exitbut_Click(0, e)
        End If
    End Sub


    ''' <summary>
    ''' Enter and Down move focus to the next tab stop and Up to the previous one, wrapping at the
    ''' ends. Suppressing the key stops it from reaching the control.
    ''' </summary>
    Private Sub namebox_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles docCk.KeyDown, bsbReferBox.KeyDown,
        SpousenamBox.KeyDown, jobTitleBox.KeyDown, MemoCk.KeyDown, namebox.KeyDown, Firstbox.KeyDown, Addressbox1.KeyDown, citybox1.KeyDown,
        Pcodebox1.KeyDown, MidNamebox.KeyDown, phbox.KeyDown, Faxbox.KeyDown, Sickbox.KeyDown, HourRatebox1.KeyDown, sexBox.KeyDown,
        childrenBox.KeyDown, mobBox.KeyDown, EmailBox.KeyDown, holiBox.KeyDown, weekTotBox.KeyDown, HoursStd1Box.KeyDown, HourOvT1Box.KeyDown,
        HourOvT2Box.KeyDown, holiDueBox.KeyDown, sickDueBox.KeyDown, PictureText.KeyDown, TaxFreeCk.KeyDown, NotAusResCk.KeyDown,
        levLoadBox.KeyDown, wageCatBox.KeyDown, TaxScaleBox.KeyDown, lslBox.KeyDown, lsldueBox.KeyDown, HPDayBox.KeyDown, SuperCk.KeyDown,
        superCatBox.KeyDown, SuperBankRefBox.KeyDown, RdoDueBox.KeyDown, RdoPerweekBox.KeyDown, Statebox.KeyDown, AnnualFBTbox.KeyDown,
        overTimeRate1box.KeyDown, overTimeRate2box.KeyDown, OvTName1Box.KeyDown, OvTName2Box.KeyDown, StdName2Box.KeyDown, StdName3Box.KeyDown,
        HourRatebox3.KeyDown, HourRatebox2.KeyDown, HoursStd2Box.KeyDown, HoursStd3Box.KeyDown, sick10Chk.KeyDown, studentck.KeyDown

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then

            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Up Then

            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

        ' Shift+4 is swallowed, so that character never reaches any of these controls.
        If e.KeyCode = Keys.D4 And e.Shift Then e.SuppressKeyPress = True


    End Sub

    Private Sub Tminbut_Click(sender As System.Object, e As System.EventArgs) Handles Tminbut.Click

        Me.WindowState = FormWindowState.Minimized

    End Sub

    ''' <summary>
    ''' A form taller than 850 and wider than 720 shrinks to 200 by 200; any other size is set to
    ''' 730 by 900. Because 730 is not above 850, pressing again at that size leaves it at 730 by
    ''' 900.
    ''' </summary>
    Private Sub tmaxbut_Click(sender As System.Object, e As System.EventArgs) Handles tmaxbut.Click

        If Me.Height > 850 And Me.Width > 720 Then
            Me.Height = 200
            Me.Width = 200
        Else
            Me.Height = 730
            Me.Width = 900
        End If
    End Sub

    ''' <summary>
    ''' Both hovering and focusing these controls show their Tag text in helpbox; most are wired for
    ''' mouse-enter only.
    ''' </summary>
    Private Sub exitbut_MouseEnter(sender As System.Object, e As System.EventArgs) Handles docCk.MouseEnter, StartDatebox.MouseEnter, StartDatebox.Enter,
        LastPayDatebox.MouseEnter, LastPayDatebox.Enter, DOBBox.MouseEnter, DOBBox.Enter, PaidToDate.MouseEnter, StopDate.MouseEnter, StopDate.Enter,
        rdoTypeCombo.MouseEnter, noIncTaxCk.MouseEnter, addsuperOTck.MouseEnter, addsuperOTck.Enter, rate1CalcCk.Enter, rate1CalcCk.MouseEnter,
        rate2CalcCk.Enter, rate2CalcCk.MouseEnter

        helpbox.Text = sender.tag


    End Sub

    Private Sub helpBut_Click(sender As System.Object, e As System.EventArgs) Handles helpBut.Click
        loadhelp("wageinem.htm")
    End Sub

    ''' <summary>
    ''' Name fields are recased with BCaseF as focus leaves; DescripBox is recased when the mouse
    ''' leaves it instead.
    ''' </summary>
    Private Sub namebox_Leave(sender As System.Object, e As System.EventArgs) Handles DescripBox.MouseLeave, SpousenamBox.Leave, jobTitleBox.Leave, namebox.Leave, Firstbox.Leave, Addressbox1.Leave, MidNamebox.Leave

        sender.Text = BCaseF(sender.Text, 0)

    End Sub

    ''' <summary>
    ''' Bad emails only raise warnings and are never blocked. The button is coloured green when an
    ''' "@" is present and tan when it is not, unlike the transparent colour set in okbut_Click.
    ''' </summary>
    Private Sub EmailBox_Leave(sender As System.Object, e As System.EventArgs) Handles EmailBox.Leave

        EmailBox.Text = Trim(EmailBox.Text)

        If InStr(EmailBox.Text, " ") > 0 Then MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", MsgBoxStyle.Critical)
        If InStr(EmailBox.Text, "@") = 0 And Len(EmailBox.Text) > 0 Then MsgBox("EMAIL ADDRESS HAS NO @ IN IT", MsgBoxStyle.Critical)
        If InStr(EmailBox.Text, "@") > 0 Then
            Emailbut.BackColor = System.Drawing.Color.LawnGreen
        Else
            Emailbut.BackColor = RGB(239, 209, 126)
        End If
    End Sub

    ''' <summary>
    ''' Escape runs the same path as the title-bar exit button, and F1 opens help with the key
    ''' suppressed.
    ''' </summary>
    Private Sub employInputForm_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
        End If
        If e.KeyData = Keys.F1 Then

            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else

        End If
    End Sub

End Class
