''' <summary>
''' LedExport.exe &lt;130 fixed columns&gt; appends one 320-byte record to mm-yyyy.LG3 in the company
''' folder that Util.fil names; under 130 columns it shows its two help boxes and ends.
''' </summary>
Public Class LedExportTests
    Private ReadOnly dir As String = RunningProgram.NewWorkFolder()
    Private ReadOnly exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LedExport.exe")
    ' company 1, cat 003, bank 01, day 21, month 10, year 2015, total, tax, cheque, name, invoice, order, description
    Private Shared ReadOnly Line As String = "1" & "003" & "01" & "21" & "10" & "2015" & "000000000110" & "0000000010" & "      Cash" & "Wage".PadLeft(30) & "123456".PadLeft(12) & "654321".PadLeft(12) & "Wage paid".PadLeft(30)

    <Fact>
    Public Sub AppendsTheRecordToTheMonthFileOfTheCompany()
        Assert.Equal(130, Line.Length)
        Assert.True(New RunningProgram(exe, dir, Line).Ended())
        Assert.True(New RunningProgram(exe, dir, Line).Ended())
        Dim lg3 As String = File.ReadAllText(Path.Combine(dir, "company1", "10-2015.LG3"))
        Assert.Equal(640, lg3.Length)
        Dim r As String = lg3.Substring(320)
        Assert.Equal("2", r.Substring(0, 5).Trim())
        Assert.Equal("003", r.Substring(5, 3))
        Assert.Equal("102015", r.Substring(8, 6))
        Assert.Equal("21", r.Substring(14, 2))
        Assert.Equal("Wage", r.Substring(16, 30).Trim())
        Assert.Equal("Wage paid", r.Substring(46, 30).Trim())
        Assert.Equal("123456", r.Substring(76, 12).Trim())
        Assert.Equal("Cash", r.Substring(88, 10).Trim())
        Assert.Equal("01", r.Substring(98, 2))
        Assert.Equal("000000000110", r.Substring(101, 12))
        Assert.Equal("654321", r.Substring(125, 12).Trim())
    End Sub

    <Fact>
    Public Sub AShortLineShowsTheHelpAndWritesNothing()
        Dim run As New RunningProgram(exe, dir, Line.Substring(0, 129))
        Assert.NotEqual("", run.WaitWindow("LedExport"))
        run.Key("Return")
        Assert.NotEqual("", run.WaitWindow("How to do command line"))
        run.Key("Return")
        Assert.True(run.Ended())
        Assert.Empty(Directory.GetFiles(Path.Combine(dir, "company1"), "*.LG3"))
    End Sub
End Class
