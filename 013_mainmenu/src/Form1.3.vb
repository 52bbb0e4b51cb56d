' Drives the main menu form: hovering, focusing or clicking one of four tab buttons shows its
' panel, raises that button to Top 0 while the rest sit at 3, and copies the sender's Tag into
' HelpBox as hint text. Click handlers launch companion executables or web pages through
' loadprogram, or open other forms. mainTimer's tick ties the background work together, polling
' the user's memo file, checking alarms and the auto-backup switch every fifth minute, and
' starting a backup at the configured time. The tick routines share state through module-level
' fields such as doneback, backstart, backupOffTag, chekCnt and usernum.
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows only ProgramPanel and raises ProgramBut; focus then moves to DiaryBut so keyboard
    ''' navigation continues from that button.
    ''' </summary>
    Private Sub ProgramBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramBut.Click, ProgramBut.Enter, ProgramBut.MouseEnter
        ProgramPanel.Visible = True
        MainPanel.Visible = False
        WebPanel.Visible = False
        UtilityPanel.Visible = False
        whtBut.Top = 3
        dateLabel.Top = 10
        ProgramBut.Top = 0
        UtilityBut.Top = 3
        WebBut.Top = 3
        MainBut.Top = 3
        HelpBox.Text = (sender.tag)
        DiaryBut.Focus()

    End Sub
    ''' <summary>
    ''' Same tab switch as the program tab, but for WebPanel and WebBut, with focus going to
    ''' mailMemoBut.
    ''' </summary>
    Private Sub WebBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebBut.Click, WebBut.Enter, WebBut.MouseEnter
        WebPanel.Visible = True
        MainPanel.Visible = False
        ProgramPanel.Visible = False
        UtilityPanel.Visible = False
        ProgramBut.Top = 3
        UtilityBut.Top = 3
        WebBut.Top = 0
        whtBut.Top = 3
        dateLabel.Top = 10
        MainBut.Top = 3
        HelpBox.Text = (sender.tag)
        mailMemoBut.Focus()

    End Sub
    ''' <summary>
    ''' Shared by MainBut and many background controls: every sub-panel is hidden, and only MainBut
    ''' reopens MainPanel. Any other sender raises whtBut instead and lifts dateLabel by the same 3
    ''' pixels (10 to 7) to keep it aligned; hovering over TopPanel, for example, leaves no panel
    ''' open.
    ''' </summary>
    Private Sub MainBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopPanel.MouseEnter, Panel3.MouseEnter, BackPanel.MouseEnter, MainBut.Enter, MainBut.MouseEnter, PurchaseBut2.MouseEnter, whtBut.Enter, dateLabel.Click, dateLabel.Enter, dateLabel.MouseEnter, Label7.MouseEnter
        helptag.Visible = False
        WebPanel.Visible = False
        ProgramPanel.Visible = False
        UtilityPanel.Visible = False
        ' Name is read late-bound, so every control in the Handles list must expose a Name
        ' property.
        If sender.name = "MainBut" Then
            MainPanel.Visible = True
            MainBut.Top = 0
            whtBut.Top = 3
            dateLabel.Top = 10
            addCompanyBut.Select()
        Else
            MainPanel.Visible = False
            MainBut.Top = 3
            whtBut.Top = 0
            dateLabel.Top = 7
            whtBut.Select()

        End If
        ProgramBut.Top = 3
        UtilityBut.Top = 3
        WebBut.Top = 3
        HelpBox.Text = (sender.tag)

    End Sub
    ''' <summary>
    ''' Resets the menu to its idle look with every panel hidden and no tab raised, then focuses
    ''' LoadOldVersionDataBut.
    ''' </summary>
    Private Sub toolBut_MouseEnter(sender As Object, e As EventArgs)
        MainPanel.Visible = False
        WebPanel.Visible = False
        ProgramPanel.Visible = False
        UtilityPanel.Visible = False
        ProgramBut.Top = 3
        UtilityBut.Top = 3
        WebBut.Top = 3
        whtBut.Top = 3
        dateLabel.Top = 10
        MainBut.Top = 3
        HelpBox.Text = (sender.tag)
        LoadOldVersionDataBut.Focus()

    End Sub
    ''' <summary>
    ''' Swaps to the compact Form2 default instance; Activate after Show brings it to the front
    ''' before this form hides.
    ''' </summary>
    Private Sub Tminbut_Click(sender As System.Object, e As System.EventArgs) Handles Tminbut.Click
        Form2.Show()
        Form2.Activate()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Application.Exit asks open forms to close, then End ends the process outright.
    ''' </summary>
    Private Sub texitbut_Click(sender As System.Object, e As System.EventArgs) Handles texitbut.Click
        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' Shared by both toolbar checkboxes. A CheckExit of 1 is a one-shot flag that swallows a
    ''' single change without saving; otherwise both boxes are stored as "1" or "0" strings and the
    ''' per-computer setup file is rewritten.
    ''' </summary>
    Private Sub ToolbarCheck_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ToolbarCheck.CheckedChanged, ToolbarChange.CheckedChanged
        If CheckExit = 1 Then
            CheckExit = 0
        Else
            If ToolbarCheck.Checked = True Then
                CompSetup0.AlwaysToolbar0 = "1"
            Else
                CompSetup0.AlwaysToolbar0 = "0"
            End If


            If ToolbarChange.Checked = True Then
                CompSetup0.ChangeToToolbar0 = "1"
            Else
                CompSetup0.ChangeToToolbar0 = "0"
            End If
            ' The file name carries the computer value, so a computer of "PC1" gives
            ' "MuSetupPC1.fil".
            Call saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        End If
    End Sub

    ''' <summary>
    ''' A FormHide value of 1 opens the compact Form2 instead of this menu; resetting it to "0"
    ''' keeps the flag from applying again.
    ''' </summary>
    Private Sub Form1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Val(FormHide) = 1 Then
            Form2.Show()
            Me.Hide()
            FormHide = "0"
        End If
    End Sub

    Private Sub CalulatorBut_Click(sender As System.Object, e As System.EventArgs) Handles CalulatorBut.Click
        Call loadprogram("calc.exe", 1, 0, 0)
    End Sub
    Private Sub BWHomeBut_Click(sender As Object, e As EventArgs) Handles BWHomeBut.Click
        Call loadprogram("https://www.garronex.com.au/", 1, 0, 0)

    End Sub

    Private Sub GoogleBut_Click(sender As Object, e As EventArgs) Handles GoogleBut.Click
        Call loadprogram("https://www.google.com/search?q=GarroNex.com.au", 1, 0, 0)

    End Sub
    Private Sub BWNewsBut_Click(sender As Object, e As EventArgs) Handles BWNewsBut.Click
        Call loadprogram("https://www.garronex.com.au/news.html", 1, 0, 0)

    End Sub
    ''' <summary>
    ''' The dialog results are MsgBoxResult codes: Cancel is 2, Yes is 6 and No is 7. Closing the
    ''' box also returns Cancel, and DefaultButton3 makes Cancel the Enter choice. Yes and No each
    ''' open a different page and then quit the menu.
    ''' </summary>
    Private Sub UpdatesBut_Click(sender As Object, e As EventArgs) Handles UpdatesBut.Click
        Dim Upd As Integer
        If MsgBox("PLEASE CHECK THAT ALL OTHER GARRONEX APPLICATIONS " & vbCr & "ARE CLOSED BEFORE CONTINUING", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Warning") = vbCancel Then
            Exit Sub
        End If
        Upd = MsgBox("Press YES to Update to the latest version of version 27 " & vbCr & "OR" & vbCr & "Press NO to Load the LATEST GarroNex Version " & vbCr & "*[NOTE if you are not on a support plan the new version must be paid for!]*" _
               , MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton3, "READ FIRST")


        If Upd = 2 Then
            Exit Sub
        End If
        If Upd = 6 Then
            Call loadprogram("https://www.garronex.com.au/up27.html", 1, 0, 0)
            Application.Exit()
        End If

        If Upd = 7 Then
            Call loadprogram("https://www.garronex.com.au/trial.html", 1, 0, 0)
            Application.Exit()
        End If

    End Sub
    Private Sub LedgerBut_Click(sender As Object, e As EventArgs) Handles LedgerBut.Click
        Call loadprogram("Ledger.exe", 0, 0, 0)

    End Sub
    Private Sub DesignerBut_Click(sender As Object, e As EventArgs) Handles DesignerBut.Click
        loadheadfile = 0
        Call loadprogram("designer.exe", 0, 0, 0)
        Application.Exit()
    End Sub
    Private Sub Creditors_Click(sender As Object, e As EventArgs) Handles Creditors.Click
        Call loadprogram("creditors.exe", 0, 0, 0)

    End Sub
    Private Sub DiaryBut_Click(sender As Object, e As EventArgs) Handles DiaryBut.Click
        Call loadprogram("diary.exe", 0, 0, 0)

    End Sub
    Private Sub PhoneBut_Click(sender As Object, e As EventArgs) Handles PhoneBut.Click
        Call loadprogram("phone.exe", 0, 0, 0)

    End Sub
    Private Sub InvoiceBut_Click(sender As Object, e As EventArgs) Handles InvoiceBut.Click
        Call loadprogram("invoice.exe", 0, 0, 0)

    End Sub
    Private Sub StockBut_Click(sender As Object, e As EventArgs) Handles StockBut.Click
        Call loadprogram("Stock.exe", 0, 0, 0)

    End Sub
    Private Sub OrdersBut_Click(sender As Object, e As EventArgs) Handles OrdersBut.Click
        Call loadprogram("order.exe", 0, 0, 0)

    End Sub
    Private Sub wagesBut_Click(sender As Object, e As EventArgs) Handles wagesBut.Click
        Call loadprogram("Wages.exe", 0, 0, 0)


    End Sub
    Private Sub POSaleBut_Click(sender As Object, e As EventArgs) Handles POSaleBut.Click
        Call loadprogram("point.exe", 0, 0, 0)

    End Sub
    ''' <summary>
    ''' With ToolbarChange checked, the menu collapses to Form2 before the document manager opens;
    ''' returnform is set to 0 before each Show.
    ''' </summary>
    Private Sub DocumentsBut_Click(sender As Object, e As EventArgs) Handles DocumentsBut.Click
        If ToolbarChange.Checked = True Then
            Form2.Show()
            Me.Hide()
        End If
        docmanform.returnform = 0
        docmanform.Show()

    End Sub
    Private Sub HelpBut_Click(sender As System.Object, e As System.EventArgs) Handles HelpBut.Click
        Call loadhelp("menu.htm")

    End Sub
    ''' <summary>
    ''' On a manual press backstart is 0, so the timer stops while the backup form is open. The
    ''' automatic path in the tick sets backstart to 1 first, which leaves the timer alone so the
    ''' end of the tick can re-enable it.
    ''' </summary>
    Private Sub Backup_Click(sender As Object, e As EventArgs) Handles Backup.Click
        If backstart = 0 Then
            mainTimer.Stop()
        End If
        BackForm.Show()

    End Sub
    ''' <summary>
    ''' After the modal unlock dialog, the Load and VisibleChanged handlers are called directly with
    ''' Nothing arguments to rebuild the form, so both must accept a Nothing sender and e.
    ''' </summary>
    Private Sub UnlockBut_Click(sender As Object, e As EventArgs) Handles UnlockBut.Click
        J = 0
        unlockForm.ShowDialog()
        showdaysleft = 0
        BringToFront()
        Call Form1_Load(Nothing, Nothing)
        Call Form1_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub PictureConvertBut_Click(sender As Object, e As EventArgs)
        Call loadprogram("pictureconvert.exe", 0, 0, 0)


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Call loadprogram("export.exe", 0, 0, 0)


    End Sub

    Private Sub MainBut_MouseEnter(sender As Object, e As MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Hover handlers from here on only update HelpBox from the control's Tag and leave panels and
    ''' button positions untouched.
    ''' </summary>
    Private Sub DesignerBut_MouseEnter(sender As Object, e As EventArgs) Handles UnlockBut.MouseEnter, Backup.MouseEnter, DesignerBut.MouseEnter, PurchaseBut.MouseEnter
        HelpBox.Text = (sender.Tag)
    End Sub
    Private Sub BWHomeBut_MouseEnter(sender As Object, e As EventArgs) Handles UpdatesBut.MouseEnter, EmailBWBut.MouseEnter, BWNewsBut.MouseEnter, BWHomeBut.MouseEnter, GoogleBut.MouseEnter
        HelpBox.Text = (sender.tag)
    End Sub

    Private Sub LoadOldVersionDataBut_MouseEnter(sender As Object, e As EventArgs) Handles UninstallBut.MouseEnter, LoadOldVersionDataBut.MouseEnter
        HelpBox.Text = (sender.tag)
    End Sub

    Private Sub DiaryBut_MouseEnter(sender As Object, e As EventArgs) Handles OrdersBut.MouseEnter, StockBut.MouseEnter, InvoiceBut.MouseEnter, PhoneBut.MouseEnter, DiaryBut.MouseEnter, swapBut4.MouseEnter, swapBut3.MouseEnter, swapBut2.MouseEnter, swapBut1.MouseEnter, abortBut.MouseEnter, dessignbut2.MouseEnter
        HelpBox.Text = (sender.tag)
    End Sub

    Private Sub LedgerBut_MouseEnter(sender As Object, e As EventArgs) Handles LedgerBut.MouseEnter, CalulatorBut.MouseEnter, DocumentsBut.MouseEnter, Creditors.MouseEnter, POSaleBut.MouseEnter
        HelpBox.Text = (sender.tag)
    End Sub
    Private Sub ToolbarCheck_MouseEnter(sender As Object, e As EventArgs) Handles maxheightCk.MouseEnter, scrollbutCk.MouseEnter, autohideoffCk.MouseEnter
        HelpBox.Text = (sender.tag)
    End Sub

    ''' <summary>
    ''' The timer is paused so no tick can run while the email routine is busy. message1 and
    ''' Emailanytag are reset before the call, and the PIN setup file is reloaded afterwards before
    ''' ticking resumes.
    ''' </summary>
    Private Sub EmailBWBut_Click(sender As Object, e As EventArgs) Handles EmailBWBut.Click
        mainTimer.Stop()
        message1 = " "
        Emailanytag = 0
        Call EmailCust()

        Activate()
        BringToFront()
        Call loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

        mainTimer.Start()
    End Sub
    Private Sub HelpBut_MouseEnter(sender As Object, e As EventArgs) Handles HelpBox.MouseEnter, LoginBut.MouseEnter, LoginBut.Enter, Panel2.MouseEnter
        HelpBox.Text = (sender.tag)

    End Sub

    Private Sub LoadOldVersionDataBut_Click(sender As Object, e As EventArgs) Handles LoadOldVersionDataBut.Click
        Call loadprogram("Import.exe", 0, 0, 0)
        loadheadfile = 0
        Application.Exit()
    End Sub
    ''' <summary>
    ''' The timer is disabled for the whole tick because DoEvents, the 3-second sleep and any forms
    ''' opened could otherwise let another tick re-enter before this one finishes.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles mainTimer.Tick

        mainTimer.Enabled = False
        helptag.Visible = False

        ' 24-hour clock text, for example "14:35"; the backup time comparisons below rely on this
        ' exact format.
        Timenow = Format(Date.Now, "HH:mm")

        ' A zero or non-numeric interval falls back to "15".
        If Val(AllSetup0.interval0) = 0 Then
            AllSetup0.interval0 = "15"
        End If

        Call Memocall()


        ' Mid takes the minutes, so "14:35" gives 35, and 35 Mod 5 = 0 runs the alarm and backup
        ' checks; this happens on each tick that falls within such a minute.
        If Val(Mid(Timenow, 4, 2)) Mod 5 = 0 Then
            Call alarmcall()

            ' The auto-backup-off warning appears once per session, because backupOffTag is set to
            ' 1 and nothing here clears it; the beep sounds only while the menu is visible.
            If CompSetup0.BackAuto0 <> "1" Then
                If backupOffTag = 0 Then
                    If Me.Visible = True Then
                        Beep()
                    End If
                    backupOffTag = 1
                    VersionLabel.BackColor = Color.Yellow
                    VersionLabel.Text = "Auto Backup is Turned **OFF** Please Check"
                End If
            End If


        End If
        ' doneback is cleared whenever the clock is outside the backup minute, so with BackTime0
        ' "18:00" the first 18:00 tick backs up, later 18:00 ticks skip, and 18:01 re-arms it.
        If CompSetup0.BackTime0 <> Timenow Then
            doneback = 0

        End If

        ' On Error Resume Next makes a missing or unplayable wav file harmless for the rest of the
        ' procedure. The 3-second sleep blocks the UI so the sound plays before the backup form
        ' opens, and backstart = 1 marks the run as automatic.
        If CompSetup0.BackTime0 = Timenow And CompSetup0.BackAuto0 = "1" And doneback = 0 Then
            Beep()
            On Error Resume Next
            Dim player As New System.Media.SoundPlayer("backup.wav")
            player.Play()
            Application.DoEvents()
            System.Threading.Thread.Sleep(3000)
            backstart = 1
            doneback = 1
            Call Backup_Click(sender, Nothing)
        End If

        ' Keeps the clock on the backup form current, using H:mm without a leading zero.
        If BackForm.timeLabel.Visible = True Then
            BackForm.timeLabel.Text = Format(DateTime.Now, "H:mm")
        End If

        mainTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the alarm file only when its length is at least alarmLn, meaning it holds at least one
    ''' record. LOADDiaryFile sets alarmEndi to the record count, and each record then gets its own
    ''' Alarm.exe process and beep. With alarmLn 100, a 99-byte file exits without action.
    ''' </summary>
    Sub alarmcall()
        On Error Resume Next
        alarmEndi = 0

        Dim existcheck As New FileInfo("alarmRec.Dy4")
        If existcheck.Exists Then
            If existcheck.Length > alarmLn - 1 Then
                Call LOADDiaryFile("alarmRec.Dy4", alarmEndi, alarmLn)
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If


        If alarmEndi > 0 Then

            Dim B As Integer
            For I = 1 To alarmEndi
                ' The record number is passed as the command-line argument, and the path is built
                ' from CurDir, so it depends on the current working directory.
                B = Shell(CurDir() & "/Alarm.exe " & diaryArray0(I).Recnum0, AppWinStyle.NormalFocus)
                Beep()
                Application.DoEvents()
                ' The sound plays only when soundAlarm0 is 0 or non-numeric.
                If Val(AllSetup0.soundAlarm0) = 0 Then
                    On Error Resume Next
                    Dim player1 As New System.Media.SoundPlayer("Alarm.wav")
                    player1.Play()
                    Application.DoEvents()
                End If
            Next


        End If


    End Sub

    ''' <summary>
    ''' chekCnt counts calls from 0 to 5, so the PIN setup and current user are reloaded on every
    ''' sixth call. Between reloads the previous usernum is reused, and the user's memo file then
    ''' decides whether the memo form is shown or hidden.
    ''' </summary>
    Sub Memocall()
        On Error Resume Next
        alarmEndi = 0


        If chekCnt = 5 Then

            Call loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

            ' usernum indexes User0, and a non-numeric user0 gives Val 0, which selects entry 0.
            usernum = CInt(Val(pinSetup0.user0))
            Dim usernom As String = Trim(User0(usernum).username0)


            chekCnt = 0
        Else
            chekCnt = chekCnt + 1
        End If

        memoForm.NameLabel.Text = Trim(User0(usernum).username0)


        ' For usernum 3 this is memoPath & "memo-3.fil". If the file is missing, the routine exits
        ' and the memo form keeps its current visibility.
        Dim existcheck As New FileInfo(memoPath & "memo-" & usernum.ToString & ".fil")
        If existcheck.Exists Then
            Call loadNoPath(memoPath & "memo-" & usernum.ToString & ".fil", 0, 1, 9, memoLn)
        Else
            Exit Sub
        End If
        If memorec0.memotag0 = "1" Then

            If memoForm.Visible = False Then
                memoForm.Show()
                Application.DoEvents()
            End If

            On Error Resume Next
            ' The sound repeats on every tick for as long as memotag0 stays "1".
            Dim player As New Media.SoundPlayer("postick.wav")
            player.Play()
            Application.DoEvents()

        Else

            If memoForm.Visible = True Then
                memoForm.Hide()
            End If

        End If
    End Sub

    ''' <summary>
    ''' A nonzero master PIN triggers the modal password form, with password preset to 1; a 0 after
    ''' the dialog closes cancels. Otherwise the handler only shows removal instructions and deletes
    ''' nothing itself.
    ''' </summary>
    Private Sub UninstallBut_Click(sender As Object, e As EventArgs) Handles UninstallBut.Click
        If Val(pinSetup0.pinMaster0) <> 0 Then
            PasswordForm.Label2.Text = "GarroNex Master Pin"
            password = 1
            PasswordForm.ShowDialog()
            BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If

        MsgBox("How to Uninstall GarroNex! " & vbCr & vbCr & "To Remove Program files use [Apps (Programs) and Features] in Windows [Control_Panel]." & vbCr & vbCr & "To remove Data files, Delete the GarroNex folder or just the Company folder." & vbCr & " ", 0, "Uninstall")
    End Sub
End Class
