''' <summary>
''' Helper window for a payroll submission portal: it shows a heading chosen by the shared fileTag
''' value, copies the trimmed text of single fields to the clipboard, and opens portal and help
''' pages, a support program and the output folder. Web addresses go to loadprogram with mode 1 and
''' the executable path with mode 2. Closing hides the form first, so the VisibleChanged handler at
''' the end can give a modal session a result.
''' </summary>
Public Class helpstpform
    Private Sub helpstpform_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Always opens at fixed screen coordinates 10,350, whatever its saved position.
        Me.Left = 10
        Me.Top = 350
    End Sub


    Private Sub submitBox_VisibleChanged(sender As Object, e As EventArgs) Handles submitBox.VisibleChanged
        ' Runs on every show and hide; only S, U or E change the heading, and any other fileTag
        ' leaves the last text in place.
        If fileTag = "S" Then
            submitBox.Text = "SUBMIT Version 4"
        End If
        If fileTag = "U" Then
            submitBox.Text = "UPDATE Version 4"
        End If
        If fileTag = "E" Then
            submitBox.Text = "UPDATE Version 4 (EOFY)"
        End If


    End Sub
    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        ' Hiding before closing raises VisibleChanged, so a modal showing is ended with Cancel.
        Me.Hide()
        Me.Close()

    End Sub


    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Clearing first means a blank field leaves an empty clipboard rather than a stale value.
        Clipboard.Clear()
        If Trim(userbox.Text) <> "" Then Clipboard.SetText(Trim(userbox.Text))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Clipboard.Clear()
        If Trim(Passbox.Text) <> "" Then Clipboard.SetText(Trim(Passbox.Text))
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Clipboard.Clear()
        If Trim(clientbox.Text) <> "" Then Clipboard.SetText(Trim(clientbox.Text))
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Clipboard.Clear()
        If Trim(abnbox.Text) <> "" Then Clipboard.SetText(Trim(abnbox.Text))
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Clipboard.Clear()
        ' Each part is trimmed, then joined with no separator: Filebox "C:\out\" and filnamBox "
        ' a.xml " give "C:\out\a.xml".
        If Trim(Filebox.Text) & Trim(filnamBox.Text) <> "" Then Clipboard.SetText(Trim(Filebox.Text) & Trim(filnamBox.Text))
    End Sub

    Private Sub portalBut_Click(sender As Object, e As EventArgs) Handles portalBut.Click
        loadprogram("https://dashboard-stp.ozedi.com.au/upload?link=REFERRAL_LINK_ID", 1, " ")


    End Sub

    Private Sub accountbut_Click(sender As Object, e As EventArgs) Handles accountbut.Click
        loadprogram("https://dashboard-stp.ozedi.com.au/", 1, " ")


    End Sub

    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        loadprogram("https://www.payrollhelp.example/helpozediact.htm#PORTAL HELP", 1, " ")
    End Sub

    Private Sub showbut_Click(sender As Object, e As EventArgs) Handles showBut.Click
        ' The quotes keep a folder path containing spaces as one argument; this text is not
        ' trimmed.
        Shell("explorer.exe """ & Filebox.Text & """", vbNormalFocus)

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        loadprogram("https://www.payrollhelp.example/ozedi.html", 1, " ")
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        loadprogram("c:\aeroadmin\AeroAdmin_aoe.exe", 2, " ")

    End Sub
    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Only an unset result is replaced, so a result chosen earlier survives the hide.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
