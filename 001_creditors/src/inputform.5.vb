' Handles entry and editing of one creditor bill: an amount, its tax and personal share, a bank
' number kept in step with a bank list, and OK/More buttons that write the bill. Typing C in the
' tax or personal box fills it from the amount. Leaving those boxes checks the GST/BAS codes in
' the category label against the figures. bankbox and banklist both set the shared banknum.
' okbut_Click checks the input, packs the fields into temprec0, writes the bill and the customer
' balance to their files, adds an audit line and picks the next form to show; morebut_Click reuses
' it and then refreshes the list form.
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A C in the box means take the tax included in the total at the default rate, amount / (100 +
    ''' rate) * rate; an amount of 110 at rate 10 gives 110 / 110 * 10 = 10.00.
    ''' </summary>
    Private Sub taxbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxbox.Leave
        If UCase(Trim(taxbox.Text)) = "C" Then
            If Val(amtbox.Text) <> 0 Then
                taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
            Else
                MsgBox(" No Total Amount was entered above")
            End If
        End If
        ' Codes are checked only when the tax differs from the computed figure. A C left in place
        ' because the amount was zero reads as 0, the same as the computed 0.00, so no code
        ' warning follows.
        If Val(taxbox.Text) <> Val(Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")) Then
            ' The checks are substring tests on the label text. A G10 or G11 category whose tax
            ' differs from the computed figure also needs a G13 or G14.
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G13") = 0 And InStr(catnamelabel.Text, "G14") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G14 or G13")
                End If
            End If
            ' The trailing space stops G1 from matching G10 to G19.
            If InStr(catnamelabel.Text, "G1 ") > 0 Then
                If InStr(catnamelabel.Text, "G3") = 0 And InStr(catnamelabel.Text, "G4") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G4 or G3")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The C key fills the personal share as amount times the category's percentage; amount 200
    ''' with catper0 of 25 gives 200 * 0.25 = 50.00. KeyUp runs after the C has gone into the box,
    ''' so the whole text is replaced.
    ''' </summary>
    Private Sub personbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles personbox.KeyUp
        If e.KeyCode = Keys.C Then
            If Val(amtbox.Text) <> 0 Then
                I = Val((cat0(catnum).catper0))
                personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
            Else
                MsgBox(" No Total Amount was entered above")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same C fill as the KeyUp handler, for a C that is still in the box when focus
    ''' leaves.
    ''' </summary>
    Private Sub personbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles personbox.Leave
        If UCase(Trim(personbox.Text)) = "C" Then
            If Val(amtbox.Text) <> 0 Then
                I = Val((cat0(catnum).catper0))
                personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
            Else
                MsgBox(" No Total Amount was entered above")
            End If
        End If
        ' Any non-zero personal amount runs the code checks. G1 and G7 are matched with a trailing
        ' space, so longer codes that start the same way don't count.
        If Val(personbox.Text) <> 0 Then
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G15") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G15 ")
                End If
            End If
            If InStr(catnamelabel.Text, "G1 ") > 0 And InStr(catnamelabel.Text, "G7 ") = 0 Then
                MsgBox("Personal Injection Income should be entered seperatley with No BAS Codes -OR- Have a G7 code")
            End If
        End If
    End Sub

    Private Sub bankbox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bankbox.MouseClick
        ' The list stays visible until focus enters one of the boxes handled by desboxhelp_Enter.
        banklist.Visible = True
    End Sub

    Private Sub desboxhelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
ordbox.Enter, amtbox.Enter, invbox.Enter, invdaybox.Enter, invyearbox.Enter, _
personbox.Enter, taxbox.Enter, daybox.Enter, YearBox.Enter, repeatBox.Enter, MonthBox.Enter, invmonthbox.Enter, CopyBox.Enter
        ' Hides the bank list and shows the entered control's Tag as help. The Tag is read
        ' late-bound from sender.
        banklist.Visible = False
        helpbox.Text = sender.tag
    End Sub

    Private Sub desbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles _
namebox.MouseEnter, _
cardck.MouseEnter, ABAck.MouseEnter, bsbNoBox.MouseEnter, bsbnameBox.MouseEnter, acctBox.MouseEnter, _
invbox.MouseEnter, ordbox.MouseEnter, invdaybox.MouseEnter, invyearbox.MouseEnter, invmonthbox.MouseEnter, _
amtbox.MouseEnter, taxbox.MouseEnter, personbox.MouseEnter, desbox.MouseEnter, refBox.MouseEnter, TermsBox.MouseEnter, _
repeatBox.MouseEnter, CopyBox.MouseEnter, daybox.MouseEnter, YearBox.MouseEnter, MonthBox.MouseEnter, _
banklabel.MouseEnter, catnamelabel.MouseEnter, catnumlabel.MouseEnter, _
Label1.MouseEnter, _
Label7.MouseEnter, Label8.MouseEnter, Label9.MouseEnter, Label10.MouseEnter, _
Label12.MouseEnter, Label13.MouseEnter, Label14.MouseEnter, Label15.MouseEnter, Label17.MouseEnter, _
Label18.MouseEnter, Label19.MouseEnter, Label20.MouseEnter
        ' Hovering over any listed control shows its Tag in the help box.
        helpbox.Text = sender.tag
    End Sub

    Private Sub bankbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bankbox.KeyUp
        ' Only bank numbers 1 to 40 are acted on. Anything else, including an empty box, leaves
        ' the list selection alone.
        If Val(bankbox.Text) > 40 Or Val(bankbox.Text) < 1 Then
            Exit Sub
        Else
            ' Bank number n is list item n - 1, so the list must hold at least n items in bank
            ' order.
            banklistindex = Val(bankbox.Text) - 1
            banklist.Items(banklistindex).Focused = True
            banklist.Items(banklistindex).Selected = True
            banklist.EnsureVisible(banklistindex)
            banknum = Val(bankbox.Text)
        End If
    End Sub

    Private Sub bankbox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bankbox.Leave
        ' An out-of-range bank is cleared and focus is sent back. banknum and BANK0 are still set
        ' below from the now empty text, which gives 0.
        If Val(bankbox.Text) > 40 Or Val(bankbox.Text) < 1 Then
            bankbox.Text = ""
            Beep()
            bankbox.Focus()
        End If
        banknum = Val(bankbox.Text)
        temprec0.BANK0 = (banknum).ToString
    End Sub

    Private Sub bankbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bankbox.TextChanged
        ' Rejects text whose first two characters are worth more than 40, or that has more than
        ' two non-blank characters. Clearing the text runs this handler again on an empty string,
        ' which passes both tests.
        If Val(Mid(bankbox.Text, 1, 2)) > 40 Then
            bankbox.Text = ""
            Beep()
        End If
        If Len(Trim(bankbox.Text)) > 2 Then
            bankbox.Text = ""
            Beep()
        End If
    End Sub
    Private Sub banklist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles banklist.KeyDown
        ' Tab hands focus back to bankbox and is suppressed, so focus does not move on.
        If e.KeyData = Keys.Tab And mainpanel.Enabled = True Then
            e.SuppressKeyPress = True
            bankbox.Focus()
            Exit Sub
        End If
        If e.KeyData = Keys.Enter Then
            If mainpanel.Enabled = True AndAlso banklist.FocusedItem IsNot Nothing Then
                ' The first two characters of an item are taken as its bank number.
                bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)
                bankbox.Focus()
            End If
            Exit Sub
        End If
        ' Space starts a new typed search. It then leaves at the digit test below, because its key
        ' value is 32.
        If e.KeyData = Keys.Space Then
            keysfind = ""
            helpbox.Text = ""
        End If
        ' Only top-row digit keys (values 48 to 57) extend the search; keypad digits are ignored.
        If e.KeyValue < 48 Or e.KeyValue > 57 Then
            Exit Sub
        End If
        ' Digits build up, so typing 1 then 2 looks for the first item that starts with 12.
        keysfind = keysfind & Chr(e.KeyData)
        Dim retrys As Integer = 0
loop1:
        helpbox.Text = keysfind
        banklist.BeginUpdate()
        Dim xm As Integer
        H = -1
        For I = H + 1 To banklist.Items.Count - 1
            ' Padding with spaces means an item text shorter than the typed digits is compared as
            ' blanks past its end, so it can't match.
            If Microsoft.VisualBasic.Left(Trim(banklist.Items(I).Text) & Space(30), Len(keysfind)) = keysfind Then
                H = I
                xm = I
                Exit For
            End If
        Next
        My.Application.DoEvents()
        banklist.Items(xm).Focused = True
        banklist.Items(xm).Selected = True
        banklist.EndUpdate()
        banklist.Focus()
        banklist.EnsureVisible(xm)
        ' If no item starts with the built-up digits, the search restarts once from just the last
        ' digit, with a beep. retrys stops it from looping again.
        If H = -1 And retrys = 0 Then
            keysfind = Chr(e.KeyData)
            retrys = 1
            Beep()
            GoTo loop1
        End If
        Exit Sub
    End Sub
    Private Sub morebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles morebut.Click
        ' Saves through okbut_Click, which sees this button as sender. For a new bill that resets
        ' the form instead of leaving it. The list form is then refreshed.
        okbut_Click(sender, e)
        Cursor = Cursors.WaitCursor
        listForm.RefreshBut_Click(Nothing, Nothing)
        Cursor = Cursors.Default
    End Sub
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Dim lines As String
        Dim linesa As String
        ' These checks stop before anything is written. A total is required, and a C still in the
        ' tax or personal box must be resolved first.
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(taxbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Tax Box or put in a [ 0 ]. ")
            taxbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(personbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Personal Box or put in a [ 0 ]. ")
            personbox.Focus()
            Exit Sub
        End If
        ' An empty or zero bank defaults to bank 1.
        If Val(bankbox.Text) = 0 Then
            bankbox.Text = "1"
        End If
        banknum = Val(bankbox.Text)

        desbox.Enabled = True
        desbox.Focus()
        desbox.SelectAll()
        If Trim(desbox.Text) <> "" Then
            ' The description is saved to the customer's bank record only when custrecnum is above
            ' 1.
            If custrecnum > 1 Then
                custbank0.description0 = Trim(desbox.Text) + " "
                saveone("SNamebank.bw1", 0, custrecnum, 14, 128)
            End If
        End If
        ' For a direct deposit, the BSB is rebuilt as nnn-nnn from its first and last three
        ' characters. For 123-45, Right gives -45 and Abs makes it 45, which formats as 045,
        ' giving 123-045.
        If (Trim(bsbNoBox.Text) <> "" And UCase(Trim(cqhbox.Text)) = "DDEPOSIT") Then
            custbank0.CustBankActName0 = bsbnameBox.Text + " "
            bsbNoBox.Text = Format(Val(Mid(Trim(bsbNoBox.Text), 1, 3)), "000") + "-" + Format(Math.Abs(Val(Microsoft.VisualBasic.Right(Trim(bsbNoBox.Text), 3))), "000")
            custbank0.BsbAcct0 = Trim(bsbNoBox.Text) + Trim(acctBox.Text) + " "
            saveone("SNamebank.bw1", 0, custrecnum, 14, 128)
        End If
        ' Fields are stored as fixed-width, zero-padded text; an amount of 123.4 becomes
        ' 00000123.40, and the tax field has two fewer integer digits.
        temprec0.recnum0 = (Trim(Str(recnum)) & " ")
        temprec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
        temprec0.day0 = Trim(Format(Val(invdaybox.Text), "#00"))
        temprec0.mon0 = Trim(Format(Val(invmonthbox.Text), "#00"))
        temprec0.year0 = Trim(Format(Val(invyearbox.Text), "#0000"))
        temprec0.inv0 = Mid(UCase(invbox.Text) & Space(12), 1, 12)
        temprec0.order0 = Mid(UCase(ordbox.Text) & Space(12), 1, 12)
        ' The description is capitalised on its first letter, lower-cased after that and padded or
        ' cut to 30 characters.
        temprec0.dis0 = Microsoft.VisualBasic.UCase(Mid(desbox.Text, 1, 1)) & Microsoft.VisualBasic.LCase(Microsoft.VisualBasic.Mid((desbox.Text & Space(30)), 2, 29))
        temprec0.nam0 = BCaseF(LCase(namebox.Text)) + " "
        temprec0.BANK0 = Trim(Format(Val(bankbox.Text), "00"))
        banknum = Val(temprec0.BANK0)
        If Trim(cqhbox.Text) = "" Then
            cqhbox.Text = "Cash"
        End If
        temprec0.chk0 = Mid(cqhbox.Text & Space(10), 1, 10)
        temprec0.RecTot0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
        temprec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
        temprec0.tax0 = Trim(Format(Val(taxbox.Text), "#000000.00"))
        temprec0.deposit0 = "00000000"
        temprec0.remit0 = "0000-000"
        ' SupPay0 comes from custrec0 as it was loaded before this call; the customer is reloaded
        ' only further down.
        temprec0.SupPay0 = custrec0.ActToPay0
        temprec0.locktag0 = "0"
        ' crdate0 is the year followed by the month, so comparing it as text follows date order.
        temprec0.crdate0 = temprec0.year0 & temprec0.mon0
        temprec0.repeat0 = Trim(repeatBox.Text)
        temprec0.supplier0 = Trim(Str(custrecnum)) & " "
        temprec0.ArayRecNum0 = " "
        temprec0.supplink0 = custrec0.LINK0
        temprec0.PayReferance0 = Trim(refBox.Text) + " "
        temprec0.terms0 = Trim(TermsBox.Text)
        ' A blank or zero term falls back to the customer's standard term.
        If Val(temprec0.terms0) = 0 Then
            temprec0.terms0 = custrec0.term0
        End If
        If autoddCk.Checked = True Then
            temprec0.AutoDDuct0 = "1"
        Else
            temprec0.AutoDDuct0 = "0"
        End If
        temprec0.spare0 = " "
        If CredNew = 1 Then
            lastrecin = Trim(cat0(catnum).catnam0) & " / " & Trim(temprec0.nam0) & " = " & Format(temprec0.RecTot0, "currency")
            ' SaveNewRec receives the current end marker in H and returns the new one. A return of
            ' 0 means the write failed, and the method stops before the balance or audit file are
            ' touched.
            H = recENDI
            SaveNewRec("credrec.led", H, recnum, RCln)
            If H = 0 Then
                Exit Sub
            End If
            recENDI = H
            rec0(recnum) = temprec0
            AgeRecord(recnum)

            custrecnum = Val(temprec0.supplier0)
            loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
            ' An audit line is appended to a file named after the current year.
            lines = dateyear0 & "-" & datemonth0 & "-" & dateday0 & " - " & Trim(User0(UH + 1).username0) & " - ADD bills for" & Trim(custrec0.first0) & " " & Trim(custrec0.name0) & vbNewLine
            loadfiletext(NetPath & dateyear0 & "C.aud", lines, 1, 1)
            ' WAGE orders are saved but not added to the customer's balance.
            If UCase(Trim(temprec0.order0)) <> "WAGE" Then
                custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + Val(temprec0.RecTot0), "#0000000000.00")
            End If
            ' The customer record is written back only when it has a name, but the in-memory array
            ' is updated either way.
            If Trim(custrec0.name0) <> "" Then
                saveone("Snamedata.bw3", 0, custrecnum, 10, custln)
            End If
            custaray0(custrecnum).pointBAL0 = custrec0.pointBAL0
        Else
            ' An edit overwrites the bill in place at recnum.
            saveone("credrec.led", 0, recnum, 1, RCln)

            custrecnum = Val(temprec0.supplier0)
            loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
            linesa = dateyear0 & "-" & datemonth0 & "-" & dateday0 & " - " & Trim(User0(UH + 1).username0) & " - Change bills for" & Trim(custrec0.first0) & " " & Trim(custrec0.name0) & vbNewLine
            loadfiletext(NetPath & dateyear0 & "C.aud", linesa, 1, 1)
            If UCase(Trim(temprec0.order0)) <> "WAGE" Then
                ' The old amount is swapped for the new one; a balance of 500 with old 100 and new
                ' 150 becomes 550.
                custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) - oldAmount + Val(temprec0.RecTot0), "#0000000000.00")
            End If
            If Trim(custrec0.name0) <> "" Then
                saveone("Snamedata.bw3", 0, custrecnum, 10, custln)
            End If
            custaray0(custrecnum).pointBAL0 = custrec0.pointBAL0
        End If
        ' A caller named Paybut only wants the save, so form navigation is skipped.
        If (sender.name.ToString = "Paybut") Then
            Exit Sub
        End If
        ' A new bill saved from More resets the form for another entry through its VisibleChanged
        ' handler.
        If CredNew = 1 And (sender.name.ToString = "morebut") Then
            rec0(recnum) = temprec0
            AgeRecord(recnum)
            inputform_VisibleChanged(0, e)
            Exit Sub
        ElseIf CredNew = 1 Then
            rec0(recnum) = temprec0
            AgeRecord(recnum)
            custForm.Show()
            custForm.Cursor = Cursors.Default
            Me.Hide()
            Exit Sub
        End If
        ' For an edit, listreturn picks the form to return to (1 the list, 2 the customer form,
        ' otherwise credform) and is reset to 0.
        If CredNew = 0 Then
            rec0(recnum) = temprec0
            AgeRecord(recnum)
            If listreturn = 1 Then
                listreturn = 0
                listForm.Show()
                Me.Hide()
                listForm.Cursor = Cursors.WaitCursor
                listForm.Cursor = Cursors.Default
                listForm.Activate()
                Exit Sub
            End If
            If listreturn = 2 Then
                listreturn = 0
                custForm.Show()
                Me.Hide()
                Exit Sub
            End If
            credform.Show()
            credform.Cursor = Cursors.Default
            Me.Hide()
        End If
    End Sub

End Class
