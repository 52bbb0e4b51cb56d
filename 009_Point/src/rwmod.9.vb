' Loads this computer's letterhead data and images, reads or seeds the fixed-length user record
' file, launches programs, checks and sets the shared network path, and offers a busy-wait delay.
' The routines share module-level state such as NetPath, computer, HEAD0, User0 and the image
' fields, so NetPath has to be set by LoadNetPath before LOADHEAD or LOADuser build file paths
' from it. File and process errors are ignored or shown in message boxes rather than raised.
Imports System.IO
Imports Microsoft.VisualBasic.Strings
Imports System.Threading
Imports System.Diagnostics
Namespace Point
Partial Module rwmod

    Sub LOADHEAD()
        On Error Resume Next
        Dim inquire As System.IO.FileInfo
        inquire = My.Computer.FileSystem.GetFileInfo(NetPath & "lhead-" & computer & ".fil")

        ' A computer with no letterhead file of its own gets copies of lhead1.fil and the shared
        ' logo images, and its pin setup record is saved with letterhead number 1.
        If inquire.Exists = False Then
            loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
            pinSetup0.letterheadnum0 = "1"
            FileCopy(NetPath & "lhead1.fil", NetPath & "lhead-" & computer & ".fil")
            FileCopy(NetPath & "lheadpic.bmp", NetPath & "lheadpic-" & computer & ".bmp")
            FileCopy(NetPath & "lheadpic.jpg", NetPath & "lheadpic-" & computer & ".jpg")
            inquire = Nothing

            saveone("pinSetup" & computer & ".fil", 1, 1, 26, pinsetupln)
        End If

        ' All 18 letterhead records are read; the image names used below come from HEAD0 entries
        ' 13 to 17, relative to NetPath.
        For I = 1 To 18 Step 1
            loadone("lhead-" & computer & ".fil", 18, I, 5, 6 * 32)
        Next I

        On Error Resume Next
        ' Each old bitmap is disposed before it is replaced, which releases its memory and file
        ' handle. A missing file clears the stored name and uses the white resource image instead.
        If LogoImage IsNot Nothing Then LogoImage.Dispose()
        If System.IO.File.Exists(NetPath & Trim(HEAD0(17).textdata0)) Then
            LogoImage = New Bitmap(NetPath & Trim(HEAD0(17).textdata0))
        Else
            HEAD0(17).textdata0 = ""
            LogoImage = New Bitmap(My.Resources.white)
        End If

        If payImage1 IsNot Nothing Then payImage1.Dispose()
        If System.IO.File.Exists(NetPath & Trim(HEAD0(13).textdata0)) Then
            payImage1 = New Bitmap(NetPath & Trim(HEAD0(13).textdata0))
        Else
            HEAD0(13).textdata0 = ""
            payImage1 = New Bitmap(My.Resources.white)
        End If

        If payImage2 IsNot Nothing Then payImage2.Dispose()
        If System.IO.File.Exists(NetPath & Trim(HEAD0(14).textdata0)) Then
            payImage2 = New Bitmap(NetPath & Trim(HEAD0(14).textdata0))
        Else
            HEAD0(14).textdata0 = ""
            payImage2 = New Bitmap(My.Resources.white)
        End If

        If payImage3 IsNot Nothing Then payImage3.Dispose()
        If System.IO.File.Exists(NetPath & Trim(HEAD0(15).textdata0)) Then
            payImage3 = New Bitmap(NetPath & Trim(HEAD0(15).textdata0))
        Else
            HEAD0(15).textdata0 = ""
            payImage3 = New Bitmap(My.Resources.white)
        End If

        If payImage4 IsNot Nothing Then payImage4.Dispose()
        If System.IO.File.Exists(NetPath & Trim(HEAD0(16).textdata0)) Then
            payImage4 = New Bitmap(NetPath & Trim(HEAD0(16).textdata0))
        Else
            HEAD0(16).textdata0 = ""
            payImage4 = New Bitmap(My.Resources.white)
        End If

    End Sub


    Public Sub LOADuser(openname As String, ByRef endi As Integer, typ As Integer, ln As Integer)
        ' loads follw files
        ' typ 4 = user file
        Dim errn As Integer = 0
        I = 0
        On Error GoTo ERROROPEN
        endi = 1
        FileOpen(1, openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        ' The record count is the file length divided by the record length ln, rounded. For
        ' example, a 3200-byte file with ln 64 gives 50.
        endi = Format(LOF(1) / ln, "0")

        If typ = 4 Then
            ' An empty user file gets 50 blank records numbered 01 to 50 written to it, but endi
            ' stays 0, so none are read back. A non-empty user file is always read as 50 records.
            If endi = 0 Then
                For I = 1 To 50 Step 1
                    User0(I).userNum0 = Format(I, "00")
                    User0(I).username0 = Space(14)
                    User0(I).userEmail0 = Space(50)
                    User0(I).userpin0 = Space(4)
                    FilePut(1, User0(I), I)
                Next I
            Else
                endi = 50
            End If
        End If

        For I = 1 To endi Step 1
            If typ = 4 Then FileGet(1, User0(I), I)
        Next I
        FileClose(1)
        Exit Sub
ERROROPEN:
        ' Errors 70 and 75 are retried once a second. After six failures in a row, Retry resets
        ' the count and Cancel gives up. Any other error, or a cancel, closes the file, reports
        ' the record index and returns endi as 0.
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            errn = errn + 1
            If errn = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), vbRetryCancel + vbSystemModal, "File locked") = vbRetry Then
                    errn = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Str(Err.Number) & Err.Description)
        endi = 0
    End Sub


    Sub loadprogramNoDir(program As String)
        'Runs program  in bizz wizz folder
        Rub = program
        On Error GoTo niceConfig
        Dim p As New Process
        p.StartInfo.FileName = Rub
        p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        p.Start()
        ' Dispose frees only the Process object; the started program keeps running.
        p.Dispose()
        Exit Sub

