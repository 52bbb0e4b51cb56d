' Runs the till-count and day-takings parts of the setup form. Mouse-enter handlers copy each
' control's Tag into helpbox. The denomination boxes feed doCalcBut_Click, which totals the drawer
' and compares it with the takings record. Leaving a count box recalculates and then saves the
' count into the selected day file through SavedrawBut_Click. Choosing a file in DayFileList1
' loads it, fills the payment boxes and, through lastlog, the counts. The edit buttons unlock the
' payment boxes and save the changes as a separate adjustment record rather than rewriting the
' loaded totals.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Runtime.InteropServices

Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shared hover handler: helpbox shows whatever is in the hovered control's Tag, read
    ''' late-bound through Object, so each control's help text lives in its Tag.
    ''' </summary>
    Private Sub BookUpbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles defaultTaxBox.MouseEnter, bookDnBut.MouseEnter, BookUpbut.MouseEnter, OrderCk.MouseEnter, askChequeCk.MouseEnter, lastInvNoBut.MouseEnter, LastInvNoBox.MouseEnter, term7daysCk.MouseEnter, showCostCk.MouseEnter, ArchLockCk.MouseEnter, OrderOnlyUnpaidCk.MouseEnter, custPreBox.MouseEnter, AddAndPhCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub AllToInvCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles card2Ck.MouseEnter, Card3Ck.MouseEnter, card4Ck.MouseEnter, Card5Ck.MouseEnter, cashCk.MouseEnter, EftposCk.MouseEnter, ChequeCk.MouseEnter, card1ck.MouseEnter, ButtNameBox.MouseEnter, catCombo.MouseEnter, bankCombo.MouseEnter, LogInvCK.MouseEnter, logDayCk.MouseEnter, DaysTakeCk.MouseEnter, Button7.MouseEnter, LogDaybut.MouseEnter, loadlast3but.MouseEnter, printset3but.MouseEnter, lhead3but.MouseEnter, AllToInvCk.MouseEnter, BothLogCk.MouseEnter, viewdaytakeBut.MouseEnter, qcashCk.MouseEnter, cashoutCk.MouseEnter, laybyCk.MouseEnter, Button14.MouseEnter, Button15.MouseEnter, Button16.MouseEnter, Button17.MouseEnter, doCalcBut.MouseEnter, printcalcBut.MouseEnter, chkbutOptCk.MouseEnter, AllTillsAsOneChk.MouseEnter, SavedrawBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub poleOnCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DrawStopCk.MouseEnter, PoleMessBox.MouseEnter, poleOnCk.MouseEnter, PolePortCombo.MouseEnter, PoleRateCombo.MouseEnter, PoleTestBut.MouseEnter, PoleItemCk.MouseEnter, poleCD5520Ck.MouseEnter, poleEpsonCk.MouseEnter, PrintCk.MouseEnter, smallreceiptCk.MouseEnter, AlwaysPrintActCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Leaving the float box recalculates and saves the count first, so the drawer figures are
    ''' stored whether or not the user accepts the prompt below.
    ''' </summary>
    Private Sub TextBox13_Leave(sender As Object, e As System.EventArgs) Handles TextBox13.Leave
        doCalcBut_Click(Nothing, Nothing)
        SavedrawBut_Click(Nothing, e)
        If MsgBox("Would You like to save the Start Float as the default", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "SAVE DEFAULT") = MsgBoxResult.Yes Then
            ' Only on Yes is the float, normalised to two decimals, copied into the computer's
            ' setup record and written to that computer's posSetup file.
            posCompSetup0.defaultTillFloat0 = Format(Val(TextBox13.Text), "0.00")
            saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
        End If
    End Sub

    ''' <summary>
    ''' Copies the counts held in TillDrawCnt0 into the denomination boxes and recalculates.
    ''' DayFileList1_Click calls it after Loaddaytake, so the boxes show the loaded day's count.
    ''' </summary>
    Sub lastlog()
        TextBox1.Text = TillDrawCnt0.note100
        TextBox2.Text = TillDrawCnt0.note50
        TextBox3.Text = TillDrawCnt0.note20
        TextBox4.Text = TillDrawCnt0.note10
        TextBox5.Text = TillDrawCnt0.note5_0
        TextBox6.Text = TillDrawCnt0.coin200
        TextBox7.Text = TillDrawCnt0.coin50
        TextBox8.Text = TillDrawCnt0.coin20
        TextBox9.Text = TillDrawCnt0.coin100
        TextBox10.Text = TillDrawCnt0.coin10
        TextBox11.Text = TillDrawCnt0.coin5_0
        TextBox13.Text = Format(Val(TillDrawCnt0.Float0), "0.00")
        doCalcBut_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Multiplies each box's count by a fixed value, shows each line total and builds a running
    ''' sum. The first six values (0.05 to 2) form the coin subtotal and the rest the note subtotal.
    ''' Example: 10 in TextBox1 and 3 in TextBox7 give 0.50 + 15 = 15.50 in TextBox12, coins 0.50
    ''' and notes 15.00.
    ''' </summary>
    Private Sub doCalcBut_Click(sender As Object, e As System.EventArgs) Handles doCalcBut.Click
        Dim noteTot As Decimal

        ' A blank or zero float falls back to the stored default float, so the drawer-minus-float
        ' figure is never worked out against zero.
        If Val(TextBox13.Text) = 0 Then TextBox13.Text = Format(Val(Trim(posCompSetup0.defaultTillFloat0)), "0.00")

        noteTot = Val(TextBox1.Text) * 0.05
        totLabel1.Text = Format(Val(TextBox1.Text) * 0.05, "c")

        noteTot += CDec(Val(TextBox2.Text) * 0.1)
        totLabel2.Text = Format(Val(TextBox2.Text) * 0.1, "c")

        noteTot += CDec(Val(TextBox3.Text) * 0.2)
        totLabel3.Text = Format(Val(TextBox3.Text) * 0.2, "c")

        noteTot += CDec(Val(TextBox4.Text) * 0.5)
        totLabel4.Text = Format(Val(TextBox4.Text) * 0.5, "c")

        noteTot += CDec(Val(TextBox5.Text) * 1)
        totLabel5.Text = Format(Val(TextBox5.Text) * 1, "c")

        noteTot += CDec(Val(TextBox6.Text) * 2)
        totLabel6.Text = Format(Val(TextBox6.Text) * 2, "c")

        ' Snapshot taken after the sixth value, so coinLabel holds only the 0.05 to 2 lines;
        ' noteTot keeps growing and NotesLabel later shows the difference.
        Dim coinTot As Decimal = noteTot
        coinLabel.Text = Format(coinTot, "c")
        noteTot += CDec(Val(TextBox7.Text) * 5)
        totLabel7.Text = Format(Val(TextBox7.Text) * 5, "c")

        noteTot += CDec(Val(TextBox8.Text) * 10)
        totLabel8.Text = Format(Val(TextBox8.Text) * 10, "c")

        noteTot += CDec(Val(TextBox9.Text) * 20)
        totLabel9.Text = Format(Val(TextBox9.Text) * 20, "c")

        noteTot += CDec(Val(TextBox10.Text) * 50)
        totLabel10.Text = Format(Val(TextBox10.Text) * 50, "c")

        noteTot += CDec(Val(TextBox11.Text) * 100)
        totLabel11.Text = Format(Val(TextBox11.Text) * 100, "c")

        NotesLabel.Text = Format(noteTot - coinTot, "c")

        TextBox12.Text = Format(noteTot, "0.00")
        ' TextBox14 is the counted drawer less the float. Example: 650.00 counted with a 200.00
        ' float gives 450.00.
        TextBox14.Text = Format(Val(TextBox12.Text) - Val(TextBox13.Text), "0.00")
        ' TextBox15 is only refreshed from record 0 (cash less cash-out) when DayTaketop is above
        ' 1; otherwise it keeps its earlier or typed value. TextBox16 is then the counted cash
        ' minus that figure, e.g. 450.00 - 440.00 = 10.00.
        If DayTaketop > 1 Then TextBox15.Text = Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "0.00")
        TextBox16.Text = Format(Val(TextBox14.Text) - Val(TextBox15.Text), "0.00")
    End Sub
    ''' <summary>
    ''' Zeroes every count and the total box but leaves the float in TextBox13, then recalculates,
    ''' so the result becomes the negative of the float.
    ''' </summary>
    Private Sub resetzeroBut_Click(sender As System.Object, e As System.EventArgs) Handles resetzeroBut.Click
        TextBox1.Text = "0"
        TextBox2.Text = "0"
        TextBox3.Text = "0"
        TextBox4.Text = "0"
        TextBox5.Text = "0"
        TextBox6.Text = "0"
        TextBox7.Text = "0"
        TextBox8.Text = "0"
        TextBox9.Text = "0"
        TextBox10.Text = "0"
        TextBox11.Text = "0"
        TextBox12.Text = "0"
        doCalcBut_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward and Up moves it back, wrapping through tab-stop controls.
    ''' SuppressKeyPress stops the key from also reaching the text box.
    ''' </summary>
    Private Sub noteBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LaybuyBox.KeyDown, PaidBox.KeyDown, notpaidBox.KeyDown, noteBox2.KeyDown, noteBox1.KeyDown, defaultTaxBox.KeyDown, PointsBox.KeyDown, LastInvNoBox.KeyDown, custPreBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Same focus navigation for the till-count boxes, so a count can be keyed in and Enter moves
    ''' to the next denomination.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown, TextBox10.KeyDown, TextBox9.KeyDown, TextBox8.KeyDown, TextBox7.KeyDown, TextBox6.KeyDown, TextBox5.KeyDown, TextBox4.KeyDown, TextBox3.KeyDown, TextBox2.KeyDown, TextBox12.KeyDown, TextBox11.KeyDown, TextBox13.KeyDown, TextBox15.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Every count change is recalculated and saved straight away when focus leaves the box.
    ''' SavedrawBut_Click may prompt to create a day file if the list is empty.
    ''' </summary>
    Private Sub TextBox1_Leave(sender As Object, e As System.EventArgs) Handles TextBox1.Leave, TextBox10.Leave, TextBox9.Leave, TextBox8.Leave, TextBox7.Leave, TextBox6.Leave, TextBox5.Leave, TextBox4.Leave, TextBox3.Leave, TextBox2.Leave, TextBox12.Leave, TextBox11.Leave, TextBox15.Leave
        doCalcBut_Click(Nothing, Nothing)
        SavedrawBut_Click(Nothing, e)

    End Sub
    ''' <summary>
    ''' Recalculates so the printout matches the screen, then prints one copy with doctype 16. The
    ''' docket printer is offered only when IDockPrint0 is 1; the No answer and the other setting
    ''' both go to printtype.
    ''' </summary>
    Private Sub printcalcBut_Click(sender As Object, e As System.EventArgs) Handles printcalcBut.Click
        doCalcBut_Click(Nothing, Nothing)
        copys = 1
        If Val(posCompSetup0.IDockPrint0) = 1 Then
            If MsgBox("Print to the Docket Printer", vbQuestion + vbYesNo, "Select Printer") = vbYes Then
                doctype = 16
                PrintPosType()
            Else
                doctype = 16
                printtype()

            End If
        Else
            doctype = 16
            printtype()
        End If
        ' Printing can move focus to another window, so the form is reactivated, brought to the
        ' front and the cursor reset.
        Activate()
        Me.BringToFront()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub InvBookBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles InvBookBox.PreviewKeyDown
        ' Selecting all before a key is handled makes typing replace the whole value rather than
        ' insert into it.
        InvBookBox.SelectAll()
    End Sub

    ''' <summary>
    ''' Keeps the two options exclusive: ticking UnitWithTaxCk clears and locks ExtaxTotCk, and
    ''' unticking only unlocks it.
    ''' </summary>
    Private Sub UnitWithTaxCk_CheckedChanged(sender As Object, e As System.EventArgs) Handles UnitWithTaxCk.CheckedChanged
        If UnitWithTaxCk.Checked Then
            ExtaxTotCk.Checked = False
            ExtaxTotCk.Enabled = False
        Else
            ExtaxTotCk.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This and the next handler mirror two check boxes. Setting Checked to the value it already
    ''' has raises no CheckedChanged, so the pair settles after one round.
    ''' </summary>
    Private Sub AlwaysPrintActCk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlwaysPrintActCk.CheckedChanged
        AlwaysPrintActCh.Checked = AlwaysPrintActCk.Checked
    End Sub

    Private Sub AlwaysPrintActCh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlwaysPrintActCh.CheckedChanged
        AlwaysPrintActCk.Checked = AlwaysPrintActCh.Checked
    End Sub

    Private Sub autokeyCk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles autokeyCk.CheckedChanged
        ' The pin setup record is reloaded before one flag is changed, so the save writes the
        ' values just read with only this flag altered.
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        If autokeyCk.Checked = True Then
            pinSetup0.autoKeys0 = "1"
        Else
            pinSetup0.autoKeys0 = "0"
        End If
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    ''' <summary>
    ''' Same load, change and save cycle as autokeyCk, for the keysOn0 flag.
    ''' </summary>
    Private Sub keyOnCk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles keyOnCk.CheckedChanged
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        If keyOnCk.Checked = True Then
            pinSetup0.keysOn0 = "1"
        Else
            pinSetup0.keysOn0 = "0"
        End If
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    ''' <summary>
    ''' Trims the address and only warns. A space, or a non-empty value with no @, raises a message,
    ''' but the text is kept and focus still leaves.
    ''' </summary>
    Private Sub EmailDefault_Leave(sender As System.Object, e As System.EventArgs) Handles EmailDefault.Leave
        EmailDefault.Text = Trim(EmailDefault.Text)
        If InStr(EmailDefault.Text, " ") > 0 Then MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", MsgBoxStyle.Critical)
        If InStr(EmailDefault.Text, "@") = 0 And Len(EmailDefault.Text) > 0 Then MsgBox("EMAIL ADDRESS HAS NO @ IN IT", MsgBoxStyle.Critical)

    End Sub

    Private Sub DayFileList1_Click(sender As Object, e As System.EventArgs) Handles DayFileList1.Click
        ' A click on empty space leaves SelectedIndex at -1; it beeps and loads nothing.
        If DayFileList1.SelectedIndex = -1 Then Beep() : Exit Sub
        dayFileNameDate = DayFileList1.SelectedItem.ToString

        ' Loaddaytake fills DayTakeAy0 and DayTaketop. The payment boxes are read from element 1,
        ' while doCalcBut_Click reads its cash from element 0.
        Loaddaytake(dayFileNameDate, DayTaketop, DayTakeLn)
        payBox1.Text = Format(Val(DayTakeAy0(1).card10), "0.00")
        payBox2.Text = Format(Val(DayTakeAy0(1).card20), "0.00")
        payBox3.Text = Format(Val(DayTakeAy0(1).card30), "0.00")
        payBox4.Text = Format(Val(DayTakeAy0(1).card40), "0.00")
        payBox5.Text = Format(Val(DayTakeAy0(1).card50), "0.00")
        payBox6.Text = Format(Val(DayTakeAy0(1).Cheque0), "0.00")
        payBox7.Text = Format(Val(DayTakeAy0(1).eftpos0), "0.00")
        ' The day total removes cash-out and on-account amounts. Example: total 1000, cash-out 50
        ' and on-account 100 show 850.00. The cash box likewise shows cash less cash-out.
        daytotalBox.Text = Format(Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0), "0.00")
        payBox8.Text = Format(Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0), "0.00")
        ' The boxes are locked and greyed after each load, so editing is possible only after
        ' editdayBut_Click unlocks them.
        payBox1.ReadOnly = True
        payBox1.BackColor = Color.Gainsboro
        payBox2.ReadOnly = True
        payBox2.BackColor = Color.Gainsboro
        payBox3.ReadOnly = True
        payBox3.BackColor = Color.Gainsboro
        payBox4.ReadOnly = True
        payBox4.BackColor = Color.Gainsboro
        payBox5.ReadOnly = True
        payBox5.BackColor = Color.Gainsboro
        payBox6.ReadOnly = True
        payBox6.BackColor = Color.Gainsboro
        payBox7.ReadOnly = True
        payBox7.BackColor = Color.Gainsboro
        payBox8.ReadOnly = True
        payBox8.BackColor = Color.Gainsboro
        lastlog()

    End Sub

    Private Sub DayFileList1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DayFileList1.KeyDown
        If e.KeyData = Keys.Enter Then
            DayFileList1_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Stores the current count in the selected day file. With an empty list it first offers to
    ''' create a file for takdate. The file is named DayTake_ plus the date in dd-MM-yyyy form, and
    ''' ends .til plus the computer id when AllDaytake0 is 0, else .til0.
    ''' </summary>
    Private Sub SavedrawBut_Click(sender As Object, e As System.EventArgs) Handles SavedrawBut.Click
        If DayFileList1.Items.Count = 0 Then
            Beep()
            If MsgBox("No Days Takings Has Been Selected! " & Chr(13) & "Do you wish to make a new Days Takings file for today?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbNo Then Exit Sub
            dayFileNameDate = "DayTake_" & Format(takdate, "dd-MM-yyyy")

            If Val(AllSetup0.AllDaytake0) = 0 Then dayFileNameDate = dayFileNameDate & ".til" & computer Else dayFileNameDate &= ".til0"
            If Val(AllSetup0.AllDaytake0) = 0 Then
                ' Refilling the list uses the same suffix rule as the new name, so the list shows
                ' this computer's files or the shared .til0 files.
                fileFillList(DayFileList1, NetPath, "DayTake*.til" & computer, 0)
            Else
                fileFillList(DayFileList1, NetPath, "DayTake*.til0", 0)
            End If
        Else
            ' With files listed but none selected the save stops, so a count is never written to
            ' an unchosen day.
            If DayFileList1.SelectedIndex = -1 Then
                MsgBox("No Days Takings File Has Been Selected! ")
                Exit Sub
            End If
            dayFileNameDate = DayFileList1.SelectedItem.ToString
        End If
        TillDrawCnt0.note100 = TextBox1.Text
        TillDrawCnt0.note50 = TextBox2.Text
        TillDrawCnt0.note20 = TextBox3.Text
        TillDrawCnt0.note10 = TextBox4.Text
        TillDrawCnt0.note5_0 = TextBox5.Text
        TillDrawCnt0.coin200 = TextBox6.Text
        TillDrawCnt0.coin50 = TextBox7.Text
        TillDrawCnt0.coin20 = TextBox8.Text
        TillDrawCnt0.coin100 = TextBox9.Text
        TillDrawCnt0.coin10 = TextBox10.Text
        TillDrawCnt0.coin5_0 = TextBox11.Text
        ' The float is stored to two decimals and copied back to the box, so the screen shows
        ' exactly what was saved.
        TillDrawCnt0.Float0 = Format(Val(TextBox13.Text), "0.00")
        TextBox13.Text = Format(Val(TillDrawCnt0.Float0), "0.00")
        saveone(dayFileNameDate, DayTaketop, 1, 18, DayTakeLn)
        If Val(AllSetup0.AllDaytake0) = 0 Then
            fileFillList(DayFileList1, NetPath, "DayTake*.til" & computer, 0)
        Else
            fileFillList(DayFileList1, NetPath, "DayTake*.til0", 0)
        End If
        DayFileList1.Refresh()
        ' Both statements on this line run only when the list has one file: it is selected and
        ' reloaded, which refreshes the boxes through lastlog.
        If DayFileList1.Items.Count = 1 Then DayFileList1.SetSelected(0, True) : DayFileList1_Click(Nothing, e)
    End Sub

    Private Sub editdayBut_Click(sender As System.Object, e As System.EventArgs) Handles editdayBut.Click
        ' A DayTaketop of 0 means the loaded file holds no records, so there is nothing to adjust.
        If DayTaketop = 0 Then
            MsgBox("No Takings have been found since last reset!", MsgBoxStyle.Critical, "No Takings")
            Exit Sub
        End If
        ' A non-zero ledger pin makes a correct pin entry a precondition. password is set to 10
        ' before the dialog, and a 0 afterwards aborts the edit.
        If Val(Trim(pinSetup0.pinLedger0)) <> 0 Then
            PasswordForm.Label2.Text = "Ledger Pin"
            password = 10
            PasswordForm.ShowDialog()
            If password = 0 Then Exit Sub
        End If
        payBox1.ReadOnly = False
        payBox1.BackColor = Color.White
        payBox2.ReadOnly = False
        payBox2.BackColor = Color.White
        payBox3.ReadOnly = False
        payBox3.BackColor = Color.White
        payBox4.ReadOnly = False
        payBox4.BackColor = Color.White
        payBox5.ReadOnly = False
        payBox5.BackColor = Color.White
        payBox6.ReadOnly = False
        payBox6.BackColor = Color.White
        payBox7.ReadOnly = False
        payBox7.BackColor = Color.White
        payBox8.ReadOnly = False
        payBox8.BackColor = Color.White
        MemoBox.Visible = True
        memoLabel.Visible = True
        ' dayPanel is disabled during editing, so another day cannot be loaded while edited
        ' figures are on screen; cancel and save re-enable it.
        dayPanel.Enabled = False
        editdayBut.Visible = False
        EditCancelBut.Visible = True
        EditSaveBut.Visible = True
    End Sub

    Private Sub EditCancelBut_Click(sender As System.Object, e As System.EventArgs) Handles EditCancelBut.Click
        dayPanel.Enabled = True
        editdayBut.Visible = True
        EditCancelBut.Visible = False
        EditSaveBut.Visible = False
        MemoBox.Visible = False
        memoLabel.Visible = False
        ' Cancel discards edits by reloading the selected file, which also relocks the payment
        ' boxes.
        DayFileList1_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds an adjustment record from the differences between the edited boxes and the loaded
    ''' element 1 values. tot starts from the element 0 net total and Gtot keeps that start.
    ''' Example: net 1000, eftpos edited from 300 to 320, so tot becomes 1020 and the record stores
    ''' 20.00.
    ''' </summary>
    Private Sub EditSaveBut_Click(sender As System.Object, e As System.EventArgs) Handles EditSaveBut.Click
        tot = Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0)
        Gtot = tot
        tax = Val(DayTakeAy0(0).tottax0)
        taxtot = tax
        If Val(payBox1.Text) <> Val(DayTakeAy0(1).card10) Then tot += CDec(Val(payBox1.Text) - Val(DayTakeAy0(1).card10))
        If Val(payBox2.Text) <> Val(DayTakeAy0(1).card20) Then tot += CDec(Val(payBox2.Text) - Val(DayTakeAy0(1).card20))
        If Val(payBox3.Text) <> Val(DayTakeAy0(1).card30) Then tot += CDec(Val(payBox3.Text) - Val(DayTakeAy0(1).card30))
        If Val(payBox4.Text) <> Val(DayTakeAy0(1).card40) Then tot += CDec(Val(payBox4.Text) - Val(DayTakeAy0(1).card40))
        If Val(payBox5.Text) <> Val(DayTakeAy0(1).card50) Then tot += CDec(Val(payBox5.Text) - Val(DayTakeAy0(1).card50))
        If Val(payBox6.Text) <> Val(DayTakeAy0(1).Cheque0) Then tot += CDec(Val(payBox6.Text) - Val(DayTakeAy0(1).Cheque0))
        If Val(payBox7.Text) <> Val(DayTakeAy0(1).eftpos0) Then tot += CDec(Val(payBox7.Text) - Val(DayTakeAy0(1).eftpos0))
        ' The cash box shows net cash (cash less cash-out), so it is compared against the same net
        ' figure; comparing with raw cash would count the cash-out as an edit.
        If Val(payBox8.Text) <> Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0) Then tot += CDec(Val(payBox8.Text) - (Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0)))

        ' Tax is recalculated from the new and original totals, and the record stores only the
        ' change against taxtot.
        tax = GettaxonsubF(tot, Gtot, tax)
        DaysTake0.day0 = dateday0
        DaysTake0.invoiceNo0 = "Adjusted"
        DaysTake0.Name0 = MemoBox.Text & " "
        DaysTake0.Stat0 = "T"
        DaysTake0.tottax0 = Format(tax - taxtot, "0.00")  ' if change must change in edit transaction button
        DaysTake0.total0 = Format(tot - Gtot, "0.00") ' if change must change in edit transaction button
        DaysTake0.cashout0 = "0"
        ' Each payment field holds only its difference, e.g. eftpos "20" in the example above,
        ' while cashout0 and onAccount0 are 0.
        DaysTake0.cash0 = (Val(payBox8.Text) - (Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0))).ToString
        DaysTake0.Cheque0 = (Val(payBox6.Text) - Val(DayTakeAy0(1).Cheque0)).ToString
        DaysTake0.card10 = (Val(payBox1.Text) - Val(DayTakeAy0(1).card10)).ToString
        DaysTake0.card20 = (Val(payBox2.Text) - Val(DayTakeAy0(1).card20)).ToString
        DaysTake0.card30 = (Val(payBox3.Text) - Val(DayTakeAy0(1).card30)).ToString
        DaysTake0.card40 = (Val(payBox4.Text) - Val(DayTakeAy0(1).card40)).ToString
        DaysTake0.card50 = (Val(payBox5.Text) - Val(DayTakeAy0(1).card50)).ToString
        DaysTake0.eftpos0 = (Val(payBox7.Text) - Val(DayTakeAy0(1).eftpos0)).ToString
        DaysTake0.cost0 = Format(tot - Gtot, "0.00")
        DaysTake0.onAccount0 = "0"
        DaysTake0.chequeNo0 = "Adjustment"
        DaysTake0.recordnum0 = " "
        DaysTake0.ivtime0 = Now.ToString("H:mm")
        ' Pads single-digit hours to five characters: "9:05" becomes "09:05", and "14:30" becomes
        ' "014:30" and is cut back to "14:30".
        DaysTake0.ivtime0 = Strings.Right("0" & DaysTake0.ivtime0, 5)
        DaysTake0.Tillnum0 = computer & " "
        DaysTake0.spare80 = "        " '8
        ' Written with second argument 0 and 19, unlike the count save, which uses 1 and 18. It is
        ' then reloaded so the boxes show the file's current values.
        saveone(dayFileNameDate, DayTaketop, 0, 19, DayTakeLn)
        MemoBox.Visible = False
        memoLabel.Visible = False
        dayPanel.Enabled = True
        editdayBut.Visible = True
        EditCancelBut.Visible = False
        EditSaveBut.Visible = False
        DayFileList1_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Count and float boxes show their Tag help both on hover and when focused from the keyboard.
    ''' </summary>
    Private Sub TextBox11_Enter(sender As System.Object, e As System.EventArgs) Handles TextBox1.MouseEnter, TextBox1.Enter, TextBox10.MouseEnter, TextBox10.Enter, TextBox9.MouseEnter, TextBox9.Enter, TextBox8.MouseEnter, TextBox8.Enter, TextBox7.MouseEnter, TextBox7.Enter, TextBox6.MouseEnter, TextBox6.Enter, TextBox5.MouseEnter, TextBox5.Enter, TextBox4.MouseEnter, TextBox4.Enter, TextBox3.MouseEnter, TextBox3.Enter, TextBox2.MouseEnter, TextBox2.Enter, TextBox11.Enter, TextBox11.MouseEnter, TextBox13.MouseEnter, TextBox13.Enter
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Same Tag help for the reset, payment, edit and memo controls; MemoBox also shows it on
    ''' focus.
    ''' </summary>
    Private Sub payBox1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles resetzeroBut.MouseEnter, payBox8.MouseEnter, payBox7.MouseEnter, payBox6.MouseEnter, payBox5.MouseEnter, payBox4.MouseEnter, payBox3.MouseEnter, payBox2.MouseEnter, payBox1.MouseEnter, editdayBut.MouseEnter, EditSaveBut.MouseEnter, EditCancelBut.MouseEnter, MemoBox.MouseEnter, MemoBox.Enter, daytotalBox.MouseEnter, discountChk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
End Class
End Namespace
