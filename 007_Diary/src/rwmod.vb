' Moves records between fixed-length random-access files and the programs' global records. Most
' routines open one file on a numbered channel, with NetPath in front of the name (the NoPath
' variants take a full path), move one record chosen by rcnum into or out of the global that a
' numeric typ code selects, and close the file before returning. Whole-file scans read the file
' instead as a shared text stream, in blocks of the record length, and cut fields out by character
' position. The routines with an error handler retry file errors 70 and 75 once a second before
' asking the user. The invoice routines are built on loadone and saveone.
Imports System.IO
Imports System.Threading
Module rwmod

    ''' <summary>
    ''' Five-character fixed string that saveone writes as the whole record when typ is 0.
    ''' </summary>
    <VBFixedString(5)> Public reci0 As String
    Private TNetPath As String
    ''' <summary>
    ''' DiaryModule's diaryRec.ToString reads this to choose which key it returns. ArraySort sets it
    ''' before it builds keys, so it must stay unchanged while a sort builds them.
    ''' </summary>
    Public SortIndex As Integer 'When using the quicksort in the Array directly this specifies the index 

    'Large File filepath   PhModule.NetPath
    Public Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        ' Sorts arr(start..last) in place by the string each element's ToString returns. For diary
        ' records SortIndex picks the column: SortIndex 2 with min0 "30" and Recnum0 "7" gives
        ' "00030" followed by "0000000007".
        SortIndex = insortindex
        Dim A As Integer, Aup As Integer
        Aup = UBound(arr)
        ' The keys are built for the whole array from index 0, not only for the range. sL lines up
        ' with arr index for index, because Array.Sort needs keys and items at the same positions.
        Dim sL(Aup) As String

        For A = 0 To Aup
            sL(A) = arr.GetValue(A).ToString()
        Next
        ' Array.Sort moves keys and items together over the same index range, using the default
        ' string comparison. The record number at the end of each diary key keeps equal values in
        ' record order.
        Array.Sort(sL, arr, start, (last - start) + 1)
    End Sub

    ' ==========================================================================================
    ' Opens File and Fills List for ONE given path   
    Public Sub fileFillList(ByVal listtofill As ListBox, ByVal frompath1 As String, ByVal patern As String, Optional ByVal dontclearlist As Integer = 0)
        ' ==========================================================================================
        Dim DIRtosc As String
        ' Any failure, such as a missing folder, goes to the OK/Cancel prompt below.
        On Error GoTo DIRerror
        ' With dontclearlist = 1 the names are added after what the list already holds, so several
        ' folders can be listed in one box.
        If dontclearlist = 1 Then
        Else
            listtofill.Items.Clear() 'Clean up list 
        End If

        Dim onDir As String
        Dim startn As Integer
        For Each onDir In My.Computer.FileSystem.GetFiles(frompath1, FileIO.SearchOption.SearchTopLevelOnly, patern) 'patern
            ' LastIndexOf counts from 0 and Mid from 1, so adding 2 starts just past the last "/".
            ' With no "/" it gives 1, and the full path is added.
            startn = (onDir.ToString.LastIndexOf("/")) + 2
            listtofill.Items.Add(Mid(onDir, startn))
        Next
        listtofill.Refresh()
        ' DoEvents lets the refreshed list paint before the caller carries on.
        Application.DoEvents()
        Exit Sub
DIRerror:

        If MsgBox(" Error in file list load " & vbCr & Trim(DIRtosc) & vbCr & Err.Description & vbCr & "Cancel will end program !", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical) = MsgBoxResult.Cancel Then
            Application.Exit()
        End If
        ' Resume Next continues after the statement that failed. After OK the listing goes on, or
        ' the sub ends with what was already added.
        Resume Next
    End Sub
    ''' <summary>
    ''' Reads record rcnum of NetPath &amp; openname into the global that typ selects (1
    ''' diaryArray0(rcnum), 2 diaryRec0, and so on) and returns the record count in endi.
    ''' LockReadWrite keeps every other opener out until FileClose.
    ''' </summary>
    Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim tryagain As Integer = 0

        On Error GoTo ERRORfileload
        ' A missing file reads nothing and leaves the target record as it was. Callers see endi =
        ' 0.
        If File.Exists(NetPath & openname) = False Then
            endi = 0
            Exit Sub
        End If

        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        ' Format "0" rounds the count, so a trailing part record of more than half a record
        ' counts. For example, 800 bytes at ln 529 is 1.51, which gives endi 2.
        endi = Format(CDbl((LOF(1) / ln)), "0")
        ' Only typ 0 stops here on an empty file; every other typ goes on to its FileGet.
        If endi = 0 And typ = 0 Then
            FileClose(1) : Exit Sub
        End If

        If typ = 1 Then FileGet(1, diaryArray0(rcnum), rcnum)
        If typ = 2 Then FileGet(1, diaryRec0, rcnum)
        If typ = 3 Then FileGet(1, CATREC0, rcnum)
        If typ = 5 Then FileGet(1, HEAD0(rcnum), rcnum)
        If typ = 6 Then FileGet(1, AllSetup0, rcnum)
        If typ = 7 Then FileGet(1, CompSetup0, rcnum)
        If typ = 8 Then FileGet(1, ivCompSetup0, rcnum)

        If typ = 9 Then
            FileGet(1, CHECKcust0, rcnum)
            ' The record type comes from the file name, not from the stored record: "1" for a file
            ' starting with S, "0" otherwise.
            If UCase(Mid(openname, 1, 1)) = "S" Then  'set actTYPE for checking
                CHECKcust0.ActType0 = "1"
            Else
                CHECKcust0.ActType0 = "0"
            End If
        End If
        If typ = 10 Then
            FileGet(1, custrec0, rcnum)
            If UCase(Mid(openname, 1, 1)) = "S" Then  'set actTYPE for checking
                custrec0.ActType0 = "1"
            Else
                custrec0.ActType0 = "0"
            End If
        End If

        If typ = 11 Then
            ' Memo record 1 is never read. Asking for it gives a memo text of two spaces instead.
            If rcnum = 1 Then
                memo0.TextMemo0 = "  "
            Else
                FileGet(1, memo0, rcnum)
            End If
        End If

        If typ = 12 Then
            ' As with memos, notes record 1 is not read and becomes two spaces.
            If rcnum = 1 Then
                notes0.TextNotes0 = "  "
            Else
                FileGet(1, notes0, rcnum)
            End If
        End If

        If typ = 13 Then FileGet(1, contactaray0.cLine0, rcnum)

        If typ = 14 Then FileGet(1, custbank0, rcnum)

        If typ = 20 Then FileGet(1, IvTopRec0, rcnum)

        If typ = 21 Then FileGet(1, IvBot10.line0, rcnum)

        If typ = 22 Then FileGet(1, IvBot20.line0, rcnum)

        If typ = 24 Then FileGet(1, importsetup0, rcnum)
        If typ = 26 Then FileGet(1, pinSetup0, rcnum)
        If typ = 32 Then FileGet(1, rcb0, rcnum)
        If typ = 33 Then FileGet(1, rsb0, rcnum)

        FileClose(1)  'do not change order as will loose pointer orientation
        Exit Sub

