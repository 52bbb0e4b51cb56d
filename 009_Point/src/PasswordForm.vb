' Asks for a numeric PIN, typed or entered on an on-screen keypad, before an action; the shared
' value password chooses which stored pin is required. Each time the form's visibility changes,
' the handler reloads the setup file and picks the expected pin. When no pin is set, the form
' hides at once. OK compares the typed text with that pin or a non-zero master pin; a match can
' set pinUnlocked, while a miss clears password to 0. Keypad presses edit PasswordBox at its
' caret, and hiding ends a modal ShowDialog with Cancel unless a result was already set.
Namespace Point
Public Class PasswordForm
    ''' <summary>
    ''' Expected pin for the current request, set in the visibility handler; the value "0" makes the
    ''' form hide without asking.
    ''' </summary>
    Private pin As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        PasswordBox.Select()

        Dim daPin As String = ""
        daPin = Trim(PasswordBox.Text)

        ' Either the requested pin or the master pin is accepted, but the master counts only when
        ' Val gives it a non-zero value. For example, master "1234" opens every request, while an
        ' empty master leaves only pin.
        If daPin = pin Or (Val(Trim(pinSetup0.pinMaster0)) <> 0 And daPin = Trim(pinSetup0.pinMaster0)) Then
            ' The unlock box is shown only for codes 12 and 14. When it is ticked, a correct entry
            ' sets pinUnlocked to 1, which the visibility handler uses to skip the prompt for code
            ' 14.
            If unlockck.Checked Then pinUnlocked = 1
            Hide()
        Else
            ' On a wrong entry, the shared password value is reset to 0 and any unlock is cleared.
            password = 0
            Me.Hide()
            pinUnlocked = 0
            unlockck.Checked = False
        End If
    End Sub

    Private Sub Exit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Button.Click
        PasswordBox.Focus()
        password = 0
        unlockck.Checked = False
        Me.Hide()
    End Sub

    Private Sub PasswordBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PasswordBox.KeyUp
        ' Enter submits only when the trimmed text is not empty. Nothing is passed as the event
        ' args because the click handlers do not read them.
        If e.KeyCode = Keys.Enter And Len(Trim(PasswordBox.Text)) > 0 Then
            e.SuppressKeyPress = True
            OK_Button_Click(OK_Button, Nothing)
        End If

        If e.KeyCode = Keys.Escape Then
            Exit_Button_Click(Exit_Button, Nothing)
        End If

        ' Up and Down move focus backward or forward through the form's tab-stop controls,
        ' wrapping at the ends.
        If e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub PasswordForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Skips the prompt for code 14 after an earlier unlock. The rest of this handler still
        ' runs after this Hide.
        If pinUnlocked = 1 And password = 14 Then Me.Hide()

        ' Runs on every visibility change, including hiding, so the setup file is read again
        ' before the pins below are used.
        rwmod.loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        unlockck.Visible = False
        PasswordBox.Select()

        ' Each code picks one stored pin. Val turns an empty, zero or non-numeric pin into 0,
        ' which is then set to "0"; for example, "  " trims to "" and becomes "0". An unknown code
        ' clears password and hides.
        Select Case password
            Case 1
                pin = Trim(pinSetup0.pinMaster0) : If Val(pin) = 0 Then pin = "0"
            Case 2
                pin = Trim(pinSetup0.pinBackup0) : If Val(pin) = 0 Then pin = "0"
            Case 3
                pin = Trim(pinSetup0.pinUNins0) : If Val(pin) = 0 Then pin = "0"
            Case 4
                pin = Trim(pinSetup0.pinPhone0) : If Val(pin) = 0 Then pin = "0"
            Case 5
                pin = Trim(pinSetup0.pinDiary0) : If Val(pin) = 0 Then pin = "0"
            Case 6
                pin = Trim(pinSetup0.pinPrice0) : If Val(pin) = 0 Then pin = "0"
            Case 7
                pin = Trim(pinSetup0.pinOrder0) : If Val(pin) = 0 Then pin = "0"
            Case 8
                pin = Trim(pinSetup0.pinCredit0) : If Val(pin) = 0 Then pin = "0"
            Case 9
                pin = Trim(pinSetup0.pinPoint0) : If Val(pin) = 0 Then pin = "0"
            Case 10
                pin = Trim(pinSetup0.pinLedger0) : If Val(pin) = 0 Then pin = "0"
            Case 11
                pin = Trim(pinSetup0.pinInvoice0) : If Val(pin) = 0 Then pin = "0"
            Case 12
                pin = Trim(pinSetup0.pinChangeiv0) : If Val(pin) = 0 Then pin = "0" Else unlockck.Visible = True
            Case 13
                pin = Trim(pinSetup0.pincredlimit0) : If Val(pin) = 0 Then pin = "0"
            Case 14
                pin = Trim(pinSetup0.pinChangePos0) : If Val(pin) = 0 Then pin = "0" Else unlockck.Visible = True
            Case 15
                pin = Trim(pinSetup0.pinChangeOrd0) : If Val(pin) = 0 Then pin = "0"
            Case 16
                pin = Trim(pinSetup0.pinChangeSk0) : If Val(pin) = 0 Then pin = "0"
            Case 17
                pin = Trim(pinSetup0.pinArchive0) : If Val(pin) = 0 Then pin = "0"
            Case 18
                pin = Trim(pinSetup0.pinPosSetup0) : If Val(pin) = 0 Then pin = "0"
            Case 19
                ' The only per-user pin, read from User0 at index H + 1.
                pin = Trim(User0(H + 1).userpin0) : If Val(pin) = 0 Then pin = "0"
            Case Else
                password = 0 : Hide()
        End Select

        ' With no pin required, the form hides without waiting for input and leaves password
        ' unchanged.
        If pin = "0" Then Hide()
        PasswordBox.Select()
        ' Cleared on every visibility change so an earlier entry does not carry over to the next
        ' request.
        PasswordBox.Text = ""
    End Sub

    Private Sub unlockck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unlockck.CheckedChanged
        PasswordBox.Select()
    End Sub

    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter
        PasswordBox.Select()
    End Sub

    Private Sub PasswordForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PasswordBox.Select()
    End Sub

    Private Sub uKeys_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseUp, ukey0.MouseUp, ukey9.MouseUp, ukey8.MouseUp, ukey7.MouseUp, ukey6.MouseUp, ukey5.MouseUp, ukey4.MouseUp, ukey3.MouseUp, ukey2.MouseUp, ukey1.MouseUp, backkey.MouseUp, ClearKey.MouseUp
        ' Restores a key's colour on release. backkey and ClearKey share only this release
        ' handler, because their presses have handlers of their own below.
        sender.BackColor = Color.Transparent
    End Sub

    Private Sub ukeys_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown, ukey0.MouseDown, ukey9.MouseDown, ukey8.MouseDown, ukey7.MouseDown, ukey6.MouseDown, ukey5.MouseDown, ukey4.MouseDown, ukey3.MouseDown, ukey2.MouseDown, ukey1.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
        ' The caret is read before any selected text is removed, so the new digit goes where the
        ' selection began.
        Dim index As Integer = PasswordBox.SelectionStart
        If PasswordBox.SelectedText.Length > 0 Then
            PasswordBox.Text = PasswordBox.Text.Remove(PasswordBox.SelectionStart, PasswordBox.SelectedText.Length)
        End If
        ' edittext receives the current text, the key's caption, the caret index and the length,
        ' and its result replaces the box text.
        PasswordBox.Text = edittext(PasswordBox.Text, sender.text.ToString, index, PasswordBox.Text.Length)
        PasswordBox.Select()
        PasswordBox.SelectionStart = index
    End Sub

    Private Sub backkey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles backkey.MouseDown
        backkey.BackColor = Color.LightGoldenrodYellow
        If PasswordBox.SelectedText.Length > 0 Then
            ' A selection is not deleted as a whole: the caret jumps to the end of the text, so
            ' the last character is the one removed.
            PasswordBox.Select(PasswordBox.Text.Length, 0)
        End If
        Dim cleft As String = ""
        Dim cright As String = ""
        Dim index As Integer = PasswordBox.SelectionStart
        ' SelectionStart is 0-based and Mid is 1-based, so Mid(text, 1, index - 1) keeps the
        ' characters before the one left of the caret. For example, "1234" with the caret at 2
        ' gives "1" and "34", leaving "134" with the caret at 1. At caret 0 nothing is deleted.
        If index < 1 Then Exit Sub Else cleft = Mid(PasswordBox.Text, 1, index - 1)
        If index < PasswordBox.Text.Length Then
            cright = Mid(PasswordBox.Text, index + 1, PasswordBox.Text.Length - index)
        End If
        PasswordBox.Text = cleft & cright
        index -= 1
        PasswordBox.Select()
        PasswordBox.SelectionStart = index
    End Sub

    Private Sub ClearKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClearKey.MouseDown
        ClearKey.BackColor = Color.LightGoldenrodYellow
        PasswordBox.Text = ""
        PasswordBox.Select()
    End Sub
    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
