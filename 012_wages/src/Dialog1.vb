''' <summary>
''' Staff login dialog. It loads the user records into User0, lists entries 1 to 50 in salesCombo,
''' preselects the default user from pinSetup0, and on OK asks PasswordForm for that user's pin
''' before appending a login line to the yearly audit file and returning OK. Combo index N always
''' maps to User0(N + 1) through the shared UH. userBox holds the same choice as a number, and the
''' two controls update each other. PasswordForm works through the shared password value: each
''' caller sets it before ShowDialog and treats 0 afterwards as a rejected pin.
''' </summary>
Public Class Dialog1


    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = CurDir() & "\" & " Wages - " & bizName

        ' The loop below reads User0(1) through User0(50), so this load must fill those slots
        ' before the combo is built.
        LOADFile(memopath & "UserName6.fil", 0, 4, Userln) ' load data

        I = 1
        ' Item I - 1 of the combo holds User0(I), which is why every handler adds 1 to
        ' SelectedIndex.
        Do
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
            I = I + 1
        Loop Until I > 50
        ' Val of an empty or "00" default gives 0, so the default falls back to user "01". For
        ' example, "07" selects combo index 6.
        If Val(pinSetup0.user0) < 1 Then
            pinSetup0.user0 = "01"
        End If
        userBox.Text = pinSetup0.user0

        salesCombo.SelectedIndex = Val(userBox.Text) - 1

        ' Load goes straight into a login attempt for the default user, so a correct pin closes
        ' the dialog without any further click.
        staffOKBut_Click(sender, e)

    End Sub

    Private Sub staffOKBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffOKBut.Click
        Application.DoEvents()
        UH = salesCombo.SelectedIndex
        Dim Rub As String

        ' A visible pin box means a pin change begun in chgStaffPinBut is still pending. OK
        ' commits it first and saves only that user's record.
        If userpinBox.Visible = True Then
            salesCombo.Enabled = True
            userpinBox.Visible = False
            User0(UH + 1).userpin0 = Trim(userpinBox.Text)
            User0(UH + 1).userNum0 = Format(UH + 1, "00")
            saveNoPath(memopath & "UserName6.fil", 0, UH + 1, 4, Userln) ' user default
        End If

        ' A blank name or a pin whose Val is 0 stops here with a message, and the dialog stays
        ' open.
        If Len(Trim(User0(UH + 1).username0)) < 1 Then
            MsgBox("No Name selected")
        Else
            If Val(User0(UH + 1).userpin0) = 0 Then
                MsgBox("No Pin Has been set for user")

            Else
                If Val(User0(UH + 1).userpin0) = 0 Then
                Else
                    PasswordForm.Label2.Text = "Staff User Pin Or Master Pin"
                    PasswordForm.namLabel.Text = "User is " & Trim(User0(UH + 1).username0)
                    ' The value 20 is the request sent to PasswordForm; the prompt text says
                    ' either the user pin or the master pin is accepted.
                    password = 20
                    PasswordForm.ShowDialog()
                    Me.BringToFront()
                    Me.Activate()
                    If password = 0 Then
                        Beep()
                        Exit Sub
                    End If
                End If
                ' The audit line is the current time, the trimmed name and "login". It is written
                ' to NetPath plus dateyear0 plus "w.aud".
                Rub = Now() & " - " & Trim(User0(UH + 1).username0) & " - " & "login" & vbCrLf
                loadfiletext(NetPath & dateyear0 & "w.aud", Rub, 1, 1)

                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

        ' Cancel shuts the whole application through End, not just this dialog, so no login means
        ' no program.
        Application.Exit()   'closes down the second form, 
        End        ' closes down all forms.   if 2 forms are open and just one 
        ' form is closed with exit, the other form runs on. 'End' closes both.
    End Sub

    ''' <summary>
    ''' This works as a two-step toggle. The first click checks the old pin and reveals userpinBox.
    ''' The next click, or OK or Enter in the box, stores the new pin.
    ''' </summary>
    Private Sub chgStaffPinBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chgStaffPinBut.Click
        UH = salesCombo.SelectedIndex
        If userpinBox.Visible = True Then
            salesCombo.Enabled = True
            userpinBox.Visible = False
            User0(UH + 1).userpin0 = Trim(userpinBox.Text)
            User0(UH + 1).userNum0 = Format(UH + 1, "00")
            saveNoPath(memopath & "UserName6.fil", 0, UH + 1, 4, Userln) ' user default
        Else
            ' The combo is locked so the selected user cannot change while the pin is being
            ' edited. It is unlocked on failure or on save.
            salesCombo.Enabled = False

            PasswordForm.Label2.Text = "Old User Pin Or Master Pin"
            ' A user with no pin uses the same request value 1 as the master-pin prompt. Otherwise
            ' 20 is used, as at login.
            If Val(User0(UH + 1).userpin0) = 0 Then
                password = 1
            Else
                password = 20
            End If
            PasswordForm.namLabel.Text = "User is " & Trim(User0(UH + 1).username0)
            PasswordForm.ShowDialog()
            Me.BringToFront()
            Me.Activate()
            If password = 0 Then
                Beep()
                salesCombo.Enabled = True
            Else
                userpinBox.Text = Trim(User0(UH + 1).userpin0)
                userpinBox.Visible = True
                userpinBox.SelectAll()
                userpinBox.Focus()
            End If
        End If
    End Sub
    ''change user (possibly add or change user list name)

    Private Sub UserChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChangeBut.Click


        ' Running with the command-line argument "A" skips the pin checks. Otherwise a master pin,
        ' if set, takes precedence over the ledger pin. If neither is set, no prompt appears.
        If Trim(Command()) <> "A" Then

            If Val(pinSetup0.pinMaster0) <> 0 Then
                PasswordForm.Label2.Text = "Master Pin"
                password = 1
                PasswordForm.ShowDialog()
                Me.BringToFront()
                Me.Activate()
                If password = 0 Then
                    Exit Sub
                End If
            Else
                If Val(pinSetup0.pinLedger0) <> 0 Then
                    PasswordForm.Label2.Text = "Ledger Pin"
                    password = 10
                    PasswordForm.ShowDialog()
                    Me.BringToFront()
                    Me.Activate()
                    If password = 0 Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        Me.BringToFront()

        UH = salesCombo.SelectedIndex
        If UH = -1 Then
            Beep()
            MsgBox("Select a place in the list to change First.")
            Exit Sub
        End If


        ' InputBox returns "" on Cancel, so the name is then left unchanged and the email prompt
        ' is skipped. The record is still saved below.
        Rub = BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", "Change Sales person", User0(UH + 1).username0), 0)
        If Rub <> "" Then
            User0(UH + 1).username0 = Rub
            Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(UH + 1).userEmail0), 0)
            If Rub <> "" Then User0(UH + 1).userEmail0 = Rub
            salesCombo.Items(UH) = (User0(UH + 1).userNum0 & " - " & User0(UH + 1).username0)
        End If
        saveNoPath(memopath & "UserName6.fil", 0, UH + 1, 4, Userln) ' user default
    End Sub

    ''' <summary>
    ''' This rereads the pinSetup record for this computer, stores the selected user's number as a
    ''' two-digit default and writes it back, so the next load preselects that user.
    ''' </summary>
    Private Sub saveUserBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveUserBut.Click
        UH = salesCombo.SelectedIndex
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.user0 = Format(Val(User0(UH + 1).userNum0), "00")
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub
    ''' <summary>
    ''' Enter or Down in the pin box commits the pin through the OK handler.
    ''' </summary>
    Private Sub userpinBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles userpinBox.KeyDown
        If (e.KeyData = Keys.Enter) Or (e.KeyData = Keys.Down) Then
            staffOKBut_Click(Nothing, e) ' emulate click to run staffOKBut_Click
        End If
    End Sub
    Private Sub OK_Button_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles staffOKBut.KeyUp

        e.SuppressKeyPress = True

    End Sub

    Private Sub userBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles userBox.KeyDown
        ' Enter or either minus key jumps to the typed user number and logs in at once. A number
        ' above the list size beeps instead.
        If (e.KeyData = Keys.Enter) Or (e.KeyCode = Keys.OemMinus) Or (e.KeyCode = Keys.Subtract) Then
            If Val(userBox.Text) > salesCombo.Items.Count Then
                e.SuppressKeyPress = True
                Beep()
                Exit Sub
            End If
            salesCombo.SelectedIndex = Val(userBox.Text) - 1
            e.SuppressKeyPress = True

            staffOKBut_Click(Nothing, Nothing) ' emulate click to run staffOKBut_Click
        End If
    End Sub
    Private Sub userBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles userBox.Leave
        If Val(userBox.Text) < 1 Or Val(userBox.Text) > 50 Then
        Else
            salesCombo.SelectedIndex = Val(userBox.Text) - 1

        End If
    End Sub
    ''' <summary>
    ''' Only the last two characters are kept, so typing "123" leaves "23" and selects index 22. The
    ''' combo handler writes the number back without a leading zero.
    ''' </summary>
    Private Sub userBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userBox.TextChanged
        If Len(userBox.Text) > 2 Then
            userBox.Text = Microsoft.VisualBasic.Right(userBox.Text, 2)
        End If
        If Val(userBox.Text) < 1 Or Val(userBox.Text) > 50 Then
        Else
            salesCombo.SelectedIndex = Val(userBox.Text) - 1

        End If
    End Sub

    Private Sub salesCombo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles salesCombo.KeyDown
        If e.KeyData = Keys.Enter Then
            staffOKBut_Click(Nothing, Nothing) ' emulate click to run staffOKBut_Click
        ElseIf e.KeyData = Keys.Space Then
            ' Space clears the incremental search buffer.
            keysfind = "" : helpbox.Text = ""
        ElseIf e.KeyValue >= 48 And e.KeyValue <= 105 Then
            Dim tri, found As Integer
            Dim kk As String
            ' Keypad digits have key values 96 to 105. Subtracting 48 gives the character codes of
            ' "0" to "9", the same as the top-row digits.
            If e.KeyValue > 95 Then
                kk = Chr(e.KeyValue - 48)  ' keypad value
            Else
                kk = Chr(e.KeyCode)
            End If
            keysfind = keysfind & kk
            e.SuppressKeyPress = True
            tri = 0
            Do
                helpbox.Text = keysfind
                UH = -1
                For I = UH + 1 To salesCombo.Items.Count - 1
                    ' A match is either the start of the entry, such as the user number "07", or
                    ' the text from character 6 onward in upper case, which is the name after the
                    ' "NN - " prefix.
                    If Microsoft.VisualBasic.Left(Trim(salesCombo.Items(I).ToString) & Space(30), Len(keysfind)) = keysfind Then
                        UH = I
                        found = I
                        Exit For
                    ElseIf Mid(UCase(Trim(salesCombo.Items(I).ToString)) & Space(30), 6, Len(keysfind)) = keysfind Then
                        UH = I
                        found = I
                        Exit For
                    End If
                Next I
                salesCombo.SelectedIndex = UH : If UH <> -1 Or tri <> 0 Then Exit Do
                ' When nothing matches, the search restarts once with only the last key and beeps.
                ' For example, "SM" followed by "X" becomes "X". The tri flag ends the loop after
                ' this one retry.
                keysfind = kk : tri = 1 : Beep()
            Loop

        End If

    End Sub
    Private Sub salesCombo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesCombo.Leave
        userBox.Text = (salesCombo.SelectedIndex + 1).ToString
    End Sub
    Private Sub staffCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles chgStaffPinBut.MouseEnter, Cancel_Button.MouseEnter, userBox.MouseEnter,
     userBox.Enter, salesCombo.MouseEnter, UserChangeBut.MouseEnter, saveUserBut.MouseEnter, userpinBox.MouseEnter, staffOKBut.MouseEnter, userpinBox.Enter
        ' Help text for the hovered or focused control comes from that control's Tag.
        helpbox.Text = sender.tag

    End Sub
    Private Sub salesCombo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles salesCombo.SelectedValueChanged
        userBox.Text = (salesCombo.SelectedIndex + 1).ToString
    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click

        loadhelp("wagemain.htm") ' load help file
    End Sub


    Private Sub helpBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.MouseEnter

        helpbox.Text = sender.tag
    End Sub
End Class
