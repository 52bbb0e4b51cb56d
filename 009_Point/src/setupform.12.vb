' Edits the payment, invoicing and takings settings on the setup form, and runs the day-takings
' print, reset and ledger posting. Clicking a payment button clears the other seven, then loads
' that button's stored name, category and bank into the editing controls. Each Leave handler
' writes the control's value back into AllSetup0 for whichever button is still checked, so the
' checked button is the only link between selection and storage. LogDaybut_Click first runs
' viewDayTakeBut_Click to print the takings. It then posts each nonzero total through
' saveDayToLedger, deletes the day file and reloads DayFileList1.
Imports DigitalDocumentCreation.PDFDocCreator
Imports System.Drawing.Printing
Imports System.Data.OleDb

Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escape is tested before the Select Case and is not one of its cases, so it triggers only the
    ''' exit handler. KeyData carries modifier keys, so Shift+F1 does not match Keys.F1, and F2 to
    ''' F4 do nothing.
    ''' </summary>
    Private Sub comForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        Select Case e.KeyData
            Case Keys.F1
                helpBut_Click(0, e)
                e.SuppressKeyPress = True
            Case Keys.F2

            Case Keys.F3

            Case Keys.F4

        End Select

    End Sub

    Private Sub PoleMessBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PoleMessBox.Enter
        ' Hands PoleMessBox to C1Spell1.CheckTyping every time the box gains focus.
        C1Spell1.CheckTyping(PoleMessBox)
    End Sub

    ''' <summary>
    ''' Clears Checked and the highlight image on all eight payment buttons so that, after a click
    ''' handler marks its own sender, exactly one is checked. The Leave handlers below rely on that
    ''' when choosing which AllSetup0 fields to overwrite.
    ''' </summary>
    Private Sub paytypereset()

        card1ck.Checked = False
        card1ck.BackgroundImage = Nothing
        card2Ck.Checked = False
        card2Ck.BackgroundImage = Nothing
        Card3Ck.Checked = False
        Card3Ck.BackgroundImage = Nothing
        card4Ck.Checked = False
        card4Ck.BackgroundImage = Nothing
        Card5Ck.Checked = False
        Card5Ck.BackgroundImage = Nothing
        ChequeCk.Checked = False
        ChequeCk.BackgroundImage = Nothing
        EftposCk.Checked = False
        EftposCk.BackgroundImage = Nothing
        cashCk.Checked = False
        cashCk.BackgroundImage = Nothing

    End Sub

    ''' <summary>
    ''' sender is used late-bound, so the handler works for any control that has Checked,
    ''' BackgroundImage and Text members.
    ''' </summary>
    Private Sub card1ck_Click(sender As Object, e As EventArgs) Handles card1ck.Click

        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg

        ' Skips the three-character access-key prefix that ButtNameBox_Leave writes and pads to
        ' eight characters, e.g. "&1 Visa" becomes "Visa" followed by four spaces.
        ButtNameBox.Text = Mid(sender.text.ToString & "        ", 4, 8)
        ButtNameBox.Enabled = True
        ' Stored category codes above 100 map to combo positions, e.g. "105" selects index 4. A
        ' code of 100 or less, or an empty one, leaves the previous selection.
        If Val(AllSetup0.card1cat0) > 100 Then catCombo.SelectedIndex = Val(AllSetup0.card1cat0) - 101
        ' Bank codes are one-based, e.g. "03" selects index 2. An empty code gives Val 0 and index
        ' -1, which clears the selection. A code past the item count makes the assignment throw.
        bankCombo.SelectedIndex = Val(AllSetup0.card1bank0) - 1
        ButtNameBox.Select()

    End Sub

    ''' <summary>
    ''' Same steps as card1ck_Click, using the second card slot's stored category and bank.
    ''' </summary>
    Private Sub card2Ck_Click(sender As Object, e As EventArgs) Handles card2Ck.Click

        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg

        ButtNameBox.Text = Mid(sender.text.ToString & "        ", 4, 8)
        ButtNameBox.Enabled = True
        If Val(AllSetup0.card2cat0) > 100 Then catCombo.SelectedIndex = Val(AllSetup0.card2cat0) - 101
        bankCombo.SelectedIndex = Val(AllSetup0.card2bank0) - 1
        ButtNameBox.Select()

    End Sub

    ''' <summary>
    ''' Same steps as card1ck_Click for the third card slot.
    ''' </summary>
    Private Sub Card3Ck_Click(sender As Object, e As EventArgs) Handles Card3Ck.Click

        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg

        ButtNameBox.Text = Mid(sender.text.ToString & "        ", 4, 8)
        ButtNameBox.Enabled = True
        If Val(AllSetup0.card3cat0) > 100 Then catCombo.SelectedIndex = Val(AllSetup0.card3cat0) - 101
        bankCombo.SelectedIndex = Val(AllSetup0.card3bank0) - 1
        ButtNameBox.Select()

    End Sub

    ''' <summary>
    ''' Same steps as card1ck_Click for the fourth card slot.
    ''' </summary>
    Private Sub card4Ck_Click(sender As Object, e As EventArgs) Handles card4Ck.Click

        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg

        ButtNameBox.Text = Mid(sender.text.ToString & "        ", 4, 8)
        ButtNameBox.Enabled = True
        If Val(AllSetup0.card4cat0) > 100 Then catCombo.SelectedIndex = Val(AllSetup0.card4cat0) - 101
        bankCombo.SelectedIndex = Val(AllSetup0.card4bank0) - 1
        ButtNameBox.Select()

    End Sub

    ''' <summary>
    ''' Same steps as card1ck_Click for the fifth card slot.
    ''' </summary>
    Private Sub Card5Ck_Click(sender As Object, e As EventArgs) Handles Card5Ck.Click

        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg

        ButtNameBox.Text = Mid(sender.text.ToString & "        ", 4, 8)
        ButtNameBox.Enabled = True
        If Val(AllSetup0.card5cat0) > 100 Then catCombo.SelectedIndex = Val(AllSetup0.card5cat0) - 101
        bankCombo.SelectedIndex = Val(AllSetup0.card5bank0) - 1
        ButtNameBox.Select()

    End Sub

    Private Sub EftposCk_Click(sender As Object, e As EventArgs) Handles EftposCk.Click

        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg
        ButtNameBox.Text = Mid(sender.text.ToString & "        ", 4, 8)
        ' The name box is disabled for Eftpos, Cash and Cheque because ButtNameBox_Leave stores
        ' names only for the five cards, and the ledger uses fixed labels for these three. Focus
        ' is not moved into the disabled box.
        ButtNameBox.Enabled = False
        If Val(AllSetup0.eftposcat0) > 100 Then catCombo.SelectedIndex = Val(AllSetup0.eftposcat0) - 101
        bankCombo.SelectedIndex = Val(AllSetup0.eftposbank0) - 1

    End Sub

    Private Sub cashCk_Click(sender As Object, e As EventArgs) Handles cashCk.Click
        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg

        ButtNameBox.Text = Mid(sender.text.ToString & "        ", 4, 8)
        ButtNameBox.Enabled = False
        If Val(AllSetup0.cashcat0) > 100 Then catCombo.SelectedIndex = Val(AllSetup0.cashcat0) - 101
        bankCombo.SelectedIndex = Val(AllSetup0.cashbank0) - 1
    End Sub

    Private Sub ChequeCk_Click(sender As Object, e As EventArgs) Handles ChequeCk.Click

        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg

        ButtNameBox.Text = Mid(sender.text.ToString & "        ", 4, 8)
        ButtNameBox.Enabled = False
        If Val(AllSetup0.chequecat0) > 100 Then catCombo.SelectedIndex = Val(AllSetup0.chequecat0) - 101
        bankCombo.SelectedIndex = Val(AllSetup0.chequebank0) - 1
    End Sub

    ''' <summary>
    ''' The stored name keeps its padding, but the button label is trimmed and prefixed with "&amp;n
    ''' ", giving Alt+n as the access key. Those three characters are what the click handlers strip
    ''' off with Mid.
    ''' </summary>
    Private Sub ButtNameBox_Leave(sender As Object, e As EventArgs) Handles ButtNameBox.Leave

        If card1ck.Checked Then
            AllSetup0.card1name0 = ButtNameBox.Text
            card1ck.Text = "&1 " & (Trim(AllSetup0.card1name0))
        End If
        If card2Ck.Checked Then
            AllSetup0.card2name0 = ButtNameBox.Text
            card2Ck.Text = "&2 " & (Trim(AllSetup0.card2name0))
        End If
        If Card3Ck.Checked Then
            AllSetup0.card3name0 = ButtNameBox.Text
            Card3Ck.Text = "&3 " & (Trim(AllSetup0.card3name0))
        End If
        If card4Ck.Checked Then
            AllSetup0.card4name0 = ButtNameBox.Text
            card4Ck.Text = "&4 " & (Trim(AllSetup0.card4name0))
        End If
        If Card5Ck.Checked Then
            AllSetup0.card5name0 = ButtNameBox.Text
            Card5Ck.Text = "&5 " & (Trim(AllSetup0.card5name0))
        End If

    End Sub

    Private Sub catCombo_Leave(sender As Object, e As EventArgs) Handles catCombo.Leave
        ' Keeps only the first three characters of the combo text as the category code. The click
        ' handlers undo this by subtracting 101 from that code.
        If card1ck.Checked Then AllSetup0.card1cat0 = Mid(catCombo.Text, 1, 3)
        If card2Ck.Checked Then AllSetup0.card2cat0 = Mid(catCombo.Text, 1, 3)
        If Card3Ck.Checked Then AllSetup0.card3cat0 = Mid(catCombo.Text, 1, 3)
        If card4Ck.Checked Then AllSetup0.card4cat0 = Mid(catCombo.Text, 1, 3)
        If Card5Ck.Checked Then AllSetup0.card5cat0 = Mid(catCombo.Text, 1, 3)
        If ChequeCk.Checked Then AllSetup0.chequecat0 = Mid(catCombo.Text, 1, 3)
        If EftposCk.Checked Then AllSetup0.eftposcat0 = Mid(catCombo.Text, 1, 3)
        If cashCk.Checked Then AllSetup0.cashcat0 = Mid(catCombo.Text, 1, 3)
    End Sub

    Private Sub bankCombo_Leave(sender As Object, e As EventArgs) Handles bankCombo.Leave
        ' Keeps only the first two characters of the combo text as the bank code, which the click
        ' handlers turn back into a one-based index.
        If card1ck.Checked Then AllSetup0.card1bank0 = Mid(bankCombo.Text, 1, 2)
        If card2Ck.Checked Then AllSetup0.card2bank0 = Mid(bankCombo.Text, 1, 2)
        If Card3Ck.Checked Then AllSetup0.card3bank0 = Mid(bankCombo.Text, 1, 2)
        If card4Ck.Checked Then AllSetup0.card4bank0 = Mid(bankCombo.Text, 1, 2)
        If Card5Ck.Checked Then AllSetup0.card5bank0 = Mid(bankCombo.Text, 1, 2)
        If ChequeCk.Checked Then AllSetup0.chequebank0 = Mid(bankCombo.Text, 1, 2)
        If EftposCk.Checked Then AllSetup0.eftposbank0 = Mid(bankCombo.Text, 1, 2)
        If cashCk.Checked Then AllSetup0.cashbank0 = Mid(bankCombo.Text, 1, 2)
    End Sub

    Private Sub lastInvNoBut_Click(sender As Object, e As EventArgs) Handles lastInvNoBut.Click

        ' Loads the invoice-number record into lastinvNo0 so its Number0 field can be shown.
        ' LastInvNoBox_Leave saves it back with the same arguments.
        rwmod.loadone("PosInvNo.fil", 0, 1, 29, 10)
        LastInvNoBox.Text = lastinvNo0.Number0
        LastInvNoBox.Visible = True
        LastInvNoBox.Select()

    End Sub

    Private Sub LastInvNoBox_Leave(sender As Object, e As EventArgs) Handles LastInvNoBox.Leave
        LastInvNoBox.Visible = False
        ' Val keeps the leading number, so "12ab" is saved as "12" and text with no leading digits
        ' is saved as "0".
        lastinvNo0.Number0 = Val(LastInvNoBox.Text).ToString
        rwmod.saveone("PosInvNo.fil", 0, 1, 29, 10)
    End Sub

    Private Sub I2xCk_Click(sender As Object, e As EventArgs) Handles I2xCk.Click

        ' When invoices are set to print twice, the lay-by and account double-print options are
        ' disabled.
        If I2xCk.Checked Then
            LayBy2xCk.Enabled = False
            ActPrint2xCk.Enabled = False
        Else
            LayBy2xCk.Enabled = True
            ActPrint2xCk.Enabled = True
        End If
        ' Unchecking happens after the Enabled update, so a disabled option never stays checked.
        If LayBy2xCk.Enabled = False Then LayBy2xCk.Checked = False
        If ActPrint2xCk.Enabled = False Then ActPrint2xCk.Checked = False

    End Sub

    Private Sub AllToInvCk_Click(sender As Object, e As EventArgs) Handles AllToInvCk.Click
        ' AllToInvCk and BothLogCk disable each other while checked, so only one of the two can be
        ' turned on.
        If AllToInvCk.Checked Then
            BothLogCk.Enabled = False
        Else
            BothLogCk.Enabled = True
        End If
    End Sub

    Private Sub BothLogCk_Click(sender As Object, e As EventArgs) Handles BothLogCk.Click
        If BothLogCk.Checked Then
            AllToInvCk.Enabled = False
        Else
            AllToInvCk.Enabled = True
        End If
        ' LogDaybut, the ledger posting button, is enabled only while BothLogCk is checked.
        If BothLogCk.Checked Then
            LogDaybut.Enabled = True
        Else
            LogDaybut.Enabled = False
        End If
    End Sub

    Private Sub LogInvCK_Click(sender As Object, e As EventArgs) Handles LogInvCK.Click
        ' Checking LogInvCK re-enables AllToInvCk, and re-enables BothLogCk only if AllToInvCk is
        ' unchecked, so the mutual exclusion above still holds.
        If LogInvCK.Checked Then
            AllToInvCk.Enabled = True
            If AllToInvCk.Checked = False Then
                BothLogCk.Enabled = True
            End If
        End If
        If LogInvCK.Checked Then
            LogDaybut.Enabled = False
        Else
            LogDaybut.Enabled = True
        End If
    End Sub

    Private Sub logDayCk_Click(sender As Object, e As EventArgs) Handles logDayCk.Click
        ' Same re-enabling as LogInvCK_Click, but checking logDayCk turns LogDaybut on instead of
        ' off.
        If logDayCk.Checked Then
            AllToInvCk.Enabled = True
            If AllToInvCk.Checked = False Then
                BothLogCk.Enabled = True
            End If
        End If
        If logDayCk.Checked Then
            LogDaybut.Enabled = True
        Else
            LogDaybut.Enabled = False
        End If
    End Sub

    Private Sub printInvCk_CheckedChanged(sender As Object, e As EventArgs) Handles printInvCk.CheckedChanged
        ' The two boxes mirror each other. The echo stops after one round because setting an
        ' unchanged CheckState raises no further CheckedChanged.
        PrintCk.CheckState = printInvCk.CheckState
    End Sub

    Private Sub PrintCk_CheckedChanged(sender As Object, e As EventArgs) Handles PrintCk.CheckedChanged
        printInvCk.CheckState = PrintCk.CheckState
    End Sub

    Private Sub viewDayTakeBut_Click(sender As Object, e As EventArgs) Handles viewdaytakeBut.Click

        ' Val returns a Double, so any nonzero AllDaytake0 counts as true and reloads the takings
        ' through the list handler before the empty check.
        If Val(AllSetup0.AllDaytake0) Then DayFileList1_Click(Nothing, Nothing)
        If DayTaketop = 0 Then
            MsgBox("No Takings have been found since last reset!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "No Takings")
            Exit Sub
        End If
        copys = 1
        ' The all-or-totals answer is kept in the shared CNT variable, not a local, and copys is
        ' set beside it before printing.
        CNT = MsgBox("Would You like to Print all transactions or just totals" &
                     vbCr & "Press YES for ALL" & vbCr & "Press NO for just totals",
                     MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        ' Only when IDockPrint0 is 1 does the user get the docket-printer choice: doctype 15 goes
        ' through PrintPosType, and doctype 14 goes through printtype.
        If Val(posCompSetup0.IDockPrint0) = 1 Then
            If MsgBox("Yes = Print to the Docket Printer" & vbCr & "No = Print A4, View, Email", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Select Printer") = MsgBoxResult.Yes Then
                doctype = 15
                PrintPosType()
            Else
                doctype = 14
                printtype()
            End If
        Else
            doctype = 14
            printtype()
        End If
        Me.Activate()
        Me.BringToFront()

        ' A reset is offered only while LogDaybut is disabled. When it is enabled, LogDaybut_Click
        ' does the delete itself after posting to the ledger.
        If LogDaybut.Enabled = False Then
            If MsgBox("Would you like to Delete and Reset days Takings", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Reset") = vbYes Then
                Kill(NetPath & dayFileNameDate)
                ' Re-creates the takings array with eleven empty slots and sets DayTaketop to 0,
                ' which the empty-takings checks test.
                ReDim DayTakeAy0(10)
                DayTaketop = 0
            End If
        End If


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub LogDaybut_Click(sender As Object, e As EventArgs) Handles LogDaybut.Click

        ' Prints first. Because LogDaybut is enabled here, the print routine skips its own reset
        ' prompt, and the DayTaketop check stops the post when nothing was found.
        viewDayTakeBut_Click(sender, e)
        If DayTaketop = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If MsgBox("Would you like to Send Takings to the Ledger and DELETE days Takings", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, "Reset") = MsgBoxResult.Ok Then
            ' Takes characters 9 to 10 as the day, 12 to 13 as the month and 15 to 18 as the year
            ' of the day-file name, then converts "#YYYY/MM/DD#" implicitly to a Date.
            Dim dayDate As Date = "#" & Mid(dayFileNameDate, 15, 4) & "/" & Mid(dayFileNameDate, 12, 2) & "/" & Mid(dayFileNameDate, 9, 2) & "#"
            ' Comparing yyyyMMdd numbers ignores the time part, so the roll-forward question
            ' appears only when the file being posted is for the current takings date.
            If Val(Format(takdate, "yyyyMMdd")) = Val(Format(dayDate, "yyyyMMdd")) Then
                If MsgBox("Would you like to Send all further transactions for TODAY to TOMORROW'S TAKINGS and ARCHIVES?.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, "Takings and Archives ") = MsgBoxResult.Yes Then
                    takdate = takdate.AddDays(1)
                    ' The new takings date goes to the per-computer setup file when takings are
                    ' per computer, and to the shared AllSetup file otherwise. The same split
                    ' chooses the file pattern further down.
                    If Val(AllSetup0.AllDaytake0) = 0 Then
                        posCompSetup0.takdate0 = Format(takdate, "yyyy/MM/dd")
                        rwmod.saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
                    Else
                        AllSetup0.takdate0 = Format(takdate, "yyyy/MM/dd")
                        rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)
                    End If
                End If
            End If
            rwmod.loadone("PosInvNo.fil", 0, 1, 29, 10)

            ' Row 1 holds the day totals. Each nonzero total is posted with its category, bank, a
            ' tax-type slot from 1 to 8 and a label.
            If Val(DayTakeAy0(1).card10) Then   'CARD 1
                saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card1cat0, AllSetup0.card1bank0, DayTakeAy0(1).card10, taxontypeTill(1), Trim(AllSetup0.card1name0), dayDate)
            End If
            If Val(DayTakeAy0(1).card20) Then   'CARD 2
                saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card2cat0, AllSetup0.card2bank0, DayTakeAy0(1).card20, taxontypeTill(2), Trim(AllSetup0.card2name0), dayDate)
            End If
            If Val(DayTakeAy0(1).card30) Then   'CARD 3
                saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card3cat0, AllSetup0.card3bank0, DayTakeAy0(1).card30, taxontypeTill(3), Trim(AllSetup0.card3name0), dayDate)
            End If
            If Val(DayTakeAy0(1).card40) Then   'CARD 4
                saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card4cat0, AllSetup0.card4bank0, DayTakeAy0(1).card40, taxontypeTill(4), Trim(AllSetup0.card4name0), dayDate)
            End If
            If Val(DayTakeAy0(1).card50) Then   'CARD 5
                saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card5cat0, AllSetup0.card5bank0, DayTakeAy0(1).card50, taxontypeTill(5), Trim(AllSetup0.card5name0), dayDate)
            End If
            If Val(DayTakeAy0(1).Cheque0) Then   'CHEQUE
                saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.chequecat0, AllSetup0.chequebank0, DayTakeAy0(1).Cheque0, taxontypeTill(6), "Cheque", dayDate)
            End If
            If Val(DayTakeAy0(1).eftpos0) Then   'EFTPOS
                saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.eftposcat0, AllSetup0.eftposbank0, DayTakeAy0(1).eftpos0, taxontypeTill(7), "Eftpos", dayDate)
            End If
            ' Cash is posted net of cash-out whenever either amount is nonzero, e.g. cash 500 and
            ' cash-out 120 post "380". Cash-out alone posts a negative amount.
            If Val(DayTakeAy0(1).cash0) <> 0 Or Val(DayTakeAy0(1).cashout0) <> 0 Then   'cash
                If Val(DayTakeAy0(1).cashout0) Then
                    saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.cashcat0, AllSetup0.cashbank0, (Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0)).ToString, taxontypeTill(8), "Cash - CashOut", dayDate)
                Else
                    saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.cashcat0, AllSetup0.cashbank0, DayTakeAy0(1).cash0, taxontypeTill(8), "Cash", dayDate)
                End If
            End If

            ' Stays in force for the rest of the procedure, so errors from the list refresh below
            ' are also passed over silently.
            On Error Resume Next    'It's not a disaster if you can't delete it
            Kill(NetPath & dayFileNameDate)
            ReDim DayTakeAy0(10)
            DayTaketop = 0
        End If
        If Val(AllSetup0.AllDaytake0) = 0 Then
            rwmod.fileFillList(Me.DayFileList1, NetPath, "DayTake*.til" & computer, 0)
        Else
            rwmod.fileFillList(Me.DayFileList1, NetPath, "DayTake*.til0", 0)
        End If

        DayFileList1.Refresh()
        ' After a post, the first remaining day file is selected and loaded, so the form shows the
        ' next day's takings.
        If DayFileList1.Items.Count > 0 Then
            DayFileList1.SetSelected(0, True)
            DayFileList1_Click(Nothing, e)
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub InvBookBox_Leave(sender As Object, e As EventArgs) Handles InvBookBox.Leave

        ' An empty box falls back to invoice book "A". So does an empty stored prefix, even when
        ' the box holds text.
        If InvBookBox.Text = "" Or posCompSetup0.ivprefix0 = "" Then
            InvBookBox.Text = "A"
        End If
        ' InStr tests the whole text as a substring, so "AB" passes while "?" or "ZA" becomes "A".
        ' Chr(Asc()) then keeps only the first uppercase character, e.g. "b" becomes "B".
        If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", UCase(InvBookBox.Text)) = 0 Then
            InvBookBox.Text = "A"
        End If
        posCompSetup0.ivprefix0 = Chr(Asc(UCase(InvBookBox.Text)))
        Pre = Trim(posCompSetup0.ivprefix0)
        ' Loads the top record of the invoice file for the chosen book, e.g. "Binvtop.iv3" for
        ' book B, before saving the per-computer setup with the new prefix.
        Call rwmod.loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        InvBookBox.Text = Trim(posCompSetup0.ivprefix0)
        rwmod.saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

End Class
End Namespace
