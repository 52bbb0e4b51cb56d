' Runs the main menu window's events: switching the active company, choosing and renaming the
' salesperson, per-computer display options, dragging the window, and starting other programs. A
' company change writes the chosen number to Util.fil and looks up that company's data path and
' name from ten fixed slots. It then refreshes the BackForm company checkboxes and reruns the
' visibility and header loads. Per-computer options live in a pinSetup file whose name carries the
' computer number, so computer "3" uses pinSetup3.fil. Each option handler reloads that record,
' changes one field and saves it back. Actions that touch company data first ask for a pin through
' PasswordForm when one is set, and read the outcome from the shared password variable.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub BuzCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BuzCombo.SelectedIndexChanged
        ' SelectedIndex is zero-based and company numbers start at 1, so index 2 stores "3". With
        ' no selection (-1) it stores "0", which matches no branch below, so NetPath and bizName
        ' keep their old values.
        Utilfile0.CompanyNum0 = (BuzCombo.SelectedIndex + 1).ToString
        ' skiptag is 1 only while Form2's company combo is moved to the same index, then returns
        ' to 0.
        skiptag = 1
        Form2.Companycombo.SelectedIndex = BuzCombo.SelectedIndex
        skiptag = 0
        ' Util.fil is saved before the path lookup, so the new company number is on disk even if
        ' the reload below fails.
        saveNoPath("Util.fil", 0, 1, 2, utln)
        ' Each company number from 1 to 10 has its own path and name fields. The trimmed path goes
        ' to LoadNetPath, and the trimmed name becomes bizName, which the window title uses below.
        If Val(Utilfile0.CompanyNum0) = 1 Then LoadNetPath(Trim(Utilfile0.Bpath10)) : bizName = Trim(Utilfile0.Bname10)
        If Val(Utilfile0.CompanyNum0) = 2 Then LoadNetPath(Trim(Utilfile0.Bpath20)) : bizName = Trim(Utilfile0.Bname20)
        If Val(Utilfile0.CompanyNum0) = 3 Then LoadNetPath(Trim(Utilfile0.Bpath30)) : bizName = Trim(Utilfile0.Bname30)
        If Val(Utilfile0.CompanyNum0) = 4 Then LoadNetPath(Trim(Utilfile0.Bpath40)) : bizName = Trim(Utilfile0.Bname40)
        If Val(Utilfile0.CompanyNum0) = 5 Then LoadNetPath(Trim(Utilfile0.Bpath50)) : bizName = Trim(Utilfile0.Bname50)
        If Val(Utilfile0.CompanyNum0) = 6 Then LoadNetPath(Trim(Utilfile0.Bpath60)) : bizName = Trim(Utilfile0.Bname60)
        If Val(Utilfile0.CompanyNum0) = 7 Then LoadNetPath(Trim(Utilfile0.Bpath70)) : bizName = Trim(Utilfile0.Bname70)
        If Val(Utilfile0.CompanyNum0) = 8 Then LoadNetPath(Trim(Utilfile0.Bpath80)) : bizName = Trim(Utilfile0.Bname80)
        If Val(Utilfile0.CompanyNum0) = 9 Then LoadNetPath(Trim(Utilfile0.Bpath90)) : bizName = Trim(Utilfile0.Bname90)
        If Val(Utilfile0.CompanyNum0) = 10 Then LoadNetPath(Trim(Utilfile0.Bpath100)) : bizName = Trim(Utilfile0.Bname100)
        ' memoPath follows memoCompanyNum0, which this handler never changes, so memo and
        ' salesperson files can stay with a different company than the one just chosen.
        If Val(Utilfile0.memoCompanyNum0) = 1 Then memoPath = Trim(Utilfile0.Bpath10)
        If Val(Utilfile0.memoCompanyNum0) = 2 Then memoPath = Trim(Utilfile0.Bpath20)
        If Val(Utilfile0.memoCompanyNum0) = 3 Then memoPath = Trim(Utilfile0.Bpath30)
        If Val(Utilfile0.memoCompanyNum0) = 4 Then memoPath = Trim(Utilfile0.Bpath40)
        If Val(Utilfile0.memoCompanyNum0) = 5 Then memoPath = Trim(Utilfile0.Bpath50)
        If Val(Utilfile0.memoCompanyNum0) = 6 Then memoPath = Trim(Utilfile0.Bpath60)
        If Val(Utilfile0.memoCompanyNum0) = 7 Then memoPath = Trim(Utilfile0.Bpath70)
        If Val(Utilfile0.memoCompanyNum0) = 8 Then memoPath = Trim(Utilfile0.Bpath80)
        If Val(Utilfile0.memoCompanyNum0) = 9 Then memoPath = Trim(Utilfile0.Bpath90)
        If Val(Utilfile0.memoCompanyNum0) = 10 Then memoPath = Trim(Utilfile0.Bpath100)
        ' In a single-line If...Else, the statements after the colon belong to the Else part. An
        ' empty name disables the checkbox and leaves its old caption; a filled name enables it
        ' and shows the name.
        If Trim(Utilfile0.Bname10) = "" Then BackForm.CoCk1.Enabled = False Else BackForm.CoCk1.Enabled = True : BackForm.CoCk1.Text = Trim(Utilfile0.Bname10)
        If Trim(Utilfile0.Bname20) = "" Then BackForm.CoCk2.Enabled = False Else BackForm.CoCk2.Enabled = True : BackForm.CoCk2.Text = Trim(Utilfile0.Bname20)
        If Trim(Utilfile0.Bname30) = "" Then BackForm.CoCk3.Enabled = False Else BackForm.CoCk3.Enabled = True : BackForm.CoCk3.Text = Trim(Utilfile0.Bname30)
        If Trim(Utilfile0.Bname40) = "" Then BackForm.CoCk4.Enabled = False Else BackForm.CoCk4.Enabled = True : BackForm.CoCk4.Text = Trim(Utilfile0.Bname40)
        If Trim(Utilfile0.Bname50) = "" Then BackForm.CoCk5.Enabled = False Else BackForm.CoCk5.Enabled = True : BackForm.CoCk5.Text = Trim(Utilfile0.Bname50)
        If Trim(Utilfile0.Bname60) = "" Then BackForm.CoCk6.Enabled = False Else BackForm.CoCk6.Enabled = True : BackForm.CoCk6.Text = Trim(Utilfile0.Bname60)
        If Trim(Utilfile0.Bname70) = "" Then BackForm.CoCk7.Enabled = False Else BackForm.CoCk7.Enabled = True : BackForm.CoCk7.Text = Trim(Utilfile0.Bname70)
        If Trim(Utilfile0.Bname80) = "" Then BackForm.CoCk8.Enabled = False Else BackForm.CoCk8.Enabled = True : BackForm.CoCk8.Text = Trim(Utilfile0.Bname80)
        If Trim(Utilfile0.Bname90) = "" Then BackForm.CoCk9.Enabled = False Else BackForm.CoCk9.Enabled = True : BackForm.CoCk9.Text = Trim(Utilfile0.Bname90)
        If Trim(Utilfile0.Bname100) = "" Then BackForm.CoCk10.Enabled = False Else BackForm.CoCk10.Enabled = True : BackForm.CoCk10.Text = Trim(Utilfile0.Bname100)
        Me.Text = CurDir() & "\BW Main Menu - " & bizName
        pathlabel.Text = NetPath
        ' Both flags are zeroed before the reload calls. Form1_VisibleChanged is called directly
        ' with Nothing for sender and e.
        loadheadfile = 0
        loadpro = 0
        Form1_VisibleChanged(Nothing, Nothing)
        LOADHEAD()
    End Sub


    Public Sub addCompanyBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addCompanyBut.Click
        PasswordForm.unlockck.Visible = False
        PasswordForm.unlockck.Checked = False
        ' A nonzero pinUNins0 means a pin is required. password is set to 3 before the modal
        ' dialog, and a value of 0 afterwards stops the action.
        If Val(pinSetup0.pinUNins0) <> 0 Then
            PasswordForm.Label2.Text = "GarroNex Company Pin"
            password = 3
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then Exit Sub
        End If
        ' Cancel leaves everything as it was. OK starts the loader program and then ends this
        ' application.
        If MsgBox("PLEASE CHECK THAT ALL OTHER GARRONEX APPLICATIONS " & vbCr & "ARE CLOSED BEFORE CONTINUING", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Warning") = MsgBoxResult.Cancel Then Exit Sub
        loadprogram("Loadfiles.exe", 0, 1, 0)
        Application.Exit()
    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        LOADHEAD()
    End Sub


    ''' <summary>
    ''' F1 is sent to the help button handler with 0 as sender. SuppressKeyPress keeps the key from
    ''' reaching the focused control.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F1 Then
            HelpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub swapBut_Click(sender As Object, e As EventArgs) Handles swapBut.Click
        ' With On Error Resume Next, a failed load or missing control skips only that line, so a
        ' bad header file leaves its button caption as it was.
        On Error Resume Next
        MainPanel.Visible = False
        WebPanel.Visible = False
        ProgramPanel.Visible = False
        UtilityPanel.Visible = False
        ProgramBut.Top = 3
        UtilityBut.Top = 3
        WebBut.Top = 3
        MainBut.Top = 3
        swapPanel.Dock = DockStyle.Fill
        swapPanel.Visible = True
        ' lhead1.fil is always loaded into HEADtag0(1). Files 2 to 4 are loaded only when they
        ' exist under NetPath, each into the HEADtag0 slot with its own number, and their buttons
        ' are only ever enabled here, never disabled.
        loadone("lhead1.fil", 18, 1, 15, 192)
        swapBut1.Text = "1- " & Trim(HEADtag0(1).textdata0)
        Dim myFile As System.IO.FileInfo = New System.IO.FileInfo(NetPath & "lhead2.fil")
        If myFile.Exists Then
            swapBut2.Enabled = True
            loadone("lhead2.fil", 18, 2, 15, 192)
            swapBut2.Text = "2- " & Trim(HEADtag0(2).textdata0)
            myFile = Nothing
        End If
        Dim myFile1 As System.IO.FileInfo = New System.IO.FileInfo(NetPath & "lhead3.fil")
        If myFile1.Exists Then
            swapBut3.Enabled = True
            loadone("lhead3.fil", 18, 3, 15, 192)
            swapBut3.Text = "3- " & Trim(HEADtag0(3).textdata0)
            myFile1 = Nothing
        End If
        Dim myFile2 As System.IO.FileInfo = New System.IO.FileInfo(NetPath & "lhead4.fil")
        If myFile2.Exists Then
            swapBut4.Enabled = True
            loadone("lhead4.fil", 18, 4, 15, 192)
            swapBut4.Text = "4- " & Trim(HEADtag0(4).textdata0)
            myFile2 = Nothing
        End If
        ' sender is late-bound, so the clicked control's Tag becomes the help text.
        HelpBox.Text = sender.tag
    End Sub

    Private Sub ooffBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ooffBut.Click

        loadprogram("soffice.exe", 1, 0, 1)
    End Sub

    ''' <summary>
    ''' The grab point is stored in the pressed control's coordinates. MouseUp zeroes it, and
    ''' MouseMove acts only while Xpos &gt; 0, so a press at exactly X = 0 starts no drag.
    ''' </summary>
    Private Sub TopPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TopPanel.MouseDown, Panel2.MouseDown, Label7.MouseDown
        Xpos = e.X
        Ypos = e.Y
    End Sub

    Private Sub TopPanel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TopPanel.MouseUp, Panel2.MouseUp, Label7.MouseUp
        Xpos = 0 : Ypos = 0
    End Sub

    Private Sub TopPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TopPanel.MouseMove, Panel2.MouseMove, Label7.MouseMove
        If Xpos > 0 Then
            ' The window moves in 4-pixel steps once the pointer strays more than 3 pixels from
            ' the grab point. Grabbing at X = 50 and moving to 46 shifts the form left by 4, which
            ' puts the pointer back at 50 relative to the control. Left and top stop at 0.
            If e.X + 3 < Xpos And Me.Left > 0 Then
                Me.Left = Me.Left - 4
            End If
            If e.Y + 3 < Ypos And Me.Top > 0 Then
                Me.Top = Me.Top - 4
            End If
            ' The right limit treats the desktop as that many primary-width screens side by side.
            ' The bottom limit uses the primary screen's height only.
            If e.X - 3 > Xpos And (Me.Left + Me.Width) < (Screen.PrimaryScreen.WorkingArea.Size.Width * Screen.AllScreens.Length) Then
                Me.Left = Me.Left + 4
            End If
            If e.Y - 3 > Ypos And (Me.Top + Me.Height) < Screen.PrimaryScreen.WorkingArea.Size.Height Then
                Me.Top = Me.Top + 4
            End If
        End If
    End Sub

    Private Sub emailbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles emailbut.Click
        ' The timer is paused while the email routine runs and restarted only after the pinSetup
        ' record has been reloaded.
        mainTimer.Stop()
        message1 = " " : Emailanytag = 1
        EmailCust()
        Activate()
        Me.BringToFront()
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        mainTimer.Start()

    End Sub


    Private Sub UserChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChangeBut.Click
        ' H is the zero-based list index and User0 is one-based, so list row 0 edits User0(1).
        H = salesCombo.SelectedIndex

        If H = -1 Then Beep() : MsgBox("Select a place in the list to change First.") : Exit Sub
        Rub = BCaseF(InputBox(" Type in Sales Person's Name in < 14 characters ", "Change Sales person", User0(H + 1).username0)) ' change name
        ' InputBox returns "" on Cancel, so an empty name leaves the name, email and list text
        ' unchanged.
        If Rub <> "" Then
            User0(H + 1).username0 = Rub
            Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(H + 1).userEmail0))
            User0(H + 1).userEmail0 = Rub
            salesCombo.Items.Item(H) = User0(H + 1).userNum0 & " - " & User0(H + 1).username0
        End If
        saveNoPath(memoPath & "UserName6.fil", 0, H + 1, 4, Userln)
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' The user number is kept as two digits, so "7" is stored as "07".
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub
    Private Sub salesCombo_KeyDown(sender As Object, e As KeyEventArgs) Handles salesCombo.KeyDown
        Dim keyout As String
        If e.KeyData = Keys.Enter Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        ElseIf e.KeyData = Keys.Space Then
            keysfind = ""
            HelpBox.Text = ""
        End If
        ' Only key values 48 to 105 build the search: digits 48–57, letters 65–90 and the numeric
        ' keypad 96–105. Keypad codes are shifted down by 48, so 97 becomes "1". Enter and Space
        ' fall below 48 and exit after their own handling.
        If e.KeyValue < 48 Or e.KeyValue > 105 Then Exit Sub
        If e.KeyValue > 95 Then
            keyout = Chr(e.KeyValue - 48)
        Else
            keyout = Chr(e.KeyCode)
        End If
        keysfind = keysfind & keyout
        e.SuppressKeyPress = True
        Dim keywork As Integer = 0
' An item matches if its text starts with the typed keys, or if its uppercased text from character
' 6 does. For an item "07 - JOHN", character 6 is where the name begins, so typing "JO" selects
' it.
tryagain:
        HelpBox.Text = keysfind & " .. " & Chr(e.KeyValue - 48)
        Dim testpoint As Integer        ' use to find first spot Right spelling
        H = -1
        For I = H + 1 To salesCombo.Items.Count - 1
            If Microsoft.VisualBasic.Left(Trim(salesCombo.Items.Item(I).ToString) & Space(30), Len(keysfind)) = keysfind Then
                H = I : testpoint = I : Exit For
            End If
            If Mid(UCase(Trim(salesCombo.Items.Item(I).ToString)) & Space(30), 6, Len(keysfind)) = keysfind Then
                H = I : testpoint = I : Exit For
            End If
        Next
        salesCombo.SelectedIndex = H
        ' When nothing matches, the buffer restarts with only the last key and the search runs
        ' once more; keywork stops a second retry. Still no match leaves SelectedIndex at -1.
        If H = -1 And keywork = 0 Then
            keysfind = keyout : keywork = 1 : GoTo tryagain
        End If
    End Sub
    Private Sub salesCombo_Leave(sender As Object, e As EventArgs) Handles salesCombo.Leave
        ' Leaving the list saves the selected salesperson number to pinSetup the same way a rename
        ' does. With no selection, nothing is saved.
        H = salesCombo.SelectedIndex
        If H = -1 Then Exit Sub
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    Private Sub mailMemoBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mailMemoBut.Click
        loadprogram("MemoMail.exe", 0, 0, 0)
    End Sub
    Private Sub LoginBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginBut.Click, Panel2.DoubleClick
        ' The wait cursor shows only while loadprogram runs.
        Me.Cursor = Cursors.WaitCursor
        loadprogram("AeroAdmin_aoe.exe", 0, 0, 0)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub compChgBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles compChgBut.Click
        PasswordForm.unlockck.Visible = False
        PasswordForm.unlockck.Checked = False
        If Val(pinSetup0.pinUNins0) <> 0 Then
            PasswordForm.Label2.Text = "GarroNex Company Pin"
            password = 3
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then Exit Sub
        End If
        ' Util.fil is reloaded so the prompt offers the stored number rather than the one in
        ' memory.
        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Val(Utilfile0.ComputerNum0).ToString
        computer = Trim(InputBox("DANGER setups are saved under the computer number Check setups if changed" & vbCr & "The Computer number is a number from 1 to 99 " & vbCr & "Each computer must have a different number", "COMPUTER NUMBER", computer))
        ' Any input with a positive Val is accepted and stored as its first two characters padded
        ' with spaces: "7" becomes "7 " and "123" becomes "12". Cancel or a non-number restores
        ' the stored value. Changing it changes which pinSetup file the option handlers use.
        If Val(computer) > 0 Then
            Utilfile0.ComputerNum0 = Mid(Trim(computer) & "  ", 1, 2)
            saveNoPath("Util.fil", 0, 1, 2, utln)
            computerBox.Text = computer
        Else
            computer = Val(Utilfile0.ComputerNum0).ToString
        End If
    End Sub
    ''' <summary>
    ''' maxheightCk and maxallCk raise this handler. Turning maxall on forces
    ''' Maxheight0 to "0". Clearing a checked maxheightCk here raises this handler again, which
    ''' reloads and saves once more.
    ''' </summary>
    Private Sub maxCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxheightCk.CheckedChanged, maxallCk.CheckedChanged
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' When maxall is cleared, MaxList0 becomes "0" and maxheightCk is enabled again but stays
        ' unchecked. Maxheight0 is then taken from the checkbox on the next line.
        If maxallCk.Checked Then pinSetup0.MaxList0 = "1" : pinSetup0.Maxheight0 = "0" : maxheightCk.Checked = False : maxheightCk.Enabled = False Else pinSetup0.MaxList0 = "0" : maxheightCk.Enabled = True

        If maxheightCk.Checked Then pinSetup0.Maxheight0 = "1" Else pinSetup0.Maxheight0 = "0"
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub


    Private Sub scrollbutCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scrollbutCk.CheckedChanged
        ' Stores "1" or "0" for the checkbox state into a freshly reloaded record before saving.
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        If scrollbutCk.Checked Then pinSetup0.scrollbut0 = "1" Else pinSetup0.scrollbut0 = "0"
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    Private Sub autohideoffCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autohideoffCk.CheckedChanged
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        If autohideoffCk.Checked Then pinSetup0.autohideoff0 = "1" Else pinSetup0.autohideoff0 = "0"
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    Private Sub helptag_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles helptag.MouseHover
        ' Hovering over the help tag hides it, and nothing here shows it again.
        helptag.Visible = False
    End Sub

End Class
