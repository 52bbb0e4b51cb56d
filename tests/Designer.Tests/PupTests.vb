''' <summary>
''' The licence routine PUP: trial days counted from its store beside Util.fil, a key code that
''' stays, and no unlock code accepted.
''' </summary>
Public Class PupTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test calls NewWorkFolder
    ''' afresh. The constructor then makes that folder current, so the relative store file that PUP
    ''' writes (for example ABCsysbt7.dll) lands there.
    ''' </summary>
    Private ReadOnly dir As String = RunningProgram.NewWorkFolder()

    Public Sub New()
        ChDir(dir)
    End Sub

    ''' <summary>
    ''' Printing.PUP gets this parameter variable as its second argument, and the function returns
    ''' that same variable afterwards. The tests read the result from it, so they depend on PUP
    ''' writing its answer back into its second argument.
    ''' </summary>
    Private Shared Function Pup(ByVal prefix As String, ByVal value As String, ByVal mode As Integer) As String
        Printing.PUP(prefix, value, mode)
        Return value
    End Function

    <Fact>
    Public Sub FirstUseGivesThirtyDaysOnceAndAStableKeyCode()
        ' The prefix's case does not matter. "Tri" and "TRI" share one store, and the next line
        ' checks for the upper-case name TRIsysbt7.dll.
        Assert.Equal("30", Pup("Tri", "", 5))
        Assert.True(File.Exists(Path.Combine(dir, "TRIsysbt7.dll")))
        Dim key As String = Pup("TRI", "", 2)
        Assert.Matches("^[0-9]{6}$", key)
        ' Mode 1 sets the days left from the value given, so "0" ends the trial at once. The key
        ' code read afterwards is still the first one.
        Assert.Equal("0", Pup("Tri", "0", 1))
        Assert.Equal("0", Pup("TRI", "", 5))
        Assert.Equal(key, Pup("Tri", "", 2))
    End Sub

    <Fact>
    Public Sub SetDaysCountsFromToday()
        Assert.Equal("7", Pup("ABC", "7", 1))
        Assert.Equal("7", Pup("ABC", "", 5))
    End Sub

    <Fact>
    Public Sub AnUnlockCodeIsRefusedAndTheStoreIsLeftAsItWas()
        Pup("ABC", "", 5)
        Dim before As Byte() = File.ReadAllBytes("ABCsysbt7.dll")
        ' The inner call reads the six-digit key code. Passing that code back in mode 3 gets ""
        ' and leaves the store's bytes and its 30 days exactly as they were.
        Assert.Equal("", Pup("ABC", Pup("ABC", "", 2), 3))
        Assert.Equal(before, File.ReadAllBytes("ABCsysbt7.dll"))
        Assert.Equal("30", Pup("ABC", "", 5))
    End Sub

    <Fact>
    Public Sub AStoreStartedThirtyOneDaysAgoHasNoDaysLeftAndTheStartCheckEndsTheProgram()
        Dim ended As Integer = 0
        ' PUPRunOut is swapped for a counter so the start check does not end the test process. The
        ' Finally block puts the original back.
        Dim keep As Action = Printing.PUPRunOut
        Printing.PUPRunOut = Sub() ended += 1
        Try
            Assert.Equal("30", Pup("ABC", "", 4))
            Assert.Equal(0, ended)
            ' The start date is moved back 31 days and the store is written directly. A 30-day
            ' allowance counted from then leaves nothing, so modes 5 and 4 both give "0" and the
            ' start check calls PUPRunOut exactly once.
            Printing.pupfile0.startDate0 = Format(Today.AddDays(-31), "yyyyMMdd")
            Printing.pupfile0.days0 = "30"
            Printing.PUPWrite("ABC")
            Assert.Equal("0", Pup("ABC", "", 5))
            Assert.Equal("0", Pup("ABC", " ", 4))
            Assert.Equal(1, ended)
        Finally
            Printing.PUPRunOut = keep
        End Try
    End Sub
End Class
