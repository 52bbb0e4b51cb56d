' Runs the main wages window: on load it picks the active company and its data folder, reads the
' shared and per-computer setup files, checks the licence and PIN, and loads the employees and the
' current pay run before other windows are used. Three full-size panels (main, copy and setup)
' share one area, and the buttons switch between them by visibility. The setup panel is filled
' from AllSetup and wageSetup when opened and saved through savesetup whenever it is left. Other
' buttons hide this form and open the employee or list forms, and each time the form is shown
' again it refreshes the date.
Imports C1.Win.C1Spell
Imports System.IO
Imports System.Globalization
Partial Public Class wageform
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each row array has 13 slots, 0 to 12, but the load handler fills only 0 to 11, so slot 12
    ''' stays Nothing.
    ''' </summary>
    Private row1(12) As Label
    Private row2(12) As Label
    Private row3(12) As Label
    Dim scalechange As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub wageform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        row1(0) = row1_0
        row2(0) = row2_0
        row3(0) = row3_0

        row1(1) = row1_1
        row2(1) = row2_1
        row3(1) = row3_1

        row1(2) = row1_2
        row2(2) = row2_2
        row3(2) = row3_2

        row1(3) = row1_3
        row2(3) = row2_3
        row3(3) = row3_3

        row1(4) = row1_4
        row2(4) = row2_4
        row3(4) = row3_4

        row1(5) = row1_5
        row2(5) = row2_5
        row3(5) = row3_5

        row1(6) = row1_6
        row2(6) = row2_6
        row3(6) = row3_6

        row1(7) = row1_7
        row2(7) = row2_7
        row3(7) = row3_7

        row1(8) = row1_8
        row2(8) = row2_8
        row3(8) = row3_8

        row1(9) = row1_9
        row2(9) = row2_9
        row3(9) = row3_9

        row1(10) = row1_10
        row2(10) = row2_10
        row3(10) = row3_10

        row1(11) = row1_11
        row2(11) = row2_11
        row3(11) = row3_11

        ' This is only a warning: loading goes on whatever the screen width.
        If Screen.PrimaryScreen.WorkingArea.Size.Width < 1000 Then
            MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Information + MsgBoxStyle.OkOnly + MsgBoxStyle.SystemModal)

        End If

        ' Sets a fixed starting size. The maximise button at tmaxbut_Click restores this same 730
        ' by 600 size.
        Me.Height = 600
        Me.Width = 730

        amainpanel.Visible = True
        acopypanel.Visible = False
        asetupPanel.Visible = False

        ' All three panels fill the form, so exactly one must be visible at a time; every panel
        ' switch below sets all three Visible flags.
        amainpanel.Dock = DockStyle.Fill
        asetupPanel.Dock = DockStyle.Fill
        acopypanel.Dock = DockStyle.Fill
        Dim other As String
        Dim L As Integer
        Dim C As Integer

        other = "Util.fil"
        L = 0
        C = 1

        loadNoPath(other, L, C, 2, utln)

        ' With the command-line argument "A", company 1 is pointed at the current directory.
        ' Util.fil is saved with that path, and NetPath is set to the same folder.
        If Trim(Command()) = "A" Then
            stop_net_path = 1
            Utilfile0.Bpath10 = CurDir() & "/"
            Utilfile0.CompanyNum0 = "1"
            other = "Util.fil"
            C = 0
            L = 1
            saveNoPath(other, C, L, 2, utln)

            NetPath = CurDir() & "/"

        End If
        computer = Trim(Utilfile0.ComputerNum0)

        ' Val of an empty or non-numeric computer number is 0, so that case, like "0", falls back
        ' to computer 1 and company 1.
        If Val(computer) < 1 Then
            computer = "1"
            Utilfile0.CompanyNum0 = "1"
        End If

        ' tagCompany is set to 1 after the first pass, so the company path and name are chosen
        ' only on the first load. Company numbers 1 to 10 map to the Bpath and Bname pairs; any
        ' other number sets neither.
        If tagCompany = 0 Then
            If Val(Utilfile0.CompanyNum0) = 1 Then LoadNetPath(Trim(Utilfile0.Bpath10))
            If Val(Utilfile0.CompanyNum0) = 1 Then bizName = Trim(Utilfile0.Bname10)
            If Val(Utilfile0.CompanyNum0) = 2 Then LoadNetPath(Trim(Utilfile0.Bpath20))
            If Val(Utilfile0.CompanyNum0) = 2 Then bizName = Trim(Utilfile0.Bname20)
            If Val(Utilfile0.CompanyNum0) = 3 Then LoadNetPath(Trim(Utilfile0.Bpath30))
            If Val(Utilfile0.CompanyNum0) = 3 Then bizName = Trim(Utilfile0.Bname30)
            If Val(Utilfile0.CompanyNum0) = 4 Then LoadNetPath(Trim(Utilfile0.Bpath40))
            If Val(Utilfile0.CompanyNum0) = 4 Then bizName = Trim(Utilfile0.Bname40)
            If Val(Utilfile0.CompanyNum0) = 5 Then LoadNetPath(Trim(Utilfile0.Bpath50))
            If Val(Utilfile0.CompanyNum0) = 5 Then bizName = Trim(Utilfile0.Bname50)
            If Val(Utilfile0.CompanyNum0) = 6 Then LoadNetPath(Trim(Utilfile0.Bpath60))
            If Val(Utilfile0.CompanyNum0) = 6 Then bizName = Trim(Utilfile0.Bname60)
            If Val(Utilfile0.CompanyNum0) = 7 Then LoadNetPath(Trim(Utilfile0.Bpath70))
            If Val(Utilfile0.CompanyNum0) = 7 Then bizName = Trim(Utilfile0.Bname70)
            If Val(Utilfile0.CompanyNum0) = 8 Then LoadNetPath(Trim(Utilfile0.Bpath80))
            If Val(Utilfile0.CompanyNum0) = 8 Then bizName = Trim(Utilfile0.Bname80)
            If Val(Utilfile0.CompanyNum0) = 9 Then LoadNetPath(Trim(Utilfile0.Bpath90))
            If Val(Utilfile0.CompanyNum0) = 9 Then bizName = Trim(Utilfile0.Bname90)
            If Val(Utilfile0.CompanyNum0) = 10 Then LoadNetPath(Trim(Utilfile0.Bpath100))
            If Val(Utilfile0.CompanyNum0) = 10 Then bizName = Trim(Utilfile0.Bname100)
            tagCompany = 1
        End If
        ' A memo company of 0 takes the current company number, so memopath then uses the same
        ' folder as the main company.
        If Val(Utilfile0.memoCompanyNum0) = 0 Then Utilfile0.memoCompanyNum0 = Utilfile0.CompanyNum0
        If Val(Utilfile0.memoCompanyNum0) = 1 Then memopath = (Trim(Utilfile0.Bpath10))
        If Val(Utilfile0.memoCompanyNum0) = 2 Then memopath = (Trim(Utilfile0.Bpath20))
        If Val(Utilfile0.memoCompanyNum0) = 3 Then memopath = (Trim(Utilfile0.Bpath30))
        If Val(Utilfile0.memoCompanyNum0) = 4 Then memopath = (Trim(Utilfile0.Bpath40))
        If Val(Utilfile0.memoCompanyNum0) = 5 Then memopath = (Trim(Utilfile0.Bpath50))
        If Val(Utilfile0.memoCompanyNum0) = 6 Then memopath = (Trim(Utilfile0.Bpath60))
        If Val(Utilfile0.memoCompanyNum0) = 7 Then memopath = (Trim(Utilfile0.Bpath70))
        If Val(Utilfile0.memoCompanyNum0) = 8 Then memopath = (Trim(Utilfile0.Bpath80))
        If Val(Utilfile0.memoCompanyNum0) = 9 Then memopath = (Trim(Utilfile0.Bpath90))
        If Val(Utilfile0.memoCompanyNum0) = 10 Then memopath = (Trim(Utilfile0.Bpath100))
        Me.Text = CurDir() & "\" & " Wages - " & bizName
        ' ReDim with an upper bound of 20 gives Adjline0 21 elements, 0 to 20, and drops any
        ' earlier contents.
        ReDim Adjline0(20)

        LOADHEAD()
        Dim fname As String
        ' The PIN settings are kept per computer, for example pinSetup1.fil for computer "1".
        fname = "pinSetup" & computer & ".fil"
        L = 0
        C = 1

        loadone(fname, L, C, 26, pinsetupln)

        fname = "AllSetup.fil"
        C = 0
        L = 1
        loadone(fname, C, L, 6, SUln)
        ' A TaxCredAct0 below 2 means no tax creditor is set. Here it only warns, but
        ' mainbut_Click uses the same test to keep the user on the setup panel.
        If Val(AllSetup0.TaxCredAct0) < 2 Then

            MsgBox("Setups Need to be setup before you start")

        End If
        ' A blank serial, or one whose first character is a null character (an unwritten record
        ' field), is treated as "Trial".
        If Trim(Utilfile0.serialNum0) = "" Or Mid(Utilfile0.serialNum0, 1, 1) = vbNullChar Then
            Utilfile0.serialNum0 = "Trial"
        End If
        If Trim(Command()) = "A" Then
            ' InStr returns the first position of "E", or 0 if none. Only a serial with its first
            ' E at position 5 or later passes: "1234E" gives 5 and passes, while "E1234" gives 1
            ' and a serial with no E gives 0.
            If InStr(Utilfile0.serialNum0, "E") > 4 Then

                iconPanel.Visible = False

            Else
                MsgBox("There is no license for wages for this company!" & vbCr & "S/No = " & Trim(Utilfile0.serialNum0), MsgBoxStyle.Critical, "NO LICENSE")
                Application.Exit()
            End If

        Else
            ' Outside "A" mode, only the first three characters of the serial are passed on.
            PUP(Mid(Utilfile0.serialNum0, 1, 3), " ", 4)

        End If

        fname = "catnames.fil"
        L = 150
        LOADFile(fname, L, 2, catln)
        fname = "bank.fil"
        L = 40
        LOADFile(fname, L, 8, bkln)


        taxBankCombo.Items.Clear()
        ' Bank numbers 1 to 40 become combo items 0 to 39. setupBut_Click relies on this when it
        ' sets SelectedIndex to TaxBankNum0 minus 1. Each name is padded with spaces and cut to 20
        ' characters.
        For I = 1 To 40
            taxBankCombo.Items.Add(I.ToString & " -" & Mid(bank0(I).bankname0 & Space(20), 1, 20))
        Next

        Loadcust("Snamedata.bw3", custendi, custln)

        ' Each computer has its own wageSetup file. If it is missing, the shared wageSetup.fil
        ' goes through loadone and then saveone under the per-computer name, so the new file
        ' starts from the shared settings.
        Dim filen As FileInfo = New FileInfo(NetPath & "wageSetup" & computer & ".fil")
        If Not filen.Exists Then
            MsgBox("Starting new settings file Please check Setups", MsgBoxStyle.SystemModal)
            fname = "wageSetup.fil"
            L = 0
            C = 1
            loadone(fname, L, C, 7, compsetupln)
            fname = "wageSetup" & computer & ".fil"
            C = 0
            L = 1
            saveone(fname, C, L, 7, compsetupln)

            filen = Nothing
        Else
            fname = "wageSetup" & computer & ".fil"
            L = 0
            C = 1
            loadone(fname, L, C, 7, compsetupln)

        End If
        Me.Show()
        ' In "A" mode the load stops here, once the settings, the employees and the current pay run
        ' are read (the employee forms need them), so there is no PIN dialog, no file upgrade and
        ' no region check.
        If Trim(Command()) = "A" Then LoadEmployAray("employdata7.bw1", employendi, employln) : LoadPayRun("New.run", 0, payLn) : Return
        PasswordForm.namLabel.Text = ""

        ' If the wages PIN is 0, the ledger PIN decides. If that is also 0, Exit Sub ends the load
        ' here, so the date dialog, file upgrade, employee and pay-run loads and region check
        ' below are not reached. Otherwise the password code (10 for ledger, 19 for wages) is set
        ' before the dialog, and a value of 0 afterwards ends the program.
        If Val(pinSetup0.pinwages0) = 0 Then

            If Val(pinSetup0.pinLedger0) = 0 Then Exit Sub
            PasswordForm.Label2.Text = "Ledger Pin"
            password = 10
            PasswordForm.ShowDialog()
            If password = 0 Then End
        Else
            If Val(pinSetup0.pinwages0) = 0 Then

            Else
                PasswordForm.Label2.Text = "Wages Pin"
                password = 19
                PasswordForm.ShowDialog()
                If password = 0 Then End
            End If
        End If

        Call loaddate()
        Dialog1.ShowDialog()
        BringToFront()

        ' Upgrades an old employee file once. Each record 1 to J is copied into the new layout,
        ' with the middle field set to the default overtime and standard rate names, and written
        ' to employdata7.bw1. The old file is then deleted so the upgrade does not run again. J
        ' comes from the first loadone call.
        Dim filen2 As FileInfo = New FileInfo(NetPath & "employdat.bw1")
        If filen2.Exists Then
            loadone("employdat.bw1", J, 0, 0, 2496)
            MsgBox("DANGER PLEASE CHECK OVERTIME RATE SETTINGS IN ALL EMPLOYEES AS VERSION 17 HAS CHANGE THE WAY THEY WORK!", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "CHANGES IN NEW VERSION")
            If J > 0 Then
                For I = 1 To J
                    loadone("employdat.bw1", 0, I, 34, 2496)

                    tempemploynew0.employnew10 = tempemployold0.employold10
                    tempemploynew0.employnew20 = "00Overtime1 Overtime2 Standard2 Standard3" & Space(83)
                    tempemploynew0.employnew30 = tempemployold0.employold30

                    saveone("employdata7.bw1", 0, I, 34, employln)

                Next
            End If
            Kill(NetPath & "employdat.bw1")
        End If
        ' A leave loading threshold of 0 means the setting predates this version. It is set to 320
        ' and saved at once, so the notice appears only once.
        If Val(AllSetup0.LeaveLoadingThreshold0) = 0 Then
            AllSetup0.LeaveLoadingThreshold0 = "320"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
            MsgBox("New Leave loading setting have been set" & vbCr & "Please Press [Auto Set Tax Rate] button" & vbCr & "in each Employees record!", MsgBoxStyle.Exclamation)

        End If
        ' The employees and the pay run are loaded before Button1_Click runs, as in the "A" mode
        ' line above.
        LoadEmployAray("employdata7.bw1", employendi, employln)
        LoadPayRun("New.run", 0, payLn)

        Me.BringToFront()
        Button1_Click(Button1, Nothing)
        ' The string-to-Date conversion follows the current culture. "30/12/2000" fails where the
        ' month comes first, and that error jumps to err1, as does any region other than "AU".
        ' Answering No there ends the program.
        On Error GoTo err1
        Dim dat As Date
        dat = "30/12/2000"
        If RegionInfo.CurrentRegion.Name <> "AU" Then GoTo err1
        On Error GoTo 0
        GoTo Def
