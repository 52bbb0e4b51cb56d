' Event handlers for an employee entry form that keep its tax, allowance and pay-type controls
' consistent, show help text and open side panels. Choosing a combo item enables, disables, ticks
' or clears related boxes, and EnabledChanged handlers make labels follow their boxes. The tax
' code and pay type combos save their index on Enter, so their SelectedIndexChanged handlers can
' compare the new choice with it and, once the employee record shows a pay history, put the old
' one back and warn through nochange. The payment and ABN panels disable the main and top panels
' while open and re-enable them on close. Late-bound calls such as sender.tag depend on Option
' Strict being Off.
Option Strict Off
Option Explicit On
Imports C1.Win.C1Spell
Imports System.IO
Imports System.Security.Cryptography
Imports RareFind.DigitalDocumentCreation
Partial Public Class employInputForm
    Inherits System.Windows.Forms.Form

    ' Declare Variables

    Private Sub SpecialAllowCombo_Leave(sender As Object, e As EventArgs) Handles SpecialAllowCombo.Leave, SpecialAllowCombo.SelectedIndexChanged, SpecialAllowCombo.EnabledChanged
        ' This handler runs on Leave, SelectedIndexChanged and EnabledChanged, so these rules are
        ' reapplied whenever the selection or the combo's enabled state changes. An index of -1
        ' matches no branch and leaves every control as it was.
        If SpecialAllowCombo.SelectedIndex = 0 Then
            TaxAmtBox.Enabled = False
            TaxBeforeCk.Checked = True
            TaxAmtBox.Text = "0"
            calcinsuperck.Enabled = True
            TaxBeforeCk.Enabled = False
        End If

        ' Together with index 0 above, this leaves TaxBeforeCk enabled only when index 1 is
        ' chosen.
        If SpecialAllowCombo.SelectedIndex > 1 Then
            TaxBeforeCk.Enabled = False
        End If

        If SpecialAllowCombo.SelectedIndex = 1 Then
            TaxAmtBox.Enabled = False
            calcinsuperck.Enabled = True
            TaxAmtBox.Text = "0"
            calcinsuperck.Checked = False
            TaxBeforeCk.Enabled = True
            ' The before-tax box is ticked only when sk is 0, and sk is then cleared, so a nonzero
            ' sk keeps the current tick for a single pass only.
            If sk = 0 Then TaxBeforeCk.Checked = True
            sk = 0
        End If

        ' Indices 2, 3, 5, 6 and 7 open the tax amount box, while 0, 1 and 4 lock it at 0. Index 2
        ' opens it but still resets it to 0.
        If SpecialAllowCombo.SelectedIndex = 2 Then
            TaxAmtBox.Enabled = True
            calcinsuperck.Enabled = True
            TaxAmtBox.Text = "0"
            TaxBeforeCk.Checked = False
        End If

        If SpecialAllowCombo.SelectedIndex = 3 Then
            TaxAmtBox.Enabled = True
            calcinsuperck.Enabled = False
            TaxBeforeCk.Checked = False
            calcinsuperck.Checked = False

        End If

        If SpecialAllowCombo.SelectedIndex = 4 Then 'Full taxed
            TaxAmtBox.Enabled = False
            calcinsuperck.Enabled = False
            TaxBeforeCk.Checked = False
            TaxAmtBox.Text = "0"
            calcinsuperck.Checked = False
        End If

        If SpecialAllowCombo.SelectedIndex = 5 Then
            TaxAmtBox.Enabled = True
            calcinsuperck.Enabled = False
            TaxBeforeCk.Checked = False
            calcinsuperck.Checked = False
        End If

        If SpecialAllowCombo.SelectedIndex = 6 Then
            TaxAmtBox.Enabled = True
            calcinsuperck.Enabled = False
            TaxBeforeCk.Checked = False
            calcinsuperck.Checked = False

        End If

        If SpecialAllowCombo.SelectedIndex = 7 Then
            TaxAmtBox.Enabled = True
            TaxBeforeCk.Checked = False
            calcinsuperck.Enabled = True

        End If

        ' The note appears only while Q is below 2, and each showing adds 1 to Q. Because this
        ' handler also fires on Leave and EnabledChanged, the gate stops the note on later passes.
        If SpecialAllowCombo.SelectedIndex = 6 And Q < 2 Then
            MsgBox("NOTE: Redundancy Payments with Tax and without Tax must be done separately as two adjustments." & vbCr & vbCr & "Tax Free has NO tax in [Amount of Tax] box. " & vbCr & vbCr & "Full Taxed amounts, Enter Tax in Tax box.", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, "REDUNDANCY")

            Q += 1
        End If

    End Sub

    Private Sub TaxAmtBox_EnabledChanged(sender As Object, e As EventArgs) Handles TaxAmtBox.EnabledChanged
        ' The label follows the box, so the SpecialAllowCombo rules need not touch it.
        taxamtLabel.Enabled = TaxAmtBox.Enabled
    End Sub

    Private Sub TaxAmtBox_KeyUp(sender As Object, e As KeyEventArgs) Handles TaxAmtBox.KeyUp
        ' Turns a percentage into an amount when P without modifiers, or Shift+5, is released.
        ' Example: AmountBox 2000 and tax box "15%" give Val 15, then 2000 × 0.15 = 300, shown as
        ' "300". Val stops at the first non-numeric character, so the typed % or p is ignored.
        If e.KeyData = Keys.P Or e.KeyData = (Keys.Shift Or Keys.D5) Then
            TaxAmtBox.Text = Format((Val(AmountBox.Text) * (Val(TaxAmtBox.Text) / 100)), "0")
        End If
    End Sub
    Private Sub payTabBut_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub taxScBut_MouseEnter(sender As Object, e As EventArgs) Handles Docbut.MouseEnter, Printbut.MouseEnter, okbut.MouseEnter, Emailbut.MouseEnter, pictureBut.MouseEnter, TaxScaleBox.MouseEnter, taxScBut.MouseEnter, Button1.MouseEnter, wageCredBut.MouseEnter, superCredBut.MouseEnter, mediSaveBut.MouseEnter, clamMedCk.MouseEnter, SpouseBoxCk.MouseEnter, Medibut.MouseEnter, Statebox.MouseEnter, okPaymentbut.MouseEnter, OvTName1Box.MouseEnter, OvTName2Box.MouseEnter, StdName2Box.MouseEnter, StdName3Box.MouseEnter, abnBut.MouseEnter
        ' Shows the hovered control's Tag as help text, read late-bound from sender.
        helpbox.Text = sender.tag
    End Sub

    Private Sub payTypeCombo_Leave(sender As Object, e As EventArgs) Handles payTypeCombo.Leave
        ' disable over time hours if hourly
        If payTypeCombo.SelectedIndex = 1 Then
            ' Index 1 clears both overtime hour boxes to 0 before disabling them, so no hours are
            ' left behind. Any other index re-enables them without restoring earlier values.
            HourOvT1Box.Text = "0"
            HourOvT2Box.Text = "0"
            HourOvT1Box.Enabled = False
            HourOvT2Box.Enabled = False
        Else
            HourOvT1Box.Enabled = True
            HourOvT2Box.Enabled = True
        End If
    End Sub

    Private Sub AnnualFBTbox_Leave(sender As Object, e As EventArgs) Handles AnnualFBTbox.Leave
        ' Rewrites the box as a plain number. Commas are removed first, so "1,200" becomes "1200".
        ' Val stops at the first character it cannot read, so text with no leading number becomes "0".
        AnnualFBTbox.Text = Val(AnnualFBTbox.Text.Replace(",", "")).ToString
    End Sub

    Private Sub AdjTabBut_MouseEnter(sender As Object, e As EventArgs) Handles AdjTabBut.MouseEnter, empTabBut.MouseEnter
        ' Lifts the hovered tab button to Top 2, and the MouseLeave handler below puts it back to
        ' 4.
        sender.Top = 2
    End Sub

    Private Sub empTabBut_MouseLeave(sender As Object, e As EventArgs) Handles AdjTabBut.MouseLeave, empTabBut.MouseLeave
        sender.Top = 4
    End Sub

    Private Sub lslBox_MouseEnter(sender As Object, e As EventArgs) Handles lslBox.MouseEnter, lsldueBox.MouseEnter

        ' calulates days owed 4.3335
        On Error Resume Next
        ' lsltot becomes the whole days from start date to last pay date, and the help text
        ' multiplies it by a fixed daily factor. Example: 1000 days gives 11.905220 days due.
        ' Errors in the date arithmetic are skipped, not shown.
        Dim stdate As Date = Nothing
        Dim mydiff As TimeSpan = Nothing
        stdate = StartDatebox.Value
        mydiff = LastPayDatebox.Value - stdate
        lsltot = mydiff.Days

        helpbox.Text = "Enter number of Long Service Leave days per year in days. (4.3335) days per year.  Days Due = " & Format(lsltot * (0.01190521978021978), "0.000000") & " owed as of [start date] to [last pay date]"

    End Sub

    Private Sub paymentbut_Click(sender As Object, e As EventArgs) Handles paymentbut.Click

        ' Docking the payment panel to the bottom and disabling the main and top panels leaves it
        ' as the only usable area until okPaymentbut_Click re-enables them. Focus then starts on
        ' wageCombo.
        paymentPanel.Dock = DockStyle.Bottom
        mainpanel.Enabled = False
        paymentPanel.Visible = True
        topPanel.Enabled = False
        paymentPanel.BringToFront()
        wageCombo.Select()
    End Sub

    Private Sub okPaymentbut_Click(sender As Object, e As EventArgs) Handles okPaymentbut.Click
        mainpanel.Enabled = True
        paymentPanel.Visible = False
        topPanel.Enabled = True
        mainpanel.BringToFront()
    End Sub

    Private Sub AmountCombo_Leave(sender As Object, e As EventArgs) Handles AmountCombo.Leave, AmountCombo.SelectedIndexChanged

        ' Index 4 ticks CheckAmountCK and shows Labelnote. A zero rate only triggers a warning,
        ' and the choice stays. Any other index hides the note.
        If AmountCombo.SelectedIndex = 4 Then
            CheckAmountCK.Checked = True

            If Val(rateBox.Text) = 0 Then MsgBox("No Rate has been set in [Wage Payment Setting] [Vehicle Allowance Per Kilometre] ")
            Labelnote.Visible = True
        Else
            Labelnote.Visible = False
        End If

    End Sub

    Private Sub calcinsuperck_EnabledChanged(sender As Object, e As EventArgs) Handles calcinsuperck.EnabledChanged
        ' Label85 follows the check box's enabled state, which the SpecialAllowCombo rules change.
        Label85.Enabled = calcinsuperck.Enabled
    End Sub
    Private Sub sick10Chk_MouseEnter(sender As Object, e As EventArgs) Handles sick10Chk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub abnBut_Click(sender As Object, e As EventArgs) Handles abnBut.Click

        ' The warning fires whenever any TFN text is present, but the ABN panel opens regardless.
        If Len(Trim(TaxfileBox.Text)) > 0 Then
            Beep()
            Beep()
            MsgBox("NOTE: TFN and ABN can not be both set.  One must be BLANK. ", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground)
        End If
        mainpanel.Enabled = False
        topPanel.Enabled = False
        ' The panel is placed at 100,100, and the main and top panels stay disabled until
        ' Button4_Click closes it.
        abnPanel.Left = 100
        abnPanel.Top = 100
        abnPanel.Visible = True
        abnPanel.BringToFront()

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Unlike abnBut_Click, this warns only when the trimmed TFN is exactly 9 characters and an
        ' ABN is entered. The panel closes either way, and both panels are re-enabled.
        If Len(Trim(TaxfileBox.Text)) = 9 And Len(Trim(contatorABNBox.Text)) > 0 Then
            Beep()
            Beep()
            MsgBox("NOTE: TFN and ABN can not be both set one must be BLANK. ", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground)
        End If
        mainpanel.Enabled = True
        topPanel.Enabled = True
        abnPanel.Visible = False
    End Sub

    Private Sub contatorABNBox_KeyDown(sender As Object, e As KeyEventArgs) Handles contatorABNBox.KeyDown
        ' Enter or Down closes the ABN panel as if Button4 were clicked, and SuppressKeyPress
        ' keeps the key from reaching the text box. Button4_Click ignores its arguments, so
        ' Nothing is passed.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then

            e.SuppressKeyPress = True
            Button4_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub phbox_Leave(sender As Object, e As EventArgs) Handles phbox.Leave
        ' Fewer than 10 non-blank characters only triggers a warning. The text is kept and focus
        ' moves on.
        If Len(Trim(phbox.Text)) < 10 Then MsgBox("Phone number needs area code for ATO reporting.", MsgBoxStyle.OkOnly)

    End Sub

    Private Sub workingHoliCK_CheckStateChanged(sender As Object, e As EventArgs)

        ' Ticking sets Medicare to index 0 and locks the combo. Unticking restores Val of
        ' employrec0.medicare0, so non-numeric text gives index 0.
        If sender.checked = True Then
            medcareCombo.SelectedIndex = 0
            medcareCombo.Enabled = False
        Else
            medcareCombo.SelectedIndex = Val(employrec0.medicare0)
            medcareCombo.Enabled = True
        End If

    End Sub


    Private Sub wageCombo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles wageCombo.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only on user choices, so setting payTypeCombo here does
        ' not run payTypeCombo's committed handler and the two rules cannot loop. It does raise
        ' payTypeCombo_SelectedIndexChanged with its pay-history checks.
        If wageCombo.SelectedIndex = 0 Then payTypeCombo.SelectedIndex = 0
        HourRatebox_Leave(sender, e)
    End Sub

    Private Sub payTypeCombo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles payTypeCombo.SelectionChangeCommitted
        ' The mirror rule: pay type 0 forces wage type 0.
        If payTypeCombo.SelectedIndex = 0 Then wageCombo.SelectedIndex = 0

    End Sub

    Private Sub TaxCodeCombo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles TaxCodeCombo.SelectionChangeCommitted

        ' The index is stored as text, and the tests below read it back with Val.
        employrec0.TAXindex0 = TaxCodeCombo.SelectedIndex.ToString

        ' Indices 11 to 13 ask for a country code and repeat until at least two non-blank
        ' characters are given; Cancel returns an empty string and repeats too. Input is
        ' lower-cased and cut to two characters, so "NZL" becomes "nz". Each failed try stores
        ' "au", so the next prompt's default reads "AU".
        If Val(employrec0.TAXindex0) > 10 And Val(employrec0.TAXindex0) < 14 Then
            Do
                Rub = LCase(InputBox("If Employee an Australian-Resident or Norfolk, Christmas, Cocos, Heard and McDonald island Resident Type in [ AU ]" + vbCr + "If Resident of another Country Type in 2 letter Country Code for Employee.{ iso3166-1 alpha-2 }", "Country Code", UCase(employrec0.country0)))

                employrec0.country0 = Mid(Trim(Rub) + "  ", 1, 2)
                If Len(Trim(Rub)) >= 2 Then Exit Do
                employrec0.country0 = "au"
            Loop

        Else
            employrec0.country0 = "au"

        End If

        ' Indices above 5 disable Medibut.
        If Val(employrec0.TAXindex0) > 5 Then
            Medibut.Enabled = False
        Else
            Medibut.Enabled = True
        End If

        ' Tax free is ticked for 1 and 9 only, and non-resident is ticked for 6, 7 and 10 to 13.
        If Val(employrec0.TAXindex0) = 1 Or Val(employrec0.TAXindex0) = 9 Then
            TaxFreeCk.Checked = True
        Else : TaxFreeCk.Checked = False
        End If

        If Val(employrec0.TAXindex0) = 6 Or Val(employrec0.TAXindex0) = 7 Then
            NotAusResCk.Checked = True
        Else : NotAusResCk.Checked = False
        End If

        If Val(employrec0.TAXindex0) > 9 And Val(employrec0.TAXindex0) < 14 Then
            NotAusResCk.Checked = True
        End If

        ' Indices 7, 8 and 13 skip this check. Every other index warns when both TFN and ABN read
        ' as 0 by Val, which includes empty boxes, but the index is still kept.
        If Val(employrec0.TAXindex0) = 7 Or Val(employrec0.TAXindex0) = 8 Or Val(employrec0.TAXindex0) = 13 Then
        Else
            If Val(TaxfileBox.Text) = 0 And Val(contatorABNBox.Text) = 0 Then MsgBox("You must have a Tax File Number or ABN to use this Tax type", MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub terminationBut_Click(sender As Object, e As EventArgs) Handles terminationBut.Click
        ' Each of these buttons passes a tax office reference page address to loadprogram, with
        ' the same 1 and blank arguments.
        loadprogram("https://www.ato.gov.au/Rates/Schedule-7---Tax-table-for-unused-leave-payments-on-termination-of-employment/", 1, " ")
    End Sub
    Private Sub ButNat1013_Click(sender As Object, e As EventArgs) Handles ButNat1013.Click
        loadprogram("https://softwaredevelopers.ato.gov.au/sites/default/files/resource-attachments/NAT_1013.pdf", 1, " ")
    End Sub
    Private Sub ButNat1005_Click(sender As Object, e As EventArgs) Handles ButNat1005.Click
        loadprogram("https://www.ato.gov.au/Rates/Weekly-tax-table/?page=10#PAYG_withholding_publications", 1, " ")
    End Sub

    Private Sub alltablebut_Click_1(sender As Object, e As EventArgs) Handles alltablebut.Click
        loadprogram("https://www.ato.gov.au/rates/tax-tables/", 1, " ")
    End Sub
    Private Sub allowtablebut_Click(sender As Object, e As EventArgs) Handles allowtablebut.Click
        loadprogram("https://www.ato.gov.au/Business/PAYG-withholding/Payments-you-need-to-withhold-from/Payments-to-employees/Allowances-and-reimbursements/Withholding-for-allowances/", 1, " ")
    End Sub
    Private Sub nat4466but_Click(sender As Object, e As EventArgs) Handles nat4466but.Click
        loadprogram("https://softwaredevelopers.ato.gov.au/sites/default/files/resource-attachments/NAT_4466.pdf", 1, " ")
    End Sub

    Private Sub WorkingHolBut_Click(sender As Object, e As EventArgs) Handles WorkingHolBut.Click
        loadprogram("https://www.ato.gov.au/Rates/Schedule-15---Tax-table-for-working-holiday-makers/", 1, " ")
    End Sub
    Private Sub But2173_Click(sender As Object, e As EventArgs) Handles But2173.Click
        loadprogram("https://www.ato.gov.au/uploadedFiles/Content/MEI/downloads/HELP-SSL-TSL-weekly-tax-table-2018-19.pdf", 1, " ")
    End Sub
    Private Sub copydate_Click(sender As Object, e As EventArgs) Handles copydate.Click
        ' Copies the last pay date into the paid-to date, and Refresh redraws the picker at once.
        PaidToDate.Value = LastPayDatebox.Value
        PaidToDate.Refresh()
    End Sub

    Private Sub payTypeCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles payTypeCombo.SelectedIndexChanged
        ' With pay history, an old pay type of 1 to 4 may move within 1 to 4 or to 0, but not
        ' above 4. An old type above 4 may only stay or go to 0. Example: old 3, new 6 is set back
        ' to 3, and nochange warns. Setting it back re-raises this event with equal indices, so no
        ' branch fires again.
        If employrec0.HasHadPay0 = "1" And payTypeCombo.SelectedIndex > 0 And salyOldIndex > 0 Then
            'PLEASE NOTE These tax options, once initially set can NOT be changed: ... Salary ... Hourly ...Allowance only ... Tax Free.
            If salyOldIndex = -1 Then Exit Sub
            If salyOldIndex < 5 And payTypeCombo.SelectedIndex > 4 Then 'pay was hourly and salary selected
                payTypeCombo.SelectedIndex = salyOldIndex
                Me.nochange()
            End If
            If salyOldIndex > 4 And payTypeCombo.SelectedIndex <> salyOldIndex Then
                payTypeCombo.SelectedIndex = salyOldIndex
                Me.nochange()
            End If

        End If
        ' Old type 0 with any change asks for confirmation, whether or not there is pay history.
        ' Cancel restores 0, which re-raises this event with equal indices and ends there.
        If salyOldIndex = 0 And payTypeCombo.SelectedIndex <> salyOldIndex Then
            If MsgBox("If you are re-employing this employee they must be set to the same income type as before OR If not re-entered as a New Employee and this old record must be left as not employed!" & vbCr & "Press Cancel to Stay Unimployed ", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "PLEASE NOTE ") = MsgBoxResult.Cancel Then
                payTypeCombo.SelectedIndex = salyOldIndex
            End If
        End If
    End Sub
    Private Sub TaxCodeCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TaxCodeCombo.SelectedIndexChanged
        '1 No TFN  2 Key-In 3,4 Medi'vic  5 Key-In-Medi'Vic 
        '6 Not AusRes 7 NotAusRes-NoTFN 8 Key-In-NonResid 9 TaxFree 10 KeyIn-TaxFree
        '11 Norfolk 12 Norfolk M&N, 13 Norfolk Mustering 14 WorkingHoliday Nat-1810".
        If employrec0.HasHadPay0 = "1" Then '0=no 1 yes pay history
            ' With pay history, a change passes only within one of the groups 0–2, 3–5, 6–7 or
            ' 11–13. Indices 8 to 10 and 14 and up belong to no group. Example: 4 to 5 passes,
            ' while 4 to 6 is set back and nochange warns. Setting it back re-raises this event,
            ' which exits at the equal-index test.
            If taxtypOldIndex = -1 Or TaxCodeCombo.SelectedIndex = taxtypOldIndex Then Exit Sub
            If taxtypOldIndex < 3 And TaxCodeCombo.SelectedIndex < 3 Then Exit Sub
            If taxtypOldIndex > 10 And taxtypOldIndex < 14 And TaxCodeCombo.SelectedIndex < 14 And TaxCodeCombo.SelectedIndex > 10 Then Exit Sub
            If taxtypOldIndex > 5 And taxtypOldIndex < 8 And TaxCodeCombo.SelectedIndex < 8 And TaxCodeCombo.SelectedIndex > 5 Then Exit Sub
            If taxtypOldIndex > 2 And taxtypOldIndex < 6 And TaxCodeCombo.SelectedIndex < 6 And TaxCodeCombo.SelectedIndex > 2 Then Exit Sub

            TaxCodeCombo.SelectedIndex = taxtypOldIndex
            Me.nochange()
        End If

    End Sub
    Private Sub TaxCodeCombo_Enter(sender As Object, e As EventArgs) Handles TaxCodeCombo.Enter
        ' Opens the list on focus and records the index before the user picks.
        ' TaxCodeCombo_SelectedIndexChanged compares against this index and restores it.
        sender.DroppedDown = True
        helpbox.Text = sender.tag
        taxtypOldIndex = TaxCodeCombo.SelectedIndex
    End Sub

    Private Sub payTypeCombo_Enter(sender As Object, e As EventArgs) Handles payTypeCombo.Enter
        ' Saves salyOldIndex here for payTypeCombo_SelectedIndexChanged to compare against and
        ' restore.
        sender.DroppedDown = True
        helpbox.Text = sender.tag
        salyOldIndex = payTypeCombo.SelectedIndex
    End Sub

    Private Sub payTypeCombo_MouseEnter(sender As Object, e As EventArgs) Handles payTypeCombo.MouseEnter, TaxCodeCombo.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Only shows the message. Each caller has already reset its combo before calling it.
    ''' </summary>
    Public Sub nochange()

        MsgBox("Changing some of the Income and Tax options for this employee after a payment has been lodged to the Tax Office can not be done. They will be automatically reset to the previous income option." & vbCr & vbCr & "To change options," & vbCr & "Re-enter the employee as a ( New Employee ) and set the old employee record to ( Not Employed and Transfered) as per the Tax Office recommendation.", MsgBoxStyle.Critical, " IF THIS BOX APPEARS THIS OPTION IS NOT ALLOWED ")
    End Sub


End Class
