Imports System.Diagnostics
''' <summary>
''' Runs a program of the suite the way a user starts it: mono, its working folder, its command line,
''' under the tests' own display; and presses its buttons there with xdotool.
''' </summary>
Public Class RunningProgram
    Public ReadOnly Proc As Process
    Public Window As String = ""

    Public Sub New(ByVal exe As String, ByVal workDir As String, ByVal ParamArray args() As String)
        Dim info As New ProcessStartInfo("mono", Quote(exe) & " " & String.Join(" ", Array.ConvertAll(args, AddressOf Quote)))
        info.WorkingDirectory = workDir
        info.UseShellExecute = False
        info.RedirectStandardError = True
        info.EnvironmentVariables("LANG") = "en_AU.UTF-8"
        Proc = Process.Start(info)
        Proc.BeginErrorReadLine()
    End Sub

    ''' <summary>Waits for a window whose title holds title; "" when none shows in time.</summary>
    Public Function WaitWindow(ByVal title As String, Optional ByVal seconds As Integer = 30) As String
        Dim until As Date = Now.AddSeconds(seconds)
        Do While Now < until
            Window = Xdo("search --onlyvisible --name " & Quote(title)).Trim().Split(CChar(vbLf))(0)
            If Window <> "" Then Return Window
            If Proc.HasExited Then Exit Do
            Threading.Thread.Sleep(300)
        Loop
        Return ""
    End Function

    ''' <summary>Clicks the point x, y of the form's designer layout (the form keeps its design scale)
    ''' below Mono's own title bar.</summary>
    Public Sub Click(ByVal x As Integer, ByVal y As Integer)
        Xdo("mousemove --window " & Window & " " & x & " " & (y + 18) & " click 1")
        Threading.Thread.Sleep(700)
    End Sub

    Public Sub Key(ByVal keys As String)
        Xdo("key --window " & Window & " " & keys)
        Threading.Thread.Sleep(500)
    End Sub

    Public Function Ended(Optional ByVal seconds As Integer = 20) As Boolean
        Dim done As Boolean = Proc.WaitForExit(seconds * 1000)
        If Not done Then Proc.Kill()
        Return done
    End Function

    Public Shared Function Xdo(ByVal args As String) As String
        Dim info As New ProcessStartInfo("xdotool", args)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using p As Process = Process.Start(info)
            Dim s As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s
        End Using
    End Function

    Private Shared Function Quote(ByVal s As String) As String
        Return """" & s & """"
    End Function

    ''' <summary>A new working folder holding the first-start data: Util.fil naming company1, which holds
    ''' catnames.fil.</summary>
    Public Shared Function NewWorkFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "suite-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "company1"))
        Dim util As String = Space(1) & Space(15) & "1 " & "1" & " " & "My Business".PadRight(25) & "company1/".PadRight(100)
        util = util.PadRight(1274)
        Mid(util, 1 + 1 + 15 + 2 + 1 + 1 + 4 * 125 + 125, 4) = "1 1 "
        File.WriteAllText(Path.Combine(dir, "Util.fil"), util)
        File.WriteAllText(Path.Combine(dir, "company1", "catnames.fil"), "")
        Return dir
    End Function

    ''' <summary>True when the picker's drop-down calendar (a MonthCalendar in its CalendarFont) draws its day
    ''' grid: dark day numbers between the month title and the Today line.</summary>
    Public Shared Function CalendarShowsDays(ByVal picker As System.Windows.Forms.DateTimePicker) As Boolean
        Using host As New System.Windows.Forms.Form(), cal As New System.Windows.Forms.MonthCalendar()
            cal.Font = picker.CalendarFont
            host.Controls.Add(cal)
            host.Show()
            System.Windows.Forms.Application.DoEvents()
            Using bmp As New System.Drawing.Bitmap(cal.Width, cal.Height)
                cal.DrawToBitmap(bmp, New System.Drawing.Rectangle(0, 0, cal.Width, cal.Height))
                Dim ink As Integer = 0
                For y As Integer = CInt(bmp.Height * 0.35) To CInt(bmp.Height * 0.8)
                    For x As Integer = 0 To bmp.Width - 1
                        Dim c As System.Drawing.Color = bmp.GetPixel(x, y)
                        If c.R < 90 AndAlso c.G < 90 AndAlso c.B < 90 Then ink += 1
                    Next
                Next
                Return ink > 100
            End Using
        End Using
    End Function
End Class
