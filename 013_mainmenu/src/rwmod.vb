''' <summary>
''' The menu's record reads and writes. loadone/saveone work on NetPath, loadNoPath/saveNoPath on the
''' name as given. typ picks the record: 2 Utilfile0, 3 a 24-character backup stamp, 4 User0(rcnum),
''' 5 HEAD0(rcnum), 6 AllSetup0, 7 CompSetup0 (MuSetup files only), 9 memorec0, 15 HEADtag0(rcnum)
''' from record 1, 16 docmanform.Docrec0, 26 pinSetup0, 30 pupfile0.
''' </summary>
Module rwmod

    ''' <summary>
    ''' Errors 70 and 75 mean another workstation holds the file: wait 2 seconds and retry, asking
    ''' after six tries. True means retry.
    ''' </summary>
    Private Function retryLocked(ByVal openname As String, ByRef nerror As Integer) As Boolean
        If Err.Number <> 70 And Err.Number <> 75 Then Return False
        timedelay(2)
        nerror = nerror + 1
        ' With nerror starting at 0, the first five lock errors retry silently. The sixth comes
        ' after about 12 seconds of waits in all; it resets the count and asks, so choosing Retry
        ' gives five more silent tries.
        If nerror < 6 Then Return True
        nerror = 0
        ' Any other error is not treated as a lock and goes straight to the caller's failure
        ' message.
        Return MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry
    End Function

    Public Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        ' LockReadWrite keeps other processes from reading or writing the file while it is open,
        ' which is what raises errors 70 and 75 elsewhere. Random mode creates a missing file, and
        ' endi is then 0.
        FileOpen(1, openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        ' endi is the record count before the write, rounded: 1030 bytes with ln 100 gives 10.3
        ' and endi 10. A record put at endi + 1 extends the file, but that record is not counted.
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FilePut(1, Utilfile0, rcnum)
        ' Fixed-length mode writes the padded stamp with no length prefix, so it fills exactly one
        ' ln-byte record.
        If typ = 3 Then FilePut(1, Format(Now, "dd/MM/yyyy HH:mm:ss").PadRight(ln), rcnum, True)
        If typ = 4 Then FilePut(1, User0(rcnum), rcnum)
        If typ = 9 Then FilePut(1, memorec0, rcnum)
        If typ = 30 Then FilePut(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
Rep_Error:
        ' Resume runs the failing statement again, usually the FileOpen.
        If retryLocked(openname, nerror) Then Resume
        ' File number 1 is closed even when the open failed. Every routine here uses number 1, so
        ' it must be free when any of them is called.
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
    End Sub

    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        ' A missing file is not an error: endi is 0, the record variables keep their old values
        ' and no message shows.
        If System.IO.File.Exists(openname) = False Then endi = 0 : Exit Sub
        FileOpen(1, openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FileGet(1, Utilfile0, rcnum)
        If typ = 4 Then FileGet(1, User0(rcnum), rcnum)
        If typ = 9 Then FileGet(1, memorec0, rcnum)
        If typ = 30 Then FileGet(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
Rep_Error:
        If retryLocked(openname, nerror) Then Resume
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        ' When NetPath is "" the name resolves against the current directory.
        If System.IO.File.Exists(NetPath & openname) = False Then endi = 0 : Exit Sub
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 5 Then FileGet(1, HEAD0(rcnum), rcnum)
        If typ = 6 Then FileGet(1, AllSetup0, rcnum)
        ' Typ 7 is the menu's MuSetup layout; another program's typ-7 file (InvSetup, which the
        ' linked PasswordForm loads) is left alone.
        If typ = 7 And openname.StartsWith("MuSetup", StringComparison.OrdinalIgnoreCase) Then FileGet(1, CompSetup0, rcnum)
        If typ = 15 Then FileGet(1, HEADtag0(rcnum), 1)
        If typ = 26 Then FileGet(1, pinSetup0, rcnum)
        FileClose(1)
        Exit Sub
Rep_Error:
        If retryLocked(openname, nerror) Then Resume
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        ' Unlike loadone there is no existence check, so a save creates the file under NetPath
        ' when it is absent.
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 6 Then FilePut(1, AllSetup0, rcnum)
        If typ = 7 Then FilePut(1, CompSetup0, rcnum)
        If typ = 16 Then FilePut(1, docmanform.Docrec0, rcnum)
        If typ = 26 Then FilePut(1, pinSetup0, rcnum)
        FileClose(1)
        Exit Sub
Rep_Error:
        If retryLocked(openname, nerror) Then Resume
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    ''' <summary>
    ''' Sets NetPath to the company folder when it holds catnames.fil, else to "".
    ''' </summary>
    Public Sub LoadNetPath(ByVal pathnew As String)
        pathnew = Trim(pathnew)
        ' The trailing "/" lets names be joined straight on, as loadone and saveone do with
        ' NetPath & openname.
        If Microsoft.VisualBasic.Right(pathnew, 1) <> "/" Then pathnew = pathnew + "/"
        ' catnames.fil is what marks a company folder. Without it NetPath is "", and later reads
        ' and writes use the current directory.
        If System.IO.File.Exists(pathnew & "catnames.fil") Then NetPath = pathnew Else NetPath = ""
    End Sub

    Public Sub timedelay(ByVal sec1 As Integer)
        ' Busy-waits on the calling thread without handling other events. Elapsed.Seconds is only
        ' the seconds part, 0 to 59, so sec1 must stay under 60.
        Dim xcstart As New Stopwatch
        xcstart.Start()
        Do While xcstart.Elapsed.Seconds < sec1
        Loop
    End Sub
End Module
