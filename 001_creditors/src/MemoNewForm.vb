''' <summary>
''' A new memo to a staff user (shared: 009 links this file). The caller fills the boxes; Send
''' writes memorec0 to the first free record of memoPath memo-(user).fil through the program's
''' FindEmptyMemoRecAndSave. Recipients are the users of memoPath UserName6.fil.
''' </summary>
Public Class MemoNewForm

    Private userNums As New System.Collections.Generic.List(Of Integer)

    Private Sub MemoNewForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        userCombo.Items.Clear()
        userNums.Clear()
        If IO.File.Exists(memoPath & "UserName6.fil") Then
            For n As Integer = 1 To 50
                loadNoPath(memoPath & "UserName6.fil", 0, n, 4, Userln)
                If Trim(User0(n).username0) <> "" Then
                    userCombo.Items.Add(n & " - " & Trim(User0(n).username0))
                    userNums.Add(n)
                End If
            Next
        End If
        If userCombo.Items.Count > 0 Then userCombo.SelectedIndex = 0
    End Sub

    Private Sub sendbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sendbut.Click
        If userCombo.SelectedIndex < 0 Then MsgBox("Please choose who the memo is for", MsgBoxStyle.Exclamation) : Exit Sub
        SendMemo(userNums(userCombo.SelectedIndex))
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    ''' <summary>Fills memorec0 from the boxes and saves it into memo-(user).fil.</summary>
    Public Sub SendMemo(ByVal user As Integer)
        Dim endi, rc As Integer
        memorec0.memotag0 = "1"
        memorec0.read0 = "0"
        memorec0.day0 = dayBox.Text
        memorec0.Month0 = monthBox.Text
        memorec0.year0 = yearBox.Text
        memorec0.time0 = TimeBox.Text
        memorec0.From0 = Format(Val(pinSetup0.user0), "00")
        If Val(pinSetup0.user0) = 0 Then memorec0.From0 = "01"
        memorec0.memotype0 = Math.Max(0, typeCombo.SelectedIndex).ToString
        memorec0.urgent0 = Math.Max(0, urgentCombo.SelectedIndex).ToString
        memorec0.Account0 = AccountBox.Text
        memorec0.description0 = memoBox.Text
        memorec0.email0 = User0(user).userEmail0
        FindEmptyMemoRecAndSave("memo-" & user & ".fil", endi, rc, memoLn)
    End Sub

    Private Sub cancelbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancelbut.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

End Class
