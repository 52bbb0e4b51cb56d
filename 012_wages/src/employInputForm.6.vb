' Saves the adjustment editor and runs the keyboard behaviour of the employee input form.
' SaveAdjBut_Click checks the creditor and description first. It then writes the editor's controls
' into the working record Adjline0(AdjRecnum) and chooses AllowType0 and TupleType0, either from
' the deduction combo or through repeated utilform dialogs for allowances. Finally it stores the
' record into Adjmain0 and returns to the list through resetlistall. Because some deduction
' choices force TaxBeforeCk before beforetax0 is read at the end, that order must be kept. The
' other handlers move focus on Enter and arrow keys, open combo lists, show each control's tag in
' helpbox, limit the tax file box to digit keys and recompute the wage total when a rate or hours
' field is left.
Partial Public Class employInputForm
    Inherits System.Windows.Forms.Form

    Private Sub SaveAdjBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveAdjBut.Click
        ' The creditor check applies only to a plain deduction, with both Deactivate and Allowance
        ' unticked. A creditor value of 0 or 1, or text that Val reads as 0, is rejected when
        ' PaymentCombo is at index 0.
        If DeactivateCk.Checked = False And AllowanceCk.Checked = False Then
            If PaymentCombo.SelectedIndex = 0 And Val(CreditorBox.Text) < 2 Then
                MsgBox("No Creditor account number has been Selected", MsgBoxStyle.Critical, "")
                Return
            End If
        End If
        ' Surrounding spaces are trimmed before counting, so "  ab " has length 2 and is rejected.
        ' The focus goes back to the box so the user can type straight away.
        If Len(Trim(DescripBox.Text)) < 3 Then
            MsgBox("A short Description Is Needed for Adjustment", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "")
            DescripBox.Select()
            DescripBox.Focus()
            Return
        End If
        ' Both side panels are hidden only after both checks have passed, so a failed save leaves
        ' the editor as it was.
        CredPanel.Visible = False
        allowPanel.Visible = False
        If DeactivateCk.Checked = True Then
            ' Check box states are stored as the strings "1" and "0" rather than Booleans.
            Adjline0(AdjRecnum).Deactivate0 = "1"
        Else
            Adjline0(AdjRecnum).Deactivate0 = "0"
        End If
        If AllowanceCk.Checked = True Then
            Adjline0(AdjRecnum).AdjustType0 = "1"
        Else
            Adjline0(AdjRecnum).AdjustType0 = "0"
        End If
        ' Mid over the text padded with 28 spaces always gives exactly 28 characters. For example,
        ' a cleaned 10-character description becomes those 10 characters plus 18 spaces, and
        ' longer text is cut at 28.
        Rub = xmlclean1(DescripBox.Text)
        Adjline0(AdjRecnum).DesAdjust0 = Mid(Rub & Space(28), 1, 28)
        ' The calculation method is stored as the combo index in text form, so the order of the
        ' AmountCombo items fixes what each stored digit means.
        Adjline0(AdjRecnum).calcBy0 = AmountCombo.SelectedIndex.ToString
        Adjline0(AdjRecnum).cost0 = Trim(AmountBox.Text)
        ' The stop date text is stored even when StopAdjCK is unticked. UseStopDate0 records
        ' whether it applies.
        Adjline0(AdjRecnum).StopDate0 = StopDate.Text
        If StopAdjCK.Checked = True Then
            Adjline0(AdjRecnum).UseStopDate0 = "1"
        Else
            Adjline0(AdjRecnum).UseStopDate0 = "0"
        End If
        If CheckAmountCK.Checked = True Then
            Adjline0(AdjRecnum).CheckAmount0 = "1"
        Else
            Adjline0(AdjRecnum).CheckAmount0 = "0"
        End If
        ' Deduction branch. Each SpecialCombo index from 1 to 8 sets a fixed AllowType0 letter and
        ' TupleType0, and forces TaxBeforeCk, which beforetax0 reads further down. Index 0 instead
        ' asks for the letter through the utilform dialog.
        If AllowanceCk.Checked = False Then
            ' Index 2 with studentck unticked asks once. Answering Yes ticks studentck, and No
            ' leaves it as it was.
            If SpecialCombo.SelectedIndex = 2 And studentck.Checked = False Then
                If MsgBox("Is this for a Student Loan?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground, "") = MsgBoxResult.Yes Then
                    studentck.Checked = True
                End If
            End If
            If SpecialCombo.SelectedIndex = 1 Then
                Adjline0(AdjRecnum).AllowType0 = "O"
                Adjline0(AdjRecnum).TupleType0 = "3"
                TaxBeforeCk.Checked = True
            End If
            If SpecialCombo.SelectedIndex = 2 Then
                Adjline0(AdjRecnum).AllowType0 = "T"
                Adjline0(AdjRecnum).TupleType0 = "0"
                TaxBeforeCk.Checked = False
            End If
            If SpecialCombo.SelectedIndex = 3 Then
                Adjline0(AdjRecnum).AllowType0 = "S"
                Adjline0(AdjRecnum).TupleType0 = "3"
                TaxBeforeCk.Checked = True
            End If
            If SpecialCombo.SelectedIndex = 4 Then
                Adjline0(AdjRecnum).AllowType0 = "O"
                Adjline0(AdjRecnum).TupleType0 = "6"
                TaxBeforeCk.Checked = False
            End If
            If SpecialCombo.SelectedIndex = 5 Then
                Adjline0(AdjRecnum).AllowType0 = "S"
                Adjline0(AdjRecnum).TupleType0 = "3"
                TaxBeforeCk.Checked = True
            End If
            If SpecialCombo.SelectedIndex = 6 Then
                Adjline0(AdjRecnum).AllowType0 = "O"
                Adjline0(AdjRecnum).TupleType0 = "6"
                TaxBeforeCk.Checked = False
            End If
            If SpecialCombo.SelectedIndex = 7 Then
                Adjline0(AdjRecnum).AllowType0 = "F"
                Adjline0(AdjRecnum).TupleType0 = "6"
                TaxBeforeCk.Checked = False
            End If
            If SpecialCombo.SelectedIndex = 8 Then
                Adjline0(AdjRecnum).AllowType0 = "W"
                Adjline0(AdjRecnum).TupleType0 = "6"
                TaxBeforeCk.Checked = False
            End If
            ' A deduction clears the allowance-only fields to fixed defaults: category and bank
            ' "0", special allowance type "0", no super flag and six spaces for the bulk tax
            ' amount.
            Adjline0(AdjRecnum).AdjCat0 = "0"
            Adjline0(AdjRecnum).AdjBank0 = "0"
            ' The creditor account, payment handling index and payment reference are kept only for
            ' deductions. The allowance branch clears those controls instead.
            Adjline0(AdjRecnum).SpecialDeduct0 = SpecialCombo.SelectedIndex.ToString
            Adjline0(AdjRecnum).creditorAct0 = Trim(CreditorBox.Text)
            Adjline0(AdjRecnum).HandlePayAdj0 = PaymentCombo.SelectedIndex.ToString
            Adjline0(AdjRecnum).RefPayAdj0 = Trim(PayRefBox.Text)
            Adjline0(AdjRecnum).SpecialAlowType0 = "0"
            Adjline0(AdjRecnum).BulkTax0 = "      "
            Adjline0(AdjRecnum).calcinSuperCon0 = "0"
            ' Standard deduction or child support. The utilform dialog is shown until the user
            ' enters O, G or D. On a bad entry the code beeps, the label-33 line resets the letter
            ' to a space, and the dialog opens again, so it cannot be left without a listed code.
            If SpecialCombo.SelectedIndex = 0 Then
                Adjline0(AdjRecnum).TupleType0 = "6"
                utilform.Label5.Text = "O = Other Deduction from Wage (Not Reported, after tax)." & Chr(13) & "G = Child support garnishee from wage, % taken off wage." & Chr(13) & "D = Child support deduction payment amount"
33:             If InStr(" OGD", Adjline0(AdjRecnum).AllowType0) < 2 Or Trim(Adjline0(AdjRecnum).AllowType0) = "" Then Adjline0(AdjRecnum).AllowType0 = " "
                utilform.allowtypeBox.Text = Adjline0(AdjRecnum).AllowType0
                utilform.LabelAllow.Text = "Standard Deduction or Child Support"
                utilform.allowPanel.Visible = True
                ' The dialog width is set separately for each type, to fit the help text placed in
                ' Label5.
                utilform.Width = 474
                utilform.tableBut.Visible = False
                utilform.ShowDialog()
                ' The entry is upper-cased before the check, so a lower-case "g" is accepted as
                ' "G".
                Adjline0(AdjRecnum).AllowType0 = UCase(utilform.allowtypeBox.Text)
                If InStr(" OGD", Adjline0(AdjRecnum).AllowType0) < 2 Then
                    Beep()
                    GoTo 33
                End If
            End If
        End If
        ' Allowance branch. The category falls back to the wage category and is then clamped to
        ' "1" when it is 0 or above 100. For example, a blank category with a wage category of 150
        ' becomes 150 and then "1".
        If AllowanceCk.Checked = True Then
            If Val(catAdjBox.Text) = 0 Then catAdjBox.Text = wageCatBox.Text
            If Val(catAdjBox.Text) = 0 Or Val(catAdjBox.Text) > 100 Then catAdjBox.Text = "1"
            Adjline0(AdjRecnum).AdjCat0 = Trim(catAdjBox.Text)
            Adjline0(AdjRecnum).AdjBank0 = BankCombo2.SelectedIndex.ToString
            Adjline0(AdjRecnum).SpecialDeduct0 = "0"
            ' The deduction-only controls are cleared here, so an allowance never carries creditor
            ' or payment reference data in the editor.
            CreditorBox.Text = "0"
            PaymentCombo.SelectedIndex = 0
            PayRefBox.Text = ""
            ' SpecialAllowCombo's index chooses TupleType0 below. Indices 2, 3, 5 and 6 each have
            ' their own letter dialog, and 4 and 7 set a fixed letter without asking.
            Adjline0(AdjRecnum).SpecialAlowType0 = SpecialAllowCombo.SelectedIndex.ToString
            Adjline0(AdjRecnum).BulkTax0 = Trim(TaxAmtBox.Text)
            If calcinsuperck.Checked = True Then
                Adjline0(AdjRecnum).calcinSuperCon0 = "1"
            Else
                Adjline0(AdjRecnum).calcinSuperCon0 = "0"
            End If
            ' Indices 0 and 1 share one dialog but use different help text, widths and default
            ' letters. An unlisted stored letter is replaced by "O" rather than a space, so the
            ' dialog opens with "O" already filled in.
            If SpecialAllowCombo.SelectedIndex = 0 Or SpecialAllowCombo.SelectedIndex = 1 Then
                Adjline0(AdjRecnum).TupleType0 = "2"
                If SpecialAllowCombo.SelectedIndex = 0 Then
                    utilform.Width = 424
                    utilform.Label5.Text = "O = All other allowances ( If none of below fit type )." & Chr(13) & "K = Task difficulty allowance " & Chr(13) & "B = Bonuses and Commissions " & Chr(13) & "D = Directors Fees "
                    If InStr(" OKBD", Adjline0(AdjRecnum).AllowType0) < 2 Or Trim(Adjline0(AdjRecnum).AllowType0) = "" Then Adjline0(AdjRecnum).AllowType0 = "O"
                Else
                    utilform.Width = 497
                    utilform.Label5.Text = "O = All other allowances ( If none of below fit type )." & Chr(13) & "C = Car expense Cents Per Kilometer allowance. " & Chr(13) & "A = Award transport payments." & Chr(13) & "L = Laundry allowances." & Chr(13) & "M = Award overtime meal allowance. " & Chr(13) & "T = Tool allowance / phone allowance / equipment to perform work. " & Chr(13) & "Q = Qualification allowance. / licenses / certificates ect. for job. " & Chr(13) & "R = Domestic / Overseas travel allowance above reasonable ATO limit." & Chr(13) & "*** K = Task difficulty allowance (taxable, use type 0 Special allowances.) "
                    If InStr(" OCALMTQRK", Adjline0(AdjRecnum).AllowType0) < 2 Or Trim(Adjline0(AdjRecnum).AllowType0) = "" Then Adjline0(AdjRecnum).AllowType0 = "O"
                End If
34:             utilform.allowtypeBox.Text = Adjline0(AdjRecnum).AllowType0
                utilform.LabelAllow.Text = "Select Allowances Tax Type"
                utilform.allowPanel.Visible = True
                utilform.tableBut.Visible = False
                utilform.ShowDialog()
                Adjline0(AdjRecnum).AllowType0 = UCase(utilform.allowtypeBox.Text)
                ' After the dialog, the accepted list for indices 0 and 1 is the same wider set "
                ' OCALMTQRKDB". A rejected entry beeps and jumps to the label-34 line, which shows
                ' the dialog again without resetting the letter.
                If InStr(" OCALMTQRKDB", Adjline0(AdjRecnum).AllowType0) < 2 Then
                    Beep()
                    GoTo 34
                End If
                ' Directors fees (D) and bonuses (B) override the TupleType0 of "2" set above with
                ' "9".
                If Adjline0(AdjRecnum).AllowType0 = "D" Then Adjline0(AdjRecnum).TupleType0 = "9"
                If Adjline0(AdjRecnum).AllowType0 = "B" Then Adjline0(AdjRecnum).TupleType0 = "9"
            End If
            ' Index 2 is special leave with TupleType0 "1". It follows the same loop as the
            ' others: an unlisted entry is reset to a space and the dialog reopens until C, P, W,
            ' A or O is given.
            If SpecialAllowCombo.SelectedIndex = 2 Then
                Adjline0(AdjRecnum).TupleType0 = "1"
                utilform.Label5.Text = "C = Holiday Cash out with out absence from work," & Chr(13) & "       Note Holidays will need to be reduced manually." & Chr(13) & Chr(13) & "P = Paid Parental Leave," & Chr(13) & "W = Workers Compensation," & Chr(13) & "A = Ancillary and Defence Leave, Jury and Eligible Community Service." & Chr(13) & "O = Other Paid Leave not included in," & Chr(13) & "       Standard wages or Above types."
35:             If InStr(" CPWAO", Adjline0(AdjRecnum).AllowType0) < 2 Or Trim(Adjline0(AdjRecnum).AllowType0) = "" Then Adjline0(AdjRecnum).AllowType0 = " "
                utilform.allowtypeBox.Text = Adjline0(AdjRecnum).AllowType0
                utilform.LabelAllow.Text = "Special Leave Type"
                utilform.allowPanel.Visible = True
                utilform.Width = 484
                utilform.tableBut.Visible = False
                utilform.ShowDialog()
                Adjline0(AdjRecnum).AllowType0 = UCase(utilform.allowtypeBox.Text)
                If InStr(" CPWAO", Adjline0(AdjRecnum).AllowType0) < 2 Then
                    Beep()
                    GoTo 35
                End If
            End If
            ' Indices 3, 4 and 5 all use TupleType0 "4". Index 3 asks for R or T, index 4 fixes
            ' the letter "D" without a dialog, and index 5 asks for B, E or W.
            If SpecialAllowCombo.SelectedIndex = 3 Then
                Adjline0(AdjRecnum).TupleType0 = "4"
                utilform.Label5.Text = "R = Where payment was for a genuine redundancy," & Chr(13) & "       invalidity or under an early retirement scheme." & Chr(13) & Chr(13) & "T = Payment was not a payment for a genuine redundancy," & Chr(13) & "       invalidity or under an early retirement scheme."
36:             If InStr(" RT", Adjline0(AdjRecnum).AllowType0) < 2 Or Trim(Adjline0(AdjRecnum).AllowType0) = "" Then Adjline0(AdjRecnum).AllowType0 = " "
                utilform.allowtypeBox.Text = Adjline0(AdjRecnum).AllowType0
                utilform.LabelAllow.Text = "Lump Sum (A) Type"
                utilform.allowPanel.Visible = True
                utilform.Width = 474
                utilform.tableBut.Visible = False
                utilform.ShowDialog()
                Adjline0(AdjRecnum).AllowType0 = UCase(utilform.allowtypeBox.Text)
                If InStr(" RT", Adjline0(AdjRecnum).AllowType0) < 2 Then
                    Beep()
                    GoTo 36
                End If
            End If
            If SpecialAllowCombo.SelectedIndex = 4 Then
                Adjline0(AdjRecnum).TupleType0 = "4"
                Adjline0(AdjRecnum).AllowType0 = "D"
            End If
            If SpecialAllowCombo.SelectedIndex = 5 Then
                Adjline0(AdjRecnum).TupleType0 = "4"
                utilform.Label5.Text = "B= Lump Sum  redundancy leave accrued before 1978 /5% tax. " & Chr(13) & "E= Lump Sum  Back pay accrued more than 12 months ago.  " & Chr(13) & "W= Lump Sum  Return to work payment "
38:             If InStr(" BEW", Adjline0(AdjRecnum).AllowType0) < 2 Or Trim(Adjline0(AdjRecnum).AllowType0) = "" Then Adjline0(AdjRecnum).AllowType0 = " "
                utilform.allowtypeBox.Text = Adjline0(AdjRecnum).AllowType0
                utilform.LabelAllow.Text = "Lump Sum other Type"
                utilform.allowPanel.Visible = True
                utilform.Width = 474
                utilform.tableBut.Visible = False
                utilform.ShowDialog()
                Adjline0(AdjRecnum).AllowType0 = UCase(utilform.allowtypeBox.Text)
                If InStr(" BEW", Adjline0(AdjRecnum).AllowType0) < 2 Then
                    Beep()
                    GoTo 38
                End If
                ' Only type E asks for a year, and the box offers the current year as its default.
                If Adjline0(AdjRecnum).AllowType0 = "E" Then
                    ' InputBox returns an empty string on Cancel, which keeps the 28-character
                    ' description set earlier. Otherwise the year leads the text, cut to 28 characters.
                    Rub = InputBox("Please input the Year back pay", "Year Must Be Entered", Year(Now).ToString)
                    ' For example, a four-digit year plus the 18-character " Back Pay\Lump Sum"
                    ' gives 22 characters, and Mid pads this with 6 spaces to 28.
                    If Rub <> "" Then Adjline0(AdjRecnum).DesAdjust0 = Mid(Rub & " Back Pay\Lump Sum" & Space(28), 1, 28)
                End If
            End If
            ' Index 6 is termination with TupleType0 "5". Its dialog loops on the label-39 line
            ' until one of R, O, S, P, D, B, N or T is entered.
            If SpecialAllowCombo.SelectedIndex = 6 Then
                Adjline0(AdjRecnum).TupleType0 = "5"
                utilform.Label5.Text = "R = ETP early retirement, gen-redundancy, invalidity, injury, " & Chr(13) & "       unfair dismissal, harassment, discrimination." & Chr(13) & "O = Other gift, gratuity, lieu notice, unused sick,RDOs. " & Chr(13) & "S = ETP split paid to Employee code O last Year & this Year." & Chr(13) & "P = ETP split paid to Employee code R last Year & this Year " & Chr(13) & "D = Death paid to a Dependant of deceased. " & Chr(13) & "B = Death paid to non-Dependant Year/Year." & Chr(13) & "N = Death paid to non-Dependant of deceased." & Chr(13) & "T = Death paid to a trustee estate."
39:             If InStr(" ROSPDBNT", Adjline0(AdjRecnum).AllowType0) < 2 Or Trim(Adjline0(AdjRecnum).AllowType0) = "" Then Adjline0(AdjRecnum).AllowType0 = " "
                utilform.allowtypeBox.Text = Adjline0(AdjRecnum).AllowType0
                utilform.LabelAllow.Text = "Termination / Redundancy Type"
                utilform.allowPanel.Visible = True
                utilform.Width = 424
                utilform.tableBut.Visible = False
                utilform.ShowDialog()
                Adjline0(AdjRecnum).AllowType0 = UCase(utilform.allowtypeBox.Text)
                If InStr(" ROSPDBNT", Adjline0(AdjRecnum).AllowType0) < 2 Then
                    Beep()
                    GoTo 39
                End If
            End If
            ' Index 7 sets TupleType0 "9" and the letter "C" without a dialog.
            If SpecialAllowCombo.SelectedIndex = 7 Then
                Adjline0(AdjRecnum).TupleType0 = "9"
                Adjline0(AdjRecnum).AllowType0 = "C"
            End If
        End If
        ' This runs after the deduction branch may have changed TaxBeforeCk, so beforetax0 takes
        ' the forced value rather than what the user last ticked.
        If TaxBeforeCk.Checked = True Then
            Adjline0(AdjRecnum).beforetax0 = "1"
        Else
            Adjline0(AdjRecnum).beforetax0 = "0"
        End If
        ' The finished working line is written into Adjmain0 at the slot given by its own reccord0
        ' field, read with Val. The editor panel is then swapped back to the list, and
        ' resetlistall refreshes the list.
        Adjmain0(CInt(Val(Adjline0(AdjRecnum).reccord0))) = Adjline0(AdjRecnum)
        adjustmentList.Visible = True
        listButPanel.Visible = True
        adjeditpanel.Visible = False
        resetlistall()
    End Sub

    ''' <summary>
    ''' Digit-only entry for TaxfileBox. Enter and Down move forward and Up moves back through the
    ''' tab order, wrapping and including nested controls.
    ''' </summary>
    Private Sub actnumbox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TaxfileBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
        ' The cursor movement and erase keys return early, so they are never blocked by the digit
        ' filter below.
        If e.KeyData = Keys.Left Then Exit Sub
        If e.KeyData = Keys.Right Then Exit Sub
        If e.KeyData = Keys.Back Then Exit Sub
        If e.KeyData = Keys.Delete Then Exit Sub
        ' Top-row digits have key values 48 to 57 and keypad digits 96 to 105. A top-row digit
        ' held with Shift or another modifier fails the first test and then the keypad test, so it
        ' is suppressed. Letters and punctuation are suppressed the same way.
        If e.KeyValue < 48 Or e.KeyValue > 57 Or e.Modifiers <> Keys.None Then
            If e.KeyValue < 96 Or e.KeyValue > 105 Then
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calls DroppedDown and Tag through late binding on sender, so it relies on each handled
    ''' control being a combo box. The list opens as soon as the box is entered, and the tag text is
    ''' shown as help.
    ''' </summary>
    Private Sub medcareCombo_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles medcareCombo.Enter, rdoTypeCombo.Enter, BankCombo.Enter, BankCombo2.Enter, SpecialAllowCombo.Enter, AmountCombo.Enter, PaymentCombo.Enter, SpecialCombo.Enter, SuperBankcombo.Enter
        sender.DroppedDown = True
        helpbox.Text = sender.tag
    End Sub

    Private Sub wageCombo_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles wageCombo.MouseClick, medcareCombo.MouseClick, rdoTypeCombo.MouseClick, payTypeCombo.MouseClick, BankCombo.MouseClick, BankCombo2.MouseClick, SpecialAllowCombo.MouseClick, AmountCombo.MouseClick, PaymentCombo.MouseClick, SpecialCombo.MouseClick, SuperBankcombo.MouseClick
        sender.DroppedDown = True
    End Sub

    ''' <summary>
    ''' In combo boxes Right and Enter move forward and Left moves back. Up and Down are not handled
    ''' here, so they still change the selected item.
    ''' </summary>
    Private Sub medcareCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles wageCombo.KeyDown, medcareCombo.KeyDown, rdoTypeCombo.KeyDown, payTypeCombo.KeyDown, BankCombo.KeyDown, BankCombo2.KeyDown, SpecialAllowCombo.KeyDown, AmountCombo.KeyDown, PaymentCombo.KeyDown, SpecialCombo.KeyDown, SuperBankcombo.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Right Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Left Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Date boxes handle only Enter, so the arrow keys still edit within the date.
    ''' </summary>
    Private Sub DOBBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DOBBox.KeyDown, StartDatebox.KeyDown, PaidToDate.KeyDown, LastPayDatebox.KeyDown, StopDate.KeyDown
        If e.KeyData = Keys.Enter Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' The check box that has focus is shown in DodgerBlue, and the matching Leave handler turns it
    ''' transparent again.
    ''' </summary>
    Private Sub salaryCk_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles CheckAmountCK.Enter, studentck.Enter, sick10Chk.Enter, calcinsuperck.Enter, noIncTaxCk.Enter, StopAdjCK.Enter, SuperCk.Enter, docCk.Enter, TaxBeforeCk.Enter, TaxFreeCk.Enter, NotAusResCk.Enter, MemoCk.Enter, DeductionCk.Enter, DeactivateCk.Enter, AllowanceCk.Enter
        sender.backcolor = Color.DodgerBlue
        helpbox.Text = sender.tag
    End Sub

    Private Sub salaryCk_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles CheckAmountCK.Leave, studentck.Leave, sick10Chk.Leave, calcinsuperck.Leave, noIncTaxCk.Leave, StopAdjCK.Leave, docCk.Leave, TaxBeforeCk.Leave, TaxFreeCk.Leave, NotAusResCk.Leave, MemoCk.Leave, DeductionCk.Leave, DeactivateCk.Leave, AllowanceCk.Leave
        sender.backcolor = Color.Transparent
    End Sub

    Private Sub weekTotBox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles weekTotBox.Leave

    End Sub

    ''' <summary>
    ''' Runs whenever any rate or hours field, or wageCombo, is left. It warns when Hours Per Wage
    ''' is 0 but still works out the total. Each rate is rewritten with 2 to 5 decimals, so "25.5"
    ''' shows as "25.50".
    ''' </summary>
    Private Sub HourRatebox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles HoursStd1Box.Leave, overTimeRate2box.Leave, overTimeRate1box.Leave, wageCombo.Leave, HourRatebox3.Leave, HourRatebox2.Leave, HourRatebox1.Leave, HourOvT2Box.Leave, HourOvT1Box.Leave, HoursStd2Box.Leave, HoursStd3Box.Leave
        Dim wagecalc As Decimal
        If Val(HoursStd1Box.Text) = 0 Then MsgBox("Please enter 'Hours Per Wage' in Wage Payment Settings, so totals will calculate.")
        HourRatebox1.Text = Format(Val(HourRatebox1.Text), "0.00###")
        HourRatebox2.Text = Format(Val(HourRatebox2.Text), "0.00###")
        HourRatebox3.Text = Format(Val(HourRatebox3.Text), "0.00###")
        overTimeRate1box.Text = Format(Val(overTimeRate1box.Text), "0.00###")
        overTimeRate2box.Text = Format(Val(overTimeRate2box.Text), "0.00###")
        weekTotBox.Text = " "
        wagecalc = 0
        ' RDO types 1 to 3 take the weekly RDO hours off the first standard hours. For example, a
        ' rate of 30 with 38 hours and 0.4 RDO hours gives 30 × 37.6 = 1128.00. The second and
        ' third rates and both overtime rates are then added on.
        If rdoTypeCombo.SelectedIndex > 0 And rdoTypeCombo.SelectedIndex < 4 Then
            wagecalc = Val(HourRatebox1.Text) * (Val(HoursStd1Box.Text) - Val(RdoPerweekBox.Text))
            wagecalc = wagecalc + CDec(Val(HourRatebox2.Text) * Val(HoursStd2Box.Text))
            wagecalc = wagecalc + CDec(Val(HourRatebox3.Text) * Val(HoursStd3Box.Text))
            wagecalc = wagecalc + CDec(Val(overTimeRate1box.Text) * Val(HourOvT1Box.Text))
            wagecalc = wagecalc + CDec(Val(overTimeRate2box.Text) * Val(HourOvT2Box.Text))
            weekTotBox.Text = Format(wagecalc, "0.00##")
            Label30.Text = "Wage-RDO Total $"
        Else
            ' With no RDO type, or an index of 4 or more, the first rate is multiplied by the full
            ' standard hours. The rest of the sum is the same as above.
            wagecalc = Val(HourRatebox1.Text) * Val(HoursStd1Box.Text)
            wagecalc = wagecalc + CDec(Val(HourRatebox2.Text) * Val(HoursStd2Box.Text))
            wagecalc = wagecalc + CDec(Val(HourRatebox3.Text) * Val(HoursStd3Box.Text))
            wagecalc = wagecalc + CDec(Val(overTimeRate1box.Text) * Val(HourOvT1Box.Text))
            wagecalc = wagecalc + CDec(Val(overTimeRate2box.Text) * Val(HourOvT2Box.Text))
            weekTotBox.Text = Format(wagecalc, "0.00##")
            Label30.Text = "Wage Total $"
        End If
        ' The total box is disabled because this handler is the only thing shown here that fills
        ' it. It is rebuilt from the rate and hours fields each time.
        weekTotBox.Enabled = False
    End Sub

    Private Sub DescripBox_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles DescripBox.Enter
        ' Each time the description box gets focus, it is passed to C1Spell1.CheckTyping, and then
        ' its tag is shown as help.
        C1Spell1.CheckTyping(DescripBox)
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Adjustment editor fields share the key map of the tax file box: Enter and Down move forward
    ''' and Up moves back. There is no digit filter, so the amount and creditor boxes accept any
    ''' key.
    ''' </summary>
    Private Sub TaxBeforeCk_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DeactivateCk.KeyDown, TaxBeforeCk.KeyDown, DeductionCk.KeyDown, PayRefBox.KeyDown, DescripBox.KeyDown, catAdjBox.KeyDown, AllowanceCk.KeyDown, CreditorBox.KeyDown, AmountBox.KeyDown

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

End Class
