' Handles events on the employee entry form. An empty postcode is filled in from another stored
' employee with the same city, and each control's Tag text is shown in helpbox when focus or the
' mouse arrives. Print, Document and Email each call okbut_Click first and then hand off to
' another form. The adjustment side alternates between a list view and an edit view:
' addAdjustBut_Click claims a free slot and resets the edit controls, while changAdjBut_Click
' loads the focused row's Adjline0 entry into them. Allowance or deduction decides which of
' CredPanel and allowPanel is shown, and AdjRecnum and adjustEndi carry the chosen slot between
' handlers.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Partial Public Class employInputForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs only when the postcode box is blank on entry. It compares employees 1 through
    ''' employendi by city, trimmed and case-insensitive, skips the record being edited
    ''' (employrecnum) and copies the first match's trimmed post0. For example, a typed "perth "
    ''' matches a stored "PERTH". With no match the box stays empty.
    ''' </summary>
    Private Sub Pcodebox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pcodebox1.Enter
        'scan array for another employee with the same city name and then enter the postcode

        If Trim(Pcodebox1.Text) = "" Then

            For I = 1 To employendi
                If Trim(UCase(employaray0(I).city0)) = Trim(UCase(citybox1.Text)) And I <> employrecnum Then
                    Pcodebox1.Text = Trim(employaray0(I).post0)
                    Exit For

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Colours the document button DeepSkyBlue while ticked and transparent otherwise, so any
    ''' change to docCk, including the one at the end of Docbut_Click, also repaints Docbut.
    ''' </summary>
    Private Sub docCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles docCk.CheckedChanged
        If docCk.Checked = True Then
            Docbut.BackColor = Color.DeepSkyBlue
        Else
            Docbut.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Return and Down both move focus to okbut and suppress the key, so Return never puts a
    ''' newline into the memo. KeyData includes modifier keys, so Shift+Return does not match these
    ''' tests and is passed through.
    ''' </summary>
    Private Sub memoBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles memoBox.KeyDown
        If e.KeyData = Keys.Return Then
            okbut.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            okbut.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            ' Moves backwards through tab-stop controls, including nested ones, wrapping past the
            ' first control.
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub


    ''' <summary>
    ''' Calls the OK handler first, then sets the shared doctype to 1 before calling
    ''' employForm.printtype. Refresh, Activate and BringToFront put this form back in front
    ''' afterwards.
    ''' </summary>
    Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        okbut_Click(sender, e)

        doctype = 1
        employForm.printtype()
        Me.Refresh()
        Me.Activate()
        Me.BringToFront()
    End Sub

    Private Sub Docbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Docbut.Click
        ' The tick is set before okbut_Click runs, so the OK handler already sees docCk checked.
        docCk.Checked = True
        okbut_Click(sender, e)

        docmanform.listNameLabel.Text = "For " & employrec0.name0
        okbut.Focus()
        ' returnform is set to 0 before the document manager is shown modally, so the lines after
        ' ShowDialog run only once it closes.
        docmanform.returnform = 0
        docmanform.ShowDialog()
        Me.Activate()
        Me.BringToFront()
        ' doc0 "1" re-ticks the box; any other value, blank included, unticks it, which recolours
        ' Docbut through docCk_CheckedChanged.
        If employrec0.doc0 = "1" Then
            docCk.Checked = True
        Else
            docCk.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same order as Print: the OK handler runs first, then employrec0's email0 goes into
    ''' EmailForm.To before employForm.Email is called.
    ''' </summary>
    Private Sub Emailbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emailbut.Click
        okbut_Click(sender, e)

        EmailForm.To = employrec0.email0
        employForm.Email()
        Me.Refresh()
        Me.Activate()
        Me.BringToFront()
    End Sub



    ''' <summary>
    ''' A single handler serves the Enter event of many controls, plus medcareCombo's MouseEnter.
    ''' With Option Strict Off, sender.tag is resolved late-bound at run time on whichever control
    ''' raised the event.
    ''' </summary>
    Private Sub nameboxhelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, Docbut.Enter, bsbReferBox.Enter, Printbut.Enter, phbox.Enter, Faxbox.Enter, Sickbox.Enter, HourRatebox1.Enter, okbut.Enter, sexBox.Enter, childrenBox.Enter, mobBox.Enter, EmailBox.Enter, holiBox.Enter, exitbut.Enter, Emailbut.Enter, weekTotBox.Enter, HoursStd1Box.Enter, HourOvT1Box.Enter, HourOvT2Box.Enter, holiDueBox.Enter, sickDueBox.Enter, medcareCombo.MouseEnter, levLoadBox.Enter, wageCatBox.Enter, HPDayBox.Enter, superCatBox.Enter, SuperBankRefBox.Enter, RdoDueBox.Enter, RdoPerweekBox.Enter, AnnualFBTbox.Enter, overTimeRate1box.Enter, rateBox.Enter, overTimeRate2box.Enter, OvTName1Box.Enter, OvTName2Box.Enter, StdName2Box.Enter, StdName3Box.Enter, HourRatebox3.Enter, HourRatebox2.Enter, HoursStd2Box.Enter, HoursStd3Box.Enter
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Mouse counterpart of the handler above, which also takes TaxoffsetBx.Enter. The
    ''' spell-checked boxes have their own Enter handlers below, so they appear here only for
    ''' MouseEnter.
    ''' </summary>
    Private Sub namebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, bsbReferBox.MouseEnter, SpousenamBox.MouseEnter, jobTitleBox.MouseEnter, MemoCk.MouseEnter, namebox.MouseEnter, Firstbox.MouseEnter, Addressbox1.MouseEnter, citybox1.MouseEnter, Pcodebox1.MouseEnter, MidNamebox.MouseEnter, phbox.MouseEnter, Faxbox.MouseEnter, Sickbox.MouseEnter, HourRatebox1.MouseEnter, sexBox.MouseEnter, childrenBox.MouseEnter, mobBox.MouseEnter, EmailBox.MouseEnter, holiBox.MouseEnter, exitbut.MouseEnter, memoBox.MouseEnter, weekTotBox.MouseEnter, HoursStd1Box.MouseEnter, HourOvT1Box.MouseEnter, HourOvT2Box.MouseEnter, holiDueBox.MouseEnter, sickDueBox.MouseEnter, TaxfileBox.MouseEnter, levLoadBox.MouseEnter, wageCatBox.MouseEnter, HPDayBox.MouseEnter, Button2.MouseEnter, SuperBankcombo.MouseEnter, superCatBox.MouseEnter, SuperBankRefBox.MouseEnter, RdoDueBox.MouseEnter, RdoPerweekBox.MouseEnter, AnnualFBTbox.MouseEnter, overTimeRate1box.MouseEnter, overTimeRate2box.MouseEnter, HourRatebox3.MouseEnter, HourRatebox2.MouseEnter, HoursStd2Box.MouseEnter, HoursStd3Box.MouseEnter, contatorABNBox.MouseEnter, Tierbox.MouseEnter, TaxoffsetBx.MouseEnter, TaxoffsetBx.Enter
        helpbox.Text = sender.tag
    End Sub


    Private Sub citybox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Leave
        ' The city is passed through BCaseF with 0 before the search, so the comparison below uses
        ' the reformatted text.
        sender.Text = BCaseF(sender.Text, 0)

        If Trim(Pcodebox1.Text) = "" Then

            Dim cityIndex As Integer
            ' Unlike Pcodebox1_Enter, this search does not skip the current record, and it copies
            ' post0 without trimming.
            For cityIndex = 1 To employendi
                If UCase(Trim(employaray0(cityIndex).city0)) = UCase(Trim(citybox1.Text)) Then
                    Pcodebox1.Text = employaray0(cityIndex).post0
                    Exit For
                End If
            Next

        End If
    End Sub


    Private Sub Firstbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Firstbox.Enter
        ' Each of these Enter handlers hands its own box to C1Spell1.CheckTyping and then shows
        ' the sender's Tag as help.
        C1Spell1.CheckTyping(Firstbox)
        helpbox.Text = sender.tag
    End Sub

    Private Sub namebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Enter, Tierbox.Enter
        C1Spell1.CheckTyping(namebox)
        helpbox.Text = sender.tag
    End Sub

    Private Sub MidNamebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MidNamebox.Enter
        C1Spell1.CheckTyping(MidNamebox)
        helpbox.Text = sender.tag
    End Sub

    Private Sub Addressbox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Addressbox1.Enter
        C1Spell1.CheckTyping(Addressbox1)
        helpbox.Text = sender.tag
    End Sub
    Private Sub citybox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Enter
        C1Spell1.CheckTyping(citybox1)
        helpbox.Text = sender.tag
    End Sub

    Private Sub SpousenamBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpousenamBox.Enter
        C1Spell1.CheckTyping(SpousenamBox)
        helpbox.Text = sender.tag
    End Sub
    Private Sub jobTitleBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles jobTitleBox.Enter
        C1Spell1.CheckTyping(jobTitleBox)
        helpbox.Text = sender.tag
    End Sub

    Private Sub memoBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles memoBox.Enter
        C1Spell1.CheckTyping(memoBox)
        helpbox.Text = sender.tag
    End Sub

    Private Sub mobBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDoubleClick, Faxbox.MouseDoubleClick, mobBox.MouseDoubleClick

        ' Double-clicking the phone, fax or mobile box passes that box's text to DialComPort, with
        ' the trimmed port and baud rate taken from pinSetup0.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub
    Private Sub PictureBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseClick

        ' Each click toggles the picture between filling its container and DockStyle.None, which
        ' returns it to its own size and location.
        If PictureBox2.Dock = DockStyle.Fill Then
            PictureBox2.Dock = DockStyle.None
        Else
            PictureBox2.Dock = DockStyle.Fill
        End If
    End Sub


    Private Sub DeductionCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeductionCk.CheckedChanged
        ' Only the change to ticked is acted on. The reverse layout is set by
        ' AllowanceCk_CheckedChanged when that box is ticked. The deduction view shows the
        ' creditor panel and disables the tax amount and special allowance controls.
        If DeductionCk.Checked = True Then
            CredPanel.Visible = True
            allowPanel.Visible = False
            TaxAmtBox.Enabled = False
            SpecialAllowCombo.Enabled = False
        End If
    End Sub

    Private Sub AllowanceCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllowanceCk.CheckedChanged
        If AllowanceCk.Checked = True Then
            CredPanel.Visible = False
            allowPanel.Visible = True
            TaxAmtBox.Enabled = True
            SpecialAllowCombo.Enabled = True
        End If
    End Sub

    Private Sub empTabBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles empTabBut.Click
        ' When the edit view is open (panel visible, list hidden), SaveAdjBut_Click is called with
        ' Nothing arguments before switching back to the employee panel.
        If adjustPanel.Visible = True And adjustmentList.Visible = False Then
            SaveAdjBut_Click(Nothing, Nothing)
        End If
        mainpanel.Visible = True
        adjustPanel.Visible = False

    End Sub
    Private Sub adjTabBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, AdjTabBut.Click
        ' Same save-before-switch check as empTabBut_Click. It then titles the panel with first
        ' name and surname, shows the list and its buttons, hides the edit and type panels, and
        ' calls resetlistall.
        If adjustPanel.Visible = True And adjustmentList.Visible = False Then
            SaveAdjBut_Click(Nothing, Nothing)
        End If
        NameLabel.Text = "Adjustments For " & Trim(Firstbox.Text) & " " & Trim(namebox.Text)
        adjustPanel.Visible = True

        mainpanel.Visible = False

        CredPanel.Visible = False
        allowPanel.Visible = False
        adjustmentList.Visible = True
        listButPanel.Visible = True
        adjeditpanel.Visible = False
        resetlistall()

    End Sub
    Private Sub DeactivateCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeactivateCk.CheckedChanged
        ' A deactivated line has adjustPanel2 disabled, so its fields cannot be changed until the
        ' box is unticked.
        If DeactivateCk.Checked = True Then
            adjustPanel2.Enabled = False
        Else
            adjustPanel2.Enabled = True
        End If
    End Sub
    Private Sub sexBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sexBox.Leave
        ' Any value other than exactly "M" or "F" becomes "O", including a lowercase "m" or a
        ' blank.
        If sexBox.Text = "M" Or sexBox.Text = "F" Then
        Else
            sexBox.Text = "O"
        End If
    End Sub
    Private Sub addAdjustBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addAdjustBut.Click
        ' adjustEndi counts the slots in use and is capped at 20, matching the 20 slots scanned
        ' below.
        If adjustEndi >= 20 Then
            MsgBox("Only 20 Adjustment can be done", MsgBoxStyle.Information, "List full")
            Exit Sub
        End If
        Select Case MsgBox("TIP - Only have one Adjustment for each adjustment type, if amount has changed just change it or tick the [Ask for the amount] option. Also read red notes below.", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxSetForeground, "Please Read")
            Case MsgBoxResult.Cancel
                Exit Sub
        End Select
        AdjRecnum = 0

        ' A free slot is the first Adjmain0 entry whose AdjustType0 is "2". adjustEndi goes up
        ' only when one is found, and the same index is then used into Adjline0.
        For I = 1 To 20
            If Adjmain0(I).AdjustType0 = "2" Then
                adjustEndi = adjustEndi + 1
                AdjRecnum = I
                Exit For
            End If
        Next
        Q = 0
        ' If no slot is free, AdjRecnum stays 0 and neither the controls nor the arrays are
        ' touched.
        If AdjRecnum = 0 Then
            MsgBox("No free adjustment lines found only 20 available", MsgBoxStyle.Critical, " ")
            Exit Sub
        Else
            'direct fill in of totals...of the Adjustment Array.
            Adjline0(AdjRecnum).reccord0 = AdjRecnum.ToString
            ' Each control reset is paired with its Adjline0 field, so a new line starts active,
            ' as a deduction, with zero amount, no creditor, no stop date and no special type.
            Adjline0(AdjRecnum).Deactivate0 = "0"
            DeactivateCk.Checked = False
            Adjline0(AdjRecnum).AdjustType0 = "0"
            AllowanceCk.Checked = False
            ' Ticking DeductionCk fires its handler, which repeats the deduction panel layout set
            ' here.
            DeductionCk.Checked = True
            DescripBox.Text = ""
            Adjline0(AdjRecnum).DesAdjust0 = " "
            Adjline0(AdjRecnum).beforetax0 = "0"
            TaxBeforeCk.Checked = False
            AmountCombo.SelectedIndex = 0
            Adjline0(AdjRecnum).calcBy0 = "0"
            AmountBox.Text = "0"
            Adjline0(AdjRecnum).cost0 = "0"
            CredPanel.Visible = True
            allowPanel.Visible = False
            catAdjBox.Text = "0"
            catajdLabel.Text = " "
            BankCombo2.SelectedIndex = 0
            SpecialCombo.SelectedIndex = 0
            Adjline0(AdjRecnum).SpecialDeduct0 = "0"
            CreditorBox.Text = ""
            Adjline0(AdjRecnum).creditorAct0 = " "
            Supplabel.Text = " "
            PaymentCombo.SelectedIndex = 0
            Adjline0(AdjRecnum).HandlePayAdj0 = "0"
            PayRefBox.Text = ""
            Adjline0(AdjRecnum).RefPayAdj0 = " "
            ' The stop date defaults to the shared date parts joined with datedash0, in
            ' day-month-year order.
            StopDate.Text = dateday0 + datedash0 + datemonth0 + datedash0 + dateyear0
            StopAdjCK.Checked = False
            Adjline0(AdjRecnum).UseStopDate0 = "0"
            CheckAmountCK.Checked = False
            Adjline0(AdjRecnum).CheckAmount0 = "0"
            SpecialAllowCombo.SelectedIndex = 0
            Adjline0(AdjRecnum).SpecialAlowType0 = "0"
            TaxAmtBox.Enabled = False
            TaxAmtBox.Text = "0"
            Adjline0(AdjRecnum).BulkTax0 = "0"
            ' Switches to the edit view; saving is left to SaveAdjBut_Click.
            adjustmentList.Visible = False
            listButPanel.Visible = False
            adjeditpanel.Visible = True
        End If
    End Sub
    Private Sub changAdjBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles changAdjBut.Click


        ' An empty list just beeps and leaves the view unchanged.
        If adjustmentList.Items.Count < 1 Then
            Beep()
        Else
            ' The list is focused first so that FocusedItem refers to the last row clicked.
            adjustmentList.Focus()
            If adjustmentList.FocusedItem Is Nothing Then
                MsgBox("The Last Adjustment Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Adjustment Even if it looks ok.", MsgBoxStyle.Critical, "Adjustment list ")
                Exit Sub
            End If
            adjustmentListindex = adjustmentList.FocusedItem.Index
            ' The focused row must also be selected. Otherwise the user is asked to click it again
            ' and nothing is loaded.
            If adjustmentList.FocusedItem.Selected = False Then
                MsgBox("The Last Adjustment Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Adjustment Even if it looks ok.", MsgBoxStyle.Critical, "Adjustment list ")
                Exit Sub
            End If


            If adjustmentList.SelectedIndices.Count > 1 Then
                MsgBox("More than one Adjustment was selected", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' List rows count from 0 and records from 1, so row 0 loads record 1. This relies on
            ' list row n holding record n+1.
            adjustmentListnum = adjustmentListindex + 1

            AdjRecnum = adjustmentListnum
            If AdjRecnum < 1 Then
                Beep()
            Else
                Beep()
                Beep()
                MsgBox("DANGER a Adjustment should only be Edited to Fix or Change details or rate price ELSE do after the End of Year reports have been done if a pay has been done with an amount on this Adjustment.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
                Q = 0
                ' The stored StopDate0 text is put into the picker, which is then compared as a
                ' date below.
                StopDate.Text = Adjline0(AdjRecnum).StopDate0
                If Adjline0(AdjRecnum).UseStopDate0 = "1" Then
                    StopAdjCK.Checked = True
                Else
                    StopAdjCK.Checked = False
                End If

                If Val(Adjline0(AdjRecnum).Deactivate0) > 0 Then
                    DeactivateCk.Checked = True
                Else
                    DeactivateCk.Checked = False
                End If
                ' With the stop date in use, a date earlier than yesterday marks the record itself
                ' deactivated, not just the check box. A stop date two days back qualifies;
                ' yesterday does not.
                If Adjline0(AdjRecnum).UseStopDate0 = "1" And StopDate.Value < Date.Today.AddDays(-1) Then
                    Adjline0(AdjRecnum).Deactivate0 = "1"
                    DeactivateCk.Checked = True

                End If

                If Val(Adjline0(AdjRecnum).AdjustType0) > 0 Then  'is an allowance then AdjustType0 = 1 else deduction
                    AllowanceCk.Checked = True
                Else
                    DeductionCk.Checked = True
                End If
                DescripBox.Text = Trim(Adjline0(AdjRecnum).DesAdjust0)

                ' The stored text code is converted with Val to pick the combo row, e.g. "2"
                ' selects the third entry.
                AmountCombo.SelectedIndex = Val(Adjline0(AdjRecnum).calcBy0)
                AmountBox.Text = Trim(Adjline0(AdjRecnum).cost0)
                sk = 1

                SpecialAllowCombo.SelectedIndex = Val(Adjline0(AdjRecnum).SpecialAlowType0) 'calls change event for this

                If Val(Adjline0(AdjRecnum).beforetax0) > 0 Then
                    TaxBeforeCk.Checked = True
                Else
                    TaxBeforeCk.Checked = False
                End If
                ' Special allowance types "1" and "4" force the tax amount to 0 and disable it.
                ' Other allowance lines show the stored BulkTax0, while deductions keep the
                ' disabled box set by DeductionCk_CheckedChanged.
                If Adjline0(AdjRecnum).SpecialAlowType0 = "1" Or Adjline0(AdjRecnum).SpecialAlowType0 = "4" Then
                    TaxAmtBox.Enabled = False
                    TaxAmtBox.Text = "0"
                Else
                    If AllowanceCk.Checked = True Then
                        TaxAmtBox.Enabled = True
                        TaxAmtBox.Text = Trim(Adjline0(AdjRecnum).BulkTax0)
                    End If
                End If
                If Adjline0(AdjRecnum).CheckAmount0 = "1" Then
                    CheckAmountCK.Checked = True
                Else
                    CheckAmountCK.Checked = False
                End If
                'category added to adjustment called catAdjBox and label is catajdLabel
                If AllowanceCk.Checked = True Then
                    CredPanel.Visible = False
                    allowPanel.Visible = True

                    ' Bank choice 0 disables the category panel; any other bank enables it.
                    BankCombo2.SelectedIndex = Val(Adjline0(AdjRecnum).AdjBank0)
                    If BankCombo2.SelectedIndex = 0 Then
                        allcatPanel.Enabled = False
                    Else
                        allcatPanel.Enabled = True
                    End If
                    catAdjBox.Text = Trim(Adjline0(AdjRecnum).AdjCat0)


                    ' A category name is shown only for 1 to 100, looked up in cat0. Zero, blank
                    ' or larger values leave the label blank.
                    If Val(catAdjBox.Text) > 0 And Val(catAdjBox.Text) < 101 Then
                        catajdLabel.Text = cat0(CInt(Val(catAdjBox.Text))).catnam0
                    Else : catajdLabel.Text = " "

                    End If
                    ' Deduction-only fields are cleared so an allowance shows no creditor, payment
                    ' or reference details.
                    SpecialCombo.SelectedIndex = 0
                    CreditorBox.Text = "0"
                    PaymentCombo.SelectedIndex = 0
                    PayRefBox.Text = ""
                    Supplabel.Text = " "
                    sk = 1

                    ' The leave handler is called directly, with e as its sender, so it runs for
                    ' the loaded type without the user leaving the combo.
                    SpecialAllowCombo_Leave(e, Nothing)

                    If Val(Adjline0(AdjRecnum).calcinSuperCon0) = 1 Then
                        calcinsuperck.Checked = True
                    Else
                        calcinsuperck.Checked = False
                    End If
                Else
                    ' Deduction branch: shows the creditor panel, zeroes the category and bank,
                    ' and loads the creditor details.
                    DeductionCk.Checked = True
                    CredPanel.Visible = True
                    allowPanel.Visible = False
                    catAdjBox.Text = "0"
                    BankCombo2.SelectedIndex = 0
                    SpecialCombo.SelectedIndex = Val(Adjline0(AdjRecnum).SpecialDeduct0)
                    ' Val normalises the stored creditor text, e.g. " 12" becomes "12" and
                    ' non-numeric text becomes "0".
                    CreditorBox.Text = Val(Adjline0(AdjRecnum).creditorAct0).ToString
                    custnum = CInt(Val(CreditorBox.Text))
                    ' Only creditor numbers above 1 are looked up. loadone reads that record from
                    ' Snamedata.bw3 into custrec0, and 0 or 1 leave the supplier label blank.
                    If custnum > 1 Then
                        Dim z = 0
                        Dim X = "Snamedata.bw3"
                        loadone(X, z, custnum, 9, custln)
                        Supplabel.Text = custrec0.name0
                    Else
                        Supplabel.Text = " "
                    End If
                    catajdLabel.Text = " "
                    PaymentCombo.SelectedIndex = Val(Adjline0(AdjRecnum).HandlePayAdj0)
                    ' Payment option 1 disables credDebPanel; every other option enables it.
                    If PaymentCombo.SelectedIndex = 1 Then
                        credDebPanel.Enabled = False
                    Else
                        credDebPanel.Enabled = True
                    End If
                    PayRefBox.Text = Trim(Adjline0(AdjRecnum).RefPayAdj0)
                End If
                ' Shows the edit view in place of the list, as addAdjustBut_Click does.
                adjustmentList.Visible = False
                listButPanel.Visible = False
                adjeditpanel.Visible = True

            End If
        End If
    End Sub

End Class
