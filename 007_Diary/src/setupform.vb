' Lets the user view and change the alarm, interval and delete-days settings kept in record 0 of
' AllSetup.fil. Each time the form is shown it reads that record into AllSetup0 and fills the
' controls. OK reads the record again, overwrites its three fields, saves it and copies the
' interval and delete-days into DiaryModule. Other buttons test the alarm, open a further setup
' dialog or show help.
Imports System.Media
Public Class setupform

    Private Sub setupform_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        ' VisibleChanged also fires on Hide, so the record is read only when the form appears.
        If Not Visible Then Exit Sub
        Dim fname As String
        Dim rec As Integer
        fname = "AllSetup.fil"
        rec = 0
        loadone(fname, rec, 1, 6, SUln)
        If AllSetup0.soundAlarm0 = "1" Then
            alarmUserCk.Checked = True
        Else
            alarmUserCk.Checked = False
        End If
        durCombo.Text = Trim(AllSetup0.interval0)
        delCombo.Text = Trim(AllSetup0.deletedays0)

    End Sub

    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        Hide()
    End Sub

    ' Under Mono a modal form that only hides itself leaves the other windows disabled; a
    ' DialogResult ends it as Windows does.
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub OkBut_Click(sender As Object, e As EventArgs) Handles OkBut.Click
        Dim fname As String
        Dim rec As Integer

        fname = "AllSetup.fil"
        rec = 0
        ' Reading again first means the fields this form doesn't edit are written back as they
        ' were read.
        rwmod.loadone(fname, rec, 1, 6, SUln)

        AllSetup0.interval0 = durCombo.Text & " "
        AllSetup0.deletedays0 = delCombo.Text & " "
        If alarmUserCk.Checked Then
            AllSetup0.soundAlarm0 = "1"
        Else
            AllSetup0.soundAlarm0 = "0"
        End If
        rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)
        ' Val gives 0 for text without a leading number, so "abc" and "5" both end up as 15.
        DiaryModule.interval = Val(AllSetup0.interval0)
        ' As at the start (mainWindow.2.vb:102): a blank duration would divide the day by zero.
        If DiaryModule.interval < 10 Then DiaryModule.interval = 15
        DiaryModule.deleteDays = Val(AllSetup0.deletedays0)
        Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Alarm.exe is started with argument A from the current directory.
        Shell(CurDir() & "/Alarm.exe A", AppWinStyle.NormalFocus)
        Application.DoEvents()
        Beep()
        If Not alarmUserCk.Checked Then
            ' If Alarm.wav can't be loaded or played, the error is skipped and the handler ends
            ' quietly.
            On Error Resume Next
            Dim myPlayer As New SoundPlayer("Alarm.wav")
            myPlayer.Play()
            Application.DoEvents()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Once the setup dialog closes, this form is brought back to the front.
        setup.ShowDialog()
        Activate()
        BringToFront()
    End Sub

    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        loadhelp("dymain.htm")
    End Sub

    Private Sub setupform_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            ' Suppressing the key keeps F1 from reaching the focused control after help opens.
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
