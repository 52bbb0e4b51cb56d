' Reads and writes fixed-length records through VB random-access files on file number 1, checks
' and sets the shared NetPath folder, and offers small helpers for sorting, colors, panel borders
' and starting programs. Each file routine opens, reads or writes its records and closes before
' returning, so one cannot be called while another holds file 1 open. A busy file offers a retry;
' other failures set endi to 0. loadone, saveone and LOADFile build paths as NetPath & openname,
' so NetPath should be set by LoadNetPath first; an empty NetPath leaves the name relative to the
' current folder.
Option Explicit On

Imports System.IO

Module rwmod
    Public Structure computerst
        <VBFixedString(2)> Public cnum0 As String
    End Structure


    Public SortIndex As Integer
    <VBFixedString(5)> Public reci0 As String

    ''' <summary>
    ''' Sorts arr in place over indexes start through last by each element's string form, using a
    ''' parallel key array so any element type works. Example: {3, 10, 2} with start 0 and last 2
    ''' gives keys "3", "10", "2" and ends as {10, 2, 3}, because the keys compare as text.
    ''' insortindex is only stored in SortIndex.
    ''' </summary>
    Public Sub ArraySort(ByRef arr As System.Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        SortIndex = insortindex

        Dim n As Integer, i As Integer
        n = UBound(arr)

        Dim aryt(n) As String
        For i = 0 To n
            aryt(i) = arr.GetValue(i).ToString
        Next i

        Array.Sort(aryt, arr, start, last - start + 1)
    End Sub


    ''' <summary>
    ''' Uses openname as a full path, unlike the NetPath-based routines, and reports the record
    ''' count in endi; only typ 2 also reads record rcnum into Utilfile0.
    ''' </summary>
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim c1utilsfile As New Utilfil
        On Error GoTo openini

        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' LOF divided by the record length, rounded to a whole number by Format, gives the record
        ' count: a 1000-byte file with ln 100 gives 10.
        endi = Val(Format((LOF(1) / ln), "0"))

        If typ = 2 Then
            FileGet(1, Utilfile0, rcnum)
        End If

        FileClose(1)
        Exit Sub

openini:
        ' Errors 70 and 75 mean the file is held by someone else. Resume reruns the statement that
        ' failed after a short busy wait, for as long as the user chooses to retry.
        If Err.Number = 70 Or Err.Number = 75 Then
            Dim kill As Integer
            For kill = 1 To 1000000
            Next kill
            Beep()
            If MsgBox(openname & " is in use or cannot be opened." & Chr(13) & "Press Retry to try again.", _
                MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                Resume
            End If
        End If
        ' Reached on any other error or on Cancel; endi 0 tells the caller nothing was loaded.
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Reads record rcnum into the global picked by typ: 5 into HEAD0(rcnum), 7 into CompSetup0, 26
    ''' into pinSetup0; any other typ only counts records. Only error 70 offers a retry here.
    ''' </summary>
    Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)

        Dim type0 As New head
        Dim comps0 As New CompSetup
        Dim pins0 As New pinSetup
        On Error GoTo openini

        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format((LOF(1) / ln), "0"))
        If typ = 5 Then FileGet(1, HEAD0(rcnum), rcnum)
        If typ = 7 Then FileGet(1, CompSetup0, rcnum)
        If typ = 26 Then FileGet(1, pinSetup0, rcnum)

        FileClose(1)
        Exit Sub

openini:
        If Err.Number = 70 Then
            Dim kill As Integer
            For kill = 1 To 1000000
            Next kill
            If MsgBox(NetPath & openname & " is in use or cannot be opened." & Chr(13) & "Press Retry to try again.", _
                MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(NetPath & " - " & openname & "Record could not be loaded " & Str(Err.Number) & _
            Err.Description)

    End Sub
    ''' <summary>
    ''' Writes the global picked by typ to record rcnum, using the same typ codes as loadone. endi
    ''' is measured before the write, so writing one past the end grows the file but leaves endi at
    ''' the old count.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        On Error GoTo openini

        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format((LOF(1) / ln), "0"))
        If typ = 5 Then FilePut(1, HEAD0(rcnum), rcnum)
        If typ = 7 Then FilePut(1, CompSetup0, rcnum)
        If typ = 26 Then FilePut(1, pinSetup0, rcnum)

        FileClose(1)
        Exit Sub

