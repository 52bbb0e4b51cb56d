Imports System.Net
Imports System.Net.Sockets
Imports System.Drawing.Printing
Imports MP = mainmenu.My.MyProject

''' <summary>
''' The menu's jobs, driven through Form1 and the forms it opens, on a working folder made here:
''' Util.fil naming company1 (My Business) and company2, each with catnames.fil, two letterheads
''' and three users.
''' </summary>
Public Class MenuTests
    Implements IDisposable
    ''' <summary>
    ''' A new folder under the temp path for each instance; xUnit builds one instance per test, so
    ''' every test gets its own folder, which Dispose deletes. The "N" format gives 32 hex digits
    ''' with no dashes.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "menu-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Built with "/" and a trailing slash, and stored as company 1's path in Util.fil below. Tests
    ''' compare NetPath and message paths to this exact string, so its separators must stay as they
    ''' are.
    ''' </summary>
    Private ReadOnly co1 As String = dir & "/company1/"

    Public Sub New()
        ' A restore restarts the program, here the test runner: the restarted run ends at once.
        If Environment.GetEnvironmentVariable("MENU_TESTS_RESTARTED") = "1" Then Environment.Exit(0)
        ' The company folders and their files are made before the Run below, because that Run
        ' moves the current directory into dir.
        Directory.CreateDirectory(dir & "/company2")
        Directory.CreateDirectory(co1)
        File.WriteAllText(co1 & "catnames.fil", "")
        File.WriteAllText(dir & "/company2/catnames.fil", "")
        ' Two letterheads for company 1. The first line of lhead1.fil is the name StartShows
        ' expects on the menu's NameLabel, and lhead2.fil is the one the swap test chooses.
        File.WriteAllText(co1 & "lhead1.fil", Head("My Business Pty Ltd"))
        File.WriteAllText(co1 & "lhead2.fil", Head("Second Letterhead"))
        ' Three fixed-width user records, each padded to Userln, with the user number in the first
        ' two characters. The second record is expected in the menu's user list as "02 - Bob".
        File.WriteAllText(co1 & "UserName6.fil", "01Alice".PadRight(Userln) & "02Bob".PadRight(Userln) & "03Carol".PadRight(Userln))
        ' Any .wav files beside the test assembly are copied into the working folder, which
        ' becomes the current directory below.
        For Each w As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.wav")
            File.Copy(w, Path.Combine(dir, Path.GetFileName(w)))
        Next
        ' The rest runs through Run, and the program's module-level state outlives a single test.
        ' Forms, setup records and flags are therefore reset here, so each test starts from the
        ' same first-start values.
        Run(Sub()
                ChDir(dir)
                For Each n As String In {"Form1", "Form2", "BackForm", "unlockForm", "orderForm", "memoForm", "EmailForm", "docmanform", "PasswordForm"}
                    ' Assigning Nothing to a My.Forms property drops its default instance, so the
                    ' next access builds a new form and no test sees controls left by another.
                    CallByName(MP.Forms, n, CallType.Set, New Object() {Nothing})
                Next
                ' Company 1 is "My Business" at co1 and company 2 is "Second Co" at company2/.
                ' CompanyNum0 "1" makes the first one current, which StartShows checks through
                ' BuzCombo and NetPath.
                Utilfile0 = Blank(New Utilfil With {.ComputerNum0 = "1", .CompanyNum0 = "1", .memoCompanyNum0 = "1", .serialNum0 = " ",
                    .Bname10 = "My Business", .Bpath10 = co1, .Bname20 = "Second Co", .Bpath20 = dir & "/company2/"})
                ' Written after ChDir, so Util.fil lands in dir. RecordsHaveTheSuiteFileWidths
                ' later expects it there at 1274 bytes.
                saveNoPath("Util.fil", 0, 1, 2, utln)
                pinSetup0 = Blank(New pinSetup)
                CompSetup0 = Blank(New CompSetup)
                AllSetup0 = Blank(New AllSetup)
                memorec0 = Blank(New MemoRec)
                ' Index bounds 0 to 18, i.e. 19 empty slots; each letterhead file written by Head
                ' holds 18 lines.
                HEAD0 = New head(18) {}
                ' These flags are globals and keep their values between tests. For example,
                ' DesignerBut sets loadheadfile to 1 and expects 0 afterwards, so each test must
                ' begin from zero.
                NetPath = "" : loadheadfile = 0 : loadpro = 0 : showdaysleft = 0 : backstart = 0 : chekCnt = 0 : password = 0
                ' Cleared so that assertions such as Messages.Single(), Messages.Count and
                ' Answers.Count only see what the current test caused.
                Messages.Clear()
                Answers.Clear()
            End Sub)
    End Sub

    ''' <summary>
    ''' The current directory is moved out of the folder on the runner's thread before the recursive
    ''' delete of the folder and all it holds.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Sub() ChDir(Path.GetTempPath()))
        Directory.Delete(dir, True)
    End Sub

    Private Shared Function Head(ByVal name As String) As String
        Dim lines() As String = {name, "12 Test Street", "Perth WA 6000", "08 5550 0100", "ABN 1", "me@localhost"}
        Return String.Concat(Enumerable.Range(0, 18).Select(Function(i) If(i < lines.Length, lines(i), "").PadRight(100) & "Arial".PadRight(40) & "Black".PadRight(20) & "12000" & "    40" & "    20" & Space(15)))
    End Function

    ''' <summary>
    ''' Shows the default Form1 and pumps messages so its load work runs before the caller reads
    ''' controls. The same default instance is returned, so tests and the program's own code share
    ''' one form.
    ''' </summary>
    Private Shared Function Menu() As mainmenu.Form1
        MP.Forms.Form1.Show()
        Pump()
        Return MP.Forms.Form1
    End Function

    ''' <summary>Types a PIN into the PIN dialog and presses OK.</summary>
    Private Shared Function Pin(ByVal code As String) As Action(Of Form)
        ' The form passed in is ignored; the default PasswordForm is filled and OK is pressed. The
        ' box that comes up must therefore be that default instance.
        Return Sub(f)
                   MP.Forms.PasswordForm.PasswordBox.Text = code
                   MP.Forms.PasswordForm.OK_Button.PerformClick()
               End Sub
    End Function

    ''' <summary>Notes the mail form's To and cancels the mail.</summary>
    Private Shared Function Mail(ByVal seen As List(Of String)) As Action(Of Form)
        ' Cancelling means no mail is sent. The To text is added to the shared list, so its
        ' entries follow the order in which the mail forms came up.
        Return Sub(f)
                   seen.Add(MP.Forms.EmailForm.ToTxt.Text)
                   MP.Forms.EmailForm.cancelbut.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Reloads record 1 of pinSetup1.fil into the global pinSetup0 and returns it. Assertions
    ''' therefore see what the program saved, and anything held only in memory is replaced.
    ''' </summary>
    Private Shared Function Pins() As pinSetup
        loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        Return pinSetup0
    End Function

    <Fact>
    Public Sub StartShowsTheLetterheadCompaniesUsersAndLicenceDays()
        Run(Sub()
                Dim m = Menu()
                Assert.Equal("My Business Pty Ltd", m.NameLabel.Text)
                ' Only the first two items are compared, one for each company named in Util.fil.
                Assert.Equal({"My Business", "Second Co"}, m.BuzCombo.Items.Cast(Of String)().Take(2))
                Assert.Equal(0, m.BuzCombo.SelectedIndex)
                ' Item 1 comes from the second record of UserName6.fil, "02Bob", shown with " - "
                ' between the number and the name.
                Assert.Equal("02 - Bob", m.salesCombo.Items(1))
                Assert.Equal(co1, NetPath)
                ' The backup window's company ticks take their names from Util.fil as the menu
                ' starts.
                Assert.Equal("Second Co", MP.Forms.BackForm.CoCk2.Text)
                m.Refresh() : Pump()
                ' With fresh state the licence count reads 30 days; UnlockShows checks the same 30
                ' through PUP slot 5.
                Assert.Equal("V27   30 days left", m.verLabel.Text)
                Assert.True(m.mainTimer.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub LaunchesNameTheWorkingFolderAndMissingProgramsGiveTheMessage()
        Run(Sub()
                Dim m = Menu()
                ' No such programs exist in the working folder, so each launch adds a message. The
                ' first three name an absolute path in dir, and the calculator is named as bare
                ' calc.exe.
                For Each h As String In {"LedgerBut_Click", "StockBut_Click", "InvoiceBut_Click", "CalulatorBut_Click"}
                    Handler(m, h)
                Next
                ' Pumped before counting, so the messages from all four launches are in.
                Pump()
                Assert.Equal(4, Messages.Count)
                Assert.Contains("COULD NOT LOAD " & dir & "/Ledger.exe", Messages(0))
                Assert.Contains(dir & "/Stock.exe", Messages(1))
                Assert.Contains(dir & "/invoice.exe", Messages(2))
                Assert.Contains("COULD NOT LOAD calc.exe", Messages(3))
            End Sub)
    End Sub

    <Fact>
    Public Sub MailToTheSupplierAndToAnyoneFillTheMailForm()
        Run(Sub()
                Dim m = Menu()
                Dim seen As New List(Of String)
                ' Two answers queued in order, one for each mail form the two handlers open. The
                ' supplier button fills To with the supplier's address; the general mail button
                ' leaves To empty.
                Answers.Enqueue(Mail(seen))
                Answers.Enqueue(Mail(seen))
                Handler(m, "EmailBWBut_Click")
                Handler(m, "emailbut_Click")
                Assert.Equal({"info@ledgerapps.example", ""}, seen)
                ' The main timer runs again once the mail forms are closed.
                Assert.True(m.mainTimer.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub DocumentsOpenTheDocumentFormAndTheToolbarWhenAsked()
        Run(Sub()
                Dim m = Menu()
                ' With ToolbarChange ticked, Documents opens docmanform together with the Form2
                ' toolbar and hides the menu.
                m.ToolbarChange.Checked = True
                Handler(m, "DocumentsBut_Click")
                Pump()
                Assert.True(MP.Forms.docmanform.Visible)
                Assert.True(MP.Forms.Form2.Visible)
                Assert.False(m.Visible)
                ' loadone overwrites CompSetup0 from disk, so the "1" checked next is the saved
                ' setting, not the one in memory.
                loadone("MuSetup1.fil", 0, 1, 7, compsetupln)
                Assert.Equal("1", CompSetup0.ChangeToToolbar0)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheToolbarOpensTheBackupWindowWhileTheMenuIsHidden()
        Run(Sub()
                Dim m = Menu()
                m.Hide()
                MP.Forms.Form2.Show()
                ' Opening the backup window from the toolbar while the menu is hidden must still
                ' stop the menu's main timer.
                MP.Forms.Form2.BackBut.PerformClick()
                Pump()
                Assert.True(MP.Forms.BackForm.Visible)
                Assert.False(m.mainTimer.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub F1OpensTheMenuHelpFile()
        Run(Sub()
                Dim m = Menu()
                ' Handler is given the menu as sender and an F1 key. The single message names the
                ' help page's absolute path under dir.
                Handler(m, "Form1_KeyDown", m, New KeyEventArgs(Keys.F1))
                Pump()
                Assert.Contains(dir & "/help/menu.htm", Messages.Single())
            End Sub)
    End Sub

    Private Sub CompanyFiles()
        ' Each file holds its own name as its content, so a file copied back by a restore can be
        ' told apart from a changed live one.
        For Each n As String In {"Snamedata.bw3", "Anamedata.bw3", "12-2026.LG3", "2026C.aud", "diary.Dy4", "notes.txt", "logo.JPG"}
            File.WriteAllText(co1 & n, n)
        Next
        ' The docman folder is included in the backup only when BackDocman0 is "1".
        Directory.CreateDirectory(co1 & "docman")
        File.WriteAllText(co1 & "docman/a.pdf", "pdf")
    End Sub

    <Fact>
    Public Sub BackupRotatesCopiesTheTickedFilesAndWritesTheStamp()
        Run(Sub()
                Dim m = Menu()
                CompanyFiles()
                ' With three copies kept, the first backupsub fills target and the second pushes
                ' that into target-1. Two runs give target-1 but no target-2; the third run below
                ' gives target-2.
                CompSetup0.BackDrive0 = dir & "/drive" : CompSetup0.backcopys0 = "3" : CompSetup0.BackDocman0 = "1"
                Directory.CreateDirectory(dir & "/drive")
                MP.Forms.BackForm.Show() : Pump()
                Dim target As String = dir & "/drive/BIZZBACK/" & Path.GetFileName(dir) & "/company1"
                ' backFrom names the source folder of the backup, here the live company folder.
                backFrom = NetPath
                MP.Forms.BackForm.backupsub()
                MP.Forms.BackForm.backupsub()
                Assert.True(Directory.Exists(target & "-1"))
                Assert.False(Directory.Exists(target & "-2"))
                For Each n As String In {"Snamedata.bw3", "Anamedata.bw3", "12-2026.LG3", "2026C.aud", "diary.Dy4", "notes.txt", "logo.JPG", "docman/a.pdf"}
                    Assert.True(File.Exists(target & "/" & n), n)
                Next
                ' The stamp file is named "0-", then day and month without leading zeros, a
                ' two-digit year, a dot and the short weekday name; it holds 24 bytes.
                Assert.Equal(24, New FileInfo(target & "/" & Format(Now, "0-d-M-yy.ddd")).Length)
                ' With credCk unticked, the next backup leaves the .aud file out of the new
                ' target.
                MP.Forms.BackForm.credCk.Checked = False
                File.Delete(target & "-1/Snamedata.bw3")
                MP.Forms.BackForm.backupsub()
                Assert.True(Directory.Exists(target & "-2"))
                Assert.False(File.Exists(target & "/2026C.aud"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RestoreKeepsTheLiveDataAsideCopiesTheBackupBackAndRestarts()
        Run(Sub()
                Dim m = Menu()
                CompanyFiles()
                Directory.CreateDirectory(dir & "/drive")
                CompSetup0.BackDrive0 = dir & "/drive" : CompSetup0.backcopys0 = "1"
                MP.Forms.BackForm.Show() : Pump()
                ' The backup must exist before the live file is changed, so the restore has the
                ' original content to bring back.
                backFrom = NetPath
                MP.Forms.BackForm.backupsub()
                File.WriteAllText(co1 & "Snamedata.bw3", "changed")
                ' Set only while the restore runs: if the restore restarts the runner, the new
                ' process sees it in the constructor and exits at once.
                Environment.SetEnvironmentVariable("MENU_TESTS_RESTARTED", "1")
                Handler(MP.Forms.BackForm, "restoreBut_Click")
                Environment.SetEnvironmentVariable("MENU_TESTS_RESTARTED", Nothing)
            End Sub, True)
        ' After the restore, the live file again holds its original content, the changed one was
        ' moved into company1old, and a "-Res" stamp sits in the company folder.
        Assert.Equal("Snamedata.bw3", File.ReadAllText(co1 & "Snamedata.bw3"))
        Assert.Equal("changed", File.ReadAllText(dir & "/company1old/Snamedata.bw3"))
        Assert.True(File.Exists(co1 & Format(Now, "0-d-M-yy.ddd") & "-Res"))
    End Sub

    <Fact>
    Public Sub DesignerButtonStartsTheDesignerAndEndsTheMenu()
        Run(Sub()
                Dim m = Menu()
                ' Set to 1 beforehand, so the assertion shows that the designer button itself
                ' clears the flag.
                loadheadfile = 1
                Handler(m, "DesignerBut_Click")
                Assert.Equal(0, loadheadfile)
                Assert.Contains(dir & "/designer.exe", Messages.Single())
                Assert.False(m.Visible)
            End Sub, True)
    End Sub

    <Fact>
    Public Sub TheTimerStartsTheScheduledBackupOfTickedCompanies()
        Run(Sub()
                Utilfile0.Bname30 = Space(25) : saveNoPath("Util.fil", 0, 1, 2, utln)
                Dim m = Menu()
                CompanyFiles()
                Directory.CreateDirectory(dir & "/drive")
                CompSetup0.BackDrive0 = dir & "/drive" : CompSetup0.BackAuto0 = "1" : CompSetup0.backcompany10 = "1" : CompSetup0.backcopys0 = "1"
                ' Set to the current minute in the HH:mm form the setting uses, so the tick below
                ' finds the scheduled time reached.
                CompSetup0.BackTime0 = Format(Now, "HH:mm")
                Handler(m, "Timer1_Tick")
                Pump(1500)
                Assert.True(File.Exists(dir & "/drive/BIZZBACK/" & Path.GetFileName(dir) & "/company1/Snamedata.bw3"))
                ' The scheduled backup writes the files without leaving the backup window on
                ' screen.
                Assert.False(MP.Forms.BackForm.Visible)
                ' Opened again, the window still names the companies and leaves the unused ticks off.
                Handler(m, "Backup_Click")
                Assert.Equal("Second Co", MP.Forms.BackForm.CoCk2.Text)
                Assert.False(MP.Forms.BackForm.CoCk3.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub AccountantCopyHoldsDataProgramsUtilAndTheHowTo()
        Run(Sub()
                Dim m = Menu()
                CompanyFiles()
                ' The working folder holds the built how-to text and, as the program folder does, Ledger.exe and Wages.exe.
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "0-Accountant-How-To.txt"), "0-Accountant-How-To.txt")
                File.WriteAllText("Ledger.exe", "") : File.WriteAllText("Wages.exe", "")
                ' The working folder holds the help/ folder of the installed program folder (the suite's bin/).
                My.Computer.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../bin/help"), dir & "/help")
                Directory.CreateDirectory(dir & "/drive")
                ' The accountant copy is written under this drive in a Velravan_Cynefen folder;
                ' the company data and Util.fil go under the working folder's own name.
                CompSetup0.BackDrive0 = dir & "/drive"
                MP.Forms.BackForm.Show() : Pump()
                backFrom = NetPath
                MP.Forms.BackForm.actcopyBackup()
                Dim acct As String = dir & "/drive/Velravan_Cynefen/"
                Assert.True(File.Exists(acct & "0-Accountant-How-To.txt"))
                Assert.True(File.Exists(acct & Path.GetFileName(dir) & "/company1/Util.fil"))
                Assert.True(File.Exists(acct & Path.GetFileName(dir) & "/company1/Anamedata.bw3"))
                ' The how-to names only programs that the copy holds.
                For Each exe As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(File.ReadAllText(acct & "0-Accountant-How-To.txt"), "\w+\.exe")
                    Assert.True(File.Exists(acct & Path.GetFileName(dir) & "/company1/" & exe.Value), exe.Value)
                Next
                ' The copy must finish without any message box.
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackupSettingsAreSavedAndTheDriveMayBeAFolder()
        Run(Sub()
                Dim m = Menu()
                Dim b = MP.Forms.BackForm
                CompSetup0.BackDrive0 = dir & "/drive"
                b.Show() : Pump()
                ' A plain folder given as BackDrive0 is shown as is in the drive box.
                Assert.Equal(dir & "/drive", b.drivelistBox.Text)
                ' One click on a company tick saves MuSetup1.fil straight away, both the tick and
                ' the drive path.
                Raise(b.CoCk7, "OnClick")
                loadone("MuSetup1.fil", 0, 1, 7, compsetupln)
                Assert.Equal("1", CompSetup0.backcompany70)
                Assert.Equal(dir & "/drive", Trim(CompSetup0.BackDrive0))
                ' With a backup PIN set, the wrong PIN "1111" leaves CoCk8 unticked and nothing is
                ' saved for it.
                pinSetup0.pinBackup0 = "4321"
                Answers.Enqueue(Pin("1111"))
                Raise(b.CoCk8, "OnClick")
                Assert.False(b.CoCk8.Checked)
                loadone("MuSetup1.fil", 0, 1, 7, compsetupln)
                Assert.NotEqual("1", CompSetup0.backcompany80)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnlockShowsKeyCodeAndDaysAndRefusesEveryCode()
        Run(Sub()
                Dim m = Menu()
                Dim shown As String = ""
                ' Runs inside the modal unlock form. It records the key-code label, tries ABC123
                ' and records what the box then holds, and exits. The concatenation lets one
                ' assertion cover all three values.
                Answers.Enqueue(Sub(f)
                                    Dim u = MP.Forms.unlockForm
                                    shown = u.codeLabel.Text
                                    u.unlockBox.Text = "ABC123"
                                    Handler(u, "okBut_Click")
                                    shown &= "|" & u.unlockBox.Text & "|" & d
                                    Handler(u, "ExitBut_Click")
                                End Sub)
                Handler(m, "UnlockBut_Click")
                ' After the modal form has closed, a second code is tried on the same default
                ' instance; the resulting message is checked as the only one.
                MP.Forms.unlockForm.unlockBox.Text = "ABC129"
                Handler(MP.Forms.unlockForm, "okBut_Click")
                Dim key As String = "" : PUP("TRI", key, 2)
                ' The expected label is built from the key PUP gives for "TRI" slot 2, with the 30
                ' days appended.
                Assert.Equal("V27/IA -  - " & key & " - D30|ABC123|", shown)
                Assert.Contains("do not match", Messages.Single())
                Dim days As String = "" : PUP("TRI", days, 5)
                ' Refused codes leave the day count unchanged.
                Assert.Equal("30", days)
                Assert.True(m.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub AtNoDaysLeftTheUnlockFormIsOfferedThenTheMenuEnds()
        Run(Sub()
                ' Day count 0 before the menu loads. PUPRunOut is replaced with a flag, so the
                ' run-out path ends nothing but is still seen to run.
                PUP("TRI", "0", 1)
                Dim ended As Boolean = False
                PUPRunOut = Sub() ended = True
                ' Hides the unlock form offered at load; Answers.Count 0 afterwards shows that the
                ' form did come up.
                Answers.Enqueue(Sub(f) f.Hide())
                Menu()
                Assert.True(ended)
                Assert.Equal(0, Answers.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub PurchaseOrderIsMailedAndPrinted()
        ' Port 0 lets the system pick a free loopback port, which is read back when the SMTP
        ' address is built.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim mail As String = ""
        Dim server As New Threading.Thread(Sub() mail = Smtp(listener))
        server.Start()
        Run(Sub()
                Dim m = Menu()
                ' The program sends through the local listener, which records the whole
                ' conversation.
                pinSetup0.EmailSMTP0 = "127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port
                pinSetup0.EmailAdd0 = "me@localhost"
                saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                ' A preview controller keeps the printed pages in memory; exactly one page is
                ' expected.
                Dim preview As New PreviewPrintController()
                m.PrintDocument1.PrintController = preview
                ' Fills the order form and presses print-and-mail; the mail form that follows is
                ' sent by the next answer.
                Answers.Enqueue(Sub(f)
                                    Dim o = MP.Forms.orderForm
                                    o.contactbox.Text = "Jo Citizen" : o.Qty1.Text = "2"
                                    Handler(o, "ddbut_Click")
                                    o.dateBox.Text = "14/12/2026" : o.receiptbox.Text = "R123"
                                    Handler(o, "PrtEmlbut_Click")
                                End Sub)
                Answers.Enqueue(Sub(f) MP.Forms.EmailForm.sendbut.PerformClick())
                m.PurchaseBut_Click(m, EventArgs.Empty)
                Assert.Equal("My Business Pty Ltd", namestr)
                Assert.Single(preview.GetPreviewPageInfo())
            End Sub)
        ' Waits up to ten seconds for the listener to finish the conversation before its text is
        ' read.
        server.Join(10000)
        listener.Stop()
        Assert.Contains("RCPT TO:<info@ledgerapps.example>", mail)
        ' Removes quoted-printable soft line breaks and turns "=3D" back into "=", so phrases
        ' split across encoded lines can be matched.
        mail = mail.Replace("=" & vbLf, "").Replace("=3D", "=")
        Assert.Contains("DDeposit Receipt = R123", mail)
        Assert.Contains("= Order Total inc GST", mail)
    End Sub

    ''' <summary>A one-message SMTP listener; returns the whole conversation it received.</summary>
    Private Shared Function Smtp(ByVal listener As TcpListener) As String
        ' Takes exactly one connection. It greets with 220, answers each command with 250, answers
        ' DATA with 354, and ends on QUIT or when the client closes.
        Using c As TcpClient = listener.AcceptTcpClient(), s As NetworkStream = c.GetStream()
            Dim r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
            Dim got As New Text.StringBuilder()
            w.WriteLine("220 localhost")
            Dim inData As Boolean = False
            Do
                Dim line As String = r.ReadLine()
                If line Is Nothing Then Exit Do
                got.AppendLine(line)
                If inData Then
                    ' Inside DATA every line is kept, but only the lone "." ends the message and
                    ' gets a reply.
                    If line = "." Then inData = False : w.WriteLine("250 OK")
                ElseIf line.StartsWith("DATA") Then
                    inData = True : w.WriteLine("354 go")
                ElseIf line.StartsWith("QUIT") Then
                    w.WriteLine("221 bye") : Exit Do
                Else
                    w.WriteLine("250 OK")
                End If
            Loop
            Return got.ToString()
        End Using
    End Function

    <Fact>
    Public Sub CompanySwitchSavesTheCompanyAndLoadsItsPath()
        Run(Sub()
                Dim m = Menu()
                ' Choosing company 2 saves CompanyNum0 "2" to Util.fil and switches NetPath, the
                ' business name, the toolbar's combo and the backup labels to it.
                m.BuzCombo.SelectedIndex = 1
                Pump()
                loadNoPath("Util.fil", 0, 1, 2, utln)
                Assert.Equal("2", Trim(Utilfile0.CompanyNum0))
                Assert.Equal(dir & "/company2/", NetPath)
                Assert.Equal("Second Co", bizName)
                Assert.Equal(1, MP.Forms.Form2.Companycombo.SelectedIndex)
                Assert.Equal("Second Co", MP.Forms.BackForm.CoCk2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CompanyPinGuardsAddCompanyAndComputerNumber()
        Run(Sub()
                Dim m = Menu()
                ' Both company buttons are guarded by the PIN: a wrong PIN and an exited PIN box
                ' must each leave password at 0 and show no message.
                pinSetup0.pinUNins0 = "1234"
                Answers.Enqueue(Pin("9999"))
                Answers.Enqueue(Sub(f) MP.Forms.PasswordForm.Exit_Button.PerformClick())
                m.addCompanyBut_Click(m, EventArgs.Empty)
                Handler(m, "compChgBut_Click")
                Assert.Equal(0, password)
                Assert.Empty(Messages)
                Answers.Enqueue(Pin("1234"))
                Answers.Enqueue(Sub(f)
                                    ' The input box that follows the right PIN takes the computer
                                    ' number; it is read back from Util.fil with a trailing space,
                                    ' as "7 ".
                                    f.Controls.OfType(Of TextBox)().First().Text = "7"
                                    f.AcceptButton.PerformClick()
                                End Sub)
                Handler(m, "compChgBut_Click")
                loadNoPath("Util.fil", 0, 1, 2, utln)
                Assert.Equal("7 ", Utilfile0.ComputerNum0)
                Assert.Equal("7", m.computerBox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheChosenUserIsSavedAsTwoDigits()
        Run(Sub()
                Dim m = Menu()
                m.salesCombo.SelectedIndex = 2
                Raise(m.salesCombo, "OnLeave")
                Assert.Equal("03", Pins().user0)
                ' Leaving with no user chosen keeps the user number last saved.
                m.salesCombo.SelectedIndex = -1
                Raise(m.salesCombo, "OnLeave")
                Assert.Equal("03", Pins().user0)
            End Sub)
    End Sub

    <Fact>
    Public Sub RenamingAUserSavesTheNameAndEmail()
        Run(Sub()
                Dim m = Menu()
                m.salesCombo.SelectedIndex = 1
                Dim typeIn As Func(Of String, Action(Of Form)) = Function(t) Sub(f)
                                                                            f.Controls.OfType(Of TextBox)().First().Text = t
                                                                            f.AcceptButton.PerformClick()
                                                                        End Sub
                ' Two input boxes come up in turn, name first and then email. The saved name comes
                ' back as "Robert Smith" and the email as "Bob@localhost".
                Answers.Enqueue(typeIn("robert smith"))
                Answers.Enqueue(typeIn("bob@localhost"))
                Handler(m, "UserChangeBut_Click")
                Assert.Equal("02 - Robert Smith", Trim(m.salesCombo.Items(1)))
                ' Loads record 2 of the user file into User0(2), the slot of user 02.
                loadNoPath(co1 & "UserName6.fil", 0, 2, 4, Userln)
                Assert.Equal("Robert Smith", Trim(User0(2).username0))
                Assert.Equal("Bob@localhost", Trim(User0(2).userEmail0))
                Assert.Equal("02", Pins().user0)
            End Sub)
    End Sub

    <Fact>
    Public Sub DisplayOptionsAreSavedToPinSetup()
        Run(Sub()
                Dim m = Menu()
                m.scrollbutCk.Checked = True
                m.autohideoffCk.Checked = True
                ' maxheightCk is ticked before maxallCk, yet Maxheight0 is saved as "0" and the
                ' box is disabled once the max-all option is on.
                m.maxheightCk.Checked = True
                m.maxallCk.Checked = True
                Dim p = Pins()
                Assert.Equal({"1", "1", "1", "0"}, {p.scrollbut0, p.autohideoff0, p.MaxList0, p.Maxheight0})
                Assert.False(m.maxheightCk.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub LetterheadSwapListsTheNamesAndLoadsTheChosenOne()
        Run(Sub()
                Dim m = Menu()
                ' The swap list names each existing letterhead; there is no lhead3.fil, so the
                ' third button is disabled.
                Handler(m, "swapBut_Click")
                Assert.Equal("2- Second Letterhead", m.swapBut2.Text)
                Assert.False(m.swapBut3.Enabled)
                Handler(m, "swapBut2_Click")
                Assert.Equal("Second Letterhead", m.NameLabel.Text)
                ' Choosing letterhead 2 copies lhead2.fil byte for byte into lhead-1.fil.
                Assert.Equal(File.ReadAllText(co1 & "lhead2.fil"), File.ReadAllText(co1 & "lhead-1.fil"))
            End Sub)
    End Sub

    Private Shared Function Alarm(ByVal diary As String, ByVal at As Date) As String
        ' One 460-character alarm record: 10 blanks, the diary field padded to 10, the date as
        ' MMddyyyy, "09:00", "1", a name padded to 168, the alarm time as HH:mm, "01" and 251
        ' blanks.
        Return "".PadRight(10) & diary.PadRight(10) & Format(at, "MMddyyyy") & "09:00" & "1" & "Smith".PadRight(168) & Format(at, "HH:mm") & "01" & Space(251)
    End Function

    <Fact>
    Public Sub DueAlarmsAreTheActiveOnesNotLaterThanNow()
        ' Four alarms: diary 7 an hour ago, diary 8 in an hour, diary 0 two hours ago, diary 9 a
        ' day ago.
        File.WriteAllText(dir & "/alarmRec.Dy4", Alarm("7", Now.AddHours(-1)) & Alarm("8", Now.AddHours(1)) & Alarm("0", Now.AddHours(-2)) & Alarm("9", Now.AddDays(-1)))
        Dim n As Integer
        Run(Sub() LOADDiaryFile("alarmRec.Dy4", n, alarmLn))
        ' Records 1 and 4 are loaded. Record 2 is still to come, and record 3, with diary field
        ' "0", is left out although it is past.
        Assert.Equal(2, n)
        Assert.Equal({"1", "4"}, {diaryArray0(1).Recnum0, diaryArray0(2).Recnum0})
    End Sub

    <Fact>
    Public Sub TheTimerRaisesTheMemoBadgeWhichDoubleClickClears()
        Run(Sub()
                Dim m = Menu()
                pinSetup0.user0 = "02"
                saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                memorec0.memotag0 = "1"
                saveNoPath(co1 & "memo-2.fil", 0, 1, 9, memoLn)
                ' Set before the tick so that this tick checks the memo file and raises the memo
                ' badge for user 02, whose name is Bob.
                chekCnt = 5
                Handler(m, "Timer1_Tick")
                Assert.True(MP.Forms.memoForm.Visible)
                Assert.Equal("Bob", MP.Forms.memoForm.NameLabel.Text)
                Handler(MP.Forms.memoForm, "memoForm_DoubleClick")
                Assert.False(MP.Forms.memoForm.Visible)
                Assert.Contains("MemoMail.exe", Messages.Single())
                ' Blanked first, so the "2" checked next can only have come from the file the
                ' double-click wrote.
                memorec0.memotag0 = " "
                loadNoPath(co1 & "memo-2.fil", 0, 1, 9, memoLn)
                Assert.Equal("2", memorec0.memotag0)
            End Sub)
    End Sub

    <Fact>
    Public Sub UninstallInfoToolbarAndTabs()
        Run(Sub()
                Dim m = Menu()
                Handler(m, "UninstallBut_Click")
                Assert.Contains("How to Uninstall", Messages.Single())
                ' Hovering on Utility shows its panel in place of the programs panel and moves the
                ' button to the top.
                Handler(m, "UtilityBut_MouseEnter")
                Assert.True(m.UtilityPanel.Visible And Not m.ProgramPanel.Visible)
                Assert.Equal(0, m.UtilityBut.Top)
                Handler(m, "Tminbut_Click")
                Pump()
                Assert.True(MP.Forms.Form2.Visible And Not m.Visible)
                MP.Forms.Form2.MenuBut.PerformClick()
                Assert.True(m.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub RecordsHaveTheSuiteFileWidths()
        Run(Sub()
                ' Each setup record is written from its blank global. The file lengths then show
                ' the record widths: 2048, 500, 1536, 1120 and 70 bytes, with Util.fil at 1274
                ' from the constructor.
                saveone("MuSetup1.fil", 0, 1, 7, compsetupln)
                saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                saveone("AllSetup.fil", 0, 1, 6, SUln)
                saveNoPath("memo.fil", 0, 1, 9, memoLn)
                User0(1) = New User
                saveNoPath("user.fil", 0, 1, 4, Userln)
            End Sub)
        Assert.Equal({2048L, 500L, 1536L, 1120L, 70L, 1274L}, {"MuSetup1.fil", "pinSetup1.fil", "AllSetup.fil", "memo.fil", "user.fil", "Util.fil"}.Select(Function(n) New FileInfo(Path.Combine(dir, n)).Length))
    End Sub

    <Fact>
    Public Sub BackupTimePickerCalendarShowsDays()
        Run(Sub() Assert.True(RunningProgram.CalendarShowsDays(MP.Forms.BackForm.DateTimePicker1)))
    End Sub
End Class
