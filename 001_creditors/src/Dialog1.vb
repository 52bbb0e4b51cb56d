Imports System.Windows.Forms
Imports System.SystemException
Imports System.Runtime.InteropServices


''' <summary>
''' Runs the staff logon dialog for the creditors program, and it loads 50 user records from
''' UserName6.fil into salesCombo, with combo index n matching User0(n+1). On load it preselects the
''' default user stored in pinSetup0.user0 and tries a logon straight away. A logon checks the
''' user's name and pin, then shows PasswordForm with creditorModule.password set to a mode code,
''' and a zero left in password afterwards is treated as refusal. On success it appends a logon line
''' to the year's audit file and closes with OK. The shared field creditorModule.UH holds the
''' zero-based selection, and userBox and salesCombo keep each other in step.
''' </summary>
Public Class Dialog1

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() + "\ Creditors - " + creditorModule.bizName

        Dim file = creditorModule.memoPath + "UserName6.fil"
        LOADFile(file, 0, 4, creditorModule.Userln)
        ' Reads entries 1 to 50, so combo item 0 shows User0(1), and every later access uses UH +
        ' 1 for the same reason.
        For creditorModule.I = 1 To 50
            salesCombo.Items.Add(creditorModule.User0(creditorModule.I).userNum0 + " - " + creditorModule.User0(creditorModule.I).username0)
        Next creditorModule.I
        ' A blank or zero stored default falls back to user "01"; for example "03" selects combo
        ' index 2, which is User0(3).
        If Val(creditorModule.pinSetup0.user0) < 1 Then creditorModule.pinSetup0.user0 = "01"
        userBox.Text = creditorModule.pinSetup0.user0
        salesCombo.SelectedIndex = Val(userBox.Text) - 1
        ' Calling the OK handler here attempts logon as soon as the form loads; if name or pin
        ' checks fail, the form stays open for another choice.
        staffOKBut_Click(sender, e)
    End Sub

    Private Sub staffOKBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffOKBut.Click
        Dim newAudit As String
        Application.DoEvents()
        creditorModule.UH = salesCombo.SelectedIndex
        ' A visible pin box means chgStaffPinBut has already verified the old pin, so the typed
        ' pin is stored and record UH + 1 saved before logging on.
        If userpinBox.Visible = True Then
            salesCombo.Enabled = True
            userpinBox.Visible = False
            creditorModule.User0(creditorModule.UH + 1).userpin0 = Trim(userpinBox.Text)
            creditorModule.User0(creditorModule.UH + 1).userNum0 = Format(creditorModule.UH + 1, "00")
            saveNoPath(creditorModule.memoPath + "UserName6.fil", 0, creditorModule.UH + 1, 4, creditorModule.Userln)
        End If

        If Len(Trim(creditorModule.User0(creditorModule.UH + 1).username0)) < 1 Then
            MsgBox("No Name selected")
            Exit Sub
        End If
        ' Val of a blank or non-numeric pin is 0, so such a pin counts as not set and blocks
        ' logon.
        If Val(creditorModule.User0(creditorModule.UH + 1).userpin0) = 0 Then
            MsgBox("No Pin Has been set for user")
            Exit Sub
        End If

        If Val(creditorModule.User0(creditorModule.UH + 1).userpin0) <> 0 Then
            PasswordForm.Label2.Text = "Staff User Pin Or Master Pin"
            PasswordForm.namLabel.Text = "User is " + Trim(creditorModule.User0(creditorModule.UH + 1).username0)
            ' Mode 20 asks for the user's pin or the master pin; only a zero left in password
            ' after the dialog stops the logon.
            creditorModule.password = 20
            PasswordForm.ShowDialog()
            Me.BringToFront()                       'ensure form is active
            Me.Activate()
            If creditorModule.password = 0 Then Exit Sub

        End If

        ' The audit line reads year-month-day, the trimmed user name and "logon", ending in CRLF,
        ' and goes to a file named NetPath plus the year plus "C.aud".
        newAudit = creditorModule.dateyear0 + "-" + creditorModule.datemonth0 + "-" + creditorModule.dateday0 + " - " + Trim(creditorModule.User0(creditorModule.UH + 1).username0) + " - logon" + vbCrLf
        loadfiletext(creditorModule.NetPath + creditorModule.dateyear0 + "C.aud", newAudit, 1, 1)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
        ' Cancel ends the whole application, not just this dialog, so no logon means no program.
        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' Works as a two-step toggle: the first click verifies the old pin and shows the current pin
    ''' for editing, and the second click saves it. The combo is disabled between the steps so UH
    ''' cannot move to another user.
    ''' </summary>
    Private Sub chgStaffPinBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chgStaffPinBut.Click

        creditorModule.UH = salesCombo.SelectedIndex
        If userpinBox.Visible = True Then
            salesCombo.Enabled = True
            userpinBox.Visible = False
            creditorModule.User0(creditorModule.UH + 1).userpin0 = Trim(userpinBox.Text)
            creditorModule.User0(creditorModule.UH + 1).userNum0 = Format(creditorModule.UH + 1, "00")
            saveNoPath(creditorModule.memoPath + "UserName6.fil", 0, creditorModule.UH + 1, 4, creditorModule.Userln)

        Else
            salesCombo.Enabled = False
            PasswordForm.Label2.Text = "Old User Pin Or Master Pin"
            ' A user with no pin yet is checked with mode 1, the same mode the master pin prompt
            ' uses.
            If Val(creditorModule.User0(creditorModule.UH + 1).userpin0) = 0 Then
                creditorModule.password = 1
            Else
                creditorModule.password = 20
            End If
            PasswordForm.namLabel.Text = "User is " + Trim(creditorModule.User0(creditorModule.UH + 1).username0)
            PasswordForm.ShowDialog()
            Me.BringToFront()
            Me.Activate()
            ' On refusal the combo is re-enabled so the form is not left locked.
            If creditorModule.password = 0 Then salesCombo.Enabled = True : Exit Sub

            userpinBox.Text = Trim(creditorModule.User0(creditorModule.UH + 1).userpin0)
            userpinBox.Visible = True
            userpinBox.SelectAll()
            userpinBox.Focus()
        End If

    End Sub

    Private Sub UserChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChangeBut.Click
        ' Unless the program was started with command argument "A", editing needs the master pin
        ' if one is set, else the ledger pin if that is set, else no pin.
        If Trim(Command()) <> "A" Then
            If Val(creditorModule.pinSetup0.pinMaster0) <> 0 Then
                PasswordForm.Label2.Text = "Master Pin"
                creditorModule.password = 1
                PasswordForm.ShowDialog()
                Me.BringToFront()                       'ensure form is active
                Me.Activate()
                If creditorModule.password = 0 Then Exit Sub
            Else
                If Val(creditorModule.pinSetup0.pinLedger0) <> 0 Then
                    PasswordForm.Label2.Text = "Ledger Pin"
                    creditorModule.password = 10
                    PasswordForm.ShowDialog()
                    Me.BringToFront()                       'ensure form is active
                    Me.Activate()
                    If creditorModule.password = 0 Then Exit Sub
                End If
            End If
        End If

        Me.BringToFront()
        creditorModule.UH = salesCombo.SelectedIndex
        If creditorModule.UH = -1 Then
            Beep()
            MsgBox("Select a place in the list to change First.")
            Exit Sub
        End If
        creditorModule.Rub = BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", "Change Sales person", creditorModule.User0(creditorModule.UH + 1).username0))
        ' InputBox returns "" on cancel, which leaves name and email unchanged; the record is
        ' still written below.
        If creditorModule.Rub <> "" Then
            creditorModule.User0(creditorModule.UH + 1).username0 = creditorModule.Rub

            creditorModule.Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", creditorModule.User0(creditorModule.UH + 1).userEmail0))
            creditorModule.User0(creditorModule.UH + 1).userEmail0 = creditorModule.Rub

            ' Items is zero-based, so Items(UH) is the line for User0(UH + 1).
            salesCombo.Items(creditorModule.UH) = creditorModule.User0(creditorModule.UH + 1).userNum0 + " - " + creditorModule.User0(creditorModule.UH + 1).username0
        End If
        saveNoPath(creditorModule.memoPath + "UserName6.fil", 0, creditorModule.UH + 1, 4, creditorModule.Userln)


    End Sub

    Private Sub saveUserBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveUserBut.Click
        creditorModule.UH = salesCombo.SelectedIndex
        ' Reads the per-computer pinSetup record, changes only user0 and writes it back, making
        ' the selected user the default at next load; for example userNum0 "7" is stored as "07".
        loadone("pinSetup" + creditorModule.computer + ".fil", 0, 1, 26, creditorModule.pinsetupln)
        creditorModule.pinSetup0.user0 = Format(Val(creditorModule.User0(creditorModule.UH + 1).userNum0), "00")
        saveone("pinSetup" + creditorModule.computer + ".fil", 0, 1, 26, creditorModule.pinsetupln)
    End Sub



    Private Sub userpinBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles userpinBox.KeyDown

        ' Enter or Down in the pin box confirms through the OK handler, which saves the pin and
        ' then logs on.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then

            staffOKBut_Click(Nothing, e)
        End If
    End Sub

    Private Sub OK_Button_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles staffOKBut.KeyUp
        e.SuppressKeyPress = True
    End Sub


    Private Sub userBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles userBox.KeyDown

        ' Enter or a minus key jumps to the typed user number and logs on in one step.
        If e.KeyData = Keys.Enter Or e.KeyCode = Keys.OemMinus Or e.KeyCode = Keys.Subtract Then
            If Val(userBox.Text) <= salesCombo.Items.Count Then salesCombo.SelectedIndex = Val(userBox.Text) - 1
            e.SuppressKeyPress = True
            staffOKBut_Click(Nothing, Nothing)

        End If

    End Sub

    Private Sub userBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userBox.Leave
        If Val(userBox.Text) < 1 Or Val(userBox.Text) > salesCombo.Items.Count Then
            Exit Sub
        End If
        salesCombo.SelectedIndex = Val(userBox.Text) - 1
    End Sub

    Private Sub userBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userBox.TextChanged
        ' Keeps only the last two characters, so typing "123" becomes "23"; only 1 to 50 moves the
        ' selection.
        If Len(userBox.Text) > 2 Then userBox.Text = Microsoft.VisualBasic.Right(userBox.Text, 2)
        If Val(userBox.Text) < 1 Or Val(userBox.Text) > 50 Then
            Exit Sub
        End If
        salesCombo.SelectedIndex = Val(userBox.Text) - 1
    End Sub


    Private Sub salesCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles salesCombo.KeyDown
        If e.KeyData = Keys.Enter Then
            staffOKBut_Click(Nothing, Nothing)
            Exit Sub
        End If

        ' Space clears the type-ahead buffer so a new search can start.
        If e.KeyData = Keys.Space Then
            keysfind = ""
            helpbox.Text = ""
        End If



        ' Only digit and letter keys (48 to 105) extend the search. Numpad codes 96 to 105 become
        ' digits by subtracting 48; for example NumPad3 (99) gives "3". Letters use KeyCode, which
        ' is uppercase.
        If e.KeyValue < 48 Or e.KeyValue > 105 Then Exit Sub
        Dim firstcharLow As String
        If e.KeyValue > 95 Then
            firstcharLow = Chr(e.KeyValue - 48)
        Else
            firstcharLow = Chr(e.KeyCode)
        End If



        keysfind += firstcharLow
        Dim LoopCount As Integer

        e.SuppressKeyPress = True
        ' Two passes: if the longer buffer matches nothing, the buffer restarts with just the new
        ' key, beeps, and searches once more.
        For LoopCount = 0 To 1

            helpbox.Text = keysfind
            Dim lastmatch As Integer

            creditorModule.UH = -1
            ' An item matches if the buffer matches either the start of its text (the "NN - "
            ' number) or the text from position 6, where the name starts, compared in uppercase.
            ' For example "03 - Smith" matches "03" by number or "SM" by name.
            For creditorModule.I = creditorModule.UH + 1 To salesCombo.Items.Count - 1

                ' select on staff Number first and then on name

                ' this one select on staff numumber and only on first name
                If Microsoft.VisualBasic.Left(Trim(salesCombo.Items(creditorModule.I).ToString) + Space(30), Len(keysfind)) = keysfind Then creditorModule.UH = creditorModule.I : lastmatch = creditorModule.I : Exit For

                ' This code checks for another part of a BC name
                If Mid(UCase(Trim(salesCombo.Items(creditorModule.I).ToString)) + Space(30), 6, Len(keysfind)) = keysfind Then creditorModule.UH = creditorModule.I : lastmatch = creditorModule.I : Exit For

            Next creditorModule.I

            ' UH still -1 clears the selection.
            salesCombo.SelectedIndex = creditorModule.UH
            If creditorModule.UH = -1 And LoopCount = 0 Then
                keysfind = firstcharLow
                Beep()
            Else : Exit For
            End If
        Next LoopCount

    End Sub

    Private Sub salesCombo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesCombo.Leave
        ' Shows the one-based user number for the combo selection; the resulting TextChanged sets
        ' the same index again.
        userBox.Text = (salesCombo.SelectedIndex + 1).ToString
    End Sub

    Private Sub staffCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.MouseEnter, userBox.Enter, Cancel_Button.MouseEnter, chgStaffPinBut.MouseEnter, userpinBox.Enter, userpinBox.MouseEnter, UserChangeBut.MouseEnter, userBox.MouseEnter, saveUserBut.MouseEnter, staffOKBut.MouseEnter
        ' Shared hover and focus handler that shows each control's Tag as help text; the Tag is
        ' read late-bound from sender.
        helpbox.Text = sender.tag
    End Sub


    Private Sub salesCombo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.SelectedValueChanged
        userBox.Text = (salesCombo.SelectedIndex + 1).ToString
    End Sub
End Class