err1:
        If MsgBox("DANGER your country Setting are not set to 'Australia' please change in Windows 'Control Panel' under 'Region and language' settings before you use this program !! " & vbCr & " CONTINUE ?", vbCritical, "DANGER APPLICATION WILL NOT WORK RIGHT") = MsgBoxResult.No Then End
Def:
        ' Errors are ignored from here on, so deleting files from a missing or empty folder, or
        ' creating a folder that already exists, does not stop the load. The result is an empty
        ' per-computer documents folder.
        On Error Resume Next
        Kill(NetPath & "documents/computer" & computer & "/*.*")
        MkDir(NetPath & "documents/computer" & computer)

    End Sub

    ''' <summary>
    ''' Runs on both show and hide. Returning when hidden means the date is refreshed only when
    ''' another form brings this one back.
    ''' </summary>
    Private Sub wageform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Return
        loaddate()

        botdatepan.Text = Format(Now(), "Long Date")
        Me.BringToFront()

    End Sub
    Private Sub Selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Selectbut.Click

        subfind = 0
        employForm.Show()
        Me.Cursor = Cursors.Default
        Me.Hide()

    End Sub
    Private Sub listPaysBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listPaysBut.Click
        ' The year's pay file name is built from the tax year, as "wages" followed by the trimmed
        ' year and ".run". After the list form takes focus, sending END moves its list to the last
        ' entry.
        listyear = taxyear
        Loadyearpays("wages" & Trim(listyear) & ".run", payyearendi, payLn)

        listtype = 0
        listreturn = 0
        tempyear0 = New paydata(payyearendi + 5) {}

        tempyear0 = payyear0
        listForm.Show()
        Me.Hide()
        listForm.Listall.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    ''' <summary>
    ''' Shared by three buttons. When leaving the setup panel, the setup is saved first. If no tax
    ''' creditor is set yet, the Exit Sub keeps the setup panel showing instead of switching back to
    ''' the main panel.
    ''' </summary>
    Private Sub mainbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainbut.Click, copyExitBut.Click, Button8.Click
        If asetupPanel.Visible Then
            savesetup()
            If Val(AllSetup0.TaxCredAct0) < 2 Then

                MsgBox("No creditor has been selected for Tax Payments")
                Exit Sub

            End If


        End If
        amainpanel.Visible = True
        acopypanel.Visible = False
        asetupPanel.Visible = False

    End Sub

    ''' <summary>
    ''' The copy panel needs a tax file name, so Button1_Click is run when TaxFileName is still
    ''' blank.
    ''' </summary>
    Private Sub ageBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ageBut.Click

        If asetupPanel.Visible Then savesetup()

        acopypanel.Visible = True
        amainpanel.Visible = False
        asetupPanel.Visible = False
        If Trim(TaxFileName) = "" Then Button1_Click(Button1, Nothing)

    End Sub

    ''' <summary>
    ''' Both setup files are read again each time the panel opens, so the controls show what was
    ''' last saved, not unsaved edits.
    ''' </summary>
    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click
        Cursor = Cursors.Default

        asetupPanel.Visible = True
        amainpanel.Visible = False
        acopypanel.Visible = False
        Dim fname As String

        Dim ln As Integer
        Dim card As Integer

        fname = "AllSetup.fil"
        card = 0
        ln = 1

        loadone(fname, card, ln, 6, SUln)

        fname = "wageSetup" & computer & ".fil"
        ln = 0
        card = 1

        loadone(fname, ln, card, 7, compsetupln)


        ' The pay day number is used directly as the combo index. Zero values get defaults of 7
        ' LSL years, tax bank 1 and tax category 1. Bank n is shown at index n minus 1, so bank 3
        ' appears at index 2.
        dayCombo.SelectedIndex = Val(AllSetup0.payday0)
        LLTresholdbox.Text = AllSetup0.LeaveLoadingThreshold0.Trim
        alinetopbox.Text = Trim(CompSetup0.TOPaline0)
        alineleftbox.Text = Trim(CompSetup0.LEFTaline0)
        If Val(CompSetup0.LSLYears0) = 0 Then CompSetup0.LSLYears0 = "7"
        lslyearsBox.Text = Trim(CompSetup0.LSLYears0)
        SuperConBox.Text = Trim(AllSetup0.SuperCon0)
        If CompSetup0.noprintHead0 = "1" Then printheadCk.Checked = True Else printheadCk.Checked = False
        If CompSetup0.noprintBoxs0 = "1" Then printBoxsCk.Checked = True Else printBoxsCk.Checked = False


        Label49.Text = "Tax Payment Account " & Trim(AllSetup0.TaxCredAct0)
        If Val(AllSetup0.TaxBankNum0) = 0 Then AllSetup0.TaxBankNum0 = "1"
        taxBankCombo.SelectedIndex = Val(AllSetup0.TaxBankNum0) - 1
        If Val(AllSetup0.TaxCatNum0) = 0 Then AllSetup0.TaxCatNum0 = "1"
        TaxCatBox.Text = Trim(AllSetup0.TaxCatNum0)
        taxReferBox.Text = Trim(AllSetup0.TaxPayRef0)

        companybox.Text = Trim(AllSetup0.BizName0)
        BranchBox.Text = Trim(AllSetup0.abnWageBranch0)
        ABNBox.Text = Trim(AllSetup0.abnWpnWage0)
        FBTGrossUpBox.Text = Trim(AllSetup0.FBTGrossup0)
        FBTfreeBox.Text = Trim(AllSetup0.FBTfreeMin0)
        AddBox.Text = Trim(AllSetup0.BizAdd0)
        CityBox.Text = Trim(AllSetup0.Bizcity0)
        stateBox.Text = Trim(AllSetup0.BizState0)
        pcodeBox.Text = Trim(AllSetup0.BizPcode0)
        contactBox.Text = Trim(AllSetup0.Bizcontact0)
        phBox.Text = Trim(AllSetup0.BizPh0)
        EmailBox.Text = Trim(pinSetup0.EmailAdd0)
        If AllSetup0.SendWageTax0 = "1" Then payTaxCk.Checked = True Else payTaxCk.Checked = False
        If AllSetup0.SendWageNet0 = "1" Then PayWageCk.Checked = True Else PayWageCk.Checked = False
        If AllSetup0.SendWageSuper0 = "1" Then PaySuperCk.Checked = True Else PaySuperCk.Checked = False
        If AllSetup0.SendWageAdj0 = "1" Then PayAjtCk.Checked = True Else PayAjtCk.Checked = False

    End Sub
    ''' <summary>
    ''' sender is late bound, so any of the three buttons is raised to top 1 on hover and set back
    ''' to 3 on leave, and its Tag text is shown in the help box.
    ''' </summary>
    Private Sub mainbut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainbut.MouseEnter, setupBut.MouseEnter, ageBut.MouseEnter
        sender.top = 1
        helpbox.Text = sender.tag

    End Sub

    Private Sub mainbut_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainbut.MouseLeave, setupBut.MouseLeave, ageBut.MouseLeave
        sender.top = 3

    End Sub

    ''' <summary>
    ''' Pending setup edits are saved before the shared exit handler runs.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        If asetupPanel.Visible Then savesetup()
        mainExitbut_Click(0, e)

    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click

        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        Me.Height = 600
        Me.Width = 730

    End Sub

    ''' <summary>
    ''' Opens the employee form straight on its pay tab. The tab handler is called only when that
    ''' panel is not already showing.
    ''' </summary>
    Private Sub PayRunbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayRunbut.Click


        subfind = 0
        employForm.Show()
        If Not employForm.payPanel.Visible Then employForm.payTabBut_Click(Nothing, Nothing)
        Me.Cursor = Cursors.Default
        Me.Hide()

    End Sub
    ''' <summary>
    ''' Re-enables the panels that were disabled while the file-name panel was open.
    ''' </summary>
    Private Sub newexitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newexitbut.Click
        newfilepanel.Visible = False
        buttonPanel.Enabled = True
        amainpanel.Enabled = True

        asetupPanel.Enabled = True
    End Sub
    ''' <summary>
    ''' SuppressKeyPress stops the Enter key from reaching the text box once focus has moved to OK.
    ''' Up and Down move focus between the OK and exit buttons.
    ''' </summary>
    Private Sub NewfileBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NewfileBox.KeyDown
        If e.KeyData = Keys.Enter Then
            newOkBut.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then newOkBut.Focus()
        If e.KeyData = Keys.Up Then newexitbut.Focus()

    End Sub

    ''' <summary>
    ''' Reuses the new-file panel for renaming. The OK button is hidden and the rename button shown,
    ''' so that panel's Enter and arrow keys still target the hidden OK button. The current FILENAME
    ''' is placed in the box for editing.
    ''' </summary>
    Private Sub chFileNameBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        newfilepanel.Top = 130
        newfilepanel.Left = 210
        newfilepanel.Visible = True
        buttonPanel.Enabled = False

        asetupPanel.Enabled = False
        newfilepanel.BringToFront()
        newlabel.Text = "Rename " & FILENAME & " stock file"
        newOkBut.Visible = False
        renameBut.Visible = True
        NewfileBox.Text = FILENAME
        NewfileBox.Focus()
    End Sub

End Class
