''' <summary>
''' Alarm.exe &lt;record&gt; shows record &lt;record&gt; of alarmRec.Dy4 from its working folder; Stop clears
''' the alarm, Reset and the snooze buttons move it on; "A" is the demo; no argument ends it.
''' </summary>
Public Class AlarmTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own work folder and a
    ''' freshly written alarm file from the constructor.
    ''' </summary>
    Private ReadOnly dir As String = RunningProgram.NewWorkFolder()
    Private ReadOnly exe As String = GetType(Global.Alarm.alarmForm).Assembly.Location

    Public Sub New()
        ' Record 2 has diary number 9, appointment 10:30 and alarm 10:15; the tests run the
        ' program on it by passing "2".
        File.WriteAllText(Path.Combine(dir, "alarmRec.Dy4"), Rec("1", "7", "09:00", "08:45", "First Co") & Rec("2", "9", "10:30", "10:15", "Smith Plumbing"))
        File.WriteAllText(Path.Combine(dir, "company1", "UserName.fil"), "01Fred          ")
    End Sub

    ''' <summary>
    ''' Builds one fixed-width record of 460 characters: number 0–9, diary number 10–19, date
    ''' MMDDYYYY 20–27, time 28–32, name 34–73, then contact, address, city and two phone fields,
    ''' alarm time 202–206, and notes 209–459.
    ''' </summary>
    Private Shared Function Rec(num As String, diary As String, time As String, alarm As String, name As String) As String
        Return num.PadRight(10) & diary.PadRight(10) & "12" & "16" & "2026" & time & "1" & name.PadRight(40) & "Bob Smith".PadRight(30) &
            "12 High St".PadRight(40) & "Sydney".PadRight(30) & "0299998888".PadRight(14) & "0411222333".PadRight(14) & alarm & "01" & "Fix the tap".PadRight(251)
    End Function

    Private Function Record(n As Integer) As String
        ' Cuts record n back out of the file at offset (n−1)×460, so record 2 covers characters
        ' 460–919.
        Return File.ReadAllText(Path.Combine(dir, "alarmRec.Dy4")).Substring((n - 1) * 460, 460)
    End Function

    <Fact>
    Public Sub ShowsTheRecordMarksItOpenAndStopClearsIt()
        Dim run As New RunningProgram(exe, dir, "2")
        Assert.NotEqual("", run.WaitWindow("Alarm - My Business"))
        ' While the window is open, record 2's diary field already reads 0, and record 1 is left
        ' untouched.
        Assert.Equal("0         ", Record(2).Substring(10, 10))
        Assert.Equal("7         ", Record(1).Substring(10, 10))
        run.Click(319, 244)
        Assert.True(run.Ended())
        Dim r As String = Record(2)
        ' Once the program ends, the date field holds " 0 0 0  " and the alarm time is 00:00, but
        ' the rest of the record, such as the name, is kept.
        Assert.Equal("0         ", r.Substring(10, 10))
        Assert.Equal(" 0 0 0  ", r.Substring(20, 8))
        Assert.Equal("00:00", r.Substring(202, 5))
        Assert.Equal("Smith Plumbing", r.Substring(34, 40).Trim())
    End Sub

    <Fact>
    Public Sub SnoozeWritesTheNewTimeAndRestoresTheDiaryNumber()
        Dim run As New RunningProgram(exe, dir, "2")
        Assert.NotEqual("", run.WaitWindow("Alarm - My Business"))
        run.Click(319, 162)
        ' These clicks are positioned relative to the point 39,85.
        run.Click(39 + 186, 85 + 21)
        run.Click(39 + 186, 85 + 51)
        run.Click(39 + 82, 85 + 68)
        Assert.True(run.Ended())
        Dim r As String = Record(2)
        ' The diary number goes back to 9 from the 0 written on opening, and the alarm moves from
        ' 10:15 to 10:30 on the same date.
        Assert.Equal("9         ", r.Substring(10, 10))
        Assert.Equal("10:30", r.Substring(202, 5))
        Assert.Equal("12162026", r.Substring(20, 8))
    End Sub

    <Fact>
    Public Sub DemoModeAndNoArgumentLeaveTheFileAlone()
        Dim before As String = File.ReadAllText(Path.Combine(dir, "alarmRec.Dy4"))
        ' With no argument, the program must end without showing a window.
        Assert.True(New RunningProgram(exe, dir).Ended())
        Dim run As New RunningProgram(exe, dir, "A")
        Assert.NotEqual("", run.WaitWindow("alarmForm"))
        run.Click(319, 210)
        Assert.True(run.Ended())
        Assert.Equal(before, File.ReadAllText(Path.Combine(dir, "alarmRec.Dy4")))
    End Sub

    <Fact>
    Public Sub SnoozePastMidnightMovesTheDateOn()
        ' A single record with alarm 23:50 on 12/16/2026.
        File.WriteAllText(Path.Combine(dir, "alarmRec.Dy4"), Rec("1", "9", "23:55", "23:50", "Smith Plumbing"))
        Dim run As New RunningProgram(exe, dir, "1")
        Assert.NotEqual("", run.WaitWindow("Alarm - My Business"))
        run.Click(319, 162)
        run.Click(39 + 186, 85 + 81)
        run.Click(39 + 82, 85 + 68)
        Assert.True(run.Ended())
        Dim r As String = Record(1)
        ' 23:50 plus 30 minutes gives 00:20, which crosses midnight, so the date becomes
        ' 12/17/2026.
        Assert.Equal("00:20", r.Substring(202, 5))
        Assert.Equal("12172026", r.Substring(20, 8))
    End Sub

    <Fact>
    Public Sub AnAlarmFileThatCannotBeOpenedGivesTheMessageInsteadOfHanging()
        File.Delete(Path.Combine(dir, "alarmRec.Dy4"))
        ' A folder with the file's name makes opening the alarm file fail.
        Directory.CreateDirectory(Path.Combine(dir, "alarmRec.Dy4"))
        Dim run As New RunningProgram(exe, dir, "2")
        Dim message As String = run.WaitWindow("^Alarm$", 20)
        ' The process is killed because the message window is left open.
        run.Proc.Kill()
        Assert.NotEqual("", message)
    End Sub
End Class
