''' <summary>
''' Shows one alarm record from a fixed-length random-access file and lets the user snooze it or
''' stop it. On load, the command-line argument gives the record number. The record is read, its
''' diary number is cleared on disk, Util.fil picks a network path and business name by the record's
''' company digit, and user names are loaded. VisibleChanged fills the labels from the shared
''' alarmrec0 and User0. The snooze buttons move altime, which doneBut writes back, while stopBut
''' writes a zeroed date and time. Every file call uses file number 1 and the shared structures, so
''' each call must finish before the next starts.
''' </summary>
Public Class alarmForm
    ''' <summary>
    ''' Each user record is 16 characters, 2 for the number and 14 for the name, which matches
    ''' Userln.
    ''' </summary>
    Public Structure User
        <VBFixedString(2)> Dim userNum0 As String
        <VBFixedString(14)> Dim username0 As String
    End Structure
    ''' <summary>
    ''' Ten business name and path pairs, 25 and 100 characters each. alarmForm_Load picks one pair
    ''' by the alarm record's company value.
    ''' </summary>
    Public Structure Utilfil
        <VBFixedString(1)> Dim EmgNum0 As String
        <VBFixedString(15)> Dim serialNum0 As String
        <VBFixedString(2)> Dim ComputerNum0 As String
        <VBFixedString(1)> Dim OLDCompanyNum0 As String
        <VBFixedString(1)> Dim windowsXP0 As String
        <VBFixedString(25)> Dim Bname10 As String
        <VBFixedString(100)> Dim Bpath10 As String
        <VBFixedString(25)> Dim Bname20 As String
        <VBFixedString(100)> Dim Bpath20 As String
        <VBFixedString(25)> Dim Bname30 As String
        <VBFixedString(100)> Dim Bpath30 As String
        <VBFixedString(25)> Dim Bname40 As String
        <VBFixedString(100)> Dim Bpath40 As String
        <VBFixedString(25)> Dim Bname50 As String
        <VBFixedString(100)> Dim Bpath50 As String
        <VBFixedString(2)> Dim memoCompanyNum0 As String
        <VBFixedString(2)> Dim CompanyNum0 As String
        <VBFixedString(25)> Dim Bname60 As String
        <VBFixedString(100)> Dim Bpath60 As String
        <VBFixedString(25)> Dim Bname70 As String
        <VBFixedString(100)> Dim Bpath70 As String
        <VBFixedString(25)> Dim Bname80 As String
        <VBFixedString(100)> Dim Bpath80 As String
        <VBFixedString(25)> Dim Bname90 As String
        <VBFixedString(100)> Dim Bpath90 As String
        <VBFixedString(25)> Dim Bname100 As String
        <VBFixedString(100)> Dim Bpath100 As String
    End Structure
    ''' <summary>
    ''' The widths add up to 460 (10+10+2+2+4+5+1+40+30+40+30+14+14+5+2+251), which is alarmLn, so
    ''' each FilePut or FileGet covers exactly one record.
    ''' </summary>
    Public Structure alarmRec
        <VBFixedString(10)> Dim Recnum0 As String           'rrrrrrrrrr
        <VBFixedString(10)> Dim diarynum0 As String           'pppppppppp
        <VBFixedString(2)> Dim month0 As String           'mm
        <VBFixedString(2)> Dim day0 As String           'dd
        <VBFixedString(4)> Dim year0 As String           'yyyy
        <VBFixedString(5)> Dim time0 As String           'HH:mm
        <VBFixedString(1)> Dim company0 As String           'vvv
        <VBFixedString(40)> Dim name0 As String           'nnnnnnnnnnnnnnnnnnnnnnnnnnnnnnnnv
        <VBFixedString(30)> Dim contact0 As String           'cccccccccccccccccccccccccccv
        <VBFixedString(40)> Dim address0 As String           'aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaav
        <VBFixedString(30)> Dim city0 As String           'uuuuuuuuuuuuuuuuuuuuuuuuuuuuuuv
        <VBFixedString(14)> Dim phone0 As String           'ppppppppppppppv
        <VBFixedString(14)> Dim mob0 As String           'mmmmmmmmmmmmmmv
        <VBFixedString(5)> Dim alarmtime0 As String           'hh:mm
        <VBFixedString(2)> Dim user0 As String           'uu
        <VBFixedString(251)> Dim description0 As String           ' dddddddddddddddd
    End Structure
    ' Globals
    Public i As Integer
    Public netpath As String
    Public bizName As String
    Public diaryNum As Integer
    ''' <summary>
    ''' This is the working alarm time that the snooze buttons move. It stays at 01:00 on day 1 of
    ''' year 1 until resetBut loads the record's own date and time into it.
    ''' </summary>
    Public altime As DateTime = New DateTime(1, 1, 1, 1, 0, 0)
    Public alarmLn As Integer = 460
    Public alarmrec0 As alarmRec
    Public alarmEndi As Integer
    Public alarmrecnum As Integer
    Public Utilfile0 As Utilfil
    Public utln As Integer = 1275
    ''' <summary>
    ''' LOADFile fills only slots 1 to 50. Slot 0 is never loaded.
    ''' </summary>
    Public User0(50) As User
    Public Userln As Integer = 16

    ''' <summary>
    ''' Opens netpath plus the file name with an exclusive lock and takes the record count from the
    ''' file length. For typ 4 it seeds an empty file with 50 blank users numbered "01" to "50",
    ''' then reads the users into User0. Other typ values only count the records.
    ''' </summary>
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim lockUntil As Date = Now.AddSeconds(5)
        On Error GoTo Errorhandler
        endi = 1
        FileOpen(1, netpath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        ' The length divided by the record length is rounded by Format, so 805 / 16 = 50.3 gives
        ' 50.
        endi = Format(LOF(1) / ln, "0")
        If typ = 4 Then
            If endi = 0 Then
                For i = 1 To 50
                    User0(i).userNum0 = Format(i, "00")
                    User0(i).username0 = Space(14)
                    FilePut(1, User0(i), i)
                Next i
            Else
                ' Capping the count at 50 keeps the read loop inside User0's slots, whatever the
                ' file length.
                endi = 50
            End If
        End If
        For i = 1 To endi
            If typ = 4 Then FileGet(1, User0(i), i)
        Next i
        ' Closing here frees file number 1 for the next call.
        FileClose(1)
        Exit Sub
Errorhandler:
        ' Error 70 means another process holds the lock. After a busy wait, Resume retries the
        ' failing statement for five seconds, then the message below is shown.
        If Err.Number = 70 And Now < lockUntil Then
            For tri As Integer = 1 To 1000000
            Next tri
            Resume
        End If
        ' On any other error, or once the five seconds have run out, the handle is closed and the
        ' loop counter i is shown to identify the failing record. endi is then set to 0.
        FileClose(1)
        MsgBox(openname & Str$(i) & " Record could not be loaded " & Str$(Err.Number) & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' The file name is used as given, relative to the current directory. typ 2 reads the Util
    ''' record, typ 3 reads an alarm record and typ 4 writes alarmrec0 back to record rcnum. A
    ''' caller must set alarmrec0's fields before typ 4, since the whole structure is written.
    ''' </summary>
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        ' Errors 70 and 75 (file locked or access denied) are retried for five seconds, then the
        ' message below is shown.
        Dim lockUntil As Date = Now.AddSeconds(5)
        On Error GoTo Errorhandler
        FileOpen(1, openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        ' Record count, for example 920 / 460 = 2.
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FileGet(1, Utilfile0, rcnum)
        If typ = 3 Then FileGet(1, alarmrec0, rcnum)
        If typ = 4 Then FilePut(1, alarmrec0, rcnum)
        FileClose(1)
        Exit Sub
Errorhandler:
        If (Err.Number = 70 Or Err.Number = 75) And Now < lockUntil Then
            For tri As Integer = 1 To 1000000
            Next tri
            ' Each retry beeps once.
            Beep()
            Resume
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str$(Err.Number) & " - " & Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal)
    End Sub

    ''' <summary>
    ''' Trims the path and adds a trailing "/". netpath is then set to that path only if
    ''' catnames.fil exists there.
    ''' </summary>
    Sub LoadNetPath(ByVal pathnew As String)
        On Error GoTo Errorhandler
        pathnew = Trim(pathnew)
        If Strings.Right(pathnew, 1) <> "/" Then pathnew = pathnew & "/"
        Dim INFO As System.IO.FileInfo
        INFO = New System.IO.FileInfo(pathnew & "catnames.fil")
        ' In a single-line If, the Exit Sub belongs to the Else part. So when catnames.fil is
        ' missing, netpath is cleared and control falls into the handler below, the same as on an
        ' error.
        If Not INFO.Exists Then netpath = "" Else netpath = pathnew : Exit Sub