ERRORfileload:
        ' Errors 70 and 75 are retried. Each pass waits a second, and Resume runs the failing
        ' statement again, so five failures pass silently in about five seconds. The sixth asks
        ' with RetryCancel: Retry allows five more, and Cancel falls through to the failure
        ' report.
        If Err.Number = 70 Or Err.Number = 75 Then  'if bard deal with error up to 5 times 
            '70= locked
            '75=permission denied
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Any other error, or Cancel, closes channel 1, zeroes endi and reports the error number
        ' and text.
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Writes the global that typ selects to record rcnum of NetPath &amp; openname, with typ codes
    ''' matching loadone's. There is no existence check, so FileOpen creates a missing file.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim tryagain As Integer = 0
        On Error GoTo errorsavefile
        'Opens files individually not getting file list.
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' endi is measured from the length before any write.
        endi = Format(CDbl((LOF(1) / ln)), "0")
        If typ = 0 Then FilePut(1, reci0, rcnum)
        If typ = 1 Then FilePut(1, diaryArray0(rcnum), rcnum)
        If typ = 2 Then FilePut(1, diaryRec0, rcnum)
        If typ = 3 Then FilePut(1, CATREC0, rcnum)
        If typ = 5 Then FilePut(1, HEAD0(rcnum), rcnum)
        If typ = 6 Then FilePut(1, AllSetup0, rcnum)
        If typ = 7 Then FilePut(1, CompSetup0, rcnum)
        If typ = 8 Then FilePut(1, ivCompSetup0, rcnum)
        If typ = 10 Then
            ' A customer record is written only to the slot whose number it carries. If the number
            ' does not match rcnum, nothing is written and a message is shown.
            If Val(custrec0.custnum0) = rcnum Then
                FilePut(1, custrec0, rcnum)
            Else
                MsgBox("There was an error saving supplier Please redo")
            End If
        End If
        If typ = 11 Then FilePut(1, memo0, rcnum)
        If typ = 12 Then FilePut(1, notes0, rcnum)
        If typ = 13 Then FilePut(1, contactaray0.cLine0, rcnum)
        If typ = 14 Then FilePut(1, custbank0, rcnum)

        If typ = 16 Then FilePut(1, docmanform.Docrec0, rcnum)

        If typ = 20 Then FilePut(1, IvTopRec0, rcnum)
        If typ = 21 Then FilePut(1, IvBot10.line0, rcnum)
        If typ = 22 Then FilePut(1, IvBot20.line0, rcnum)

        ' Typ 23 appends: the line goes one past the count taken before the write, and that number
        ' comes back in rcnum. For example, a file of 12 records gets record 13 and rcnum 13.
        If typ = 23 Then FilePut(1, IvBot20.line0, endi + 1) : rcnum = endi + 1
        If typ = 24 Then FilePut(1, importsetup0, rcnum)
        If typ = 26 Then FilePut(1, pinSetup0, rcnum)
        If typ = 32 Then FilePut(1, rcb0, rcnum)
        If typ = 33 Then FilePut(1, rsb0, rcnum)

        FileClose(1)
        Exit Sub
errorsavefile:
        If Err.Number = 70 Or Err.Number = 75 Then  'if busy deal with error up to 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be saved (saveone) " & Str(Err.Number) & " - " & Err.Description)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same as saveone, but openname is a full path with nothing put in front of it. DiaryModule's
    ''' LenOf gives typ 4 for User0(rcnum); typ 5 writes alarmrec0, the record DiaryModule describes
    ''' as shared with Alarm.exe.
    ''' </summary>
    Public Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim tryagain As Integer = 0
        On Error GoTo errorsavefile
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        ' Val turns the rounded count string into a number. The rounding is the same as in
        ' loadone.
        endi = Val(Format(CDbl((LOF(1) / ln)), "0"))
        If typ = 2 Then FilePut(1, Utilfile0, rcnum)
        If typ = 4 Then FilePut(1, User0(rcnum), rcnum)
        If typ = 5 Then FilePut(1, alarmrec0, rcnum)
        If typ = 30 Then FilePut(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
errorsavefile:
        If Err.Number = 70 Or Err.Number = 75 Then  'if not locled  deal with error 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        ' Unlike the other failure messages, this one is Critical and SystemModal.
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Nothing)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Reads record rcnum of a file named by full path. Typ 3 reads into tempalarmrec0, which
    ''' leaves alarmrec0 unchanged.
    ''' </summary>
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim tryagain As Integer = 0
        On Error GoTo ERRORfileload
        ' A missing file reads nothing, and endi comes back 0.
        If File.Exists(openname) = False Then
            endi = 0 : Exit Sub
        End If
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(CDbl((LOF(1) / ln)), "0"))
        If typ = 2 Then FileGet(1, Utilfile0, rcnum)
        If typ = 3 Then FileGet(1, tempalarmrec0, rcnum)
        If typ = 4 Then FileGet(1, User0(rcnum), rcnum)
        If typ = 30 Then FileGet(1, pupfile0, rcnum)
        FileClose(1)  'do not change order as will loose pointer orientation
        Exit Sub
