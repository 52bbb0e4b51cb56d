Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start: computer and company from Util.fil, the company lists, the setups and users, the
    ''' display options, the title and the licence check; then the background timer starts. Runs
    ''' again after the unlock dialog (with Nothing arguments).
    ''' </summary>
    Friend Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Util.fil is read first because every later step depends on it: the company names and
        ' paths, the current company number and the licence serial.
        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Val(Utilfile0.ComputerNum0).ToString
        ' A blank or zero company number falls back to "1", so the first company is chosen and the
        ' index below becomes 0.
        If Val(Utilfile0.CompanyNum0) = 0 Then Utilfile0.CompanyNum0 = "1"
        Dim names() As String = {Utilfile0.Bname10, Utilfile0.Bname20, Utilfile0.Bname30, Utilfile0.Bname40, Utilfile0.Bname50, Utilfile0.Bname60, Utilfile0.Bname70, Utilfile0.Bname80, Utilfile0.Bname90, Utilfile0.Bname100}
        Dim paths() As String = {Utilfile0.Bpath10, Utilfile0.Bpath20, Utilfile0.Bpath30, Utilfile0.Bpath40, Utilfile0.Bpath50, Utilfile0.Bpath60, Utilfile0.Bpath70, Utilfile0.Bpath80, Utilfile0.Bpath90, Utilfile0.Bpath100}
        ' Both company numbers are stored 1-based and converted to 0-based indexes. A stored "3"
        ' gives index 2, and a blank number gives -1.
        Dim co As Integer = CInt(Val(Utilfile0.CompanyNum0)) - 1
        Dim mco As Integer = CInt(Val(Utilfile0.memoCompanyNum0)) - 1
        ' The current company is selected without running a company switch.
        RemoveHandler BuzCombo.SelectedIndexChanged, AddressOf BuzCombo_SelectedIndexChanged
        ' skiptag stays 1 while the combos are refilled and the current company is selected. It is
        ' cleared again just before the handler is re-attached.
        skiptag = 1
        BuzCombo.Items.Clear()
        Form2.Companycombo.Items.Clear()
        For Each n As String In names
            BuzCombo.Items.Add(Trim(n))
            Form2.Companycombo.Items.Add(Trim(n))
        Next
        ' BackForm's company ticks, as a company switch sets them: a blank name disables its tick.
        Dim ticks() As CheckBox = {BackForm.CoCk1, BackForm.CoCk2, BackForm.CoCk3, BackForm.CoCk4, BackForm.CoCk5, BackForm.CoCk6, BackForm.CoCk7, BackForm.CoCk8, BackForm.CoCk9, BackForm.CoCk10}
        ' Each of the ten company slots is handled in the same order as the names array, so tick i
        ' always belongs to company i+1.
        For i As Integer = 0 To 9
            ticks(i).Enabled = Trim(names(i)) <> ""
            If ticks(i).Enabled Then ticks(i).Text = Trim(names(i))
        Next
        ' If the index falls outside 0..9, no company is selected, NetPath is not loaded and
        ' bizName keeps its previous value.
        If co >= 0 And co < 10 Then
            BuzCombo.SelectedIndex = co
            Form2.Companycombo.SelectedIndex = co
            LoadNetPath(paths(co))
            bizName = Trim(names(co))
        End If
        ' The memo company's path can differ from the current company's path. When memoCompanyNum0
        ' is blank, mco is -1 and memoPath is left as it was.
        If mco >= 0 And mco < 10 Then memoPath = Trim(paths(mco))
        skiptag = 0
        AddHandler BuzCombo.SelectedIndexChanged, AddressOf BuzCombo_SelectedIndexChanged
        loaddate()
        loadsetups()
        ' loadpro is set to 1 so that Form1_VisibleChanged does not read the setups a second time.
        loadpro = 1

        Dim maxall As Boolean = pinSetup0.MaxList0 = "1"
        Dim maxheight As Boolean = pinSetup0.Maxheight0 = "1"
        Dim scrollb As Boolean = pinSetup0.scrollbut0 = "1"
        Dim autohide As Boolean = pinSetup0.autohideoff0 = "1"
        maxallCk.Checked = maxall
        maxheightCk.Checked = maxheight
        scrollbutCk.Checked = scrollb
        autohideoffCk.Checked = autohide
        ' CheckExit is raised only when the tick actually has to change. It is lowered again
        ' straight after both ticks are set, so while the file value is applied CheckExit reads 1.
        If ToolbarCheck.Checked <> (CompSetup0.AlwaysToolbar0 = "1") Then CheckExit = 1 : ToolbarCheck.Checked = (CompSetup0.AlwaysToolbar0 = "1")
        If ToolbarChange.Checked <> (CompSetup0.ChangeToToolbar0 = "1") Then CheckExit = 1 : ToolbarChange.Checked = (CompSetup0.ChangeToToolbar0 = "1")
        CheckExit = 0
        computerBox.Text = computer
        pathlabel.Text = NetPath
        Me.Text = CurDir() & "\BW Main Menu - " & bizName
        If CompSetup0.AlwaysToolbar0 = "1" Then FormHide = "1"

        ' Licence: a blank serial is a trial. At 0 days the unlock dialog (emergency unlock and
        ' request) is offered once; still 0 ends the menu.
        If Trim(Utilfile0.serialNum0) = "" Then Utilfile0.serialNum0 = "Trial"
        ' The first three characters of the serial are passed to PUP, which leaves its result in
        ' d. A blank serial was replaced by "Trial" just above, so it passes "Tri".
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
        If Val(d) = 0 Then
            unlockForm.ShowDialog()
            ' d is read again after the unlock dialog, because that dialog can change the serial.
            PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
            If Val(d) = 0 Then PUPRunOut()
        End If
        ' The timer starts only after all loading and the licence check have finished.
        mainTimer.Start()
    End Sub

    ''' <summary>
    ''' AllSetup.fil, this computer's MuSetup and pinSetup, and the users of memoPath UserName6.fil
    ''' as "NN - name" with this computer's user selected.
    ''' </summary>
    Private Sub loadsetups()
        Dim endi As Integer
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        loadone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        salesCombo.Items.Clear()
        ' The loop below runs up to the endi left by this first read and is capped at 50 to fit
        ' User0. If endi stays 0, no users are listed.
        loadNoPath(memoPath & "UserName6.fil", endi, 1, 4, Userln)
        For rc As Integer = 1 To Math.Min(endi, 50)
            loadNoPath(memoPath & "UserName6.fil", endi, rc, 4, Userln)
            salesCombo.Items.Add(Trim(User0(rc).userNum0) & " - " & Trim(User0(rc).username0))
        Next
        usernum = CInt(Val(pinSetup0.user0))
        ' pinSetup's user0 is 1-based, so user 3 selects index 2. A value of 0 or one above the
        ' list size leaves nothing selected.
        If usernum > 0 And usernum <= salesCombo.Items.Count Then salesCombo.SelectedIndex = usernum - 1
    End Sub

    Friend Sub Form1_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        dateLabel.Text = Format(Now, "dddd d MMMM yyyy")
        ' The letterhead is loaded on the first showing only. loadsetups runs again here only if
        ' loadpro has been set back to 0.
        If loadheadfile = 0 Then LOADHEAD() : loadheadfile = 1
        If loadpro = 0 Then loadsetups() : loadpro = 1
    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        If showdaysleft = 0 Then
            ' The flag is set before PUP is called, so the days-left label is filled on the first
            ' paint only, not on every repaint.
            showdaysleft = 1
            PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
            verLabel.Text = "V" & ver & "   " & d & " days left"
        End If
    End Sub

    ''' <summary>
    ''' The same handler serves click, focus and mouse-over. The active tab is raised to Top 0 while
    ''' the other tabs sit at 3.
    ''' </summary>
    Private Sub UtilityBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtilityBut.Click, UtilityBut.Enter, UtilityBut.MouseEnter
        UtilityPanel.Visible = True
        MainPanel.Visible = False
        WebPanel.Visible = False
        ProgramPanel.Visible = False
        whtBut.Top = 3
        dateLabel.Top = 10
        UtilityBut.Top = 0
        ProgramBut.Top = 3
        WebBut.Top = 3
        MainBut.Top = 3
        ' The Tag of whichever button raised the event is shown as help text; it is read
        ' late-bound through sender.
        HelpBox.Text = (sender.tag)
        LoadOldVersionDataBut.Focus()
    End Sub
End Class
