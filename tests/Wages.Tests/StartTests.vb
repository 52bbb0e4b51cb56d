Imports System.Windows.Forms

''' <summary>
''' The start: Util.fil names the company folder, the trial is counted (PUP mode 4), the
''' title names the business; and the checks it rests on: the trial running out, no unlock code,
''' a wrong PIN.
''' </summary>
Public Class StartTests
    Private ReadOnly dir As String = NewCompany()

    <Fact>
    Public Sub StartsOnTheCompanyOfUtilFilAndCountsTheTrial()
        Dim f As New wageform()
        f.Show()
        Assert.EndsWith("Wages - My Business", f.Text)
        Assert.Equal("company1/", NetPath)
        Assert.True(File.Exists(Path.Combine(dir, "TRIsysbt7.dll")))
        Assert.True(f.amainpanel.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub TrialRunsOutAfterItsDaysAndNoUnlockCodeIsTaken()
        Dim ranOut As Boolean = False
        Printing.PUPRunOut = Sub() ranOut = True
        Printing.pupfile0.startDate0 = Format(Today.AddDays(-31), "yyyyMMdd")
        Printing.pupfile0.days0 = "30"
        Printing.PUPWrite("TRI")
        Dim v As String = " "
        Printing.PUP("TRI", v, 4)
        Assert.True(ranOut)
        Assert.Equal("0", v)
        v = "12345-67890"
        Printing.PUP("TRI", v, 3)
        Assert.Equal("", v)
    End Sub

    <Fact>
    Public Sub AWrongWagesPinIsRefused()
        pinSetup0 = New pinSetup With {.pinwages0 = "1234", .pinMaster0 = "8888"}
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        Dim p As New PasswordForm()
        password = 19
        p.Show()
        p.PasswordBox.Text = "9999"
        p.OK_Button.PerformClick()
        Assert.Equal(0, password)
        password = 19
        p.Show()
        p.PasswordBox.Text = "1234"
        p.OK_Button.PerformClick()
        Assert.Equal(19, password)
        p.Close()
    End Sub

    <Fact>
    Public Sub TheLoginLineGoesToTheYearsAuditFile()
        pinSetup0 = New pinSetup With {.pinwages0 = "1234"}
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        dateyear0 = ""   ' as before the start has read the date
        ' The wages PIN, then user Fred's PIN (first-start data).
        Dim pins As New Timer With {.Interval = 200}
        AddHandler pins.Tick, Sub()
                                  Dim p = wages.My.MyProject.Forms.PasswordForm
                                  If Not p.Visible Then Exit Sub
                                  p.PasswordBox.Text = If(p.Label2.Text = "Wages Pin", "1234", "1111")
                                  p.OK_Button.PerformClick()
                              End Sub
        pins.Start()
        Dim f As New wageform()
        f.Show()
        pins.Stop()
        Assert.Contains("Fred - login", File.ReadAllText(NetPath & Today.Year & "w.aud"))
        f.Close()
    End Sub

    <Fact>
    Public Sub TheLedgersWageEntryModeOpensTheEmployees()
        ' Wages.exe A: the working folder is the company, and the serial holds an "E" after its 4th character.
        NetPath = dir & "/"
        AllSetup0 = New AllSetup With {.TaxCredAct0 = "2", .LeaveLoadingThreshold0 = "320"}
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        saveone("wageSetup1.fil", 0, 1, 7, compsetupln)
        Dim util As String = File.ReadAllText(Path.Combine(dir, "Util.fil"))
        File.WriteAllText(Path.Combine(dir, "Util.fil"), util.Substring(0, 1) & "ABCDE1234".PadRight(15) & util.Substring(16))
        Dim p As New RunningProgram(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Wages.exe"), dir, "A")
        Assert.NotEqual("", p.WaitWindow("Wages - My Business"))
        p.Key("alt+e")
        Threading.Thread.Sleep(3000)
        Assert.False(p.Proc.HasExited, "Employees ended the program")
        Assert.NotEqual("", p.WaitWindow("Wages - My Business"))
        p.Ended(1)
    End Sub
End Class