ERRORfileload:
        If Err.Number = 70 Or Err.Number = 75 Then  'if not locked deal with error 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If

        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Finds a free record in memoPath &amp; openname and writes memorec0 there, with its own
    ''' number in Recnum0. The record number comes back in rcnum and the count in endi. A record is
    ''' free when characters 21-22 of its block have the value 0.
    ''' </summary>
    Public Sub FindEmptyMemoRecAndSave(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim tryagain As Integer = 0
        Dim tFile As System.IO.FileInfo
        Dim txtstream As FileStream
        Dim stReader As StreamReader
        Dim char1() As Char
        Dim I As Integer
' Control returns here when the slot found by the scan is already taken by the time the file is
' opened to write, so the scan runs again.
Xtryagain:
        On Error GoTo ERRORfileload
        endi = 1
        tFile = New System.IO.FileInfo(memoPath & openname)
        ' A file that does not exist yet starts at record 1.
        If Not tFile.Exists Then  'create New File
            rcnum = 1
        Else
            ' The scan reads the file as text through a stream that others may share. Each block
            ' of ln characters counts as one record.
            txtstream = New FileStream(memoPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            endi = CDbl((txtstream.Length / ln))

            stReader = New StreamReader(txtstream)
            ReDim char1(ln)  '

            rcnum = 0

            For I = 1 To endi
                stReader.ReadBlock(char1, 0, ln)

                If Val(Mid(New String(char1), 21, 2)) = 0 Then rcnum = I : Exit For
            Next
            ' With no free slot the new record goes one past the last: 30 full records give rcnum
            ' 31, and endi 31.
            If rcnum = 0 Then
                endi = endi + 1
                rcnum = endi
            End If

            ' Only a warning depends on the count; nothing stops the file growing past 450
            ' records.
            If endi > 450 Then MsgBox("Memo list will be full soon please delete old Memos to make more room!", MsgBoxStyle.Critical)
            stReader = Nothing
            txtstream.Close()

        End If
        'search for free file and use it , if there is none create new one
        FileOpen(1, memoPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        ' The slot is read again while the file is held with LockReadWrite. From0 still being zero
        ' means nobody wrote to the slot after the scan.
        FileGet(1, mtemprec0, rcnum)
        If Val(mtemprec0.From0) = 0 Then

            memorec0.Recnum0 = rcnum.ToString
            FilePut(1, memorec0, rcnum)
            ' Record 1 also gets memotag0 "1" after every save.
            FileGet(1, mtemprec0, 1) : mtemprec0.memotag0 = "1" : FilePut(1, mtemprec0, 1) 'set tag to mark file

            FileClose(1) : Exit Sub
        Else
            ' The slot was filled between the scan and the open, so the file is closed and the
            ' search starts again.
            FileClose(1)
            GoTo Xtryagain
        End If

ERRORfileload:
        If Err.Number = 70 Or Err.Number = 75 Then  'if not locked deal with error 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(memoPath & openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        stReader = Nothing
        If Not txtstream Is Nothing Then
            txtstream.Close()
        End If

        FileClose(1)
        MsgBox(memoPath & openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads invoice rcnum of book Prefix into the invoice globals. The top record is read first
    ''' because it holds the page length, the page-2 record number and the account number that the
    ''' later reads use.
    ''' </summary>
    Public Sub loadInvoice(ByVal Prefix As String, ByVal rcnum As Integer)
        Dim i As Integer
        Dim readname As String
        Dim endi As Integer = 0
        'Load Iv Top
        readname = Prefix & "invtop.iv3"
        loadone(readname, endi, rcnum, 20, IvTopLn)
        'Load Iv Bot
        readname = Prefix & "invbot.iv4"
        endi = 0
        loadone(readname, endi, rcnum, 21, IvbotLn)

        For i = 0 To 19
            ivlist0(i + 1) = IvBot10.line0(i)
        Next
        'if page 2 load
        If (Val(IvTopRec0.PageLen0) > 20 And Val(IvTopRec0.Page2recnum0) > 0) Then
            readname = Prefix & "invbot2.iv4"
            endi = 0
            ' Val(...) is passed to a ByRef parameter as a temporary value, so loadone cannot
            ' change the number stored in IvTopRec0.
            loadone(readname, endi, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            For i = 0 To 59
                ivlist0(i + 21) = IvBot20.line0(i)
            Next

        Else
            For i = 0 To 59 : cleanInvline(ivlist0(i + 21)) : Next
        End If
        'add to origional for compare
        For i = 1 To 80
            ' IvListOrig0 keeps a copy of all 80 lines as loaded, for comparing against later
            ' edits.
            IvListOrig0(i) = ivlist0(i)
        Next
        'load customer & tax info
        readname = "Anamedata.bw3"
        endi = 0
        ' The customer record at Actnum0 is read from Anamedata.bw3 into custrec0. Its ActType0
        ' becomes "0" because that file name does not start with S.
        loadone(readname, endi, Val(IvTopRec0.Actnum0), 10, custln)
        Exit Sub

    End Sub
    ''' <summary>
    ''' Writes the invoice in the reverse order of loadInvoice: the bottom lines, then page 2, then
    ''' the top record last. That way the top record is saved with any page-2 record number assigned
    ''' along the way.
    ''' </summary>
    Public Sub saveInvoice(ByVal Prefix As String, ByVal rcnum As Integer)
        Dim readname As String
        Dim endi As Integer = 0
        Dim i As Integer
        For i = 0 To 19
            IvBot10.line0(i) = ivlist0(i + 1)
        Next
        readname = Prefix & "invbot.iv4"
        endi = 0
        saveone(readname, endi, rcnum, 21, IvbotLn)

        ' With 20 lines or fewer, page 2 is not written and Page2recnum0 stays as it was.
        If Val(IvTopRec0.PageLen0) > 20 Then  'check if next page has infomaion

            For i = 0 To 59
                IvBot20.line0(i) = ivlist0(i + 21)
            Next
            ' An existing page 2 is rewritten in place. A new one is appended with typ 23, and
            ' saveone passes the new record number back through J for Page2recnum0; for example, a
            ' 12-record invbot2.iv4 gives 13.
            If Val(IvTopRec0.Page2recnum0) > 0 Then 'ither save record or find new free place
                'rewrite page 2
                readname = Prefix & "invbot2.iv4"
                endi = 0
                saveone(readname, endi, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            Else
                readname = Prefix & "invbot2.iv4"
                saveone(readname, 0, J, 23, Ivbot2Ln)  'findnextfreerecord
                IvTopRec0.Page2recnum0 = J.ToString  'if page needed find free record
            End If
        End If
        'save Topos
        IvTopRec0.recordnum0 = rcnum.ToString
        ' recordnum0 and IPre0 are set from the arguments, so the top record names its own slot
        ' and book.
        IvTopRec0.IPre0 = Prefix
        readname = Prefix & "invtop.iv3"
        endi = 0
        saveone(readname, endi, rcnum, 20, IvTopLn)
    End Sub
    ''' <summary>
    ''' Adds to Due(0) and overDue(0), with counts in Duecnt and Ovduecnt, each record of NetPath
    ''' &amp; openname with N, L or H at char 7 whose chars 16-20 or 21-25 equal actnum. The totals
    ''' and counts are only added to, never reset here.
    ''' </summary>
    Public Sub LOADInvDueTotals(ByVal openname As String, ByRef endi As Integer, ByRef actnum As Integer, ByVal ln As Integer)
        Dim tryagain As Integer = 0
        On Error GoTo ERRORfileload
        If File.Exists(NetPath & openname) = False Then
            endi = 0 : Exit Sub
        End If
        ' The random open only finds the record count and returns early on an empty file. The scan
        ' itself uses a shared read stream.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(CDbl((LOF(2) / ln)), "0")

        If endi = 0 Then FileClose(2) : Exit Sub
        FileClose(2)
        Dim txtstream As FileStream
        Dim stReader As StreamReader
        Dim char1() As Char
        Dim custnum As Integer, invactnum As Integer
        Dim cusADT As String
        Dim LinDue As Double
        Dim linam As Decimal

        endi = 1
        txtstream = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)

        endi = CDbl((txtstream.Length / ln))

        stReader = New StreamReader(txtstream)
        ReDim char1(ln)  '

        Dim linestr As String
        For I As Integer = 1 To endi
            stReader.ReadBlock(char1, 0, ln)

            linestr = New String(char1)
            cusADT = Mid(linestr, 7, 1)

            If cusADT = "N" Or cusADT = "L" Or cusADT = "H" Then
                'get occurance
                custnum = Val(Mid(linestr, 16, 5))
                invactnum = Val(Mid(linestr, 21, 5))
                If custnum = actnum Or invactnum = actnum Then
                    ' Due day on a 360-day year: year (359-362) times 360, plus month (357-358)
                    ' times 30, plus day (351-352). Then "M" at 354 adds 31; otherwise the two
                    ' digits at 355-356 plus 1 are added. For example, year 0001, month 02, day 05
                    ' with "14" gives 360 + 60 + 5 + 14 + 1 = 440.
                    LinDue = Val(Mid(linestr, 359, 4)) * 360 + Val(Mid(linestr, 357, 2)) * 30 + Val(Mid(linestr, 351, 2))
                    If Mid(linestr, 354, 1) = "M" Then
                        LinDue = LinDue + 30 + 1
                    Else
                        LinDue = LinDue + Val(Mid(linestr, 355, 2)) + 1
                    End If
                    ' Open amount is chars 449-459 less chars 460-469; 150.00 less 50.00 gives
                    ' 100.
                    linam = CDec(Val(Mid(linestr, 449, 11)) - Val(Mid(linestr, 460, 10)))
                    ' A nonzero amount past its due day counts as overdue. Everything else, zero
                    ' amounts included, is added to Due, but only nonzero amounts raise Duecnt.
                    If todaynumber > LinDue And linam <> 0 Then
                        overDue(0) = overDue(0) + linam
                        Ovduecnt = Ovduecnt + 1
                    Else
                        Due(0) = Due(0) + linam
                        If linam <> 0 Then Duecnt = Duecnt + 1
                    End If
                End If
            End If

        Next
        stReader = Nothing
        txtstream.Close()
        Exit Sub

