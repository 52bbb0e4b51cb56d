Imports Diary.My

''' <summary>The record layouts, the day grid, the free-record finders, sort keys, checks and mends.</summary>
Public Class RuleTests
    ''' <summary>
    ''' xUnit builds a new instance of this class for every fact, so Data.Make runs on the shared
    ''' form thread before each test body. Each test therefore starts from freshly made data files.
    ''' </summary>
    Public Sub New()
        UI.Run(AddressOf Data.Make)
    End Sub

    <Fact>
    Public Sub DiaryRecordIsDylnBytesAndLenOfCodesWriteTheirRecords()
        ' Four records on disk and a file of exactly 4 × dyln bytes show that records are
        ' fixed-length and packed with nothing between them. Rewriting record 2 then changes only
        ' its name: its time "11:15" reads back unchanged.
        UI.Run(Sub()
                   LOADDiaryFile("DiaryRec1.Dy4", DiaryEndi, dyln)
                   Assert.Equal(4, DiaryEndi)
                   Assert.Equal(4L * dyln, New FileInfo("company1/DiaryRec1.Dy4").Length)
                   ' The name field is padded to its fixed width on disk, so it is compared after
                   ' Trim.
                   diaryArray0(2).name0 = "Changed"
                   saveone("DiaryRec1.Dy4", 0, 2, LenOf.dy, dyln)
                   Assert.Equal("Changed", Trim(OnDisk(2).name0))
                   Assert.Equal("11:15", OnDisk(2).time0)
                   ' The User entry of LenOf is checked here as 4.
                   Assert.Equal(4, CInt(LenOf.User))
               End Sub)
    End Sub

    <Fact>
    Public Sub DayGridPutsRecordsOnTheirSlotsAndGivesSharedOrOffGridTimesRowsOfTheirOwn()
        ' Two extra appointments go on top of Data.Make's: a second one at the on-grid 09:00 and
        ' one at the off-grid 09:10. The day has 96 quarter-hour rows, and each of these two adds
        ' a row of its own, so listEndi is 96 + 2 = 98.
        UI.Run(Sub()
                   Data.Appt(5, Today, "09:00", "Second Nine")
                   Data.Appt(6, Today, "09:10", "Ten Past")
                   Dim w As mainWindow = Data.Start()
                   Assert.Equal(96 + 2, listEndi)
                   Dim i As Integer = Row("09:00") + 1
                   ' The rows run in time order: both 09:00 records, then 09:10, then the plain
                   ' 09:15 slot.
                   Assert.Equal({"09:00", "09:00", "09:10", "09:15"}, {listArray0(i).time0, listArray0(i + 1).time0, listArray0(i + 2).time0, Trim(listArray0(i + 3).time0)})
                   ' An empty slot row carries no record, so its record number and year both
                   ' evaluate to 0.
                   Assert.Equal(0, CInt(Val(listArray0(i + 3).Recnum0)))
                   Assert.Equal(0, CInt(Val(listArray0(i + 3).year0)))
                   ' The add form's time list keeps one entry per quarter-hour slot, with no
                   ' entries for the extra rows.
                   Assert.Equal(96, MyProject.Forms.addForm.TimeBox.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub FindersTakeTheFirstClearedRecordElseTheNextOne()
        ' The four records are all in use, so the diary finder gives 5 and raises DiaryEndi to 5.
        ' Once record 2 is cleared and saved, the same finder gives 2 instead.
        UI.Run(Sub()
                   LOADDiaryFile("DiaryRec1.Dy4", DiaryEndi, dyln)
                   Dim rc As Integer
                   FindEmptyDryRec("DiaryRec1.Dy4", DiaryEndi, rc, dyln)
                   Assert.Equal(5, rc) : Assert.Equal(5, DiaryEndi)
                   CleanDiaryRec(diaryArray0(2))
                   saveone("DiaryRec1.Dy4", 0, 2, LenOf.dy, dyln)
                   FindEmptyDryRec("DiaryRec1.Dy4", DiaryEndi, rc, dyln)
                   Assert.Equal(2, rc)
                   ' alarm 1 cleared by a delete, alarm 2 open in Alarm.exe (diarynum0 "0" with a date)
                   alarmrec0.day0 = " 0" : alarmrec0.diarynum0 = "0"
                   ' Alarm record 1 is written in its cleared form: day " 0" and diarynum "0".
                   saveNoPath("alarmRec.Dy4", 0, 1, 5, alarmLn)
                   alarmrec0.day0 = "15" : alarmrec0.month0 = "12" : alarmrec0.year0 = "2026"
                   ' Alarm record 2 keeps diarynum "0" but has a date, so the alarm finder treats
                   ' it as in use, not free.
                   saveNoPath("alarmRec.Dy4", 0, 2, 5, alarmLn)
                   FindEmptyAlarmRec("alarmRec.Dy4", alarmEndi, rc, alarmLn)
                   Assert.Equal(1, rc)
                   ' The dated record is now written over record 1 as well, so neither slot is
                   ' free and the finder moves on to 3.
                   saveNoPath("alarmRec.Dy4", 0, 1, 5, alarmLn)
                   FindEmptyAlarmRec("alarmRec.Dy4", alarmEndi, rc, alarmLn)
                   Assert.Equal(3, rc)
               End Sub)
    End Sub

    <Fact>
    Public Sub SortKeysOrderByTheColumnTheyNameThenRecord()
        ' The five records are copied into a, and only items 1 to 4 are sorted. Item 0 lies
        ' outside the range given, so names skips it.
        UI.Run(Sub()
                   LOADDiaryFile("DiaryRec1.Dy4", DiaryEndi, dyln)
                   Dim a(4) As DiaryModule.diaryRec
                   Array.Copy(diaryArray0, a, 5)
                   ' names is a lambda, so each call reads the array as it stands after the latest
                   ' sort.
                   Dim names = Function() String.Join(",", Array.ConvertAll(a, Function(r) Trim(r.name0)).Skip(1))
                   ArraySort(a, 3, 1, 4)
                   Assert.Equal("Acme Supplies,Brown Plumbing,Later Job,Smith", names())
                   ' Key 0 gives a different order from the name key, with Smith first.
                   ArraySort(a, 0, 1, 4)
                   Assert.Equal("Smith,Acme Supplies,Brown Plumbing,Later Job", names())
                   ArraySort(a, 6, 1, 4)       ' to-do priority: blank first, then 1, 2
                   Assert.Equal("Acme Supplies,Smith", String.Join(",", Array.ConvertAll(a, Function(r) Trim(r.name0)).Skip(3)))
               End Sub)
    End Sub

    <Fact>
    Public Sub TrialSerialGoesToUtilWeekLabelShowsDayNumbersAndToDoDateIsKept()
        ' Opening the main window writes the "Trial" serial into record 1 of Util.fil. The week
        ' option's text is also checked to carry two numbers.
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   loadNoPath("Util.fil", 0, 1, 2, utln)
                   Assert.Equal("Trial", Trim(Utilfile0.serialNum0))        ' written to Util.fil, not AllSetup.fil
                   Assert.Matches("^All Week \d+/\d+$", w.WeekOpt.Text)       ' both day numbers, no "&d"
                   ' The 09:00 row is picked and Change pressed, so the add form opens on that
                   ' record and its to-do picker shows the record's date.
                   Pick(w.diarylist, Row("09:00"))
                   w.changebut.PerformClick()
                   Assert.Equal(Today, MyProject.Forms.addForm.DatePickerToDo.Value.Date)   ' the record's do-by date
               End Sub)
    End Sub

    <Fact>
    Public Sub AddFormPickersDropDownsShowTheirDays()
        UI.Run(Sub()
                   ' The handler is called directly with no sender or event args. This opens the
                   ' add form so its two pickers can be checked.
                   Data.Start().addbut_Click(Nothing, Nothing)
                   Dim a As addForm = MyProject.Forms.addForm
                   Assert.True(RunningProgram.CalendarShowsDays(a.DatePicker), "DatePicker")
                   Assert.True(RunningProgram.CalendarShowsDays(a.DatePickerToDo), "DatePickerToDo")
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPinEndsTheDiaryBeforeItsWindow()
        ' This fact runs outside UI.Run. It writes a diary PIN, then starts the built program as a
        ' separate process in the test folder.
        pinSetup0.pinDiary0 = "1234"
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        Dim run As New RunningProgram(GetType(mainWindow).Assembly.Location, Data.dir)
        Assert.NotEqual("", run.WaitWindow("Form3"))
        ' Typing 99 and Enter at the "Form3" window gives a PIN that differs from the saved 1234.
        ' The process must then end by itself.
        run.Key("9 9 Return")
        Assert.True(run.Ended())
    End Sub

    <Fact>
    Public Sub StartsOnTheFirstStartDataOntoToday()
        ' On the freshly made data the process opens its main window, titled with the business
        ' name. It does not exit on its own, so the test kills it.
        Dim run As New RunningProgram(GetType(mainWindow).Assembly.Location, Data.dir)
        Assert.NotEqual("", run.WaitWindow("Diary - My Business"))
        run.Proc.Kill()
    End Sub
End Class
