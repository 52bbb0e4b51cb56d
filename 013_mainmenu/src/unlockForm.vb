' Lets the user enter and check a serial number, shows a quote code built from it, and accepts an
' unlock code. Load runs the serial check at once, so the quote line and unlock state are filled
' before the user acts. The serial handler stores a valid serial in Utilfile0 and saves Util.fil,
' then swaps the serial panel for the unlock panel. The unlock, emergency and print handlers all
' read that same stored serial and the shared value d. The serial must therefore be checked before
' any unlock is entered.
Imports System.IO
Imports System.Media
Public Class unlockForm
    Private Sub unlockForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title carries the current directory, so the title shows which folder the program is
        ' running from.
        Me.Text = CurDir() & "\BW Un-Lock"
        ' A window near the top-left edge is moved in, then every window shifts left by 50; for
        ' example Left 80 becomes 250 and then 200.
        If Me.Top < 100 Then Me.Top = 200
        If Me.Left < 100 Then Me.Left = 250
        Me.Left -= 50
        dateLabel.Text = Format(Date.Now.Date, "dddd, d-MM-yyyy")
        snBox.Text = Utilfile0.serialNum0
        verLabel.Text = ver

        snPanel.Left = 124
        snPanel.Top = 118
        ulPanel.Enabled = False
        snPanel.Visible = True
        ulPanel.Dock = DockStyle.Fill
        ' Checks the stored serial and builds the quote line. For a trial serial the serial panel
        ' is opened again, so the user can type a real one.
        oksnBut_Click(Nothing, Nothing)
        If UCase(Trim(snBox.Text)) = "TRIAL" Then snLabel_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The form is shown as a dialog, so Close only hides it and keeps the instance and its field
    ''' values for the next time; unlike Hide, it also gives the menu back its input under Mono.
    ''' </summary>
    Private Sub ExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitBut.Click, texitbut.Click
        Me.Close()
    End Sub

    Private Sub emailBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailBut.Click
        MsgBox("Please check you have setup your letter head in the [Designer] so it can be put onto the Email Automatically." & Chr(13) &
        Chr(13) & "If Not change the details to yours in the email!", MsgBoxStyle.Information, "Email")
        message1 = "PLEASE SEND UNLOCK CODE"
        EmailCust()
    End Sub

    Private Sub HelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBut.Click
        loadhelp("menunloc.htm")
    End Sub

    Private Sub oksnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oksnBut.Click
        Dim ok As String, f As FileInfo, prefix As String, FM1 As String, ExpMods As String

        ' Rub keeps the last saved serial, so a bad entry can fall back to it.
        Rub = Utilfile0.serialNum0
        ' An empty box counts as a trial.
        If UCase(Trim(snBox.Text)) = "" Then snBox.Text = "TRIAL"
        FM1 = (UCase(Trim(snBox.Text))) & "      "

        okBut.Enabled = True
        ' A serial is accepted only when its first four characters are D7FL, D7YR, D7OM or TRIA.
        If UCase(Mid(FM1, 1, 4)) <> "D7FL" And UCase(Mid(FM1, 1, 4)) <> "D7YR" And UCase(Mid(FM1, 1, 4)) <> "D7OM" And UCase(Mid(FM1, 1, 4)) <> "TRIA" Then
            ' The entry is bad but the saved serial is good, so the saved one is restored. The
            ' message has only an OK button, so this branch always leaves before saving.
            If UCase(Mid(Rub, 1, 4)) = "D7FL" Or UCase(Mid(Rub, 1, 4)) = "D7YR" Or UCase(Mid(Rub, 1, 4)) = "D7OM" Or UCase(Mid(Rub, 1, 4)) = "TRIA" Then

                Utilfile0.serialNum0 = Rub
                snBox.Text = Rub

                If MsgBox("Serial Number was not Valid !.  DO NOT PUT YOUR UNLOCK CODE IN THIS BOX.  ", MsgBoxStyle.Exclamation, "") = MsgBoxResult.Ok Then
                    Exit Sub
                End If
            Else
                ' With no good serial at all, the program falls back to TRIAL. On Cancel it leaves
                ' before Util.fil is saved, though the serial in memory is already TRIAL.
                Utilfile0.serialNum0 = "TRIAL"
                snBox.Text = "TRIAL"
                If MsgBox("Serial Number was not Valid !.  DO NOT PUT YOUR UNLOCK CODE IN THIS BOX.  The Program will be set as a Trial Version!", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, "") = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            End If
        Else
            Utilfile0.serialNum0 = UCase(Trim(snBox.Text))
        End If
        saveNoPath("Util.fil", 0, 1, 2, utln)
        ulPanel.Enabled = True
        snPanel.Visible = False

        ' The file name is the first three serial characters in upper case plus a fixed suffix.
        ' When that file is missing, PUP is first called with mode 1 and "1", before the mode 2
        ' call that follows.
        f = New FileInfo(UCase(Mid(Utilfile0.serialNum0, 1, 3)) & "sysbt7.dll")
        If f.Exists = False Then
            PUP(Mid(Utilfile0.serialNum0, 1, 3), "1", 1)
        End If
        PUP(Mid(Utilfile0.serialNum0, 1, 3), code, 2)

        prefix = ""
        ' A dash after the third character marks a suffix, which is the two characters after the
        ' last dash. For "D7FL-ABC-XY" the last dash sits at index 8, so Mid starts at 10 and
        ' gives "XY". The two added spaces keep Mid safe when the dash comes last.
        If InStr(Utilfile0.serialNum0, "-") > 3 Then
            prefix = Trim(Utilfile0.serialNum0)
            prefix = Trim(Mid(prefix & "  ", prefix.LastIndexOf("-") + 2, 2))
        End If
        If UCase(Trim(Utilfile0.serialNum0)) = "TRIAL" Then prefix = ""
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
        ' The value shown is capped. A d of "45" gives "D45", and "150" gives "D99+".
        If Val(d) < 101 Then
            ok = ("D" & d)
        Else
            ok = "D99+"
        End If
        ' Letters at positions 5 to 7 add flags. An X at 5 gives N, an S at 5 or 6 adds P, and an
        ' E at 6 or 7 adds W, so "D7FLSE" gives "PW".
        If Mid(Utilfile0.serialNum0, 5, 1) = "X" Then ExpMods = "N" Else ExpMods = ""
        If Mid(Utilfile0.serialNum0, 5, 1) = "S" Then ExpMods &= "P"
        If Mid(Utilfile0.serialNum0, 6, 1) = "S" Then ExpMods &= "P"
        If Mid(Utilfile0.serialNum0, 7, 1) = "E" Then ExpMods &= "W"
        If Mid(Utilfile0.serialNum0, 6, 1) = "E" Then ExpMods &= "W"
        codeLabel.Text = "V" & ver & "/" & Mid(Utilfile0.serialNum0, 3, 2) & ExpMods & " - " & prefix & " - " & code & " - " & ok
        snBox.Text = Utilfile0.serialNum0
        snLabel.Text = Utilfile0.serialNum0
        ' Above 32 the unlock box reads as already unlocked. Otherwise it is cleared and focused
        ' for a code.
        If Val(d) > 32 Then
            unlockBox.Text = " UNLOCKED"
            ExitBut.Select()
        Else
            okBut.Enabled = True
            unlockBox.Text = " "
            unlockBox.Select()
        End If
        ' The emergency button is offered only while d is 2 or less.
        If Val(d) > 2 Then
            EmgBut.Enabled = False
        Else
            EmgBut.Enabled = True
        End If
    End Sub

    Private Sub okBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click
        Dim player As SoundPlayer

        ' An empty box, or one still showing the unlocked text, is refused with a beep.
        If Trim(unlockBox.Text) = "" Or Trim(unlockBox.Text) = "UNLOCKED" Then Beep() : Exit Sub
        ' Codes ending in 9 are refused for trial, D7YR and D7OM serials, so only D7FL serials
        ' accept them.
        If Microsoft.VisualBasic.Right(UCase(Trim(unlockBox.Text)), 1) = "9" Then
            If UCase(Mid(Utilfile0.serialNum0, 1, 4)) = "TRIA" Or UCase(Mid(Utilfile0.serialNum0, 1, 4)) = "D7YR" Or UCase(Mid(Utilfile0.serialNum0, 1, 4)) = "D7OM" Then
                MsgBox("Please check with GarroNex Software as your SN and Unlock do not match", MsgBoxStyle.Critical, "Unlock")
                Exit Sub
            End If
        End If
        saveNoPath("Util.fil", 0, 1, 2, utln)
        d = "0"
        ' The typed code goes through PUP mode 3. An empty result stops here, before any setup
        ' file is written.
        d = UCase(Trim(unlockBox.Text)) : PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 3)
        If d = "" Then Exit Sub
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
        ' A trial cannot go past 59. For example a trial d of "75" is cut to "59" and stored again
        ' with mode 1.
        If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" And Val(d) > 60 Then d = "59" : PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 1)
        ' Above 59 allows two emergency unlocks and anything lower allows one; a trial always gets
        ' one.
        If Val(d) > 59 Then
            Utilfile0.EmgNum0 = "2"
        Else
            Utilfile0.EmgNum0 = "1"
        End If
        If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" Then
            Utilfile0.EmgNum0 = "1"
        End If
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        saveNoPath("Util.fil", 0, 1, 2, utln)
        unlockBox.Text = " NOW UNLOCKED"
        If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" Then unlockBox.Text = " TRIAL UNLOCKED 30 days"
        okBut.Enabled = False
        EmgBut.Enabled = False
        Beep()
        ' Errors are ignored from here, so a missing or unplayable Unlock.wav does not stop the
        ' unlock.
        On Error Resume Next
        player = New SoundPlayer("Unlock.wav")
        player.Play()

        ' Lets the form repaint the new text before the focus moves to Exit.
        Application.DoEvents()
        ExitBut.Select()
    End Sub

    Private Sub unlockBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles unlockBox.KeyDown
        ' Enter or Down arrow acts like the OK button, and the key is suppressed so the text box
        ' does not react to it.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            okBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub snBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles snBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            oksnBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub EmgBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmgBut.Click
        ' Reloads Util.fil so the count left is the one on disk, not a value changed earlier in
        ' this session.
        loadNoPath("Util.fil", 0, 1, 2, utln)
        If Val(Utilfile0.EmgNum0) > 0 Then
            Utilfile0.EmgNum0 = (Val(Utilfile0.EmgNum0) - 1).ToString
            ' Each use takes one from the count, sets d to "7" through PUP mode 1, saves, and
            ' closes the form.
            PUP(Mid(Utilfile0.serialNum0, 1, 3), "7", 1)
            d = "7"
            saveNoPath("Util.fil", 0, 1, 2, utln)
            Me.Close()
        Else
            MsgBox("You have used all your emergency unlocks")
        End If
        ' The email step runs both when a use was granted and when none were left.
        emailBut_Click(Nothing, Nothing)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Printing errors are skipped so a partly drawn page still prints. The font settings stay
        ' in effect for each following PrintText call.
        On Error Resume Next
        PrintLetterhead(e)
        PFontSize = 16
        PFontBold = True
        PFontItalic = True
        PrintText(e, "GarroNex Registration", 225, 250, True)
        PFontSize = 12
        PFontItalic = False
        PrintText(e, "Serial Number = " & Utilfile0.serialNum0, 225, 290, True)
        PrintText(e, "Unlock Quote Number = " & codeLabel.Text, 225, 310, True)
        PrintText(e, "Registered Date = " & dateLabel.Text, 225, 330, True)
        PFontSize = 10
        PFontItalic = True
        PrintText(e, "If not Printed above please fill out below", 225, 360, True)
        PFontSize = 12
        PFontItalic = False
        PrintText(e, "Contact Name  = __________________________", 225, 400, True)
        PrintText(e, "Mobile Number = __________________________", 225, 440, True)
        PrintText(e, "Email Address = __________________________", 225, 480, True)
        PrintText(e, "Country/State = __________________________", 225, 520, True)
        PFontItalic = True
        PFontSize = 10
        ' The fold line at 750 splits the form part from the posting address below it.
        PrintText(e, "--------- Fold here to post ----------------------------------------------------------------------------------------------------------------------- ", 10, 750, True)
        PFontSize = 16
        PrintText(e, "POST TO", 150, 880, True)
        PFontSize = 12
        PFontItalic = False
        PrintText(e, "Ph 555 0100  Mob 555 0199 ", 150, 910, True)
        PrintText(e, "GarroNex Software", 150, 980, True)
        PrintText(e, "1 Example Street", 150, 1000, True)
        PrintText(e, "Sampletown 0000", 150, 1020, True)
        e.HasMorePages = False
    End Sub
    Public Sub PrintImage(ByRef PrintArgs As System.Drawing.Printing.PrintPageEventArgs, ByRef Image As System.Drawing.Image, ByVal LeftPos As Integer, ByVal TopPos As Integer, ByVal Width As Integer, ByVal Height As Integer)
        On Error Resume Next
        ' The shared alinex and aliney offsets move the image the same way the printer alignment
        ' moves the text.
        PrintArgs.Graphics.DrawImage(Image, LeftPos + alinex, TopPos + aliney, Width, Height)
    End Sub


    Private Sub regoBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles regoBut.Click
        MsgBox("Please check you have setup your Letter Head in the [Designer] so it can be put onto the Print Out Automatically.", MsgBoxStyle.Information, "Email")
        PrintDocument1.Print()
    End Sub


    Private Sub ExitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitBut.MouseEnter, snBox.MouseEnter, _
        snBox.Enter, emailBut.MouseEnter, oksnBut.MouseEnter, regoBut.MouseEnter, _
       unlockBox.MouseEnter, okBut.MouseEnter, codeLabel.MouseEnter, unlockBox.Enter, EmgBut.MouseEnter, texitbut.MouseEnter, _
       snLabel.MouseEnter, PurchaseBut.MouseEnter

        ' Each control's Tag holds its help line, which is shown on hover or focus.
        HelpBox.Text = sender.tag
    End Sub
    Private Sub snLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles snLabel.Click
        ' Disabling the unlock panel while the serial panel is shown means no unlock code can be
        ' entered until a serial has been checked again.
        ulPanel.Enabled = False
        snPanel.Visible = True
        snBox.Focus()
        snBox.SelectAll()
    End Sub


    Private Sub PurchaseBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseBut.Click
        ' The form closes before the main form's purchase handler runs, so that handler starts
        ' with this dialog gone.
        Me.Close()
        Form1.PurchaseBut_Click(sender, e)
    End Sub

End Class