ERRORfileload:
        If Err.Number = 70 Or Err.Number = 75 Then  'if not locked deal with error 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        stReader = Nothing
        If Not txtstream Is Nothing Then
            txtstream.Close()
        End If

        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description & " LOADInvDueTotals")
        endi = 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Counts, per customer, the invoices in book prefix whose lines contain findtext followed by a
    ''' space. Each hit adds one to tagcust at the number in chars 16-20 of the top record.
    ''' </summary>
    Public Sub LOADInvListFile(ByVal prefix As String, ByVal findtext As String)
        Dim tryagain As Integer = 0
        Dim endi As Integer
        Dim custnum As Integer
        On Error GoTo ERRORfileload
        If File.Exists(NetPath & prefix & "invtop.iv3") = False Then
            Exit Sub
        End If
        Dim txtstream As FileStream
        Dim txtstreamBot As FileStream
        Dim Bot As FileStream
        Dim stReader As StreamReader
        Dim bot1 As StreamReader
        Dim Bot2 As StreamReader
        Dim char1() As Char
        Dim char2() As Char
        Dim char3() As Char
        Dim I As Integer
        Dim itenlin As String
        Dim iNum As Integer
        ''open file
        txtstream = New FileStream(NetPath & prefix & "invtop.iv3", FileMode.Open, FileAccess.Read, FileShare.ReadWrite, IvTopLn)
        endi = CDbl((txtstream.Length / IvTopLn))

        If endi = 0 Then
            If Not txtstream Is Nothing Then txtstream.Close()
            Exit Sub
        End If
        itenlin = prefix & "invbot2.iv4" : iNum = 0
        ' Typ 100 matches no branch in saveone, so this call only opens invbot2.iv4, creating it
        ' when missing, and returns its record count in iNum. The FileMode.Open below would fail
        ' on a missing file.
        saveone(itenlin, iNum, 0, 100, Ivbot2Ln)

        txtstreamBot = New FileStream(NetPath & prefix & "invbot.iv4", FileMode.Open, FileAccess.Read, FileShare.ReadWrite, IvbotLn)
        Bot = New FileStream(NetPath & prefix & "invbot2.iv4", FileMode.Open, FileAccess.Read, FileShare.ReadWrite, Ivbot2Ln)
        stReader = New StreamReader(txtstream)
        bot1 = New StreamReader(txtstreamBot)  'linebot
        Bot2 = New StreamReader(Bot)
        ReDim char1(Ivbot2Ln) : ReDim char2(IvbotLn) : ReDim char3(IvTopLn)  '
        Dim topline As String
        Dim botline As String
        Dim top1line As String
        CNT = 0
        For I = 1 To endi

            bot1.ReadBlock(char2, 0, IvbotLn) : botline = New String(char2)
            stReader.ReadBlock(char3, 0, IvTopLn) : top1line = New String(char3)
            CNT = CNT + 1
            ' The progress label is redrawn once every 500 records.
            If CNT > 500 Then
                custForm.LoadingLabel.Text = "Searching " & prefix & I : custForm.LoadingLabel.Update() : CNT = 0
            End If
            custnum = Val(Mid(top1line, 16, 5))
            ' With paidck ticked, records without "P" at char 7 are skipped.
            If custForm.paidck.Checked = True Then
                If Mid(top1line, 7, 1) <> "P" Then
                    Continue For  'if pad only is checked dont show unpaid
                End If
            End If
            ' Only the line is uppercased, so findtext has to be uppercase already to match. The
            ' space after findtext means "BOLT" finds "BOLT 10MM" but not "BOLTS".
            If InStr(UCase(" " & botline), findtext & " ") > 0 Then GoTo NEXTNOW 'if item found in bottom record

            K = Val(Mid(top1line, 11, 5))  'page2 record No
            If K > 0 Then
                ' Page-2 records have a fixed length, so record n starts at Ivbot2Ln*(n-1).
                ' DiscardBufferedData is needed because the reader has already buffered text from
                ' its old position.
                Bot.Seek((Ivbot2Ln * (K - 1)), SeekOrigin.Begin)
                Bot2.DiscardBufferedData()
                Bot2.ReadBlock(char1, 0, Ivbot2Ln) : topline = New String(char1)
                If InStr(UCase(" " & topline), findtext & " ") > 0 Then GoTo NEXTNOW
            Else
                ' No page 2 and no hit on page 1 moves on to the next record.
                Continue For
            End If
            Continue For
