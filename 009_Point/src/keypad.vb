''' <summary>
''' The on-screen numeric keypad (loadkeys in rwmod shows it): keys go to the focused box of
''' formname, Enter and Back as keys.
''' </summary>
Namespace Point
Public Class keypad
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim keys As String() = {"7", "8", "9", "4", "5", "6", "1", "2", "3", "0", ".", "-", "Back", "Enter", "Close"}
        For n As Integer = 0 To keys.Length - 1
            Dim b As New Button With {.Text = keys(n), .Name = "key" & n, .TabStop = False}
            ' Keys sit three to a row, 54 apart and 44 high: key 13, Enter, lands at left 58, top
            ' 180.
            b.SetBounds(4 + (n Mod 3) * 54, 4 + (n \ 3) * 44, 52, 42)
            AddHandler b.Click, AddressOf key_Click
            Controls.Add(b)
        Next
        ClientSize = New Size(168, 226)
        ' The tool-window border keeps the pad small and off the taskbar.
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        ShowInTaskbar = False
        TopMost = True
        Text = "Keypad"
    End Sub

    ''' <summary>Places the pad at toppos beside formname.</summary>
    Public Sub resetkeys()
        If formname Is Nothing Then Exit Sub
        Top = formname.Top + toppos
        Left = formname.Left + formname.Width - Width - 10
    End Sub

    Private Sub key_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim k As String = CType(sender, Button).Text
        If k = "Close" Then Hide() : Exit Sub
        If formname Is Nothing Then Exit Sub
        ' The active box is read before Activate, and only a TextBox takes keys.
        Dim box As TextBox = TryCast(formname.ActiveControl, TextBox)
        ' Activate makes formname receive the SendKeys keystroke.
        formname.Activate()
        If k = "Enter" Then
            ' A real Enter keystroke lets the form's own KeyDown handlers act, such as moving to
            ' the next box.
            SendKeys.Send("{ENTER}")
        ElseIf box IsNot Nothing Then
            If k = "Back" Then
                ' Back removes the last character wherever the caret is.
                If box.Text.Length > 0 Then box.Text = box.Text.Substring(0, box.Text.Length - 1)
            Else
                ' SelectedText replaces any selection, so after SelectAll a key replaces the whole
                ' entry.
                box.SelectedText = k
            End If
            box.SelectionStart = box.Text.Length
        End If
    End Sub

    Private Sub keypad_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled and the pad hidden, so the same instance can be shown again.
        e.Cancel = True
        Hide()
    End Sub
End Class
End Namespace
