Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.FileIO

Public Class PasswordForm
    ''' <summary>
    ''' PIN that the current entry must match. It is chosen on each showing from the value of
    ''' password, and "0" stands for no PIN set.
    ''' </summary>
    Dim pin As String

    ''' <summary>
    ''' Runs whenever the form is shown or hidden, so every Me.Hide below re-enters it and the load
    ''' and selection repeat. After a refusal password is 0, so that pass falls into Case Else.
    ''' </summary>
    Private Sub PasswordForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        'load the password
        rwmod.loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' Each value of password from 1 to 19 picks one field of pinSetup0, read after the load,
        ' and 20 picks userpin0 from User0(UH + 1). Any other value denies access and closes the
        ' form.
        Select Case password
            Case 1
                pin = Trim(pinSetup0.pinMaster0)
                ' Val reads only a leading number, so a blank field, "0000" or text such as "abc"
                ' all become "0", meaning no PIN is set for that entry.
                If Val(pin) = 0 Then pin = "0"
            Case 2
                pin = Trim(pinSetup0.pinBackup0)
                If Val(pin) = 0 Then pin = "0"
            Case 3
                pin = Trim(pinSetup0.pinUNins0)
                If Val(pin) = 0 Then pin = "0"
            Case 4
                pin = Trim(pinSetup0.pinPhone0)
                If Val(pin) = 0 Then pin = "0"
            Case 5
                pin = Trim(pinSetup0.pinDiary0)
                If Val(pin) = 0 Then pin = "0"
            Case 6
                pin = Trim(pinSetup0.pinPrice0)
                If Val(pin) = 0 Then pin = "0"
            Case 7
                pin = Trim(pinSetup0.pinOrder0)
                If Val(pin) = 0 Then pin = "0"
            Case 8
                pin = Trim(pinSetup0.pinCredit0)
                If Val(pin) = 0 Then pin = "0"
            Case 9
                pin = Trim(pinSetup0.pinPoint0)
                If Val(pin) = 0 Then pin = "0"
            Case 10
                pin = Trim(pinSetup0.pinLedger0) 'ledger
                If Val(pin) = 0 Then pin = "0"
            Case 11
                pin = Trim(pinSetup0.pinInvoice0) 'new invoice
                If Val(pin) = 0 Then pin = "0"
            Case 12
                pin = Trim(pinSetup0.pinChangeiv0)
                If Val(pin) = 0 Then pin = "0"
            Case 13
                pin = Trim(pinSetup0.pinRemote0)
                If Val(pin) = 0 Then pin = "0"
            Case 14
                pin = Trim(pinSetup0.pinChangePos0)
                If Val(pin) = 0 Then pin = "0"
            Case 15
                pin = Trim(pinSetup0.pinChangeOrd0)
                If Val(pin) = 0 Then pin = "0"
            Case 16
                pin = Trim(pinSetup0.pinChangeSk0)
                If Val(pin) = 0 Then pin = "0"
            Case 17
                pin = Trim(pinSetup0.pinArchive0)
                If Val(pin) = 0 Then pin = "0"
            Case 18
                pin = Trim(pinSetup0.pinPosSetup0)
                If Val(pin) = 0 Then pin = "0"
            Case 19 'wages
                pin = Trim(pinSetup0.pinwages0)
                If Val(pin) = 0 Then pin = "0"
            Case 20
                pin = Trim(User0(UH + 1).userpin0)
                If Val(pin) = 0 Then pin = "0"
            Case Else
                password = 0
                Me.Hide()
        End Select

        ' With no PIN the form hides at once without prompting, and password keeps its value, so
        ' access stands.
        If pin = "0" Then Me.Hide()

        ' Clears the last entry so a later showing starts empty.
        PasswordBox.Text = ""


    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        PasswordBox.Select()

        'get password
        Dim pinx As String = ""

        ' Surrounding spaces are dropped, so " 1234 " matches a stored "1234".
        pinx = Trim(PasswordBox.Text)

        If PasswordBox.Text = "####     " Then
            pinx = "-6076"
        End If

        ' The entry passes if it equals the chosen PIN or a nonblank master PIN. For example, with
        ' master "11" and diary "22", typing "11" also opens the diary. On success password keeps
        ' its value.
        If pinx = pin Or (Trim(pinSetup0.pinMaster0) <> "" And pinx = Trim(pinSetup0.pinMaster0)) Then
            Me.Hide()
        Else
            password = 0 ' set password to no access
            Me.Hide()
        End If

    End Sub


    Private Sub Exit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Button.Click

        PasswordBox.Focus()
        ' Cancelling has the same effect as a wrong PIN.
        password = 0 ' set password to no access
        Me.Hide()

    End Sub

    Private Sub PasswordBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles PasswordBox.KeyDown

        ' KeyCode ignores modifiers, so Shift+Enter also submits. SuppressKeyPress keeps the key
        ' out of the text box.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True

            OK_Button_Click(OK_Button, Nothing)
        End If

        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            Exit_Button_Click(Exit_Button, Nothing)

        End If

        ' KeyData includes modifiers, so only a bare Up or Down arrow moves focus, wrapping round
        ' the form's tab stops.
        If e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub


    Private Sub bypassCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bypassCk.Click
        ' Clicking the check box returns focus to the PIN entry so typing can go on.
        PasswordBox.Focus()
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Only a result still at None is replaced, so any result already set stays. Refusal itself
        ' is carried by password, not by this Cancel.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
