' Handlers for an invoice list form: paying one or more selected invoices, paying an invoice by
' its typed number, quick filter buttons, list navigation buttons and saving list settings.
' Payment reads an invoice's top record with loadone from Pre & "invtop.iv3" at record InvNumber,
' then reads the module-level IvTopRec0. It marks the record in use by setting locktag0 to "1"
' with saveone, and writes "0" back once the payment screen returns. List row i maps to IvAray0(i
' + 1). Pre, InvNumber, IvTopRec0 and custrecnum are shared with other forms and are overwritten
' as the handlers run.
Namespace Point
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The focused row is the anchor invoice. Its account, linked account, prefix and number drive
    ''' the checks and the lock. Every other selected row must belong to the same customer, have a
    ''' payable status and have a non-zero balance.
    ''' </summary>
    Private Sub PayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayBut.Click
        keypad.Visible = False
        atill = Val(computer)
        loaddate()
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        ' A list can have a focused row that is not selected. The anchor must be one of the
        ' selected invoices, so this case is rejected.
        If Listall.FocusedItem.Selected = False Then
            MsgBox("The Last Invoice clicked was not Highlighted." + vbCr + _
            "Please Click and Highlight the Last Invoice Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        listallindex = Listall.FocusedItem.Index
        ' Rows are zero-based and IvAray0 is offset by one, so row 0 reads IvAray0(1).
        listallnum = listallindex + 1
        InvNumber = Val(IvAray0(listallnum).recordnum0)
        Pre = IvAray0(listallnum).IPre0

        ' LinkedActNum stays 0 unless the anchor has a positive linked account number.
        Dim LinkedActNum As Integer = 0
        If CInt(Val(IvAray0(listallnum).LinkedActnum0)) > 0 Then
            LinkedActNum = Val(IvAray0(listallnum).LinkedActnum0)
        End If
        custrecnum = Val(IvAray0(listallnum).Actnum0)
        custrec0.name0 = IvAray0(listallnum).name0
        custForm.RecentListAadd()


        ' A row passes if its account or linked account equals the anchor's account, or else
        ' equals the anchor's linked account. The inner check stops a zero match from passing.
        ' With anchor account 5 and no link, a row with account 7 and linked account 0 reaches the
        ' inner test because 0 = LinkedActNum. LinkedActNum is 0, so the row is refused.
        For Each J In Listall.SelectedIndices
            If CInt(Val(IvAray0(J + 1).Actnum0)) = custrecnum Or CInt(Val(IvAray0(J + 1).LinkedActnum0)) = custrecnum Then
            Else
                If CInt(Val(IvAray0(J + 1).Actnum0)) = LinkedActNum Or CInt(Val(IvAray0(J + 1).LinkedActnum0)) = LinkedActNum Then
                    If LinkedActNum = 0 Then
                        MsgBox("Not All Invoices Selected have the same Account or Linked Account Number." + vbCr + _
                        "Please Reselect for One Customer Only.", MsgBoxStyle.Critical, "Pay Invoice")
                        Exit Sub
                    End If
                Else
                    MsgBox("Not All Invoices Selected have the same Account or Linked Account Number." + vbCr + _
                    "Please Reselect for One Customer Only.", MsgBoxStyle.Critical, "Pay Invoice")
                    Exit Sub
                End If
            End If

            ' Any status containing P, E, Q, B or J blocks payment. An empty status also blocks,
            ' because InStr returns 1 for an empty search string.
            If InStr("PEQBJ", IvAray0(J + 1).Stat0) > 0 Then
                MsgBox("Invoice Status must be [Invoice] [Lay By] or [Hire] to Pay or Part Pay." + vbCr + _
                       "Note: to Part Pay a Job Card change to Invoice then back to Job Card.", MsgBoxStyle.Critical, "Pay Invoice")
                Exit Sub
            End If
            ' The outstanding amount is the total less the part paid. Only exactly zero is
            ' refused. A total of 100 with 100 part paid gives 0 and stops here.
            If Val(IvAray0(J + 1).invTotal0) - Val(IvAray0(J + 1).PartPaid0) = 0 Then
                MsgBox("Zero Total Invoices can not be paid to ledger. " + vbCr + _
                       "If Need be Manually change to Paid", MsgBoxStyle.Critical, "Pay Invoice")
                Exit Sub
            End If
        Next
        loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        ' Overriding another user's tag takes two steps: answer Yes, where No is the default, then
        ' type OK in any case. The record is read again afterwards, so the lock written below
        ' starts from what is on disk after the prompts.
        If IvTopRec0.locktag0 = "1" Then
            If MsgBox("This Invoice is tagged as being edited by another user." + vbCr + _
                        "Please check, if not press Yes to override tag.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, "Networking Warning") = MsgBoxResult.No Then
                Exit Sub
            Else
                Dim A As String = UCase(InputBox("Type 'OK' to Enter Network Locked Invoice", " Network Locked Invoice"))
                If A <> "OK" Then
                    Exit Sub
                End If
            End If
            loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        End If
        If Val(Pre) > 0 And IvTopRec0.Stat0 = "H" Then
            IvTopRec0.hiretag0 = "H"      'used to act as advance payment on hire 
        End If
        ' The lock is written before any payment screen opens. Both paths below read the record
        ' again and write locktag0 back to "0". No exit lies between here and those writes.
        IvTopRec0.locktag0 = "1"
        saveone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)


        Timer1.Enabled = False
        ' A single selection goes to the point-of-sale screen unless smallreceipt0 and IDockPrint0
        ' are both 1. In that case it falls through to the multi-invoice payment dialog with
        ' Paycount = 1.
        If Listall.SelectedIndices.Count = 1 Then
            If Val(posCompSetup0.smallreceipt0) = 1 And Val(posCompSetup0.IDockPrint0) = 1 Then
            Else
                Timer1.Enabled = False
                Me.Hide()
                pointForm.loadOldInvToPos()
                utilform.estimBut.Visible = False
                utilform.QuoteBut.Visible = False
                utilform.jobcardBut.Visible = False
                utilform.hidearowLabel.Visible = True
                Timer1.Enabled = False
                listreturn = 1
                ' Unlocks the anchor and refreshes its list entry from disk. The row's existing
                ' ArayRecNum0 is kept rather than the loaded one.
                loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
                IvTopRec0.locktag0 = "0"
                saveone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
                Rub = IvAray0(listallnum).ArayRecNum0
                IvAray0(listallnum) = IvTopRec0
                IvAray0(listallnum).ArayRecNum0 = Rub
                Exit Sub
            End If
        End If
        Listall.Enabled = False
        ' Slot 0 holds the combined payment and slots 1 to Paycount hold each selected invoice's
        ' top record. Three selections give ReDim(4), with indices 0 to 4, and slots 0 to 3 are
        ' used.
        ReDim ivpayaray0(Listall.SelectedIndices.Count + 1)
        Paycount = 0
        ' Slot 0 starts as the anchor record just locked. Its amounts are replaced after the loop.
        ivpayaray0(0) = IvTopRec0
        Dim totalpay As Decimal
        Dim totalTax As Decimal
        Dim totalincTax As Decimal
        cashout = 0
        For Each J In Listall.SelectedIndices
            Paycount += 1
            loadone(IvAray0(J + 1).IPre0 & "invtop.iv3", InvEndi, CInt(Val(IvAray0(J + 1).recordnum0)), 20, IvTopLn)
            ivpayaray0(Paycount) = IvTopRec0
            ' totalpay adds the outstanding amounts, while totalTax and totalincTax add full
            ' invoice tax and full totals. An invoice of 100 with 40 part paid and tax 10, plus
            ' one of 50 with tax 5, gives totalpay 110, totalincTax 150 and totalTax 15.
            totalpay += CDec(Val(IvAray0(J + 1).invTotal0) - Val(IvAray0(J + 1).PartPaid0))
            totalTax += CDec(Val(IvAray0(J + 1).invtaxtot0))
            totalincTax += CDec(Val(IvAray0(J + 1).invTotal0))
        Next
        ' The loop left the last selected invoice in IvTopRec0, so the anchor is read back into
        ' it.
        loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        ivpayaray0(0).invTotal0 = Format(totalpay, "0.00##")
        ' PartPaid is reset because the combined total is already the net outstanding sum. The tax
        ' passed to Payform comes from GettaxonsubF applied to the three totals.
        ivpayaray0(0).PartPaid0 = "0 "
        ivpayaray0(0).invtaxtot0 = Trim(Format(GettaxonsubF(totalpay, totalincTax, totalTax), "#0000000.00##"))
        Payform.multbut.Enabled = True

        Payform.accrualLabel.Visible = False
        Payform.okbut.Enabled = True
        ' With gstaccrual0 = "1", a multi-invoice payment cannot be confirmed with okbut and the
        ' accrual label is shown. A single invoice undoes this below.
        If AllSetup0.gstaccrual0 = "1" Then
            Payform.okbut.Enabled = False
            Payform.accrualLabel.Visible = True

        End If
        If Paycount = 1 Then
            Payform.multbut.Enabled = False
            Payform.okbut.Enabled = True
            Payform.accrualLabel.Visible = False
        End If


        Timer1.Enabled = False
        Payform.ShowDialog()
        Activate()
        Me.BringToFront()
        ' The anchor is unlocked whatever the dialog outcome was.
        loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        IvTopRec0.locktag0 = "0"
        saveone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        ' An amount of "0" left in Payform is treated as no payment. The list is re-enabled and
        ' the timer restarted, and the rows are not refreshed.
        If Payform.amtbox.Text = "0" Then
            Listall.Enabled = True
            Me.BringToFront()
            Timer1.Enabled = True
            Exit Sub
        End If
        ' Each paid row is refreshed from disk with its ArayRecNum0 kept. Pre and InvNumber are
        ' left pointing at the last selected invoice.
        For Each J In Listall.SelectedIndices
            InvNumber = Val(IvAray0(J + 1).recordnum0)
            Pre = IvAray0(J + 1).IPre0
            loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            Rub = IvAray0(J + 1).ArayRecNum0
            IvAray0(J + 1) = IvTopRec0
            IvAray0(J + 1).ArayRecNum0 = Rub

        Next
        Listall.Enabled = True
        Timer1.Enabled = False
        loadPosToInvoicingREC(PosTop0, posBot0, 1)
        ' The combined tax and total from slot 0 replace the loaded values, so any printout shows
        ' the whole payment.
        IvTopRec0.invtaxtot0 = ivpayaray0(0).invtaxtot0
        IvTopRec0.invTotal0 = ivpayaray0(0).invTotal0
        ' Alwaysprint0 = 1 always prints. Otherwise only status N or L prints, and only when
        ' AlwaysPrintAccount0 = 1.
        If Val(posCompSetup0.Alwaysprint0) = 1 Then
            pointForm.PrintInvType()
        Else
            If UCase(IvTopRec0.Stat0) = "N" Or UCase(IvTopRec0.Stat0) = "L" Then
                If Val(posCompSetup0.AlwaysPrintAccount0) = 1 Then
                    pointForm.PrintInvType()
                End If
            End If
        End If

        P = 0
        pointForm.resetpos()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Shared by the phone and mobile boxes. The text of whichever box was double-clicked is
    ''' dialled through the configured COM port and baud rate.
    ''' </summary>
    Private Sub PHBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PHBox.MouseDoubleClick, Mobbox.MouseDoubleClick

        DialComPort(Trim(PinSetup0.PhComPort0), Trim(PinSetup0.PhBaudRate0), sender.text)

    End Sub

    ''' <summary>
    ''' Keeps only uppercase letters and digits. Lowercase is dropped, not converted, so "a-B 1"
    ''' becomes "B1". The result is stored in ivprelist0 with a trailing space.
    ''' </summary>
    Private Sub bookBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookBox.Leave
        Dim invprefix As String
        invprefix = Trim(bookBox.Text)
        Dim strptr1 As String = ""
        Dim X As Integer
        X = Len(invprefix)
        For I = 1 To X
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid(invprefix, I, 1)) > 0 Then
                strptr1 = strptr1 & Mid(invprefix, I, 1)
            End If
        Next I

        invprefix = strptr1
        bookBox.Text = invprefix

        ' The setup record is read first so that only ivprelist0 changes when the record is
        ' written back.
        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ivCompSetup0.ivprelist0 = invprefix & " "
        saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        findBox.Text = ""
    End Sub

    ''' <summary>
    ''' Each checked box overwrites the one before, so the last checked of the three wins. The value
    ''' is written to the POS setup record.
    ''' </summary>
    Private Sub savebookBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebookBut.Click
        If BookAllCk.Checked = True Then
            posCompSetup0.listbooktype0 = "0"
        End If
        If CurrentBkCk.Checked = True Then
            posCompSetup0.listbooktype0 = "1"
        End If
        If EnteredBkCk.Checked = True Then
            posCompSetup0.listbooktype0 = "2"
        End If

        saveone("posSetup" & computer & ".fil", 0, 1, 17, compsetupln)
    End Sub

    ''' <summary>
    ''' Drives the same handlers a user would click, in this order: paid-state filter, OkTopBut to
    ''' rebuild the list, then PayAllCk. The quick buttons below follow the same pattern with a
    ''' different type box checked.
    ''' </summary>
    Sub npaidBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles npaidBut.Click
        SalesCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        resetlistall()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub
    Private Sub qkLaybuyBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qkLaybuyBut.Click
        toptext = toptext + " As Layby"
        findBox.Text = ""
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        LaybuyCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub
    Private Sub paidBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paidBut.Click
        SalesCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        PaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub
    Private Sub QQuoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QQuoteBut.Click
        ' toptext gains the quote or estimate suffix on each click.
        toptext = toptext + " As Quote or Estimate"
        findBox.Text = ""
        SalesCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        QuoteCk.Checked = True
        EstCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub
    Private Sub QJobsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QJobsBut.Click
        toptext = toptext + " As Job Cards"
        findBox.Text = ""
        SalesCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        JobCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub
    Private Sub AllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllBut.Click
        SalesCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        ' Unlike the other quick buttons, findBox is set to a single space. PayAllCk runs before
        ' OkTopBut here, the reverse of the others.
        findBox.Text = " "
        PayAllCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Mouse hover and keyboard focus both show the control's Tag text in helpbox.
    ''' </summary>
    Private Sub savebookBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllBut.MouseEnter, Button1.MouseEnter, paidBut.MouseEnter, npaidBut.MouseEnter, savebookBut.MouseEnter, qkLaybuyBut.MouseEnter, QQuoteBut.MouseEnter, QJobsBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub savebookBut_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllBut.Enter, Button1.Enter, paidBut.Enter, npaidBut.Enter, savebookBut.Enter, qkLaybuyBut.Enter, QQuoteBut.Enter, QJobsBut.Enter
        helpbox.Text = sender.tag
    End Sub

    Private Sub loadInvProBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadInvProBut.Click
        loadprogram("invoice.exe")
    End Sub

    Private Sub paynumberBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paynumberBut.Click

        ' The first character is the prefix and the rest is the number. "a123" becomes "A123",
        ' giving Pre "A" and InvNumber 123. A one-character entry gives number 0.
        Rub = UCase(Trim(InputBox("Enter Invoice Number to Pay", "Pay Invoice To Ledger")))
        If Rub = "" Then
            Exit Sub
        End If
        InvNumber = Val(Mid(Rub, 2, Len(Rub) - 1))
        Pre = Mid(Rub, 1, 1)
        loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)

        'get link
        Dim LinkedActNum As Integer = 0
        If CInt(Val(IvTopRec0.LinkedActnum0)) > 0 Then
            LinkedActNum = Val(IvTopRec0.LinkedActnum0)
        End If
        custrecnum = Val(IvTopRec0.Actnum0)
        ' The same status and zero-balance rules as a list payment, applied to the single loaded
        ' record.
        If InStr("PEQBJ", IvTopRec0.Stat0) > 0 Then
            MsgBox("Invoice Status must be [Invoice] [Lay By] or [Hire] to Pay or Part Pay." + vbCr + _
                   "Note: to Part Pay a Job Card change to Invoice then back to Job Card.", MsgBoxStyle.Critical, "Pay Invoice")
            Exit Sub
        End If
        If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) = 0 Then
            MsgBox("Zero Total Invoices can not be paid to ledger. " + vbCr + _
                   "If Need be Manually change to Paid", MsgBoxStyle.Critical, "Pay Invoice")
            Exit Sub
        End If
        ' The same lock override steps as a list payment. The record is read again after an
        ' override.
        If IvTopRec0.locktag0 = "1" Then
            If MsgBox("This Invoice is tagged as being edited by another user." + vbCr + _
                        "Please check, if not press Yes to override tag.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, "Networking Warning") = MsgBoxResult.No Then
                Exit Sub
            Else
                Dim A As String = UCase(InputBox("Type 'OK' to Enter Network Locked Invoice", " Network Locked Invoice"))
                If A <> "OK" Then
                    Exit Sub
                End If
            End If
            loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        End If
        ' A hire invoice is marked only when the prefix is numeric and non-zero.
        If Val(Pre) > 0 And IvTopRec0.Stat0 = "H" Then
            IvTopRec0.hiretag0 = "H"      'used to act as advance payment on hire 
        End If
        IvTopRec0.locktag0 = "1"
        saveone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)


        Timer1.Enabled = False
        ' The invoice is loaded into the point-of-sale form and its pay handler is called
        ' directly. The lock is cleared only after that call returns.
        pointForm.loadOldInvToPos()
        pointForm.BringToFront()
        Me.Hide()
        pointForm.BringToFront()

        Timer1.Enabled = False
        pointForm.payBut_Click(Nothing, Nothing)
        loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        IvTopRec0.locktag0 = "0"   'unlock tag now
        saveone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
    End Sub

    ''' <summary>
    ''' The checkbox state is saved to the POS setup file at once, as "1" or "0".
    ''' </summary>
    Private Sub LoadunpaidCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadunpaidCk.Click
        If LoadunpaidCk.Checked = True Then
            posCompSetup0.listunpaidCk0 = "1"
        Else
            posCompSetup0.listunpaidCk0 = "0"
        End If

        saveone("posSetup" & computer & ".fil", 0, 1, 17, compsetupln)

    End Sub

    ''' <summary>
    ''' openSBarBut is visible only while the scroll panel is hidden, so the same handler opens and
    ''' closes it.
    ''' </summary>
    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openBut.Click, openSBarBut.Click
        If scrollPanel.Visible Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True

        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' The list is focused first so the HOME and END keystrokes reach it.
    ''' </summary>
    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)

    End Sub
    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)

    End Sub
    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' keyRepeat gets the key, the list and Timer1. The release and leave handlers below set
        ' keyrept back to 0.
        keyRepeat("{UP}", Listall, Timer1)

    End Sub
    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", Listall, Timer1)

    End Sub
    Private Sub PUpBut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", Listall, Timer1)

    End Sub
    Private Sub PDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", Listall, Timer1)
    End Sub

    ''' <summary>
    ''' Shared by all six direction buttons. Releasing the mouse or moving off a button resets
    ''' keyrept and returns focus to the list.
    ''' </summary>
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, PDnBut.MouseUp, LeftBut.MouseUp, DnBut.MouseUp, RighBut.MouseUp, PUpBut.MouseUp
        keyrept = 0
        Listall.Focus()
    End Sub
    Private Sub upBut_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, PDnBut.MouseLeave, LeftBut.MouseLeave, DnBut.MouseLeave, RighBut.MouseLeave, PUpBut.MouseLeave
        keyrept = 0
        Listall.Focus()
    End Sub
    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", Listall, Timer1)

    End Sub
    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", Listall, Timer1)

    End Sub
    Private Sub keybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keybut.Click, keysBut.Click
        ' Both key buttons open loadkeys for this form with 0 as the second argument.
        loadkeys(Me, 0)

    End Sub
End Class
End Namespace