Errorhandler:
        ' Closes every open file before any dialog is shown.
        Reset()
        ' Choosing No ends the program. The first line of the message shows netpath, which is
        ' empty when the file was missing.
        If MsgBox(netpath & vbCr & "Files were not found or Network not found. " & vbCr & "Press YES to fix or change" & vbCr & "Press NO to exit", MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "Invalid Path or Network Path") <> MsgBoxResult.Yes Then
            End
        End If
        MsgBox("Network path has been set but not saved to the GarroNex Folder " & vbCr & CurDir() & vbCr & "PLEASE Check Company Setups.", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal)
        netpath = ""
    End Sub

    Private Sub alarmForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing step is skipped, so the form still opens with whatever data did load.
        On Error Resume Next
        ' With the argument "A", nothing is loaded. VisibleChanged and stopBut check for the same
        ' value.
        If Command() = "A" Then
            Exit Sub
        End If
        alarmrecnum = Val(Command())
        ' A missing or non-numeric argument gives 0, and the program ends.
        If alarmrecnum = 0 Then
            End
        End If
        ' Reads the record, keeps its diary number in diaryNum, then writes the record back with
        ' the diary number set to "0" padded to 10. doneBut puts the number back and stopBut
        ' leaves it at "0".
        loadNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 3, alarmLn)
        diaryNum = Val(alarmrec0.diarynum0)
        alarmrec0.diarynum0 = "0".PadRight(10)
        loadNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 4, alarmLn)

        Dim fnam As String
        fnam = "Util.fil"
        ' The literals are passed ByRef, so the record count this returns is discarded. Record 1
        ' of Util.fil is read.
        loadNoPath(fnam, 0, 1, 2, utln)
        ' company0 is one character, so Val gives 0 to 9. Path and name are set together, and only
        ' for the matching value.
        If Val(alarmrec0.company0) = 1 Then LoadNetPath(Trim(Utilfile0.Bpath10)) : bizName = Trim(Utilfile0.Bname10)
        If Val(alarmrec0.company0) = 2 Then LoadNetPath(Trim(Utilfile0.Bpath20)) : bizName = Trim(Utilfile0.Bname20)
        If Val(alarmrec0.company0) = 3 Then LoadNetPath(Trim(Utilfile0.Bpath30)) : bizName = Trim(Utilfile0.Bname30)
        If Val(alarmrec0.company0) = 4 Then LoadNetPath(Trim(Utilfile0.Bpath40)) : bizName = Trim(Utilfile0.Bname40)
        If Val(alarmrec0.company0) = 5 Then LoadNetPath(Trim(Utilfile0.Bpath50)) : bizName = Trim(Utilfile0.Bname50)
        If Val(alarmrec0.company0) = 6 Then LoadNetPath(Trim(Utilfile0.Bpath60)) : bizName = Trim(Utilfile0.Bname60)
        If Val(alarmrec0.company0) = 7 Then LoadNetPath(Trim(Utilfile0.Bpath70)) : bizName = Trim(Utilfile0.Bname70)
        If Val(alarmrec0.company0) = 8 Then LoadNetPath(Trim(Utilfile0.Bpath80)) : bizName = Trim(Utilfile0.Bname80)
        If Val(alarmrec0.company0) = 9 Then LoadNetPath(Trim(Utilfile0.Bpath90)) : bizName = Trim(Utilfile0.Bname90)
        If Val(alarmrec0.company0) = 10 Then LoadNetPath(Trim(Utilfile0.Bpath100)) : bizName = Trim(Utilfile0.Bname100)
        Me.Text = CurDir() & "\ Alarm - " & bizName
        ' User names come from netpath. When LoadNetPath cleared netpath, the name is opened
        ' relative to the current directory.
        LOADFile("UserName.fil", 0, 4, Userln)
    End Sub

    ''' <summary>
    ''' Runs each time the form becomes visible and copies the loaded record into the controls. When
    ''' the argument is "A", reset is disabled instead.
    ''' </summary>
    Private Sub alarmForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        If Me.Visible = False Then Exit Sub
        If Command() = "A" Then
            resetBut.Enabled = False
            Exit Sub
        End If

        ' The record stores day, month and year as separate text fields, and Val turns each into a
        ' number.
        Dim alarmdate As New DateTime(Val(alarmrec0.year0), Val(alarmrec0.month0), Val(alarmrec0.day0))


        ' The two-digit user field is the index into User0, so "07" shows User0(7).
        TopLabel.Text = "Alarm For " & Trim(User0(Val(alarmrec0.user0)).username0)
        top2Label.Text = "At " & Trim(alarmrec0.alarmtime0) & " on " & Format(alarmdate, "ddd d MMM")

        NameText.Text = Trim(alarmrec0.name0)
        DescriptionText.Text = Trim(alarmrec0.description0)
        ContactText.Text = Trim(alarmrec0.contact0)
        AddressText.Text = Trim(alarmrec0.address0)
        CityText.Text = Trim(alarmrec0.city0)
        PhoneText.Text = Trim(alarmrec0.phone0)
        MobText.Text = Trim(alarmrec0.mob0)
    End Sub

    ''' <summary>
    ''' Under "A" the program just ends. Otherwise the record's date is blanked to " 0", its time to
    ''' "00:00" and its diary number to "0", then the record is written back.
    ''' </summary>
    Private Sub stopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopBut.Click
        If Command() = "A" Then
            End
        End If
        alarmrec0.diarynum0 = "0".PadRight(10)
        alarmrec0.day0 = " 0"
        alarmrec0.month0 = " 0"
        alarmrec0.year0 = " 0"
        alarmrec0.alarmtime0 = "00:00"

        ' This writes the cleared fields set above to the same record number that was loaded.
        loadNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 4, alarmLn)
        Me.Cursor = Cursors.AppStarting
        Application.Exit()
        End
    End Sub

    Private Sub res5But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles res5But.Click
        ' The date rolls over too, so 23:55 plus 5 minutes gives 00:00 on the next day, and
        ' doneBut saves that date.
        altime = altime.AddMinutes(5)
        timeLabel.Text = Format(altime, "HH:mm")
    End Sub

    Private Sub res10But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles res10But.Click
        altime = altime.AddMinutes(10)
        timeLabel.Text = Format(altime, "HH:mm")
    End Sub

    Private Sub res30But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles res30But.Click
        altime = altime.AddMinutes(30)
        timeLabel.Text = Format(altime, "HH:mm")
    End Sub

    Private Sub resetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetBut.Click
        On Error Resume Next
        ' The alarm time is stored as "HH:mm". Mid 1,2 gives the hours and Mid 4,2 the minutes, so
        ' "14:30" gives 14 and 30, with seconds at 0.
        Dim alarmdate As New DateTime(Val(alarmrec0.year0), Val(alarmrec0.month0), Val(alarmrec0.day0), Val(Mid(alarmrec0.alarmtime0, 1, 2)), Val(Mid(alarmrec0.alarmtime0, 4, 2)), 0)
        altime = alarmdate
        ' Opens the panel with the snooze buttons. altime starts from the record's own time, so
        ' each snooze adds to the set alarm.
        resetPanel.Visible = True
        timeLabel.Text = Format(alarmdate, "HH:mm")
    End Sub

    Private Sub doneBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doneBut.Click
        ' The time and the date are written from altime, so a time past midnight moves the date
        ' on.
        alarmrec0.alarmtime0 = timeLabel.Text
        ' Two-digit day and month and a four-digit year fill the fields exactly.
        alarmrec0.day0 = Format(altime, "dd")
        alarmrec0.month0 = Format(altime, "MM")
        alarmrec0.year0 = Format(altime, "yyyy")

        ' Restores the diary number cleared during load, so the snoozed record keeps it.
        alarmrec0.diarynum0 = diaryNum.ToString.PadRight(10)
        loadNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 4, alarmLn)
        Me.Cursor = Cursors.AppStarting
        Application.Exit()
    End Sub
End Class
