Imports System.Drawing.Printing
Imports Diary.My

''' <summary>The Diary's jobs, each from the program's start (mainWindow_Load) on the data of Data.Make.</summary>
Public Class JobTests
    Public Sub New()
        ' The constructor rebuilds the data on the UI thread, so every test starts from the same
        ' files and module state.
        UI.Run(AddressOf Data.Make)
    End Sub

    <Fact>
    Public Sub ViewListsTheDayBySlotsAndTheWeekMonthYearByRecord()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   Assert.Equal("01 - Anna", Trim(w.salesCombo.Text))
                   ' The default 15-minute interval gives 96 rows, one for each slot of the day.
                   Assert.Equal(96, listEndi)          ' 15-minute slots
                   ' Row is 0-based, and the + 1 turns it back into an index into the 1-based
                   ' listArray0.
                   Assert.Equal("Smith", Trim(listArray0(Row("09:00") + 1).name0))
                   Assert.Equal(listEndi, w.diarylist.VirtualListSize)
                   ' Sub-item 1 shows the end time. A 09:00 start plus min0 "30" gives 09:30.
                   Assert.Equal("09:30", Trim(w.diarylist.Items(Row("09:00")).SubItems(1).Text))
                   Assert.DoesNotContain("&", w.WeekOpt.Text)
                   ' The calendar draws its day numbers (in Mono's default font it leaves them blank).
                   Dim cal As New Bitmap(w.Calendar.Width, w.Calendar.Height)
                   w.Calendar.DrawToBitmap(cal, New Rectangle(0, 0, cal.Width, cal.Height))
                   ' Rows 45 to 114 of the calendar image are scanned for any pixel with
                   ' brightness under 0.3, which shows that something dark was drawn there.
                   Assert.True(Enumerable.Range(45, 70).Any(Function(y) Enumerable.Range(0, cal.Width).Any(Function(x) cal.GetPixel(x, y).GetBrightness() < 0.3)))
                   w.YearOpt.PerformClick()
                   If Today.Month = Today.AddDays(40).Month Or Today.Year = Today.AddDays(40).Year Then Assert.True(listEndi >= 3)
                   w.MonthOpt.PerformClick()
                   ' The month view holds the three appointments made for today. The expression
                   ' adds one more when Today.AddDays(40) falls in the same month number.
                   Assert.Equal(3 + If(Today.AddDays(40).Month = Today.Month, 1, 0), listEndi)
                   Assert.Equal("Smith", Trim(listArray0(1).name0))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintGivesTheListAndOneAppointmentAndTheToDoPages()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   Dim pages As New List(Of Integer)
                   ' Document types 4 to 7 are printed in turn through a PreviewPrintController,
                   ' which collects pages in memory instead of printing. Type 6 needs the to-do
                   ' form shown first. The expected page counts are 2, 1, 1 and 1.
                   For Each doc As Integer In {4, 5, 6, 7}
                       Dim pc As New PreviewPrintController
                       MyProject.Forms.custForm.DiaryPrintDoc.PrintController = pc
                       If doc = 6 Then MyProject.Forms.todoForm.Show() : Application.DoEvents()
                       ' The print works on the Smith row, which is record 2 of the day list.
                       dyListIndex = Row("09:00") + 1 : arrayrecnum = 2 : CNT = 0 : DiaryModule.doctype = doc
                       UI.AnswerPrint()
                       MyProject.Forms.custForm.printtype()
                       pages.Add(pc.GetPreviewPageInfo().Length)
                   Next
                   Assert.Equal({2, 1, 1, 1}, pages.ToArray())
               End Sub)
    End Sub

    Private Shared Sub Invoke(target As Object, name As String, ParamArray args() As Object)
        ' Reflection reaches the forms' private event handlers by name, so a test can call a
        ' handler directly without a real click.
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub

    <Fact>
    Public Sub AddSavesTheRecordInAFreeSlotAndItsFutureAlarmForAlarmExe()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   ' The view moves to tomorrow, so the 10:00 slot is empty there.
                   SelDay = Today.AddDays(1).Day : SelMonth = Today.AddDays(1).Month : SelYear = Today.AddDays(1).Year : w.DayOpt.PerformClick()
                   Pick(w.diarylist, Row("10:00"))
                   w.addbut_Click(Nothing, Nothing)
                   Dim a As addForm = MyProject.Forms.addForm
                   Assert.Equal("10:00", a.TimeBox.Text)
                   a.NameText.Text = "jones electrical" : a.DescriptionText.Text = "switchboard"
                   a.alarmCK.Checked = True : a.alarmCombo.SelectedItem = "09:45"
                   a.OkButton.PerformClick()
                   ' Records 1 to 4 are already taken, so the new appointment becomes record 5.
                   ' The name typed in lower case is stored title-cased.
                   Dim r As DiaryModule.diaryRec = OnDisk(5)
                   Assert.Equal("Jones Electrical", Trim(r.name0))
                   Assert.Equal("10:00", r.time0)
                   Assert.Equal(1, CInt(Val(r.Alarmrec0)))
                   ' alarmRec.Dy4 as Alarm.exe reads it, with its own structure
                   Dim al As Alarm.alarmForm.alarmRec
                   ' The alarm file is read with a record length of 460. A file length of exactly
                   ' 460 means it holds a single alarm record.
                   FileOpen(3, "alarmRec.Dy4", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 460)
                   FileGet(3, al, 1) : FileClose(3)
                   Assert.Equal(460L, New FileInfo("alarmRec.Dy4").Length)
                   Assert.Equal(5, CInt(Val(al.diarynum0)))
                   ' The alarm's fields run together as ddMMyyyy followed by the time. For an
                   ' appointment on 5 March 2025 with a 09:45 alarm, that gives "0503202509:45".
                   Assert.Equal(Format(Today.AddDays(1), "ddMMyyyy") & "09:45", al.day0 & al.month0 & al.year0 & al.alarmtime0)
                   Assert.Equal("Jones Electrical", Trim(al.name0))
                   Assert.InRange(w.diarylist.GetItemRect(Row("10:00")).Top, 0, w.diarylist.ClientSize.Height)   ' the list shows the new row
                   ' Change and Delete in the same session find the new appointment's alarm.
                   Pick(w.diarylist, Row("10:00"))
                   w.changebut.PerformClick()
                   a.OkButton.PerformClick()
                   ' After Change, the file is still 460 bytes long, so the existing alarm was
                   ' rewritten and no second record was added.
                   Assert.Equal(460L, New FileInfo("alarmRec.Dy4").Length)
                   Pick(w.diarylist, Row("10:00"))
                   w.deletebut.PerformClick()
                   FileOpen(3, "alarmRec.Dy4", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 460)
                   FileGet(3, al, 1) : FileClose(3)
                   ' Delete zeroes both the alarm's diary number and its day.
                   Assert.Equal({0.0, 0.0}, {Val(al.diarynum0), Val(al.day0)})
               End Sub)
    End Sub

    <Fact>
    Public Sub AddRefusesNoNameAndADurationPastTheDay()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   SelDay = Today.AddDays(1).Day : SelMonth = Today.AddDays(1).Month : SelYear = Today.AddDays(1).Year : w.DayOpt.PerformClick()
                   ' 23:30 is chosen so that a 60-minute duration runs past midnight.
                   Pick(w.diarylist, Row("23:30"))
                   w.addbut_Click(Nothing, Nothing)
                   Dim a As addForm = MyProject.Forms.addForm
                   ' The first OK closes the message for the missing name. The second closes the
                   ' message for the duration running past the day.
                   UI.Answer("OK")
                   a.OkButton.PerformClick()
                   a.NameText.Text = "Late" : a.DurationText.Text = "60"
                   UI.Answer("OK")
                   a.OkButton.PerformClick()
                   Assert.True(a.Visible)
                   ' The diary file still holds exactly four records, so neither refused attempt
                   ' was saved.
                   Assert.Equal(4L * dyln, New FileInfo("company1/DiaryRec1.Dy4").Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeBlanksTheSlotUntilExitAndDeleteUndeleteRestoreIt()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   Pick(w.diarylist, Row("14:00"))
                   w.changebut.PerformClick()
                   ' While Change is open, the record is blank on disk. Closing with Exit writes
                   ' it back unchanged.
                   Assert.Equal("", Trim(OnDisk(3).name0))
                   Invoke(MyProject.Forms.addForm, "exitbut_Click", Nothing, EventArgs.Empty)
                   Assert.Equal("Brown Plumbing", Trim(OnDisk(3).name0))
                   Pick(w.diarylist, Row("14:00"))
                   w.copybut.PerformClick()
                   Assert.Equal("Copy To New Appointment", MyProject.Forms.addForm.topLabel.Text)
                   Invoke(MyProject.Forms.addForm, "exitbut_Click", Nothing, EventArgs.Empty)
                   Pick(w.diarylist, Row("14:00"))
                   w.deletebut.PerformClick()
                   Assert.Equal("", Trim(OnDisk(3).name0))
                   ' Delete blanks the record both on disk and in the day list. Undelete then
                   ' restores both.
                   Assert.Equal("", Trim(listArray0(Row("14:00") + 1).name0))
                   w.undelBut.PerformClick()
                   Assert.Equal("Brown Plumbing", Trim(OnDisk(3).name0))
                   Assert.Equal("Brown Plumbing", Trim(listArray0(Row("14:00") + 1).name0))
               End Sub)
    End Sub

    ''' <summary>A click on a scroll button that repeats while held: MouseDown, MouseUp at once.</summary>
    Private Shared Sub Press(f As Form, button As String)
        ' A 10 ms timer sends the MouseUp through upBut_MouseUp, whichever button was pressed. It
        ' is started before the MouseDown, so the release arrives while the press is being
        ' handled.
        Dim up As New Timer With {.Interval = 10}
        AddHandler up.Tick, Sub()
                                up.Stop()
                                Invoke(f, "upBut_MouseUp", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                            End Sub
        up.Start()
        Invoke(f, button & "_MouseDown", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub ScrollButtonsMoveTheRowAndEachListShowsItsRow()
        UI.Run(Sub()
                   ' Records 5 to 40 are to-do items dated a year back. They stay out of today's
                   ' list but give the to-do list 38 rows to scroll.
                   For n As Integer = 5 To 40 : Data.Appt(n, Today.AddYears(-1), "08:00", "Job " & n, todo:="3") : Next
                   Dim w As mainWindow = Data.Start()
                   Dim l As ListView = w.diarylist
                   Dim rows As New List(Of Integer)
                   w.openSBarBut.PerformClick()
                   w.PBotBut.PerformClick() : rows.Add(l.SelectedIndices(0))
                   For Each b As String In {"upBut", "PUpBut", "PDnBut", "DnBut"}
                       Press(w, b) : rows.Add(l.SelectedIndices(0))
                   Next
                   ' page is the number of rows visible, less one. The expected rows are 95 at the
                   ' bottom, 94 after Up, then 94 − page after Page Up, back to 94 after Page
                   ' Down, and 95 after Down.
                   Dim page As Integer = l.ClientSize.Height \ l.GetItemRect(0).Height - 1
                   Assert.Equal({95, 94, 94 - page, 94, 95}, rows.ToArray())
                   Assert.InRange(l.GetItemRect(95).Top, 0, l.ClientSize.Height)
                   ' Moving up from 09:15 lands on Smith at 09:00, whose customer number is 2. The
                   ' loop pumps messages for up to 3 seconds until the contact bar shows "2".
                   Pick(l, Row("09:15")) : Press(w, "upBut")
                   Dim until As Date = Now.AddSeconds(3)
                   Do While Now < until And Trim(w.actLabel.Text) <> "2" : Application.DoEvents() : Loop
                   Assert.Equal("2", Trim(w.actLabel.Text))        ' the contact bar follows the row, as after the key
                   ' The month list after the day list was scrolled down shows its rows from the top.
                   w.MonthOpt.PerformClick()
                   Assert.InRange(l.GetItemRect(0).Top, 0, l.ClientSize.Height)
                   w.PTopBut.PerformClick()
                   Assert.Equal(0, l.SelectedIndices(0))
                   ' The to-do list opens with the chosen record's row in view.
                   arrayrecnum = 40 : w.todobut.PerformClick()
                   Dim t As ListView = MyProject.Forms.todoForm.ToDoList
                   Assert.InRange(t.GetItemRect(t.SelectedIndices(0)).Bottom, 0, t.ClientSize.Height)
                   MyProject.Forms.todoForm.openSBarBut.PerformClick()
                   MyProject.Forms.todoForm.PTopBut.PerformClick()
                   Assert.Equal(0, t.SelectedIndices(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub FindMarksMatchesAndColumnClickSortsByName()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   w.MonthOpt.PerformClick()
                   UI.AnswerText("plumb")
                   w.findbut.PerformClick()
                   ' The search starts at index 1 and covers listEndi entries. Subtracting 1 turns
                   ' the match into the 0-based row.
                   Dim i As Integer = Array.FindIndex(listArray0, 1, listEndi, Function(r) Trim(r.name0) = "Brown Plumbing") - 1
                   Assert.Equal(Color.FromArgb(255, 96, 32), w.diarylist.Items(i).BackColor)
                   ' The check uses another row: row 1 when the match is row 0, and row 0
                   ' otherwise.
                   Assert.NotEqual(Color.FromArgb(255, 96, 32), w.diarylist.Items(If(i = 0, 1, 0)).BackColor)
                   Pick(w.diarylist, 0)
                   ' A click on column 3 sorts by name and marks that header with "*". Acme, Brown
                   ' and Smith then come first, second and third.
                   Invoke(w, "diarylist_ColumnClick", w.diarylist, New ColumnClickEventArgs(3))
                   Assert.Equal("*Name", Trim(w.diarylist.Columns(3).Text))
                   Assert.Equal({"Acme Supplies", "Brown Plumbing", "Smith"}, {Trim(listArray0(1).name0), Trim(listArray0(2).name0), Trim(listArray0(3).name0)})
               End Sub)
    End Sub

    <Fact>
    Public Sub ToDoListsFlaggedRecordsSortsAndRemovesOne()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   w.todobut.PerformClick()
                   Dim t As todoForm = MyProject.Forms.todoForm
                   ' Its contacts button lies inside the window (Mono's font scaling pushed it past the right edge).
                   Assert.True(t.PointToClient(t.contactListBut.PointToScreen(New System.Drawing.Point(t.contactListBut.Width, 0))).X <= t.ClientSize.Width)
                   ' Only Smith and Acme are flagged as to-do items, so two records are found.
                   Assert.Equal(2, DyFoundEndi)
                   ' Sorting by column 2 moves the "*" marker there from column 0 and puts Acme
                   ' first.
                   Invoke(t, "ToDoList_ColumnClick", t.ToDoList, New ColumnClickEventArgs(2))
                   Assert.Equal("Priority", Trim(t.ToDoList.Columns(0).Text))      ' the marker came off column 0
                   Assert.Equal("*Name", Replace(t.ToDoList.Columns(2).Text, " ", ""))
                   Assert.Equal("Acme Supplies", Trim(diaryfound0(1).name0))
                   Pick(t.ToDoList, 0)
                   t.removeTodoBut.PerformClick()
                   Assert.Equal(1, DyFoundEndi)
                   Assert.Equal("0", OnDisk(2).todo0)
                   t.ExitBut.PerformClick()
                   Assert.Equal(w.diarylist.VirtualListSize, listEndi)    ' the diary's own day list still counts its rows (print, sort)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactPickedFromThePhoneBookFillsANewAppointment()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   ' Both answers are queued before the click, because the contact list opens as a
                   ' modal box. The handler picks the Acme row and double-clicks it, and "Yes"
                   ' then answers the box that follows.
                   UI.Answer("custForm", Sub(f)
                                             Dim c As custForm = CType(f, custForm)
                                             For n As Integer = 0 To c.custlist.Items.Count - 1
                                                 If c.custlist.Items(n).SubItems(1).Text.Contains("Acme") Then Pick(c.custlist, n)
                                             Next
                                             Invoke(c, "custlist_DoubleClick", c.custlist, EventArgs.Empty)
                                         End Sub)
                   UI.Answer("Yes")
                   w.listContactsbut.PerformClick()
                   Dim a As addForm = MyProject.Forms.addForm
                   Assert.True(a.Visible)
                   Assert.Equal("Acme Supplies", Trim(a.NameText.Text))
                   Assert.Equal("1 Factory St", Trim(a.AddressText.Text))
                   ' custtype 1 marks a supplier from Snamedata, matching Acme's ActType "1".
                   Assert.Equal(1, a.custtype)
               End Sub)
    End Sub

    <Fact>
    Public Sub ViewContactEditsTheCustomerAndCopiesItIntoTheAppointment()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   Pick(w.diarylist, Row("09:00"))
                   UI.Answer("custInputForm", Sub(f)
                                                  ' While the customer form is open, the customer
                                                  ' record carries locktag "1". After OK it is saved
                                                  ' with "0".
                                                  Assert.Equal("1", custrec0.locktag0)
                                                  CType(f, custInputForm).Addressbox1.Text = "99 New Rd"
                                                  UI.Click(f, "okbut")
                                              End Sub)
                   w.actBut.PerformClick()
                   Dim r As DiaryModule.diaryRec = OnDisk(1)
                   Assert.Equal("99 New Rd", Trim(r.address0))
                   ' LastInvNo0 is copied from the customer's lastinv, which Data.Cust set to
                   ' A1001.
                   Assert.Equal("A1001", Trim(r.LastInvNo0))
                   ClearcustRecord() : loadone("Anamedata.bw3", 0, 2, 10, custln)
                   Assert.Equal("0", custrec0.locktag0)
                   Assert.Equal("99 New Rd", Trim(custrec0.add0))
               End Sub)
    End Sub

    <Fact>
    Public Sub UsersRenameSaveTheDefaultAndSwitchTheDiaryFile()
        UI.Run(Sub()
                   ' A short user file, as the first-start data's: the users past its end carry their numbers too.
                   Using f As New FileStream("company1/UserName6.fil", FileMode.Open) : f.SetLength(2 * Userln) : End Using
                   Dim w As mainWindow = Data.Start()
                   ' Index 2 is the third user in the combo, which is user 3.
                   w.salesCombo.SelectedIndex = 2
                   ' The two text answers are the new name and then the e-mail address. Both are
                   ' stored with each word capitalised, as the asserts below expect.
                   UI.AnswerText("robert") : UI.AnswerText("rob@biz.com.au")
                   w.UserChangeBut.PerformClick()
                   w.saveuserBut.PerformClick()
                   LOADFile("company1/UserName6.fil", 0, 4, Userln)
                   Assert.Equal("03 Robert", User0(3).userNum0 & " " & Trim(User0(3).username0))
                   Assert.Equal("Rob@biz.Com.Au", Trim(User0(3).userEmail0))
                   loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                   ' The renamed user becomes the default in the PIN setup. The diary switches to
                   ' that user's empty file, so the 09:00 slot is blank.
                   Assert.Equal("03", pinSetup0.user0)
                   Assert.Equal(3, Usernum)
                   Assert.Equal(0, DiaryEndi)
                   Assert.Equal("", Trim(listArray0(Row("09:00") + 1).name0))
               End Sub)
    End Sub

    <Fact>
    Public Sub SetupSavesSlotsAndThePhoneDialingPort()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   ' The Setup button lies inside the window (Mono's font scaling pushed it past the right edge).
                   Assert.True(w.PointToClient(w.setupbut.PointToScreen(New System.Drawing.Point(w.setupbut.Width, 0))).X <= w.ClientSize.Width)
                   ' OK on the Setup dialog gives the window back.
                   UI.Answer("setupform", Sub(f) UI.Click(f, "OkBut"))
                   w.setupbut.PerformClick()
                   Assert.True(w.Enabled)
                   Dim s As setupform = MyProject.Forms.setupform
                   ' A blank duration (as on the first-start data) keeps the start's 15 minutes.
                   s.Show() : s.durCombo.Text = "" : s.OkBut.PerformClick()
                   Assert.Equal(15, interval)
                   s.Show()
                   s.durCombo.Text = "30" : s.delCombo.Text = "90"
                   s.OkBut.PerformClick()
                   Assert.Equal(30, interval)
                   loadone("AllSetup.fil", 0, 1, 6, SUln)
                   Assert.Equal("90", Trim(AllSetup0.deletedays0))
                   w.DayOpt.PerformClick()
                   ' A 30-minute interval gives 48 slots. The 11:15 appointment is off that grid,
                   ' so it gets a row of its own, for 49.
                   Assert.Equal(48 + 1, listEndi)     ' 11:15 is off the half-hour grid: a row of its own
                   Assert.Equal(48, MyProject.Forms.addForm.TimeBox.Items.Count)
                   UI.Answer("setup", Sub(f)
                                          CType(f, setup).portCombo.Text = "COM3" : CType(f, setup).baudCombo.Text = "9600"
                                          UI.Click(f, "OK")
                                      End Sub)
                   ' Button2_Click opens the modal port setup. The queued answer fills in COM3 at
                   ' 9600 baud and clicks OK.
                   Invoke(s, "Button2_Click", Nothing, EventArgs.Empty)
                   loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                   Assert.Equal("COM39600", pinSetup0.PhComPort0 & Trim(pinSetup0.PhBaudRate0))
               End Sub)
    End Sub

    <Fact>
    Public Sub DialWritesTheATLinesToThePortOrRefusesWithoutASetup()
        UI.Run(Sub()
                   Data.Start()
                   UI.Answer("OK")
                   ' With a blank port, a message is shown and nothing is written.
                   DialComPort("", "", "0299990000")
                   Assert.False(File.Exists("COM1"))
                   UI.Answer("OK")
                   ' Here the port name opens as a plain file in the working folder, so the
                   ' written text can be read back.
                   DialComPort("COM1", "9600", "0299990000")
                   ' The dial line and the ATH hang-up line each end in a CR LF followed by an
                   ' extra LF.
                   Assert.Equal("AT&C1&D2Dt 0299990000;" & vbCrLf & vbLf & "ATH" & vbCrLf & vbLf, File.ReadAllText("COM1"))
               End Sub)
    End Sub
    <Fact>
    Public Sub TypeAheadMovesTheSelectionToATimeOrANameStart()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   ' keysfind is cleared so that keys typed earlier do not prefix this search.
                   keysfind = ""
                   ' Typing "14:" selects the 14:00 row. Enter then closes that search, and "ac"
                   ' selects the first name starting with those letters, regardless of case.
                   For Each k As Char In "14:" : Invoke(w, "diarylist_KeyPress", w.diarylist, New KeyPressEventArgs(k)) : Next
                   Assert.Equal(Row("14:00"), w.diarylist.SelectedIndices(0))
                   Invoke(w, "diarylist_KeyPress", w.diarylist, New KeyPressEventArgs(ChrW(13)))
                   For Each k As Char In "ac" : Invoke(w, "diarylist_KeyPress", w.diarylist, New KeyPressEventArgs(k)) : Next
                   Assert.Equal("Acme Supplies", Trim(listArray0(w.diarylist.SelectedIndices(0) + 1).name0))
               End Sub)
    End Sub

    <Fact>
    Public Sub LaunchButtonsStartTheSuiteNamesAndMapsBuildsTheAddressUrl()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   Dim tried As New List(Of String)
                   For Each b As Button In {w.ordbut, w.invbut, w.pricebut, w.pointbut, w.abkbut, w.credBut, w.phBut, w.MemoBut}
                       ' An OK is queued for each button's box.
                       UI.Answer("OK")
                       b.PerformClick()
                       ' Rub holds the full path of the program tried. Cutting off the current
                       ' folder leaves, for example, "/Order.exe".
                       tried.Add(Rub.Substring(CurDir().Length))
                   Next
                   Assert.Equal({"/Order.exe", "/Invoice.exe", "/Stock.exe", "/point.exe", "/Ledger.exe", "/creditors.exe", "/phone.exe", "/MemoMail.exe"}, tried.ToArray())
                   Dim a As addForm = MyProject.Forms.addForm
                   a.AddressText.Text = "12 High St" : a.CityText.Text = "Sydney" : a.PCText.Text = "2000"
                   UI.Answer("OK")
                   Invoke(a, "MapBut2_Click", Nothing, EventArgs.Empty)
                   ' Spaces in the address become %20, and the address, city and postcode are
                   ' joined with "+".
                   Assert.Equal("https://www.google.com/maps/place/12%20High%20St+Sydney+2000", Rub)
               End Sub)
    End Sub

    <Fact>
    Public Sub ToDoRowWithoutAnAppointmentYearShowsItsOwnDayAndMonth()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   w.todobut.PerformClick()
                   Dim t As todoForm = MyProject.Forms.todoForm
                   ' A year of "0" shows as 0001 with the record's own day and month, 31-12.
                   diaryfound0(1).day0 = "31" : diaryfound0(1).month0 = "12" : diaryfound0(1).year0 = "0"
                   Assert.Contains(". 31-12-0001 ", t.ToDoList.Items(0).SubItems(3).Text)
                   t.ExitBut.PerformClick()
               End Sub)
    End Sub
End Class