niceConfig:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)

    End Sub
    Public Sub LoadNetPath(pathnew As String)
        'Sets "NetworkPath" to path provided and sets CurrentDirectory
        On Error GoTo PathNoEXISTS
        pathnew = Trim(pathnew)
        ' A separator is added so file names can be appended directly; "F:\data" becomes
        ' "F:\data/".
        If Right(pathnew, 1) <> "\" And Right(pathnew, 1) <> "/" Then
            pathnew = pathnew & "/"
        End If

        Dim inquire As System.IO.FileInfo
        inquire = My.Computer.FileSystem.GetFileInfo(pathnew & "catnames.fil")
        ' A folder counts as valid only if catnames.fil exists there.
        If inquire.Exists = False Then NetPath = "" : GoTo PathNoEXISTS
        NetPath = pathnew

        If Trim(NetPath) = "" Then NetPath = CurDir() & "/"

        Exit Sub
PathNoEXISTS:
        ' Reset closes every file opened with FileOpen. No ends the application; Yes falls back to
        ' the current directory.
        Reset()
        If MsgBox(NetPath & vbCr & "Files were not found or Network not found. " & vbCr & "Press YES to fix or change" & vbCr & "Press NO to exit", MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "Invalid Path or Network Path") <> MsgBoxResult.Yes Then End
        MsgBox("Network path has been set but not saved to the Bizz Wizz Folder " & vbCr & CurDir() & vbCr & "PLEASE Check Company Setups.", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
        NetPath = CurDir() & "/"
    End Sub

    Public Sub timedelay(ByVal sec1 As Integer)


        Dim sw As New Stopwatch
        sw.Start()
        ' Spins the calling thread until sec1 seconds pass, keeping a core busy; zero or less
        ' returns at once.
        While (sw.Elapsed.TotalSeconds) < sec1

        End While


    End Sub
End Module
End Namespace
