''' <summary>
''' Lets the user view and edit a set of numeric PINs held in the shared pinSetup0 record, which is
''' loaded from and saved to a per-computer file named from "pinSetup" plus the computer value. Each
''' time visibility changes, the record is reloaded and every field is shown through CheckPIN, so
''' empty, zero or non-numeric values appear as "0". While typing, the boxes accept only digits and
''' a few editing keys. When a box loses focus, its text is normalised the same way. OK always saves
''' through Savepin. Exit saves only if CheckForChange finds a difference and the user agrees.
''' </summary>
Public Class PINDialog
    ''' <summary>
    ''' Set only by CheckForChange and read right after it in Exit_Button_Click; its value between
    ''' calls means nothing.
    ''' </summary>
    Dim changed As Boolean
    ''' <summary>
    ''' VisibleChanged fires on hiding as well as showing, so the file is reloaded and every box
    ''' reset on both.
    ''' </summary>
    Private Sub PINDialog_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Me.Text = CurDir() & "\" & " Designer"
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        MasterBox.Text = CheckPIN(pinSetup0.pinMaster0)
        BackupBox.Text = CheckPIN(pinSetup0.pinBackup0)
        UninstallBox.Text = CheckPIN(pinSetup0.pinUNins0)
        PhoneBookBox.Text = CheckPIN(pinSetup0.pinPhone0)
        DiaryBox.Text = CheckPIN(pinSetup0.pinDiary0)
        PriceBookBox.Text = CheckPIN(pinSetup0.pinPrice0)
        OrderBookBox.Text = CheckPIN(pinSetup0.pinOrder0)
        CreditorsBox.Text = CheckPIN(pinSetup0.pinCredit0)
        POSBox.Text = CheckPIN(pinSetup0.pinPoint0)
        BookKeepingBox.Text = CheckPIN(pinSetup0.pinLedger0)
        InvoicingBox.Text = CheckPIN(pinSetup0.pinInvoice0)
        InvoiceChangeBox.Text = CheckPIN(pinSetup0.pinChangeIv0)
        credlimitBox.Text = CheckPIN(pinSetup0.pincredlimit0)
        OrderChangeBox.Text = CheckPIN(pinSetup0.pinChangeOrd0)
        PosUserBox.Text = CheckPIN(pinSetup0.pinChangePos0)
        StockChangeBox.Text = CheckPIN(pinSetup0.pinChangeSk0)
        PosArkBox.Text = CheckPIN(pinSetup0.pinArchive0)
        PosSetupBox.Text = CheckPIN(pinSetup0.pinPosSetup0)
        wagesBox.Text = CheckPIN(pinSetup0.pinwages0)
    End Sub

    ''' <summary>
    ''' Saves whatever the boxes hold, whether or not anything differs from the loaded record.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Savepin()
        ' Leaves focus on the first box, so a form that is hidden and shown again starts entry
        ' there.
        MasterBox.Focus()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Exit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Button.Click
        ' Compares trimmed text, so a stored value that was displayed as "0" (for example "abc")
        ' counts as a change even if the user never touched it.
        CheckForChange()
        If changed = True Then
            If MsgBox("Save changes?", MsgBoxStyle.YesNo, "Exit") = MsgBoxResult.Yes Then
                Savepin()
            End If
        End If
        MasterBox.Focus()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub HelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBut.Click
        MasterBox.Focus()
        loadhelp("dzpin.htm")
    End Sub

    Private Sub PINDialog_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, OK_Button.MouseEnter, Exit_Button.MouseEnter, MasterLabel.MouseEnter, OrderBookBox.MouseEnter, DiaryBox.MouseEnter, CreditorsBox.MouseEnter, credlimitBox.MouseEnter, BookKeepingBox.MouseEnter, BackupBox.MouseEnter, MasterBox.MouseEnter, UninstallBox.MouseEnter, PriceBookBox.MouseEnter, PhoneBookBox.MouseEnter, POSBox.MouseEnter, InvoicingBox.MouseEnter, InvoiceChangeBox.MouseEnter, OrderChangeBox.MouseEnter, StockChangeBox.MouseEnter, PosArkBox.MouseEnter, PosSetupBox.MouseEnter, PosUserBox.MouseEnter, InvoiceChangeLabel.MouseEnter, CreditorsLabel.MouseEnter, PhoneBookLabel.MouseEnter, PriceBookLabel.MouseEnter, UninstallLabel.MouseEnter, BookKeepingLabel.MouseEnter, POSLabel.MouseEnter, DiaryLabel.MouseEnter, BackupLabel.MouseEnter, RemoteInvoiceLabel.MouseEnter, InvoiceLabel.MouseEnter, OrderBookLabel.MouseEnter, wagesBox.MouseEnter
        ' Late-bound read of the Tag of whichever label, box or button raised the event, shown as
        ' hover help.
        helpbox.Text = sender.tag
    End Sub

    Private Sub MasterBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MasterBox.KeyDown, BackupBox.KeyDown, UninstallBox.KeyDown, credlimitBox.KeyDown, BookKeepingBox.KeyDown, PriceBookBox.KeyDown, PhoneBookBox.KeyDown, POSBox.KeyDown, InvoicingBox.KeyDown, DiaryBox.KeyDown, InvoiceChangeBox.KeyDown, OrderChangeBox.KeyDown, StockChangeBox.KeyDown, PosArkBox.KeyDown, PosSetupBox.KeyDown, PosUserBox.KeyDown, CreditorsBox.KeyDown, OrderBookBox.KeyDown, wagesBox.KeyDown
        ' The checks below run in order and each may overwrite the flag, so the final editing-key
        ' checks win over all earlier suppressions.
        e.SuppressKeyPress = False
        ' Enter and Down wrap forward through tab order, and Up moves back. Enter is also stopped
        ' from reaching the box, because it is not a digit.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        ElseIf e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
        ' Only top-row and numpad digit keys pass this test. A held Shift, Control or Alt then
        ' blocks even those, so Shift with a top-row digit cannot type a symbol.
        If Not ((e.KeyValue >= Keys.D0 And e.KeyValue <= Keys.D9) Or (e.KeyValue >= Keys.NumPad0 And e.KeyValue <= Keys.NumPad9)) Then
            e.SuppressKeyPress = True '-- Not a number
        End If
        If e.Shift = True Then
            e.SuppressKeyPress = True
        End If
        If e.Control = True Then
            e.SuppressKeyPress = True
        End If
        If e.Alt = True Then
            e.SuppressKeyPress = True
        End If
        ' Backspace, Escape, Delete, Left and Right pass whatever came before, including with
        ' modifiers, since only KeyCode is tested.
        If e.KeyCode = Keys.Back Then
            e.SuppressKeyPress = False ' allow backspace
        End If
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = False ' allow escape
        End If
        If e.KeyCode = Keys.Delete Then
            e.SuppressKeyPress = False ' allow delete
        End If
        If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.SuppressKeyPress = False
        End If
    End Sub


    Private Sub PINDialog_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F1 Then
            MasterBox.Focus()
            ' Passes Nothing as the event args; HelpBut_Click does not read them.
            HelpBut_Click(sender, Nothing)
        End If
    End Sub

    Private Sub MasterBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MasterBox.Leave, BackupBox.Leave, UninstallBox.Leave, credlimitBox.Leave, BookKeepingBox.Leave, PriceBookBox.Leave, PhoneBookBox.Leave, POSBox.Leave, InvoicingBox.Leave, DiaryBox.Leave, InvoiceChangeBox.Leave, OrderChangeBox.Leave, StockChangeBox.Leave, PosArkBox.Leave, PosSetupBox.Leave, PosUserBox.Leave, CreditorsBox.Leave, OrderBookBox.Leave, wagesBox.Leave
        Dim x As String = sender.text
        ' Any difference after normalising sends the user back to the box. For example, "  12"
        ' becomes "12", and "12a" becomes "0", and both cases beep and select the text.
        sender.text = CheckPIN(sender.text)
        If sender.text <> x Then
            Beep()
            sender.Focus()
            sender.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Returns the trimmed text only if it is all digits and not numerically zero, and returns "0"
    ''' otherwise. Leading zeros are kept: " 0042 " gives "0042", while "", "000" and "4-2" all give
    ''' "0".
    ''' </summary>
    Private Function CheckPIN(ByVal pin As String) As String
        Dim ch As Char() = Trim(pin).ToCharArray
        For i = 0 To Trim(pin).Length - 1
            ' 48 to 57 are the ASCII codes of '0' to '9', so signs, spaces inside the PIN and
            ' decimal points are all rejected.
            If Asc(ch(i)) < 48 Or Asc(ch(i)) > 57 Then Return "0"  '-- Found non numeric char
        Next
        ' Runs only once every character is a digit, so Val here just catches empty and all-zero
        ' PINs.
        If Val(pin) = 0 Then
            Return "0"
        Else
            Return Trim(pin)
        End If
    End Function

    Private Sub CheckForChange()
        ' Any one mismatching field marks the whole form as changed; the nineteen comparisons
        ' match the fields Savepin writes.
        changed = False
        If Trim(pinSetup0.pinMaster0) <> Trim(MasterBox.Text) Then changed = True
        If Trim(pinSetup0.pinBackup0) <> Trim(BackupBox.Text) Then changed = True
        If Trim(pinSetup0.pinUNins0) <> Trim(UninstallBox.Text) Then changed = True
        If Trim(pinSetup0.pinPhone0) <> Trim(PhoneBookBox.Text) Then changed = True
        If Trim(pinSetup0.pinDiary0) <> Trim(DiaryBox.Text) Then changed = True
        If Trim(pinSetup0.pinPrice0) <> Trim(PriceBookBox.Text) Then changed = True
        If Trim(pinSetup0.pinOrder0) <> Trim(OrderBookBox.Text) Then changed = True
        If Trim(pinSetup0.pinCredit0) <> Trim(CreditorsBox.Text) Then changed = True
        If Trim(pinSetup0.pinPoint0) <> Trim(POSBox.Text) Then changed = True
        If Trim(pinSetup0.pinLedger0) <> Trim(BookKeepingBox.Text) Then changed = True
        If Trim(pinSetup0.pinInvoice0) <> Trim(InvoicingBox.Text) Then changed = True
        If Trim(pinSetup0.pinChangeIv0) <> Trim(InvoiceChangeBox.Text) Then changed = True
        If Trim(pinSetup0.pincredlimit0) <> Trim(credlimitBox.Text) Then changed = True
        If Trim(pinSetup0.pinChangeOrd0) <> Trim(OrderChangeBox.Text) Then changed = True
        If Trim(pinSetup0.pinChangePos0) <> Trim(PosUserBox.Text) Then changed = True
        If Trim(pinSetup0.pinChangeSk0) <> Trim(StockChangeBox.Text) Then changed = True
        If Trim(pinSetup0.pinArchive0) <> Trim(PosArkBox.Text) Then changed = True
        If Trim(pinSetup0.pinPosSetup0) <> Trim(PosSetupBox.Text) Then changed = True
        If Trim(pinSetup0.pinwages0) <> Trim(wagesBox.Text) Then changed = True

    End Sub

    Private Sub Savepin()
        ' Reloads with the same arguments used when showing the form. The nineteen PIN fields are
        ' then overwritten from the boxes and the record is written back with matching arguments.
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' Boxes are stored trimmed but not passed through CheckPIN again; they are already
        ' normalised by the Leave handler.
        pinSetup0.pinMaster0 = Trim(MasterBox.Text)
        pinSetup0.pinBackup0 = Trim(BackupBox.Text)
        pinSetup0.pinUNins0 = Trim(UninstallBox.Text)
        pinSetup0.pinPhone0 = Trim(PhoneBookBox.Text)
        pinSetup0.pinDiary0 = Trim(DiaryBox.Text)
        pinSetup0.pinPrice0 = Trim(PriceBookBox.Text)
        pinSetup0.pinOrder0 = Trim(OrderBookBox.Text)
        pinSetup0.pinCredit0 = Trim(CreditorsBox.Text)
        pinSetup0.pinPoint0 = Trim(POSBox.Text)
        pinSetup0.pinLedger0 = Trim(BookKeepingBox.Text)
        pinSetup0.pinInvoice0 = Trim(InvoicingBox.Text)
        pinSetup0.pinChangeIv0 = Trim(InvoiceChangeBox.Text)
        pinSetup0.pincredlimit0 = Trim(credlimitBox.Text)
        pinSetup0.pinChangeOrd0 = Trim(OrderChangeBox.Text)
        pinSetup0.pinChangePos0 = Trim(PosUserBox.Text)
        pinSetup0.pinChangeSk0 = Trim(StockChangeBox.Text)
        pinSetup0.pinArchive0 = Trim(PosArkBox.Text)
        pinSetup0.pinPosSetup0 = Trim(PosSetupBox.Text)
        pinSetup0.pinwages0 = Trim(wagesBox.Text)
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
