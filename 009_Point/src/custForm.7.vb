' Customer-form handlers for the scroll buttons, the recent-customer drop-down and the hide and
' deactivate check boxes. Arrow and page buttons pass a key name, custlist and Timer1 to
' keyRepeat. Choosing a recent entry sets custrecnum and reloads through refreshBut_Click, which
' runs custForm_VisibleChanged. RecentListAadd keeps the recent list and its saved file in step.
Namespace Point
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", custlist, Timer1)
    End Sub
    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", custlist, Timer1)
    End Sub
    ''' <summary>
    ''' Any of the six buttons clears keyrept on release. Focus goes back to custlist so keys reach
    ''' the list.
    ''' </summary>
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upbut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp, DnBut.MouseUp, PDnBut.MouseUp, PUpBut.MouseUp
        keyrept = 0
        custlist.Focus()
    End Sub

    ''' <summary>
    ''' Also clears keyrept when the pointer leaves a button, so a release made off the button still
    ''' resets it.
    ''' </summary>
    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upbut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave, DnBut.MouseLeave, PUpBut.MouseLeave, PDnBut.MouseLeave
        keyrept = 0
        custlist.Focus()
    End Sub
    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", custlist, Timer1)
    End Sub
    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", custlist, Timer1)
    End Sub

    ''' <summary>
    ''' Record numbers of 1 or less are never added. A customer is skipped only when it already
    ''' heads the list, so it can appear again further down.
    ''' </summary>
    Public Sub RecentListAadd()
        If custrecnum > 1 Then
            If (recentList.Items.Count > 0) Then
                If custrecnum <> Val(Mid(recentList.Items(0).ToString, 1, 5)) Then
                    ' Entries start with the number padded to five digits, so 42 becomes "00042 -
                    ' name", and Val of the first five characters gives 42 again.
                    recentList.Items.Insert(0, Format(custrecnum, "00000") & " - " & custrec0.name0)
                End If
            Else
                recentList.Items.Insert(0, Format(custrecnum, "00000") & " - " & custrec0.name0)
            End If

            ' At most one item is inserted per call, so removing index 20 keeps the list at 20.
            If recentList.Items.Count > 20 Then
                recentList.Items.RemoveAt(20)
            End If
            For i = 1 To (recentList.Items.Count)
                ' Each entry is padded and cut to exactly 35 characters and saved as slot i of a
                ' file named after computer.
                rcb0.recentcust0 = (recentList.Items.Item(i - 1).ToString + Space(35)).Substring(0, 35)
                saveone("recentCust" + computer + ".bw1", 20, i, 32, 35)
            Next
        End If
    End Sub
    Private Sub recentList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles recentBut.MouseEnter, recentBut.Click, recentList.Enter, recentList.MouseEnter
        recentList.DroppedDown = True
        helpbox.Text = sender.tag
    End Sub

    Private Sub recentList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recentList.SelectedIndexChanged

        If recentList.SelectedIndex > -1 Then
            ' Padding with five spaces lets Substring(0, 5) work on entries shorter than five
            ' characters.
            If CInt(Val((recentList.SelectedItem.ToString + Space(5)).Substring(0, 5))) > 0 Then
                custrecnum = Val((recentList.SelectedItem.ToString + Space(5)).Substring(0, 5))
                ' Clears any active find before the reload.
                If CUSTfindList > 0 Then
                    CUSTfindList = 0 : subfind = 0
                End If
                refreshBut_Click(sender, e)
            End If
        End If
    End Sub


    Public Sub refreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshBut.Click
        Me.Cursor = Cursors.WaitCursor
        custendi = 0
        subfind = 0

        custForm_VisibleChanged(sender, e)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub DeactivateCK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeactivateCK.CheckedChanged

    End Sub

    Private Sub HideCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideCk.CheckedChanged

    End Sub


    Private Sub DeactivateCK_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DeactivateCK.MouseUp
        If DeactivateCK.Checked Then DeactivateCK.BackColor = Color.Magenta Else DeactivateCK.BackColor = Color.Transparent
        HideCk.Checked = DeactivateCK.Checked
        If HideCk.Checked Then HideCk.BackColor = Color.Magenta Else HideCk.BackColor = Color.Transparent
        ' Sends Nothing as the sender.
        refreshBut_Click(Nothing, e)
    End Sub

    Private Sub HideCk_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HideCk.MouseUp
        If HideCk.Checked Then HideCk.BackColor = Color.Magenta Else HideCk.BackColor = Color.Transparent
        ' Mirrors the state to the other box, but unlike the deactivate handler it does not
        ' refresh.
        DeactivateCK.Checked = HideCk.Checked
        If DeactivateCK.Checked Then DeactivateCK.BackColor = Color.Magenta Else DeactivateCK.BackColor = Color.Transparent
    End Sub

End Class
End Namespace
