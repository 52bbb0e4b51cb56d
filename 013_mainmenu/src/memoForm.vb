''' <summary>
''' Shows a small memo form that reopens at its saved screen position, blinks a picture while idle,
''' can be dragged with the mouse, and hands off to MemoMail.exe on double-click. Load pulls an
''' off-screen saved position back to zero and then starts the blink timer. MouseDown stores the
''' grab point and stops blinking, MouseMove steps the form toward the pointer, and MouseUp saves
''' the position and resumes blinking. Double-click stops blinking, updates the memo record and
''' hides the form.
''' </summary>
Public Class memoForm
    ''' <summary>
    ''' Pointer offset inside the form at MouseDown; an Xposs of 0 means no drag is in progress.
    ''' </summary>
    Public Xposs As Integer
    Public yposs As Integer
    Public x As Integer

    Private Sub memoForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        'make sure the boxes are fully on the screen
        If Val(CompSetup0.memoleft0) + Me.Width > Screen.FromControl(Me).WorkingArea.Size.Width * Screen.AllScreens.Length Then
            CompSetup0.memoleft0 = "0"
            saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        End If
        If Val(CompSetup0.memotop0) + Me.Height > Screen.FromControl(Me).WorkingArea.Size.Height Then
            CompSetup0.memotop0 = "0"
            saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        End If
        Me.Left = Val(CompSetup0.memoleft0)
        Me.Top = Val(CompSetup0.memotop0)
        Timermemo.Enabled = True
    End Sub
    Private Sub Timermemo_Tick(sender As Object, e As EventArgs) Handles Timermemo.Tick
        Timermemo.Enabled = False
        PictBox2.Visible = False
        ' Flipping visibility on each tick produces the blink.
        If PictBox1.Visible = True Then
            PictBox1.Visible = False
        Else
            PictBox1.Visible = True
        End If
        Timermemo.Enabled = True
    End Sub

    Private Sub memoForm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, PictBox1.MouseDown
        Me.Xposs = e.X
        Me.yposs = e.Y
        Me.Timermemo.Enabled = False
    End Sub
    Private Sub memoForm_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, PictBox1.MouseUp
        Me.Xposs = 0
        Me.yposs = 0
        ' PictBox2 shows only after a double-click, so that release neither saves the position nor
        ' restarts the blink.
        If Me.PictBox2.Visible = False Then
            CompSetup0.memoleft0 = Me.Left.ToString
            CompSetup0.memotop0 = Me.Top.ToString
            saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
            Timermemo.Enabled = True
        End If
    End Sub

    Private Sub memoForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, PictBox1.MouseMove
        If Me.Xposs > 0 Then
            ' A 3-pixel dead zone applies: with a grab at X=50, a pointer at 46 gives 46+3<50, so
            ' the form moves left 4.
            If e.X + 3 < Me.Xposs And Me.Left > 0 Then Me.Left = Me.Left - 4
            If e.Y + 3 < Me.yposs And Me.Top > 0 Then Me.Top = Me.Top - 4
            If e.X - 3 > Me.Xposs And Me.Left + Me.Width < Screen.PrimaryScreen.WorkingArea.Width * Screen.AllScreens.Length Then Me.Left = Me.Left + 4
            If e.Y - 3 > Me.yposs And Me.Top + Me.Height < Screen.FromControl(Me).WorkingArea.Size.Height Then Me.Top = Me.Top + 4 'goes below taskbar?  trouble using Screen.PrimaryScreen.WorkingArea.Height because of Microsoft BS is fixed in VB express 2013 forming the full thickness of the screen forcing position to top and left behind the taskbar
        End If
        ' The position is only written to the setup file on MouseUp.
        CompSetup0.memoleft0 = Me.Left.ToString
        CompSetup0.memotop0 = Me.Top.ToString
    End Sub

    Private Sub memoForm_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick, PictBox1.DoubleClick
        Timermemo.Enabled = False
        PictBox2.Visible = True
        PictBox1.Visible = False

        memorec0.memotag0 = "2"
        saveNoPath(memoPath & "memo-" & usernum.ToString & ".fil", 0, 1, 9, memoLn)

        loadprogram("MemoMail.exe", 0, 0, 0)
        Application.DoEvents()
        ' Blocks the UI thread for two seconds before hiding.
        Threading.Thread.Sleep(2000)
        Me.Hide()

    End Sub

End Class
