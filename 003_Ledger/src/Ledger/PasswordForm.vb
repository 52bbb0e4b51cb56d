' Asks for a PIN before a guarded action, using the shared password value both as the request and
' as the answer. When the form is shown, password should hold a code from 1 to 18, and the form
' reads the PIN record from the per-computer pinSetup file to pick the matching PIN. A correct
' entry hides the form and leaves password as it was. A wrong entry, Escape or Exit sets password
' to 0 before hiding, so a nonzero value afterwards means the PIN was accepted.
Namespace Ledger
Public Class PasswordForm
    ''' <summary>
    ''' Expected PIN for the current request, held as trimmed text; "0" stands for no PIN being set.
    ''' </summary>
    Dim pin As String
    'PIN ENTRY FORM
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        PasswordBox.Focus()

        ' The comparison is on text after trimming, so a stored "007" needs "007" typed, not "7".
        If Trim(PasswordBox.Text) = pin Then
            Me.Hide()
            Exit Sub
        End If

        password = 0
        Me.Hide()

    End Sub
    Private Sub Exit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Button.Click
        PasswordBox.Focus()
        password = 0
        Me.Hide()

    End Sub
    Private Sub PasswordBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles PasswordBox.KeyDown

        ' Enter and Escape act as the two buttons; those handlers never read their arguments, so
        ' passing Nothing is harmless.
        If e.KeyCode = Keys.Enter Then OK_Button_Click(OK_Button, Nothing)
        If e.KeyCode = Keys.Escape Then Exit_Button_Click(Exit_Button, Nothing)

        ' KeyData includes modifier keys, so only a bare Down or Up arrow moves focus;
        ' SuppressKeyPress keeps the arrow from reaching the text box.
        If e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub

    ''' <summary>
    ''' Runs on every visibility change, on hiding as well as showing, so the file is read again and
    ''' the box is cleared each time.
    ''' </summary>
    Private Sub PasswordForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        'GET PIN
        Dim sFile As String
        sFile = "pinSetup" & computer & ".fil"
        Dim L As Integer
        Dim recnum As Integer
        recnum = 1
        L = 0
        ' Reads record 1 of the setup file; the PIN fields below are then taken from pinSetup0.
        loadone(sFile, L, recnum, 26, pinsetupln)

        Select Case password

            Case 1
                pin = Trim(pinSetup0.pinMaster0)
                ' A blank or zero-valued PIN such as "" or "0.0" becomes "0", meaning no PIN is
                ' set for this action.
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
                pin = Trim(pinSetup0.pinLedger0)
                If Val(pin) = 0 Then pin = "0"
            Case 11
                pin = Trim(pinSetup0.pinInvoice0)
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
            ' An unknown code counts as a refusal.
            Case Else
                password = 0
                Me.Hide()
        End Select

        ' With no PIN set, the form hides at once without asking and leaves password unchanged,
        ' the same as a correct entry.
        If pin = "0" Then Me.Hide()

        PasswordBox.Text = ""

    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Only a result that is still None is replaced, so a DialogResult already chosen elsewhere
        ' is kept.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