openini:
        If Err.Number = 70 Then
            Dim kill As Integer
            For kill = 1 To 1000000
            Next kill
            If MsgBox(NetPath & openname & " is in use or cannot be opened." & Chr(13) & "Press Retry to try again.", _
                MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(NetPath & openname & " Record could not be saved " & Str(Err.Number) & _
            Err.Description)

    End Sub
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim type0 As New head
        On Error GoTo openini

        endi = 1
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)

        endi = Val(Format((LOF(1) / ln), "0"))

        ' A file holding fewer than two records, including a newly created empty one, is treated
        ' as new and seeded with ten HEAD0 records: eight with visible defaults and two blank.
        If typ = 5 And endi < 2 Then
            MsgBox("New category file")
            For i = 1 To 8
                HEAD0(i).textdata0 = "<insert text here>"
                HEAD0(i).fontname0 = "MS Sans Serif"
                HEAD0(i).colorname0 = "Black"
                HEAD0(i).sizenum0 = "20"
                HEAD0(i).boldtype0 = "0"
                HEAD0(i).ittype0 = "0"
                HEAD0(i).underline0 = "0"
                HEAD0(i).toppos0 = "0"
                HEAD0(i).leftpos0 = "0"
                HEAD0(i).spare0 = ""

                FilePut(1, HEAD0(i), i)
            Next i
            For i = 9 To 10
                HEAD0(i).textdata0 = ""
                HEAD0(i).fontname0 = ""
                HEAD0(i).colorname0 = ""
                HEAD0(i).sizenum0 = ""
                HEAD0(i).boldtype0 = ""
                HEAD0(i).ittype0 = ""
                HEAD0(i).underline0 = ""
                HEAD0(i).toppos0 = ""
                HEAD0(i).leftpos0 = ""
                HEAD0(i).spare0 = ""

                FilePut(1, HEAD0(i), i)
            Next i
            ' Recounts after seeding; starting from an empty file with a matching ln this gives
            ' 10.
            endi = Val(Format((LOF(1) / ln), "0"))
            FileClose(1)

            Exit Sub
        End If

        ' Loads every record into HEAD0 at the same index, so HEAD0 must reach at least endi; a
        ' smaller array raises an error that lands in the handler.
        For i = 1 To endi
            If typ = 5 Then FileGet(1, HEAD0(i), i)
        Next i

        FileClose(1)
        Exit Sub

openini:
        If Err.Number = 70 Then
            Dim kill As Integer
            For kill = 1 To 1000000
            Next kill
            If MsgBox(NetPath & openname & " is in use or cannot be opened." & Chr(13) & "Press Retry to try again.", _
                MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                Resume
            End If
        End If
        FileClose(1)
        ' Str(i) names the record being handled when the failure happened.
        MsgBox(NetPath & openname & Str(i) & " Record could not be loaded " & Str(Err.Number) & _
            Err.Description)
        endi = 0

    End Sub
    Dim TNetPath As String

    ''' <summary>
    ''' Accepts pathnew as NetPath only when the folder contains catnames.fil.
    ''' </summary>
    Public Sub LoadNetPath(ByVal pathnew As String)
        On Error GoTo NetProbe

        pathnew = Trim(pathnew)
        ' A trailing separator is added so file names can be appended straight onto NetPath.
        If Not Right(pathnew, 1) = "/" Then pathnew = pathnew & "/"

        Dim fi As New System.IO.FileInfo(pathnew & "catnames.fil")
        ' When the marker file is missing there is no Exit Sub, so control falls into NetProbe
        ' with NetPath cleared, just as when an error is raised.
        If Not fi.Exists Then
            NetPath = ""
        Else
            NetPath = pathnew
            Exit Sub
        End If

NetProbe:
        ' Reset closes every open file before the dialogs are shown.
        Reset()

        ' Choosing No ends the whole application; choosing Yes carries on with NetPath left empty.
        If Not MsgBox(NetPath & Chr(13) & "Files were not found or Network not found. " &
             Chr(13) & "Press YES to fix or change" & Chr(13) & "Press NO to exit",
           vbYesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "Invalid Path or Network Path") = vbYes Then
            End
        End If

        MsgBox("Network path has been set but not saved to the GarroNex Folder " & Chr(13) _
               & CurDir() & Chr(13) & "PLEASE Check Company Setups.", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)

        NetPath = ""

    End Sub
    ''' <summary>
    ''' CByte raises an overflow for any component outside 0 to 255 rather than clamping it, so
    ''' callers must pass values in that range.
    ''' </summary>
    Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As System.Drawing.Color
        Return Color.FromArgb(CInt(CByte(redn)), CInt(CByte(greenn)), CInt(CByte(bluen)))

    End Function
    Public Sub panborder(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs, _
        ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
        Dim MyPen As System.Drawing.Pen

        MyPen = New System.Drawing.Pen(RGB(redn, Greenn, Bluen))
        ' sender is late-bound, so it must be a control that exposes DisplayRectangle.
        Dim rc As Rectangle = sender.DisplayRectangle

        ' DrawRectangle covers width plus one by height plus one pixels, so shrinking by one keeps
        ' the right and bottom edges visible: a 100 by 50 panel gets a 99 by 49 rectangle ending
        ' on pixels 99 and 49.
        rc.Height -= 1
        rc.Width -= 1

        e.Graphics.DrawRectangle(MyPen, rc)
        MyPen.Dispose()

    End Sub
    Public Sub loadprogram(ByVal program As String, ByVal noDir As Integer, ByVal noMin As Integer)
        ' noDir 0 resolves program against the current folder; any other value uses it as given.
        ' Rub is a shared variable that also feeds the error message.
        If noDir = 0 Then
            Rub = CurDir() & "/" & program
        Else
            Rub = program
        End If
        On Error GoTo tryagain

        Dim procBackup As New System.Diagnostics.Process
        procBackup.StartInfo.FileName = Rub
        procBackup.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        procBackup.Start()
        ' Dispose releases only this Process object; the started program keeps running.
        procBackup.Dispose()
        Exit Sub
tryagain:
        On Error Resume Next

        MsgBox("PROGRAM FILE COULD NOT LOAD OR IS NOT IN THIS VERSION - " & Rub)
    End Sub
End Module