NEXTNOW:
            tagcust(custnum) = tagcust(custnum) + 1

        Next
        stReader = Nothing
        bot1 = Nothing
        Bot2 = Nothing

        If Not txtstream Is Nothing Then txtstream.Close()
        If Not txtstreamBot Is Nothing Then txtstreamBot.Close()
        If Not Bot Is Nothing Then Bot.Close()

        Exit Sub

ERRORfileload:
        If Err.Number = 70 Or Err.Number = 75 Then  'if not locked deal with error 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox("Book " & prefix & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        stReader = Nothing
        bot1 = Nothing
        Bot2 = Nothing

        If Not txtstream Is Nothing Then txtstream.Close()
        If Not txtstreamBot Is Nothing Then txtstreamBot.Close()
        If Not Bot Is Nothing Then Bot.Close()
        MsgBox("Book " & prefix & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Reads a whole file into cat0 (typ 2, under NetPath) or User0 (typ 4, openname as a full
    ''' path), records 1..endi. Any other typ opens the file and reads nothing into either array.
    ''' </summary>
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim tryagain As Integer = 0
        Dim I As Integer
        On Error GoTo ERRORfileload
        endi = 1
        If typ = 4 Then
            FileOpen(1, openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        Else
            FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        End If

        endi = Format(CDbl((LOF(1) / ln)), "0")
        ' A category file with fewer than 150 records gets 150 default categories, numbered 001 to
        ' 150 and named XXX, written over records 1-150. The sub then returns without reading,
        ' because cat0 already holds those values.
        If typ = 2 And endi < 150 Then
            For I = 1 To 150
                ' Right("000" & n, 3) pads the number to three digits, so 7 becomes 007.
                cat0(I).catrec0 = Microsoft.VisualBasic.Right("000" & Microsoft.VisualBasic.Trim(Str(I)), 3)
                cat0(I).catnam0 = "XXX" & Space(22) : cat0(I).catgroup0 = "2" : cat0(I).catper0 = "  0"
                cat0(I).Field10 = "   " : cat0(I).Field20 = "   " : cat0(I).Field30 = "   " : cat0(I).Field40 = "   "
                cat0(I).tag0 = "0" : cat0(I).defBank0 = "0"
                cat0(I).asktax0 = "0"
                cat0(I).askPersonal0 = "0"
                cat0(I).sparecat0 = Space(11)
                FilePut(1, cat0(I), I)
            Next
            FileClose(1) : Exit Sub
        End If
        'load user file
        If typ = 4 Then
            ' An empty or short user file gets blank numbered users up to 50, then is read as
            ' exactly 50 records.
            If endi < 50 Then
                For I = endi + 1 To 50
                    User0(I).userNum0 = Format(I, "00") : User0(I).username0 = Space(14) : User0(I).userEmail0 = Space(50)
                    User0(I).userpin0 = Space(4)
                    FilePut(1, User0(I), I)
                Next
            End If
            endi = 50
        End If

        For I = 1 To endi

            If typ = 2 Then FileGet(1, cat0(I), I)
            If typ = 4 Then FileGet(1, User0(I), I)
        Next

        FileClose(1) 'do not change order as will loose pointer orientation
        Exit Sub

ERRORfileload:
        If Err.Number = 70 Or Err.Number = 75 Then  'if not locked deal with error 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Str(Err.Number) & Err.Description)
        endi = 0
        Exit Sub

    End Sub
    ''' <summary>
    ''' Reserves a new customer slot in NetPath &amp; openname: the first record from 2 up that is
    ''' blank both in custaray0 and on disk, otherwise one past the end. A cleared record named NEW
    ''' NAME is written there, and the non-blank name marks the slot as taken.
    ''' </summary>
    Public Sub Savenewcust(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim tryagain As Integer = 0
        On Error GoTo errorsavefile
        'Opens files individually not getting file list.
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(CDbl((LOF(1) / ln)), "0")
        Dim I As Integer

        rcnum = 0
        For I = 2 To endi 'not 0 as used as HEADER !
            ' custaray0 is checked first, so the disk is read only for slots the array shows as
            ' blank.
            If Trim(custaray0(I).name0) = "" Then 'not set yet only emty in aray if line above has name! 
                FileGet(1, CHECKcust0, I)
                If Trim(CHECKcust0.name0) = "" Then rcnum = I : Exit For 'not set yet only emty in aray if line above has name! 

            End If
        Next
        ' An empty file is treated as holding only the header, so the first customer goes to
        ' record 2. A 7-record file with no blank slot gives rcnum 8.
        If rcnum = 0 Then
            If endi = 0 Then endi = 1
            rcnum = endi + 1

            endi = endi + 1

            ' Past 30000 records nothing is written, and endi comes back 0.
            If endi > 30000 Then MsgBox("Customer & Suppliers File is FULL 30000 only") : FileClose(1) : endi = 0 : Exit Sub
        End If


        'new Number as per Name   
        ClearcustRecord()
        ' custnum0 is the record number in five digits, such as 00008. saveone's typ 10 check
        ' later compares this number with rcnum.
        custrec0.custnum0 = Trim(Format$(rcnum, "00000")) : custrec0.name0 = "NEW NAME"
        FilePut(1, custrec0, rcnum)
        FileClose(1)
        Exit Sub
errorsavefile:
        If Err.Number = 70 Or Err.Number = 75 Then  'if busy deal with error up to 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Save New Cust Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Adds records 2..end of NetPath &amp; openname to custaray0 after arayendi, cutting fields
    ''' out by character position; record 1 is the header. arayendi is only added to: starting from
    ''' 0, a 4-record file fills custaray0(1..3) and leaves arayendi 3.
    ''' </summary>
    Public Sub Loadcust(ByVal openname As String, ByRef arayendi As Integer, ByVal ln As Integer)
        ' can not use the one as only 1 line is changed with  no array position
        Dim tryagain As Integer = 0
        On Error GoTo ERRORfileload
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        Dim endi1 As Integer
        endi1 = Format(CDbl((LOF(2) / ln)), "0")
        ' Fewer than two records means the file holds only the header, and nothing is added.
        If endi1 < 2 Then
            FileClose(2) : Exit Sub
        Else
            FileClose(2)
        End If
        endi1 = 1
        Dim txtstream As FileStream
        Dim stReader As StreamReader
        Dim char1() As Char

        txtstream = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi1 = CDbl((txtstream.Length / ln))

        stReader = New StreamReader(txtstream)
        ReDim char1(ln)  '
        ' This first read skips the header record.
        stReader.ReadBlock(char1, 0, ln)
        Dim linestr As String
        Dim I As Integer
        For I = 2 To endi1

            stReader.ReadBlock(char1, 0, ln)
            linestr = New String(char1)

            arayendi = arayendi + 1

            ' custnum0 comes from the record's position in the file, not from its text.
            custaray0(arayendi).custnum0 = Trim(Format$(I, "00000")) : custaray0(arayendi).name0 = Mid(linestr, 6, 40) : custaray0(arayendi).first0 = Mid(linestr, 46, 15)
            custaray0(arayendi).contact0 = Mid(linestr, 61, 30) : custaray0(arayendi).add0 = Mid(linestr, 91, 50) : custaray0(arayendi).city0 = Mid(linestr, 141, 40)
            custaray0(arayendi).post0 = Mid(linestr, 181, 8) : custaray0(arayendi).ph0 = Mid(linestr, 189, 14) : custaray0(arayendi).fax0 = Mid(linestr, 203, 14)
            custaray0(arayendi).MOB0 = Mid(linestr, 217, 14) : custaray0(arayendi).term0 = Mid(linestr, 231, 2)
            custaray0(arayendi).spare10 = Mid(linestr, 233, 16)
            custaray0(arayendi).code0 = Mid(linestr, 249, 16) : custaray0(arayendi).pointYN0 = Mid(linestr, 265, 1) : custaray0(arayendi).pointBAL0 = Mid(linestr, 266, 14)

            custaray0(arayendi).lastinv0 = Mid(linestr, 280, 6) : custaray0(arayendi).lastdate0 = Mid(linestr, 286, 10)

            ' In a file starting with S, rate0 is always "C". Elsewhere a stored "C" becomes "R",
            ' so "C" marks supplier entries only.
            If UCase(Mid(openname, 1, 1)) = "S" Then  'set actTYPE for suppliers = C
                custaray0(arayendi).rate0 = "C"
            Else
                custaray0(arayendi).rate0 = Mid(linestr, 296, 1) : If custaray0(arayendi).rate0 = "C" Then custaray0(arayendi).rate0 = "R"
            End If
            custaray0(arayendi).md0 = Mid(linestr, 297, 1)
            custaray0(arayendi).credact0 = Mid(linestr, 298, 15)
            custaray0(arayendi).taxnum0 = Mid(linestr, 313, 14)
            custaray0(arayendi).serday0 = Mid(linestr, 327, 3)
            custaray0(arayendi).email0 = Mid(linestr, 330, 48)
            custaray0(arayendi).LINK0 = Mid(linestr, 378, 5)
            custaray0(arayendi).add2Tag0 = Mid(linestr, 383, 1)
            custaray0(arayendi).Dadd0 = Mid(linestr, 384, 50)
            custaray0(arayendi).Dcity0 = Mid(linestr, 434, 40)

            custaray0(arayendi).Dpost0 = Mid(linestr, 474, 8)
            custaray0(arayendi).locktag0 = Mid(linestr, 482, 1)

            custaray0(arayendi).doc0 = Mid(linestr, 483, 1)
            custaray0(arayendi).ccat0 = Mid(linestr, 484, 3)

            custaray0(arayendi).ActToPay0 = Mid(linestr, 487, 1)
            If UCase(Mid(openname, 1, 1)) = "S" Then  'set actTYPE for checking
                custaray0(arayendi).ActType0 = "1"
            Else
                custaray0(arayendi).ActType0 = "0"
            End If
            custaray0(arayendi).spare0 = Mid(linestr, 489, 13)

            custaray0(arayendi).employtag0 = Mid(linestr, 502, 1)
            custaray0(arayendi).contactNum0 = Mid(linestr, 503, 1)
            ' chTag0 starts blank for every loaded entry.
            custaray0(arayendi).chTag0 = " "
            custaray0(arayendi).nogstTag0 = Mid(linestr, 505, 1)
            custaray0(arayendi).deActive0 = Mid(linestr, 506, 1)

            custaray0(arayendi).CredLimit0 = Mid(linestr, 507, 6)
            custaray0(arayendi).spare20 = Mid(linestr, 513, 16)
            custaray0(arayendi).SMSF0 = Mid(linestr, 529, 1)
            custaray0(arayendi).SupWAdd0 = Mid(linestr, 530, 45)
            custaray0(arayendi).free0 = Mid(linestr, 575, 1)  'only changes on save backup not all at once.
        Next

        stReader = Nothing
        txtstream.Close()
        Exit Sub

ERRORfileload:
        If Err.Number = 70 Or Err.Number = 75 Then  'if not locked deal with error 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        stReader = Nothing
        If Not txtstream Is Nothing Then
            txtstream.Close()
        End If

        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi1 = 0
        Exit Sub
    End Sub
    '----------------------load path made 
    Public Sub LoadNetPath(ByVal pathnew As String)
        ' this only loads user on loadsetup
        On Error GoTo RESETPATH

        ' A trailing separator is added so file names can be added directly to the path.
        pathnew = Trim(pathnew)
        ' A path ending in either separator is kept as it is; otherwise "/" is added, so "data"
        ' becomes "data/".
        If Right(pathnew, 1) <> "\" And Right(pathnew, 1) <> "/" Then pathnew = pathnew & "/" ' may be for access denail

        Dim tFile As System.IO.FileInfo
        ' The folder is accepted only if catnames.fil is in it.
        tFile = New System.IO.FileInfo(pathnew & "catnames.fil")
        If tFile.Exists = False Then
            ' There is no Exit Sub on this branch, so control runs on into the RESETPATH block and
            ' asks the user.
            NetPath = ""
        Else
            NetPath = pathnew

            If Trim(NetPath) = "" Then
                NetPath = CurDir() & "/"
            End If

            Exit Sub
        End If

RESETPATH:
        ' Reset closes every file opened with FileOpen before the prompt.
        Reset()

        ' No ends the program at once with End. Yes sets NetPath to the current folder.
        If MsgBox(NetPath & vbCr & "Files were not found or Network not found. " & vbCr & "Press YES to fix or change" & vbCr & "Press NO to exit", CType(4 + 16 + 4096, MsgBoxStyle), "Invalid Path or Network Path") <> vbYes Then
            End

        Else
            MsgBox("Network path has been set but not saved to the GarroNex Folder " & vbCr & CurDir() & vbCr & "PLEASE Check Company Setups.", CType(16 + 32 + 4096, MsgBoxStyle), Nothing)
            NetPath = CurDir() & "/"
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Reads the first row of the import file into fieldlist(1..), one character at a time,
    ''' splitting at Chr(DL), CR and LF. It returns the number of fields seen in endi and stops once
    ''' field number fields is reached.
    ''' </summary>
    Public Sub Loadimportfields(ByVal openname As String, ByRef endi As Integer, ByVal fields As Integer, ByVal DL As Integer)
        Dim tryagain As Integer = 0
        On Error GoTo ERRORfileload

        Dim tFile As System.IO.FileInfo
        tFile = New System.IO.FileInfo(openname)
        If tFile.Exists = False Then
            MsgBox("No file was found at " & openname, MsgBoxStyle.Critical)
            Importform.noFileLabel.Visible = True
            Importform.FieldsBox.Text = "0"
            Exit Sub
        End If

        Importform.noFileLabel.Visible = False
        'check how many fields
        endi = 1
        Dim txtstream As FileStream
        Dim stReader As StreamReader
        txtstream = New FileStream(openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        ' Files under 100 bytes are refused, and endi comes back 0.
        If txtstream.Length < 100 Then
            MsgBox("File to small to do import", MsgBoxStyle.Critical)
            txtstream.Close()
            endi = 0
            Exit Sub
        End If
        endi = txtstream.Length
        stReader = New StreamReader(txtstream)

        ' fieldlist has two slots more than fields, leaving room for the line-end marker at FI +
        ' 1.
        ReDim fieldlist(fields + 2)
        Dim FI As Integer = 1
        Dim spacen As Integer = 0
        Dim char1(0) As Char
        For I = 1 To endi
            If stReader.Read(char1, 0, 1) = 0 Then Exit For

            If New String(char1) <> "" Then
                ' spacen = 1 means the last character was a separator, so the next ordinary
                ' character starts a new field.
                If New String(char1) = vbCr Or New String(char1) = vbLf Or New String(char1) = Chr(DL) Then
                    ' A delimiter straight after a separator adds a space to the current field and
                    ' moves on one. With DL 44, "a,b,,c" gives "a", "b ", nothing, then "c", and
                    ' endi 4.
                    If spacen = 1 And New String(char1) = Chr(DL) Then
                        fieldlist(FI) = fieldlist(FI) + " " : FI = FI + 1
                    End If
                    If New String(char1) = vbCr Or New String(char1) = vbLf Then
                        ' A line end puts "CR -" in the next field, showing where the first row
                        ' stops.
                        fieldlist(FI + 1) = "CR -"
                    End If
                    If FI = fields Then Exit For
                    spacen = 1
                Else
                    If spacen = 1 Then
                        spacen = 0 : FI = FI + 1
                    End If
                    fieldlist(FI) = fieldlist(FI) + New String(char1)
                End If
            Else
            End If
        Next

        stReader = Nothing

        endi = FI
        txtstream.Close()
        Exit Sub
ERRORfileload:
        If Err.Number = 70 Or Err.Number = 75 Then  'if not locked deal with error 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        stReader = Nothing
        If Not txtstream Is Nothing Then
            txtstream.Close()
        End If
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0

        Exit Sub
    End Sub

    ''' <summary>
    ''' Imports each row of openname as a new record in NetPath &amp; openname2, after the existing
    ''' records. A file of 10 records gives importnum 10 and a first import at record 11; an empty
    ''' one starts at 2.
    ''' </summary>
    Public Sub Loadimportdata(ByVal openname As String, ByVal openname2 As String, ByRef endi As Integer, ByVal fields As Integer, ByVal DL As Integer)

        Dim tryagain As Integer = 0
        Dim linecount1 As Integer

        On Error GoTo ERRORfileload
        Dim tFile As System.IO.FileInfo
        tFile = New System.IO.FileInfo(openname)
        If tFile.Exists = False Then
            MsgBox("No file was found at " & openname, MsgBoxStyle.Critical)
            Exit Sub
        End If

        endi = 1
        Dim txtstream As FileStream
        Dim stReader As StreamReader
        Dim char1(0) As Char

        txtstream = New FileStream(openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)

        ' Channel 3 stays open on the target file for the whole import.
        FileOpen(3, NetPath & openname2, OpenMode.Random, , OpenShare.LockReadWrite, custln)
        linecount1 = 1
        linecount1 = Format(CDbl((LOF(3) / custln)), "0")
        If linecount1 < 1 Then linecount1 = 1
        importnum = linecount1
        linecount1 = linecount1 + 1
        If txtstream.Length < 100 Then
            MsgBox("File to small to do import", MsgBoxStyle.Critical)
            txtstream.Close()
            FileClose(3)
            endi = 0
            Exit Sub
        End If
        endi = txtstream.Length
        stReader = New StreamReader(txtstream)

        ReDim fielddata(fields + 2)
        Dim fi As Integer ' used in code as to avoid confusion
        fi = 1
        Dim spacen As Integer = 0
        Dim atend As Integer = 0

        'index "3" is file #
        For I = 1 To endi + 1
            ' custrec0 is cleared on every character read, so each row starts from a cleared
            ' record whose ActType0 follows the target file's first letter.
            ClearcustRecord()
            If UCase(Mid(openname2, 1, 1)) = "S" Then  'set actTYPE for suppliers = C
                custrec0.ActType0 = "1"
            Else
                custrec0.ActType0 = "0"
            End If
            If stReader.Read(char1, 0, 1) = 0 Then
                ' At the end of the file one line break is supplied, so a last row without one
                ' is still written (a last run of blanks is not a row).
                If atend = 1 Or Trim(Join(fielddata, "")) = "" Then Exit For
                char1(0) = ControlChars.Lf : atend = 1
            End If
            If New String(char1) <> "" Then
                If New String(char1) = vbCr Or New String(char1) = vbLf Or New String(char1) = Chr(DL) Then
                    If spacen = 1 And New String(char1) = Chr(DL) Then
                        ' Here the field number moves first, so an empty field holds a space:
                        ' "a,b,,c" gives "a", "b", " ", "c".
                        fi = fi + 1 : fielddata(fi) = fielddata(fi) + " "
                    End If
                    ' And binds tighter than Or, so a row ends at field number fields, or at CR or
                    ' LF once fi is above 0. After a row fi is 0, so the LF of a CR LF pair does
                    ' not write a second row.
                    If fi = fields Or New String(char1) = vbCr And fi > 0 Or New String(char1) = vbLf And fi > 0 Then
                        'make data record for both browse and data record
                        Importform.MakeImportrec(linecount1)
                        custrec0.custnum0 = linecount1.ToString & " " : FilePut(3, custrec0, linecount1)
                        If custrec0.ActType0 = "0" Then  'makes ANAME.bw1 otherwise SNAME.bw1
                            saveone("ANameMemo.bw1", 0, linecount1, 11, 256) 'blank memo 
                            saveone("ANameNote.bw1", 0, linecount1, 12, 2000) 'blank Notes 
                            saveone("ANamecont.bw1", 0, linecount1, 13, 750) 'blank contacts 

                        Else
                            saveone("SNameMemo.bw1", 0, linecount1, 11, 256) 'blank memo 
                            saveone("SNameNote.bw1", 0, linecount1, 12, 2000) 'blank Notes
                            saveone("SNamecont.bw1", 0, linecount1, 13, 750) 'blank contacts 
                        End If
                        ReDim fielddata(fields + 2)

                        linecount1 = linecount1 + 1

                        fi = 0

                    End If
                    spacen = 1
                Else
                    If spacen = 1 Then
                        spacen = 0 : fi = fi + 1
                    End If
                    ' Double quotes are dropped from field text.
                    If New String(char1) <> """" Then fielddata(fi) = fielddata(fi) + New String(char1)

                End If
            Else
            End If
        Next 'I as count of characters
        stReader = Nothing

        FileClose(3)
        ' endi returns the next free record number, one past the last row written.
        endi = linecount1
        txtstream.Close()
        Exit Sub

ERRORfileload:
        If Err.Number = 70 Or Err.Number = 75 Then  'if not locked deal with error 5 times 
            Thread.Sleep(1000)
            tryagain = tryagain + 1
            If tryagain = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(5 + 4096, MsgBoxStyle), "File locked") = vbRetry Then
                    tryagain = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        stReader = Nothing
        If Not txtstream Is Nothing Then
            txtstream.Close()
        End If
        FileClose(3)
        MsgBox(A & openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0

        Exit Sub

    End Sub

End Module
