''' <summary>
''' designer.exe as the menu starts it: from the first-start data onto the Letterhead; OK saves
''' and starts menu.exe from the working folder, and the Designer ends.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartsOntoTheLetterheadAndOKSavesStartsTheMenuAndEnds()
        Dim dir As String = RunningProgram.NewWorkFolder()
        Dim exe As String = GetType(Global.Designer.Letterhead).Assembly.Location
        ' The stand-in menu.exe is a copy of the Designer; MONO_PATH lets it find the libraries.
        File.Copy(exe, Path.Combine(dir, "menu.exe"))
        Environment.SetEnvironmentVariable("MONO_PATH", Path.GetDirectoryName(exe))
        Dim run As New RunningProgram(exe, dir)
        Assert.NotEqual("", run.WaitWindow("^designer$"))
        RunningProgram.Xdo("key Return")
        Assert.NotEqual("", run.WaitWindow("Designer - My Business"))
        Threading.Thread.Sleep(1500)
        RunningProgram.Xdo("key alt+o")
        Threading.Thread.Sleep(1000)
        RunningProgram.Xdo("key Return")
        Assert.True(run.Ended())
        Assert.True(File.Exists(Path.Combine(dir, "company1", "lhead-1.fil")))
        Dim w As String = ""
        For t As Integer = 1 To 40
            w = RunningProgram.Xdo("search --onlyvisible --name ""Designer - My Business""").Trim()
            If w <> "" Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotEqual("", w)
        Dim menus As Integer = 0
        For Each p As String In Directory.GetDirectories("/proc")
            Try
                If File.ReadAllText(p & "/cmdline").Contains(Path.Combine(dir, "menu.exe")) Then
                    Diagnostics.Process.GetProcessById(CInt(Path.GetFileName(p))).Kill()
                    menus += 1
                End If
            Catch ex As Exception
            End Try
        Next
        Assert.Equal(1, menus)
    End Sub
End Class
