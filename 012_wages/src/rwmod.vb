' Reads and writes the payroll program's fixed-length record files and fills the module-level
' arrays and totals that the rest of the program works from. Single records go through FileOpen in
' Random mode with record length ln, and a numeric typ code picks which global record is read or
' written. The bulk loaders open a file in Random mode only to measure it, then reread it as text
' in ln-character blocks and slice each block into fields by fixed column positions. Most file
' routines share one lock-retry handler that waits a second and resumes on errors 70 and 75,
' asking the user after six tries. LoadNetPath sets NetPath, which most routines put in front of
' their file names, and the fixed file numbers 1 and 2 must not be held open by a caller.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Spell
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Threading

Module rwmod
    ''' <summary>
    ''' Set by ArraySort to the caller's sort index; nothing in this module reads it back.
    ''' </summary>
    Public SortIndex As Integer
    ''' <summary>
    ''' Five-character fixed string that saveone writes as the whole record when typ is 0.
    ''' </summary>
    <VBFixedString(5)> Public reci0 As String
    Private TNetPath As String

    ''' <summary>
    ''' Sorts the elements of arr from index start through last in place, keyed on each element's
    ''' text form. Keys compare as strings, so numbers sort 10 before 9 unless they are zero-padded.
    ''' Example: start 1 and last 10 sort ten elements and leave index 0 where it is.
    ''' </summary>
    Sub ArraySort(ByRef arr As Array, insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        Dim er As Integer
        SortIndex = insortindex
        ' UBound gives the top index, so strarray holds a key for every element from 0 up,
        ' including those outside the range, keeping key and item indexes aligned.
        Dim Length As Integer = UBound(arr)
        Dim strarray(Length) As String
        For er = 0 To Length
            strarray(er) = arr.GetValue(er).ToString
        Next

        ' Array.Sort with a keys array moves arr's items in step with strarray; the count last -
        ' start + 1 makes both ends inclusive.
        Array.Sort(strarray, arr, start, last - start + 1)
    End Sub
    ''' <summary>
    ''' Reads the whole file into textstr when rw is 0; any other rw writes textstr as ASCII,
    ''' replacing the file unless APEND is 1, in which case it appends. ASCIIEncoding writes
    ''' characters outside ASCII as question marks.
    ''' </summary>
    Sub loadfiletext(ByVal openname As String, ByRef textstr As String, ByVal rw As Integer, Optional APEND As Integer = 0)
        Dim lockTries As Integer = 0
        ' The handler below is the lock-retry pattern used throughout this module; 70 and 75 are
        ' the runtime's permission-denied and path/file-access errors, raised when another station
        ' holds the file.
        On Error GoTo filelock
        Dim echo As New System.Text.ASCIIEncoding()
        Dim Apin As Boolean = False
        If APEND = 1 Then Apin = True
        If rw = 0 Then
            ' Text written here as ASCII reads back unchanged, since ASCII bytes decode the same
            ' under the default UTF-8 reading.
            textstr = My.Computer.FileSystem.ReadAllText(openname)
        Else
            My.Computer.FileSystem.WriteAllText(openname, textstr, Apin, echo)
        End If
        Exit Sub

filelock:
        ' Only lock errors are retried; any other error goes straight to the failure message at
        ' the end.
        If Err.Number = 70 Or Err.Number = 75 Then
            ' Waits one second and Resume reruns the statement that failed, so five silent retries
            ' cover about five seconds before the user is asked.
            Thread.Sleep(1000)
            lockTries += 1


            If lockTries = 6 Then
                ' YesNo Or OkCancel combines to style value 5, which is RetryCancel, so the dialog
                ' offers Retry and Cancel. Retry resets the count for another round of five waits;
                ' Cancel falls through to the failure message.
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then

                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' On an unrecovered error textstr keeps its earlier value and the caller gets only this
        ' message.
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Writes one global record at record rcnum of the file at the full path openname, the source
    ''' chosen by typ: 4 is User0(rcnum), 21 and 22 the tax-scale lines, 30 the print setup record.
    ''' Any other typ writes nothing but still reports the record count in endi.
    ''' </summary>
    Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim lockTries As Integer = 0
        On Error GoTo filelock

        ' File number 1 is fixed, so a caller must not have file 1 open when calling this or the
        ' other routines that use it. LockReadWrite keeps other processes out until FileClose, and
        ' a clash shows up as error 70 or 75.
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' endi is the record count rounded to a whole number, e.g. a 960-byte file with ln 192
        ' gives 5; Random-mode record numbers start at 1.
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 4 Then
            FilePut(1, User0(rcnum), CLng(rcnum))
        End If
        If typ = 21 Then
            FilePut(1, scale0.taxline0, CLng(rcnum))
        End If
        If typ = 22 Then
            FilePut(1, medicare0.taxline0, CLng(rcnum))
        End If
        If typ = 30 Then

            FilePut(1, Printing.pupfile0, CLng(rcnum))
        End If

        FileClose(1)
        Exit Sub
filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' endi 0 is how the caller learns the write failed.
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.SystemModal Or MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Read counterpart of saveNoPath, with typ 2 also reading the utility record. A missing file
    ''' returns endi 0 without opening anything.
    ''' </summary>
    Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim lockTries As Integer = 0
        On Error GoTo filelock
        If System.IO.File.Exists(openname) = False Then
            endi = 0
            ' Only the two tax-scale types, 21 and 22, report a missing file to the user; other
            ' types return quietly with endi 0.
            If typ > 20 And typ < 23 Then

                MsgBox(openname & " Tax files were not found. Try restarting the computer, if still no tax in pays contact GarroNex 0491570110 ", MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.Critical, " FILE NOT FOUND ")
            End If
            Exit Sub
        End If

        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FileGet(1, Utilfile0, CLng(rcnum))
        If typ = 4 Then FileGet(1, User0(rcnum), CLng(rcnum))

        If typ = 21 Then FileGet(1, scale0.taxline0, CLng(rcnum), , )
        If typ = 22 Then FileGet(1, medicare0.taxline0, CLng(rcnum), , )
        If typ = 30 Then FileGet(1, Printing.pupfile0, CLng(rcnum))

        FileClose(1)
        Exit Sub
filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' Reads record rcnum of openname under NetPath into the global that typ selects; array targets
    ''' such as cat0 and HEAD0 are filled at index rcnum, and an unknown typ only reports the count.
    ''' A missing file sets endi to 0 without a message, so callers check endi to tell a missing
    ''' file from a loaded one.
    ''' </summary>
    Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim lockTries As Integer = 0
        On Error GoTo filelock

        If System.IO.File.Exists(NetPath & openname) = False Then
            endi = 0
            Exit Sub
        End If

        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' The rounded count arrives as formatted text and is converted to Integer implicitly,
        ' which Option Strict Off allows.
        endi = Format(LOF(1) / ln, "0")
        If typ = 2 Then FileGet(1, cat0(rcnum), CLng(rcnum))
        If typ = 3 Then FileGet(1, CATREC0, CLng(rcnum))
        If typ = 5 Then FileGet(1, HEAD0(rcnum), CLng(rcnum))
        If typ = 6 Then FileGet(1, AllSetup0, CLng(rcnum))
        If typ = 7 Then FileGet(1, CompSetup0, CLng(rcnum))
        If typ = 8 Then FileGet(1, paymemo0.MemoText0, CLng(rcnum), False)
        If typ = 9 Then
            FileGet(1, custrec0, CLng(rcnum))
            ' Older customer records kept an employee flag as E in contactNum0; it moves to
            ' employtag0 and the contact number becomes 1, the same conversion Loadcust applies to
            ' the whole list.
            If custrec0.contactNum0 = "E" Then
                custrec0.employtag0 = "E"
                custrec0.contactNum0 = "1"
            End If
        End If
        If typ = 10 Then FileGet(1, employrec0, CLng(rcnum))
        If typ = 11 Then FileGet(1, memo0, CLng(rcnum))
        If typ = 12 Then FileGet(1, paydataRec0, CLng(rcnum))
        If typ = 13 Then FileGet(1, contactaray0.cLine0, CLng(rcnum), , )
        If typ = 14 Then FileGet(1, custbank0, CLng(rcnum))

        If typ = 26 Then FileGet(1, pinSetup0, CLng(rcnum))
        If typ = 30 Then FileGet(1, CHECKcust0, CLng(rcnum))
        If typ = 31 Then FileGet(1, cmemo0, CLng(rcnum))
        If typ = 32 Then FileGet(1, notes0, CLng(rcnum))
        ' typ 34 reads into tempemployold0, while saveone writes typ 34 from tempemploynew0, so a
        ' read and a write with the same typ use two different globals.
        If typ = 34 Then FileGet(1, tempemployold0, CLng(rcnum))
        FileClose(1)
        Exit Sub
filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' Writes the global that typ selects to record rcnum of openname under NetPath; Random mode
    ''' creates the file when it is absent. Several types stamp the record's own number into it
    ''' first so the stored key matches its position.
    ''' </summary>
    Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim lockTries As Integer = 0
        On Error GoTo filelock
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        If typ = 0 Then FilePut(1, reci0, CLng(rcnum), False)
        If typ = 2 Then FilePut(1, cat0(rcnum), CLng(rcnum))
        If typ = 3 Then FilePut(1, CATREC0, CLng(rcnum))
        If typ = 5 Then FilePut(1, HEAD0(rcnum), CLng(rcnum))
        If typ = 6 Then FilePut(1, AllSetup0, CLng(rcnum))
        If typ = 7 Then FilePut(1, CompSetup0, CLng(rcnum))
        If typ = 8 Then FilePut(1, paymemo0.MemoText0, CLng(rcnum), False)
        If typ = 9 Then
            ' Customer and employee numbers are the record number padded to five digits, e.g.
            ' rcnum 42 gives 00042.
            custrec0.custnum0 = Trim(Format(rcnum, "00000"))
            FilePut(1, custrec0, CLng(rcnum))
        End If
        If typ = 10 Then
            employrec0.employnum0 = Trim(Format(rcnum, "00000"))
            FilePut(1, employrec0, CLng(rcnum))
        End If
        If typ = 11 Then FilePut(1, memo0, CLng(rcnum))
        If typ = 12 Then FilePut(1, paydataRec0, CLng(rcnum))
        If typ = 13 Then FilePut(1, contactaray0.cLine0, CLng(rcnum), , )

        If typ = 14 Then FilePut(1, custbank0, CLng(rcnum))
        If typ = 16 Then FilePut(1, docmanform.Docrec0, CLng(rcnum))
        If typ = 21 Then FilePut(1, scale0.taxline0, CLng(rcnum), , )
        If typ = 22 Then FilePut(1, medicare0.taxline0, CLng(rcnum), , )
        If typ = 26 Then FilePut(1, pinSetup0, CLng(rcnum))
        ' Pay-run send records are appended: the record goes at endi + 1, one past the current
        ' count, and rcnum is not used. FindPayStpSent later searches these records by date.
        If typ = 28 Then FilePut(1, stpdates0, CLng(endi + 1))
        If typ = 31 Then FilePut(1, cmemo0, CLng(rcnum))
        If typ = 32 Then FilePut(1, notes0, CLng(rcnum))
        If typ = 33 Then
            ' Creditor records carry their number as plain text, e.g. 42, with no padding.
            creddata0.recnum0 = rcnum.ToString
            FilePut(1, creddata0, CLng(rcnum))
        End If
        If typ = 34 Then FilePut(1, tempemploynew0, CLng(rcnum))

        FileClose(1)
        Exit Sub
filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' Claims a slot for a new employee and writes a placeholder there, returning the slot in rcnum
    ''' and the file's count in endi. Reuse comes before growth: the first slot whose name is blank
    ''' or [ Blank ] both in employaray0 and on disk is taken, otherwise a record is appended.
    ''' employaray0 must already be loaded, as LoadEmployAray does with 50 spare slots.
    ''' </summary>
    Sub Savenewemploy(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim lockTries As Integer = 0
        On Error GoTo filelock
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        rcnum = 0
        For I = 1 To endi
            ' The in-memory array is checked first to spare a disk read per record; the disk copy
            ' is read only for candidates, so a slot filled by another station since the array was
            ' loaded is not handed out again.
            If Trim(employaray0(I).name0) = "" Or Trim(employaray0(I).name0) = "[ Blank ]" Then
                FileGet(1, CHECKemploy0, CLng(I))
                If Trim(CHECKemploy0.name0) = "" Or Trim(CHECKemploy0.name0) = "[ Blank ]" Then
                    rcnum = I
                    Exit For
                End If
            End If

        Next
        ' No free slot: append at count + 1, e.g. 12 records give slot 13.
        If rcnum = 0 Then
            rcnum = endi + 1
            endi = endi + 1
            ' The file is capped at 20000 records; past that nothing is written and endi returns
            ' 0.
            If endi > 20000 Then
                MsgBox("employee & Suppliers File is FULL 20000 only")
                FileClose(1)
                endi = 0
                Exit Sub
            End If
        End If
        ClearemployRecord()
        employrec0.employnum0 = Trim(Format(rcnum, "00000"))
        ' The placeholder name makes the slot non-blank, so a second call does not hand out the
        ' same slot before the user edits it.
        employrec0.name0 = "NEW NAME"
        ' The array copy and the file are updated together so later blank checks on either side
        ' agree; rcnum must lie within employaray0's bounds.
        employaray0(rcnum) = employrec0
        FilePut(1, employrec0, CLng(rcnum))

        FileClose(1)
        Exit Sub
filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File Locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " Save New employee Record could not be saved " & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Saves creddata0 into the first free slot of the creditor file, or appends it, and returns
    ''' the slot in both rcnum and endi. The file is read as text in ln-character blocks and written
    ''' with a StreamWriter at the slot's byte offset, so the record is the 256-character layout
    ''' built below and ln must equal that length for offsets to line up.
    ''' </summary>
    Sub FindEmptycreddata(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim buffer As Char()
        Dim reccord As String
        Dim recno As Integer
        Dim ff As FileInfo
        Dim fs As FileStream
        Dim sr As StreamReader
        Dim lockTries As Integer = 0
        On Error GoTo filelock
        endi = 1
        ff = New FileInfo(NetPath + openname)
        If ff.Exists Then
            ' FileShare.ReadWrite lets other stations keep the file open while the slot is
            ' claimed.
            fs = New FileStream(NetPath + openname, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite, ln)
        Else
            rcnum = 1
            fs = New FileStream(NetPath + openname, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite, ln)
        End If
        ' Count of whole records, e.g. a 1024-character file with ln 256 gives 4.
        endi = Val(fs.Length) / ln
        sr = New StreamReader(fs)

        ' ReDim with ln allocates ln + 1 characters; ReadBlock fills the first ln and the last
        ' stays a null character, beyond every field read by position.
        ReDim buffer(ln)
        For recno = 1 To endi
            sr.ReadBlock(buffer, 0, ln)
            reccord = New String(buffer)
            ' A slot is free when its category, characters 6 to 8 after the five-character record
            ' number, is blank or zero.
            If Val(Mid(reccord, 6, 3)) = 0 Then
                rcnum = recno
                Exit For
            End If
        Next
        ' When no slot is free the For loop leaves recno one past endi, so the record is appended:
        ' 4 records with none free give rcnum 5. When a slot was found, recno already equals it.
        rcnum = recno
        endi = rcnum
        ' Creditor records are capped at 5000; past that nothing is written and endi still holds
        ' the slot number.
        If rcnum > 5000 Then

            sr = Nothing
            fs.Close()
            MsgBox("Creditors Record File is FULL 5000 only! Data NOT SAVED")
            Exit Sub
        End If
        Using writer As StreamWriter = New StreamWriter(fs)
            ' Offsets are zero-based, so slot 5 with ln 256 starts at byte 1024.
            fs.Seek(ln * (rcnum - 1), SeekOrigin.Begin)

            ' Str puts a leading space before a positive number, Trim removes it and one trailing
            ' space is added, so 42 is stored left-aligned in the five-character field.
            creddata0.recnum0 = Trim(Str(rcnum)) + " "

            ' Every save through this routine resets locktag0 to 0.
            creddata0.locktag0 = "0"

            ' Each field is padded with spaces and cut to its width with Mid, so long values are
            ' truncated and short ones padded. Widths total 256, and each position must match the
            ' offsets other readers use, such as the category at 6 to 8.
            SAVEcredit0.crec0 = Mid(creddata0.recnum0 + Space(5), 1, 5) & Mid(creddata0.cat0 + Space(3), 1, 3) & Mid(creddata0.mon0 + Space(2), 1, 2) & Mid(creddata0.year0 + Space(4), 1, 4) & Mid(creddata0.day0 + Space(2), 1, 2) & Mid(creddata0.nam0 + Space(30), 1, 30) & Mid(creddata0.dis0 + Space(30), 1, 30) & Mid(creddata0.inv0 + Space(12), 1, 12) & Mid(creddata0.chk0 + Space(10), 1, 10) & Mid(creddata0.BANK0 + Space(2), 1, 2) & Mid(creddata0.SupPay0 + Space(1), 1, 1) & Mid(creddata0.RecTot0 + Space(12), 1, 12) & Mid(creddata0.RecPer0 + Space(12), 1, 12) & Mid(creddata0.order0 + Space(12), 1, 12) & Mid(creddata0.remit0 + Space(8), 1, 8) & Mid(creddata0.deposit0 + Space(8), 1, 8) & Mid(creddata0.tax0 + Space(10), 1, 10) & Mid(creddata0.crdate0 + Space(6), 1, 6) & Mid(creddata0.locktag0 + Space(1), 1, 1) & Mid(creddata0.repeat0 + Space(3), 1, 3) & Mid(creddata0.supplier0 + Space(5), 1, 5) & Mid(creddata0.supplink0 + Space(5), 1, 5) & Mid(creddata0.AutoDDuct0 + Space(1), 1, 1) & Mid(creddata0.Age0 + Space(10), 1, 10) & Mid(creddata0.ArayRecNum0 + Space(6), 1, 6) & Mid(creddata0.spare0 + Space(56), 1, 56)
            writer.Write(SAVEcredit0.crec0)
            ' Closing the writer flushes the record to the stream; the Using block then disposes
            ' it again, which StreamWriter allows.
            writer.Close()
        End Using

        sr = Nothing
        fs.Close()
        ' Warns once the slot is within the last 20 before the 5000 cap.
        If rcnum > 4980 Then MsgBox("Creditors Record File is almost full! Please Pay some Creditors")

        Exit Sub

filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        MsgBox(openname & Str(recno) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub
    Sub Savenewcust(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim lockTries As Integer = 0
        On Error GoTo filelock
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        rcnum = 0
        For I = 2 To endi
            FileGet(1, CHECKcust0, CLng(I))
            If Trim(CHECKcust0.name0) = "" Then

                rcnum = I
                Exit For
            End If

        Next
        If rcnum = 0 Then
            If endi = 0 Then endi = 1
            rcnum = endi + 1
            endi = endi + 1
            If endi > 20000 Then
                MsgBox("Suppliers File is FULL 20000 only")
                FileClose(1)
                endi = 0
                Exit Sub
            End If
        End If
        ClearcustRecord()
        custrec0.custnum0 = Trim(Format(rcnum, "00000"))
        custrec0.name0 = "NEW NAME"
        custaray0(rcnum) = custrec0
        FilePut(1, custrec0, CLng(rcnum))
        FileClose(1)
        Exit Sub
filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " Save New supplier Record could not be saved " & Str(Err.Number) & " - " & Err.Description)

    End Sub

    ''' <summary>
    ''' Looks up the send record for the current pay run in the file saveone appends to with typ 28,
    ''' copying its fields into stpdates0 and its slot into rcnum. rcnum stays 0 when no record
    ''' matches or the file is missing; with a missing file endi is left at 1.
    ''' </summary>
    Sub FindPayStpSent(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)

        Dim buffer As Char()
        Dim reccord As String
        Dim dd As Integer
        Dim recno As Integer
        Dim ff As FileInfo
        Dim fs As FileStream
        Dim sr As StreamReader
        Dim lockTries As Integer = 0
        On Error GoTo filelock
        endi = 1
        rcnum = 0
        ff = New FileInfo(NetPath + openname)
        If ff.Exists Then
            ' rundate is read as dd/mm/yyyy and turned into the number yyyymmdd from characters
            ' 7-10, 4-5 and 1-2, matching the eight-digit tag at the start of each record.
            dd = Val(Mid(rundate, 7, 4) & Mid(rundate, 4, 2) & Mid(rundate, 1, 2))
            ' FileShare.None opens the file exclusively, so another station opening it at the same
            ' moment gets a lock error and retries.
            fs = New FileStream(NetPath + openname, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.None, ln)
        Else
            rcnum = 0
            Exit Sub
        End If
        endi = Val(fs.Length) / ln
        sr = New StreamReader(fs)

        ReDim buffer(ln)
        For recno = 1 To endi
            sr.ReadBlock(buffer, 0, ln)
            reccord = New String(buffer)
            ' There is no Exit For, so when several records carry the same tag the last one wins.
            If Val(Mid(reccord, 1, 8)) = dd Then
                ' Record layout: tag in 1-8, sender name in 9-22, date sent in 23-30.
                stpdates0.payruntag0 = Mid(reccord, 1, 8)
                stpdates0.sentName0 = Mid(reccord, 9, 14)
                stpdates0.dateSent0 = Mid(reccord, 23, 8)
                rcnum = recno
            End If
        Next

        sr = Nothing
        fs.Close()

        Exit Sub

filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            ' This handler pauses with timedelay rather than Thread.Sleep; both wait about one
            ' second.
            timedelay(1)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File Locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        MsgBox(openname & Str(recno) & " Record could not be loaded " & Err.Description & " in sub FindPayStpSent")
        endi = 0
    End Sub
    ''' <summary>
    ''' Writes ledrec0 into the first free slot of a ledger file, or appends it, and returns the
    ''' slot in endi; unlike FindEmptycreddata it has no record cap and rcnum stays local.
    ''' loadledrec fills ledrec0 from a creditor record, and this routine writes ledrec0 as it
    ''' stands.
    ''' </summary>
    Sub FindEmptyLedRec(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim buffer As Char()
        Dim rcnum As Integer
        Dim recno As Integer
        Dim ff As FileInfo
        Dim fs As FileStream
        Dim sr As StreamReader
        Dim lockTries As Integer = 0
        On Error GoTo filelock
        endi = 1
        ff = New FileInfo(NetPath + openname)
        If ff.Exists Then
            ' FileShare.None holds the file exclusively while the slot is found and written, so
            ' two stations cannot pick the same slot at once.
            fs = New FileStream(NetPath + openname, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.None, ln)
        Else
            rcnum = 1
            fs = New FileStream(NetPath + openname, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.None, ln)
        End If
        endi = Val(fs.Length) / ln
        sr = New StreamReader(fs)

        ReDim buffer(ln)
        For recno = 1 To endi
            sr.ReadBlock(buffer, 0, ln)
            ' A slot is free when its category (characters 6-8) is zero and its month field (9-10)
            ' equals the number in the first two characters of the file name, e.g. a name starting
            ' 07 accepts only slots with month 7.
            If Val(Mid(New String(buffer), 6, 3)) = 0 And Val(Mid(New String(buffer), 9, 2)) = Val(Left(openname, 2)) Then
                rcnum = recno
                Exit For
            End If
        Next
        ' As in FindEmptycreddata, a scan with no match leaves recno at endi + 1, so the record is
        ' appended.
        rcnum = recno
        endi = rcnum


        Using writer As StreamWriter = New StreamWriter(fs)
            ' Zero-based byte offset of the slot, e.g. slot 3 with ln 320 starts at 640.
            fs.Seek(ln * (rcnum - 1), SeekOrigin.Begin)

            ledrec0.recnum0 = Trim(Str(rcnum)) + " "

            ' The ledger layout totals 320 characters, each field padded or cut to its width.
            ' Field widths match the creditor layout through character 169 (character 101 is
            ' SupPay0 there, bkrec0 here), after which bank name, branch and account fields
            ' follow.
            savestruct0.lrec0 = Mid(ledrec0.recnum0 + Space(5), 1, 5) & Mid(ledrec0.cat0 + Space(3), 1, 3) & Mid(ledrec0.mon0 + Space(2), 1, 2) & Mid(ledrec0.year0 + Space(4), 1, 4) & Mid(ledrec0.day0 + Space(2), 1, 2) & Mid(ledrec0.nam0 + Space(30), 1, 30) & Mid(ledrec0.dis0 + Space(30), 1, 30) & Mid(ledrec0.inv0 + Space(12), 1, 12) & Mid(ledrec0.chk0 + Space(10), 1, 10) & Mid(ledrec0.BANK0 + Space(2), 1, 2) & Mid(ledrec0.bkrec0 + Space(1), 1, 1) & Mid(ledrec0.RecTot0 + Space(12), 1, 12) & Mid(ledrec0.RecPer0 + Space(12), 1, 12) & Mid(ledrec0.order0 + Space(12), 1, 12) & Mid(ledrec0.remit0 + Space(8), 1, 8) & Mid(ledrec0.deposit0 + Space(8), 1, 8) & Mid(ledrec0.tax0 + Space(10), 1, 10) & Mid(ledrec0.crdate0 + Space(6), 1, 6) & Mid(ledrec0.bankname0 + Space(25), 1, 25) & Mid(ledrec0.branchdep0 + Space(28), 1, 28) & Mid(ledrec0.accountdep0 + Space(28), 1, 28) & Mid(ledrec0.locktag0 + Space(1), 1, 1) & Mid(ledrec0.araynum0 + Space(5), 1, 5) & Mid(ledrec0.reconDate0 + Space(10), 1, 10) & Mid(ledrec0.AcctSuppNum0 + Space(5), 1, 5) & Mid(ledrec0.ivDaydate0 + Space(2), 1, 2) & Mid(ledrec0.bulkdep0 + Space(12), 1, 12) & Mid(ledrec0.pay1tag0 + Space(1), 1, 1) & Mid(ledrec0.colltotrecnum0 + Space(5), 1, 5) & Mid(ledrec0.spare10 + Space(29), 1, 29)
            writer.Write(savestruct0.lrec0)
            writer.Close()
        End Using

        sr = Nothing
        fs.Close()
        Exit Sub

filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(1)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File Locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        MsgBox(openname & Str(recno) & " Record could not be loaded " & Err.Description & " FindEmptyLedRec")
        endi = 0
    End Sub

    ''' <summary>
    ''' Copies the creditor record in creddata0 into ledger form in ledrec0, turning numbers into
    ''' zero-padded text and blanking the fields a ledger entry fills in later. recnum0 is left
    ''' alone; FindEmptyLedRec sets it from the slot it picks.
    ''' </summary>
    Sub loadledrec()
        ' Categories outside 1 to 101 fall back to 1, and creddata0 itself is changed, not only
        ' the copy.
        If Val(creddata0.cat0) > 101 Or Val(creddata0.cat0) < 1 Then creddata0.cat0 = "1"
        ledrec0.cat0 = Trim(Format(Val(creddata0.cat0), "000"))
        ledrec0.mon0 = Trim(Format(Val(creddata0.mon0), "00"))
        ledrec0.year0 = Trim(Format(Val(creddata0.year0), "0000"))
        ' Invoice and order numbers are right-aligned in 12 characters, e.g. AB12 becomes eight
        ' spaces then AB12; longer values keep their last 12 characters.
        ledrec0.inv0 = Right(Space(12) + Trim(creddata0.inv0), 12)
        ledrec0.order0 = Right(Space(12) + Trim(creddata0.order0), 12)
        ' First letter upper case and the next 29 lower case, so the text is at most 30
        ' characters.
        ledrec0.dis0 = UCase(Mid(creddata0.dis0, 1, 1)) + LCase(Mid(creddata0.dis0 + Space(30), 2, 29))
        ledrec0.nam0 = UCase(Mid(creddata0.nam0, 1, 1)) + LCase(Mid(creddata0.nam0 + Space(30), 2, 29))
        ledrec0.day0 = Trim(Format(Val(creddata0.day0), "00"))
        ledrec0.BANK0 = Trim(Format(Val(creddata0.BANK0), "00"))
        ledrec0.chk0 = Mid(UCase(creddata0.chk0) + Space(10), 1, 10)
        ' Amounts get eight integer digits and two decimals, e.g. 123.4 becomes 00000123.40, 11
        ' characters, leaving room for a minus sign in the 12-character field.
        ledrec0.RecTot0 = Trim(Format(Val(creddata0.RecTot0), "#00000000.00"))
        ledrec0.RecPer0 = Trim(Format(Val(creddata0.RecPer0), "#00000000.00"))
        ' Tax gets six integer digits, e.g. 12.5 becomes 000012.50, which fits its 10-character
        ' field.
        ledrec0.tax0 = Trim(Format(Val(creddata0.tax0), "#000000.00"))
        ledrec0.remit0 = "0000-000"
        ledrec0.deposit0 = Space(8)
        ledrec0.bkrec0 = "0"
        ledrec0.crdate0 = creddata0.crdate0
        ledrec0.bankname0 = Space(25)
        ledrec0.branchdep0 = Space(28)
        ledrec0.accountdep0 = Space(28)
        ' The supplier number is padded to five digits like the customer numbers saveone writes,
        ' e.g. 7 becomes 00007.
        ledrec0.AcctSuppNum0 = Format(Val(creddata0.supplier0), "00000")
        ledrec0.reconDate0 = Space(10)
        ledrec0.araynum0 = " "
        ledrec0.locktag0 = "0"
        ledrec0.ivDaydate0 = " "
        ledrec0.bulkdep0 = Trim(Format(0, "#00000000.00"))
        ledrec0.pay1tag0 = "0"
        ledrec0.colltotrecnum0 = Space(5)
        ledrec0.spare10 = " "
    End Sub
    ''' <summary>
    ''' Loads the category (typ 2), user (typ 4) or bank (typ 8) table into cat0, User0 or bank0,
    ''' first seeding default records when the file holds too few. typ 4 takes openname as a full
    ''' path; the others sit under NetPath. A seeding branch for categories or banks closes the file
    ''' and returns without reading, so the array then holds the defaults just written.
    ''' </summary>
    Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim lockTries As Integer = 0
        On Error GoTo filelock
        endi = 1
        If typ = 4 Then
            FileOpen(1, openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        Else
            FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        End If
        endi = Format(LOF(1) / ln, "0")
        ' Fewer than 150 categories: all 150 are written as placeholders numbered 001 to 150, e.g.
        ' slot 7 gets 007, including slots that already existed.
        If typ = 2 And endi < 150 Then
            For I = 1 To 150
                cat0(I).catrec0 = Right("000" + Trim(Str(I)), 3)
                cat0(I).catnam0 = "XXX" & Space(22)
                cat0(I).catgroup0 = "2"
                cat0(I).catper0 = "  0"
                cat0(I).Field10 = "   "
                cat0(I).Field20 = "   "
                cat0(I).Field30 = "   "
                cat0(I).Field40 = "   "
                cat0(I).tag0 = "0"
                cat0(I).defBank0 = "0"
                cat0(I).asktax0 = "0"
                cat0(I).askPersonal0 = "0"
                cat0(I).sparecat0 = Space(11)
                FilePut(1, cat0(I), CLng(I))
            Next I
            FileClose(1)
            Exit Sub
        End If
        ' Fewer than 20 bank records: all 40 slots are written with defaults.
        If typ = 8 And endi < 20 Then
            For I = 1 To 40
                bank0(I).bankname0 = "Bank"
                bank0(I).banklastchq0 = "0 "
                bank0(I).bankactnum0 = "0"
                bank0(I).reconlock0 = "0"
                bank0(I).bankBSB0 = "       "
                bank0(I).Expiry0 = "     "
                bank0(I).bankcode0 = "   "
                bank0(I).cardname0 = " "
                FilePut(1, bank0(I), CLng(I))
            Next I
            FileClose(1)
            Exit Sub
        End If
        ' 20 to 39 bank records: only slots 21 to 40 are written, so the first 20 keep their data.
        If typ = 8 And endi < 40 Then

            For I = 21 To 40
                bank0(I).bankname0 = "Bank"
                bank0(I).banklastchq0 = "0 "
                bank0(I).bankactnum0 = "0"
                bank0(I).reconlock0 = "0"
                bank0(I).bankBSB0 = "       "
                bank0(I).Expiry0 = "     "
                bank0(I).bankcode0 = "   "
                bank0(I).cardname0 = " "
                FilePut(1, bank0(I), CLng(I))
            Next I
            FileClose(1)
            Exit Sub
        End If
        If typ = 4 Then
            ' A new user file gets 50 numbered, blank users and endi stays 0, so the read loop
            ' below is skipped; an existing file is read as exactly 50 users whatever its size.
            If endi = 0 Then
                For I = 1 To 50
                    User0(I).userNum0 = Format(I, "00")
                    User0(I).username0 = Space(14)
                    User0(I).userEmail0 = Space(50)
                    User0(I).userpin0 = Space(4)
                    FilePut(1, User0(I), CLng(I))
                Next I
            Else
                endi = 50
            End If
        End If
        For I = 1 To endi
            If typ = 2 Then FileGet(1, cat0(I), CLng(I))
            If typ = 4 Then FileGet(1, User0(I), CLng(I))
            If typ = 8 Then
                FileGet(1, bank0(I), CLng(I))
                ' Blank bank names show as Bank plus the slot number, e.g. Bank3; only the array
                ' changes, not the file.
                If Trim(bank0(I).bankname0) = "" Then bank0(I).bankname0 = "Bank" & I.ToString
            End If
        Next I
        FileClose(1)
        Exit Sub
filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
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
    ''' <summary>
    ''' Loads every supplier record into custaray0 by slicing fixed columns from each ln-character
    ''' block, leaving 500 spare slots for the suppliers Savenewcust adds. Slot 1 is replaced by the
    ''' built-in cash supplier, which is why Savenewcust searches from slot 2.
    ''' </summary>
    Sub Loadcust(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim buffer As Char()
        Dim reccord As String
        Dim rcnum As Integer
        Dim recno As Integer
        Dim lockTries As Integer = 0
        On Error GoTo filelock

        ' The Random-mode open on file number 2 only measures the file and, through LockReadWrite,
        ' makes this routine wait while another station holds it; the data is then read through a
        ' shared read-only stream.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        ' An empty file still yields a list with the cash supplier in slot 1 and endi 1.
        If endi = 0 Then
            FileClose(2)
            ReDim custaray0(endi + 500)
            custrec0.custnum0 = Trim(Format(1, "00000"))
            custrec0.name0 = "** Cash Supplier **"
            custrec0.rate0 = "C"
            custaray0(1) = custrec0
            endi = 1
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(fs.Length) / ln
        Dim sr As New StreamReader(fs)

        ReDim custaray0(endi + 500)
        ReDim buffer(ln)
        For recno = 1 To endi
            sr.ReadBlock(buffer, 0, ln)
            reccord = New String(buffer)
            ' Numbers come from the position in the file, not from stored text, so custnum0
            ' matches the slot; columns 1-5 are not read.
            custaray0(recno).custnum0 = Trim(Format(recno, "00000"))
            custaray0(recno).name0 = Mid(reccord, 6, 40)
            custaray0(recno).first0 = Mid(reccord, 46, 15)
            custaray0(recno).contact0 = Mid(reccord, 61, 30)
            custaray0(recno).add0 = Mid(reccord, 91, 50)
            custaray0(recno).city0 = Mid(reccord, 141, 40)
            custaray0(recno).post0 = Mid(reccord, 181, 8)
            custaray0(recno).ph0 = Mid(reccord, 189, 14)
            custaray0(recno).fax0 = Mid(reccord, 203, 14)
            custaray0(recno).MOB0 = Mid(reccord, 217, 14)
            custaray0(recno).term0 = Mid(reccord, 231, 2)

            custaray0(recno).spare10 = Mid(reccord, 233, 16)
            custaray0(recno).code0 = Mid(reccord, 249, 16)
            custaray0(recno).pointYN0 = Mid(reccord, 265, 1)
            custaray0(recno).pointBAL0 = Mid(reccord, 266, 14)
            custaray0(recno).lastinv0 = Mid(reccord, 280, 6)
            custaray0(recno).lastdate0 = Mid(reccord, 286, 10)
            custaray0(recno).rate0 = Mid(reccord, 296, 1)
            custaray0(recno).md0 = Mid(reccord, 297, 1)
            custaray0(recno).credact0 = Mid(reccord, 298, 15)

            custaray0(recno).taxnum0 = Mid(reccord, 313, 14)
            custaray0(recno).serday0 = Mid(reccord, 327, 3)
            custaray0(recno).email0 = Mid(reccord, 330, 48)
            custaray0(recno).LINK0 = Mid(reccord, 378, 5)
            custaray0(recno).add2Tag0 = Mid(reccord, 383, 1)
            custaray0(recno).Dadd0 = Mid(reccord, 384, 50)
            custaray0(recno).Dcity0 = Mid(reccord, 434, 40)
            custaray0(recno).Dpost0 = Mid(reccord, 474, 8)

            custaray0(recno).locktag0 = Mid(reccord, 482, 1)
            custaray0(recno).doc0 = Mid(reccord, 483, 1)
            custaray0(recno).ccat0 = Mid(reccord, 484, 3)
            custaray0(recno).ActToPay0 = Mid(reccord, 487, 1)
            custaray0(recno).actType0 = Mid(reccord, 488, 1)
            custaray0(recno).spare0 = Mid(reccord, 489, 13)

            custaray0(recno).employtag0 = Mid(reccord, 502, 1)
            custaray0(recno).contactNum0 = Mid(reccord, 503, 1)
            ' chTag0 is set blank rather than read, and column 504 is not read.
            custaray0(recno).chTag0 = " "

            custaray0(recno).nogstTag0 = Mid(reccord, 505, 1)
            custaray0(recno).deActive0 = Mid(reccord, 506, 1)
            custaray0(recno).CredLimit0 = Mid(reccord, 507, 6)
            custaray0(recno).spare20 = Mid(reccord, 513, 16)
            custaray0(recno).SMSF0 = Mid(reccord, 529, 1)
            custaray0(recno).SupWAdd0 = Mid(reccord, 530, 45)
            custaray0(recno).free0 = Mid(reccord, 575, 1)

            ' The same E-flag conversion that loadone applies for typ 9.
            If custaray0(recno).contactNum0 = "E" Then
                custaray0(recno).employtag0 = "E"
                custaray0(recno).contactNum0 = "1"
            End If
            ' A blank or zero contact number becomes 1.
            If Val(custaray0(recno).contactNum0) = 0 Then custaray0(recno).contactNum0 = "1"

        Next
        ' After the loop slot 1 is overwritten with the cash supplier whatever file record 1 held,
        ' and custrec0 is left holding that record.
        ClearcustRecord()
        custrec0.custnum0 = Trim(Format(1, "00000"))
        custrec0.name0 = "** Cash Supplier **"
        custrec0.rate0 = "C"
        custaray0(1) = custrec0
        sr = Nothing
        fs.Close()
        Exit Sub

filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        FileClose(2)
        MsgBox(openname & Str(recno) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub
    ''' <summary>
    ''' Loads the current pay run into paydata0, one row per record, reading no more rows than there
    ''' are employees. employendi must already be set, since it sizes the array and limits the read;
    ''' a missing or empty file leaves a blank array of employendi + 1 slots and endi 0.
    ''' </summary>
    Sub LoadPayRun(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim buffer As Char()
        Dim reccord As String
        Dim rcnum As Integer
        Dim lockTries As Integer = 0
        On Error GoTo filelock

        If System.IO.File.Exists(NetPath & openname) = False Then
            endi = 0
            ReDim paydata0(employendi + 1)
            Exit Sub
        End If

        ' The same size probe and lock wait as in Loadcust.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            ReDim paydata0(employendi + 1)
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(fs.Length) / ln
        Dim sr As New StreamReader(fs)

        ReDim paydata0(employendi + 5)
        ReDim buffer(ln)
        For I = 1 To Math.Min(employendi, endi) ' slots past the end of the file stay empty
            sr.ReadBlock(buffer, 0, ln)
            reccord = New String(buffer)
            paydata0(I).employnum0 = Mid(reccord, 1, 5)
            paydata0(I).Paydate0 = Mid(reccord, 6, 10)
            paydata0(I).childG0 = Mid(reccord, 16, 10)
            paydata0(I).ChildD0 = Mid(reccord, 26, 10)
            paydata0(I).fname0 = Mid(reccord, 36, 10)
            paydata0(I).daystot0 = Mid(reccord, 46, 5)
            ' A days total containing a period is blanked, the same cleanup Loadyearpays applies.
            If InStr(paydata0(I).daystot0, ".") > 0 Then paydata0(I).daystot0 = " "
            paydata0(I).daysWork0 = Mid(reccord, 51, 5)
            paydata0(I).BaseWage0 = Mid(reccord, 56, 10)
            paydata0(I).HoursWorked10 = Mid(reccord, 66, 5)
            paydata0(I).HoursWorkedOvT10 = Mid(reccord, 71, 5)
            paydata0(I).HoursWorkedOvT20 = Mid(reccord, 76, 5)
            paydata0(I).superOther0 = Mid(reccord, 81, 10)
            paydata0(I).taxoffset0 = Mid(reccord, 91, 10)
            paydata0(I).taxadj0 = Mid(reccord, 101, 10)
            paydata0(I).fbtReportable0 = Mid(reccord, 111, 10)
            paydata0(I).holiday0 = Mid(reccord, 121, 5)
            paydata0(I).sick0 = Mid(reccord, 126, 5)
            paydata0(I).LSerLeve0 = Mid(reccord, 131, 5)
            paydata0(I).TaxableIncTot0 = Mid(reccord, 136, 10)
            paydata0(I).allTaxTot0 = Mid(reccord, 146, 10)
            paydata0(I).inHandTot0 = Mid(reccord, 156, 10)
            paydata0(I).PaidToDate0 = Mid(reccord, 166, 10)
            paydata0(I).PayWeeks0 = Mid(reccord, 176, 2)
            paydata0(I).Allowance0 = Mid(reccord, 178, 10)
            paydata0(I).Holidayloading0 = Mid(reccord, 188, 10)

            paydata0(I).supercon0 = Mid(reccord, 198, 10)
            paydata0(I).Gross0 = Mid(reccord, 208, 10)
            paydata0(I).medicare0 = Mid(reccord, 218, 10)
            paydata0(I).super0 = Mid(reccord, 228, 9)
            paydata0(I).supersent0 = Mid(reccord, 237, 1)
            ' Unlike Loadyearpays, the stored year record number in columns 238-242 is kept here.
            paydata0(I).YearRecnum0 = Mid(reccord, 238, 5)
            paydata0(I).deductions0 = Mid(reccord, 243, 9)
            paydata0(I).Tax0 = Mid(reccord, 252, 8)
            paydata0(I).Rdo0 = Mid(reccord, 260, 5)

            paydata0(I).BulkAmt0 = Mid(reccord, 265, 10)
            paydata0(I).BulkTaxAmt0 = Mid(reccord, 275, 6)
            paydata0(I).HoursWorked20 = Mid(reccord, 281, 5)
            paydata0(I).HoursWorked30 = Mid(reccord, 286, 5)
            paydata0(I).StdHrRate10 = Mid(reccord, 291, 8)
            paydata0(I).StdHrRate20 = Mid(reccord, 299, 8)
            paydata0(I).StdHrRate30 = Mid(reccord, 307, 8)
            paydata0(I).OvTHrRate10 = Mid(reccord, 315, 8)
            paydata0(I).OvTHrRate20 = Mid(reccord, 323, 8)
            paydata0(I).rdoacrue0 = Mid(reccord, 331, 5)
            paydata0(I).Hours1base0 = Mid(reccord, 336, 10)
            paydata0(I).PaidOnDate0 = Mid(reccord, 346, 10)
            paydata0(I).STPGross = Mid(reccord, 356, 10)
            paydata0(I).Dlump0 = Mid(reccord, 366, 5)
            ' The last field runs to column 570, so every field is read only when ln is at least
            ' 570.
            paydata0(I).adjcost0 = Mid(reccord, 371, 200)
        Next
        sr = Nothing
        endi = I
        fs.Close()
        Exit Sub

filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Loads every row of the year pay file into payyear0, totals the rows paid on rundate into
    ''' AchildG, AchildD, AtaxableIncTot and Ataxtot, and builds payrunAray, the sorted list of pay
    ''' dates with All in slot 0 and payrunendi as its count.
    ''' </summary>
    Sub Loadyearpays(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim buffer As Char()
        Dim reccord As String
        Dim rcnum As Integer
        Dim recno As Integer
        Dim lockTries As Integer = 0
        Dim last As String

        Dim temparay() As String
        On Error GoTo filelock

        ' Totals are cleared first so a missing or empty file reports zeros.
        AchildD = 0
        AchildG = 0
        AtaxableIncTot = 0
        Ataxtot = 0

        If System.IO.File.Exists(NetPath & openname) = False Then
            endi = 0
            ReDim payyear0(1), payrunAray(1)
            payrunendi = 0
            Exit Sub
        End If

        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            ReDim payyear0(1), payrunAray(1)
            payrunendi = 0
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(fs.Length) / ln
        Dim sr As New StreamReader(fs)

        ReDim payyear0(endi + 5), payrunAray(endi + 5)
        last = ""
        payrunendi = 0
        payrunAray(0) = "All"
        ReDim buffer(ln)
        For recno = 1 To endi
            sr.ReadBlock(buffer, 0, ln)
            payyear0(recno).employnum0 = Mid(New String(buffer), 1, 5)
            payyear0(recno).Paydate0 = Mid(New String(buffer), 6, 10)
            payyear0(recno).childG0 = Mid(New String(buffer), 16, 10)
            payyear0(recno).ChildD0 = Mid(New String(buffer), 26, 10)
            payyear0(recno).fname0 = Mid(New String(buffer), 36, 10)
            payyear0(recno).daystot0 = Mid(New String(buffer), 46, 5)
            If InStr(payyear0(recno).daystot0, ".") > 0 Then payyear0(recno).daystot0 = " " 'there is a bug that is putting periods in days tot field
            payyear0(recno).daysWork0 = Mid(New String(buffer), 51, 5)
            payyear0(recno).BaseWage0 = Mid(New String(buffer), 56, 10)
            payyear0(recno).HoursWorked10 = Mid(New String(buffer), 66, 5)
            payyear0(recno).HoursWorkedOvT10 = Mid(New String(buffer), 71, 5)
            payyear0(recno).HoursWorkedOvT20 = Mid(New String(buffer), 76, 5)
            payyear0(recno).superOther0 = Mid(New String(buffer), 81, 10)
            payyear0(recno).taxoffset0 = Mid(New String(buffer), 91, 10)
            payyear0(recno).taxadj0 = Mid(New String(buffer), 101, 10)
            payyear0(recno).fbtReportable0 = Mid(New String(buffer), 111, 10)
            payyear0(recno).holiday0 = Mid(New String(buffer), 121, 5)
            payyear0(recno).sick0 = Mid(New String(buffer), 126, 5)
            payyear0(recno).LSerLeve0 = Mid(New String(buffer), 131, 5)
            payyear0(recno).TaxableIncTot0 = Mid(New String(buffer), 136, 10)
            payyear0(recno).allTaxTot0 = Mid(New String(buffer), 146, 10)
            payyear0(recno).inHandTot0 = Mid(New String(buffer), 156, 10)
            payyear0(recno).PaidToDate0 = Mid(New String(buffer), 166, 10)
            payyear0(recno).PayWeeks0 = Mid(New String(buffer), 176, 2)
            payyear0(recno).Allowance0 = Mid(New String(buffer), 178, 10)
            payyear0(recno).Holidayloading0 = Mid(New String(buffer), 188, 10)
            payyear0(recno).supercon0 = Mid(New String(buffer), 198, 10)
            payyear0(recno).Gross0 = Mid(New String(buffer), 208, 10)
            payyear0(recno).medicare0 = Mid(New String(buffer), 218, 10)
            payyear0(recno).super0 = Mid(New String(buffer), 228, 9)
            payyear0(recno).supersent0 = Mid(New String(buffer), 237, 1)
            ' The year record number is the row's position padded to five digits, e.g. row 12
            ' gives 00012, not the text stored in columns 238-242.
            payyear0(recno).YearRecnum0 = Format(recno, "00000")
            payyear0(recno).deductions0 = Mid(New String(buffer), 243, 9)
            payyear0(recno).Tax0 = Mid(New String(buffer), 252, 8)
            payyear0(recno).Rdo0 = Mid(New String(buffer), 260, 5)

            payyear0(recno).BulkAmt0 = Mid(New String(buffer), 265, 10)
            payyear0(recno).BulkTaxAmt0 = Mid(New String(buffer), 275, 6)
            payyear0(recno).HoursWorked20 = Mid(New String(buffer), 281, 5)
            payyear0(recno).HoursWorked30 = Mid(New String(buffer), 286, 5)
            payyear0(recno).StdHrRate10 = Mid(New String(buffer), 291, 8)
            payyear0(recno).StdHrRate20 = Mid(New String(buffer), 299, 8)
            payyear0(recno).StdHrRate30 = Mid(New String(buffer), 307, 8)
            payyear0(recno).OvTHrRate10 = Mid(New String(buffer), 315, 8)
            payyear0(recno).OvTHrRate20 = Mid(New String(buffer), 323, 8)
            payyear0(recno).rdoacrue0 = Mid(New String(buffer), 331, 5)
            payyear0(recno).Hours1base0 = Mid(New String(buffer), 336, 10)
            payyear0(recno).PaidOnDate0 = Mid(New String(buffer), 346, 10)
            payyear0(recno).STPGross = Mid(New String(buffer), 356, 10)
            payyear0(recno).Dlump0 = Mid(New String(buffer), 366, 5)
            payyear0(recno).adjcost0 = Mid(New String(buffer), 371, 200)

            ' Only rows whose 10-character pay date equals rundate exactly are totalled, and
            ' taxable income leaves out the Dlump0 amount.
            If payyear0(recno).Paydate0 = rundate Then
                AchildG = AchildG + CDec(Val(payyear0(recno).childG0))
                AchildD = AchildD + CDec(Val(payyear0(recno).ChildD0))
                AtaxableIncTot = AtaxableIncTot + (CDec(Val(payyear0(recno).TaxableIncTot0)) - CDec(Val(payyear0(recno).Dlump0)))
                Ataxtot = Ataxtot + CDec(Val(payyear0(recno).allTaxTot0))
            End If
            ' A date is added when it differs from the previous row's, so the rows of one pay run
            ' stored together give one entry, and the same date in two separate groups is listed
            ' twice.
            If payyear0(recno).Paydate0 <> last And Trim(payyear0(recno).Paydate0) <> "" Then
                payrunendi = payrunendi + 1
                payrunAray(payrunendi) = payyear0(recno).Paydate0
                last = payyear0(recno).Paydate0
            End If

        Next
        sr = Nothing
        fs.Close()
        ReDim temparay(payrunendi + 5)
        For recno = 1 To payrunendi
            ' Sort keys turn dd/mm/yyyy into yyyymmdd so text order is date order; the ten
            ' appended spaces keep Substring from throwing on a short or blank date.
            temparay(recno) = (payrunAray(recno) & Space(10)).Substring(6, 4) & (payrunAray(recno) & Space(10)).Substring(3, 2) & (payrunAray(recno) & Space(10)).Substring(0, 2)
        Next
        ' Sorting from index 1 over payrunendi entries leaves All at index 0.
        Array.Sort(temparay, payrunAray, 1, (payrunendi))

        FileClose(2)
        Exit Sub

filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        FileClose(2)
        MsgBox(openname & Str(recno) & " Record in Loadyearpays could not be loaded " & Err.Description)
        endi = 0
    End Sub
    ''' <summary>
    ''' Adds up one employee's year-to-date gross, tax, taxable income, net, super contribution,
    ''' super and deductions by scanning the year file, matching columns 1-5 against employnumber.
    ''' Column positions are the ones Loadyearpays uses, but no rows are kept in memory; the seven
    ''' totals start at zero, so a missing or empty file gives zeros.
    ''' </summary>
    Sub getYTDtotals(ByVal openname As String, ByRef endi As Integer, ByVal employnumber As Integer, ByVal ln As Integer)
        Dim buffer As Char()
        Dim reccord As String
        Dim recno As Integer
        Dim lockTries As Integer = 0
        Dim last As String
        Dim temp As String

        On Error GoTo filelock
        YTDgross = 0
        YTDtaxTot = 0
        YTDtaxableINC = 0
        YTDnet = 0
        YTDsupercon = 0
        YTDsuper = 0
        YTDdeductions = 0
        If System.IO.File.Exists(NetPath & openname) = False Then
            endi = 0
            Exit Sub
        End If

        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(fs.Length) / ln
        Dim sr As New StreamReader(fs)
        last = ""

        ReDim buffer(ln)
        For recno = 1 To endi
            sr.ReadBlock(buffer, 0, ln)
            ' Val ignores leading zeros, so a stored 00042 matches employnumber 42.
            If employnumber = Val(Mid(New String(buffer), 1, 5)) Then
                YTDgross = YTDgross + CDec(Val(Mid(New String(buffer), 208, 10)))
                YTDtaxTot = YTDtaxTot + CDec(Val(Mid(New String(buffer), 146, 10)))
                YTDtaxableINC = YTDtaxableINC + CDec(Val(Mid(New String(buffer), 136, 10)))
                YTDnet = YTDnet + CDec(Val(Mid(New String(buffer), 156, 10)))
                YTDsupercon = YTDsupercon + CDec(Val(Mid(New String(buffer), 198, 10)))
                YTDsuper = YTDsuper + CDec(Val(Mid(New String(buffer), 228, 9)))
                YTDdeductions = YTDdeductions + CDec(Val(Mid(New String(buffer), 243, 9)))
            End If


        Next
        sr = Nothing
        ' endi ends as the record count plus 1, the value the loop variable holds once the loop
        ' finishes.
        endi = recno
        fs.Close()
        Exit Sub

filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If Not fs Is Nothing Then fs.Close()
        FileClose(2)
        MsgBox(openname & Str(I) & " Record in getYTDtotals could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Parses a 1920-character block of 20 pay adjustments, 96 characters each, into Adjmain0(1 to
    ''' 20), and copies the active ones, types 0 and 1, into Adjline0 with adjustEndi as their
    ''' count. The block has the width of an employee's listdata0 field and the layout saveAdjlist
    ''' writes.
    ''' </summary>
    Public Sub loadAdjlist(ByVal temp As String)
        Dim idx As Integer
        Dim xOff As Integer

        ReDim Adjline0(20), Adjmain0(20)
        OlddataTag = 0
        adjustEndi = 0
        For idx = 1 To 20
            ' Start of this adjustment's block, e.g. adjustment 3 starts after 192 characters, so
            ' its Deactivate flag is character 195. Characters 1-2 of each block hold a number
            ' that is not read back; reccord0 comes from idx.
            xOff = 96 * (idx - 1)
            Adjmain0(idx).reccord0 = Format(idx, "00")
            Adjmain0(idx).Deactivate0 = Mid(temp, xOff + 3, 1)
            Adjmain0(idx).AdjustType0 = Mid(temp, xOff + 4, 1)
            ' Any type other than 0 or 1, blank included, becomes 2, which keeps the adjustment
            ' out of Adjline0.
            If Adjmain0(idx).AdjustType0 = "0" Or Adjmain0(idx).AdjustType0 = "1" Then
            Else
                Adjmain0(idx).AdjustType0 = "2"
            End If
            Adjmain0(idx).DesAdjust0 = Mid(temp, xOff + 5, 28)
            Adjmain0(idx).AllowType0 = Mid(temp, xOff + 33, 1)
            Adjmain0(idx).TupleType0 = Mid(temp, xOff + 34, 1)
            Adjmain0(idx).beforetax0 = Mid(temp, xOff + 35, 1)
            Adjmain0(idx).calcBy0 = Mid(temp, xOff + 36, 1)
            Adjmain0(idx).cost0 = Mid(temp, xOff + 37, 10)
            Adjmain0(idx).AdjBank0 = Mid(temp, xOff + 47, 2)
            Adjmain0(idx).AdjCat0 = Mid(temp, xOff + 49, 3)
            Adjmain0(idx).SpecialDeduct0 = Mid(temp, xOff + 52, 1)
            Adjmain0(idx).creditorAct0 = Mid(temp, xOff + 53, 5)
            Adjmain0(idx).HandlePayAdj0 = Mid(temp, xOff + 58, 1)
            Adjmain0(idx).RefPayAdj0 = Mid(temp, xOff + 59, 18)
            Adjmain0(idx).StopDate0 = Mid(temp, xOff + 77, 10)
            If Val(Adjmain0(idx).StopDate0) = 0 Then Adjmain0(idx).StopDate0 = dateday0 + datedash0 + datemonth0 + datedash0 + dateyear0 'stops a blank stop date causing crash
            Adjmain0(idx).UseStopDate0 = Mid(temp, xOff + 87, 1)
            Adjmain0(idx).CheckAmount0 = Mid(temp, xOff + 88, 1)
            Adjmain0(idx).SpecialAlowType0 = Mid(temp, xOff + 89, 1)
            Adjmain0(idx).BulkTax0 = Mid(temp, xOff + 90, 6)
            Adjmain0(idx).calcinSuperCon0 = Mid(temp, xOff + 96, 1)
            If Val(Adjmain0(idx).AdjustType0) < 2 Then
                ' OlddataTag is raised when any active adjustment has a blank allowance or tuple
                ' type.
                If Adjmain0(idx).AllowType0 = " " Or Adjmain0(idx).TupleType0 = " " Then OlddataTag = 1
                adjustEndi = adjustEndi + 1
                Adjline0(adjustEndi) = Adjmain0(idx)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Writes Adjmain0(1 to 20) back into the 96-characters-per-entry block that loadAdjlist reads,
    ''' 1920 characters when every field fits. PadRight pads but never cuts, so a value longer than
    ''' its width shifts every later field; trimmed values must fit their widths.
    ''' </summary>
    Sub saveAdjlist(ByRef temp As String)
        Dim idx As Integer
        temp = ""
        For idx = 1 To 20


            ' Trimming before padding makes every field left-aligned, including ones such as cost0
            ' that may have been read with leading spaces.
            temp = temp & Trim(Adjmain0(idx).reccord0).PadRight(2)
            temp = temp & Trim(Adjmain0(idx).Deactivate0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).AdjustType0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).DesAdjust0).PadRight(28)
            temp = temp & Trim(Adjmain0(idx).AllowType0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).TupleType0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).beforetax0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).calcBy0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).cost0).PadRight(10)
            temp = temp & Trim(Adjmain0(idx).AdjBank0).PadRight(2)
            temp = temp & Trim(Adjmain0(idx).AdjCat0).PadRight(3)
            temp = temp & Trim(Adjmain0(idx).SpecialDeduct0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).creditorAct0).PadRight(5)
            temp = temp & Trim(Adjmain0(idx).HandlePayAdj0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).RefPayAdj0).PadRight(18)
            temp = temp & Trim(Adjmain0(idx).StopDate0).PadRight(10)
            temp = temp & Trim(Adjmain0(idx).UseStopDate0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).CheckAmount0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).SpecialAlowType0).PadRight(1)
            temp = temp & Trim(Adjmain0(idx).BulkTax0).PadRight(6)
            temp = temp & Trim(Adjmain0(idx).calcinSuperCon0).PadRight(1)

        Next
    End Sub
    ''' <summary>
    ''' Adds payyear0(ind) to the report list tempyear0 and to the G running totals when the row has
    ''' a gross, bulk or base-wage amount or a positive employee number. Callers reset tempendi and
    ''' the totals before a run, and tempyear0 needs room for one more row.
    ''' </summary>
    Sub loadRecAndTotals(ind As Integer)
        Dim qAbnormalRun As Boolean
        If Val(payyear0(ind).Gross0) = 0 Then qAbnormalRun = False Else qAbnormalRun = True
        If Val(payyear0(ind).BulkAmt0) <> 0 Then qAbnormalRun = True
        If Val(payyear0(ind).BaseWage0) <> 0 Then qAbnormalRun = True
        ' Any row with an employee number above 0 qualifies, so only rows with no employee and
        ' none of those amounts are left out.
        If Val(payyear0(ind).employnum0) > 0 Then qAbnormalRun = True
        If qAbnormalRun Then
            tempendi = tempendi + 1
            tempyear0(tempendi) = payyear0(ind)
            GchildD = GchildD + CDec(Val(payyear0(ind).ChildD0))
            GchildG = GchildG + CDec(Val(payyear0(ind).childG0))
            Ghours1 = Ghours1 + CDec(Val(payyear0(ind).HoursWorked10))
            Ghours2 = Ghours2 + CDec(Val(payyear0(ind).HoursWorked20))
            Ghours3 = Ghours3 + CDec(Val(payyear0(ind).HoursWorked30))
            ' Both overtime hour fields go into one overtime total.
            Govertime = Govertime + CDec(Val(payyear0(ind).HoursWorkedOvT10) + Val(payyear0(ind).HoursWorkedOvT20))
            GGross = GGross + CDec(Val(payyear0(ind).Gross0))
            Gtaxtot = Gtaxtot + CDec(Val(payyear0(ind).allTaxTot0))
            Gsupercon = Gsupercon + CDec(Val(payyear0(ind).supercon0))
            Gsuper = Gsuper + CDec(Val(payyear0(ind).super0))
            Gdeduct = Gdeduct + CDec(Val(payyear0(ind).deductions0))
            Gallowance = Gallowance + CDec(Val(payyear0(ind).Allowance0))
            Gloading = Gloading + CDec(Val(payyear0(ind).Holidayloading0))
            GtaxableIncTot = GtaxableIncTot + CDec(Val(payyear0(ind).TaxableIncTot0))
            Gnetwage = Gnetwage + CDec(Val(payyear0(ind).inHandTot0))
            Gsick = Gsick + CDec(Val(payyear0(ind).sick0))
            Gholidays = Gholidays + CDec(Val(payyear0(ind).holiday0))
            gbulk = gbulk + CDec(Val(payyear0(ind).BulkAmt0))
            gbulkTax = gbulkTax + CDec(Val(payyear0(ind).BulkTaxAmt0))
            gbasew = gbasew + CDec(Val(payyear0(ind).BaseWage0))
        End If
    End Sub
    ''' <summary>
    ''' Loads every employee record into employaray0 from fixed columns of each ln-character block,
    ''' sizing it and employtemparay0 with 50 spare slots for Savenewemploy. Records run to column
    ''' 2620, ending with the 1920-character adjustment list that loadAdjlist parses.
    ''' </summary>
    Sub LoadEmployAray(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim buffer As Char()
        Dim reccord As String
        Dim rcnum As Integer
        Dim recno As Integer
        Dim lockTries As Integer = 0
        On Error GoTo filelock
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            ReDim employaray0(endi + 50)
            ReDim employtemparay0(endi + 50)
            Exit Sub
        End If
        FileClose(2)

        endi = 1
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(fs.Length) / ln
        Dim sr As New StreamReader(fs)

        ReDim employaray0(endi + 50)
        ReDim employtemparay0(endi + 50)
        ReDim buffer(ln)
        For recno = 1 To endi
            sr.ReadBlock(buffer, 0, ln)
            ' The employee number is the file position padded to five digits, not the stored
            ' columns 1-5.
            employaray0(recno).employnum0 = Trim(Format(recno, "00000"))
            employaray0(recno).name0 = Mid(New String(buffer), 6, 30)
            ' Blank names become [ Blank ], which Savenewemploy treats as a free slot.
            If Trim(employaray0(recno).name0) = "" Then employaray0(recno).name0 = "[ Blank ]"
            employaray0(recno).overTimeRate20 = Mid(New String(buffer), 36, 8)
            employaray0(recno).addsuperOT0 = Mid(New String(buffer), 44, 1)
            employaray0(recno).notax0 = Mid(New String(buffer), 45, 1)

            employaray0(recno).first0 = Mid(New String(buffer), 46, 15)
            employaray0(recno).middle0 = Mid(New String(buffer), 61, 30)
            employaray0(recno).add0 = Mid(New String(buffer), 91, 40)
            employaray0(recno).city0 = Mid(New String(buffer), 131, 26)
            employaray0(recno).State0 = Mid(New String(buffer), 157, 4)
            employaray0(recno).post0 = Mid(New String(buffer), 161, 8)
            employaray0(recno).ph0 = Mid(New String(buffer), 169, 14)
            employaray0(recno).fax0 = Mid(New String(buffer), 183, 14)
            employaray0(recno).MOB0 = Mid(New String(buffer), 197, 14)
            employaray0(recno).email0 = Mid(New String(buffer), 211, 48)
            employaray0(recno).taxfileno0 = Mid(New String(buffer), 259, 14)
            employaray0(recno).datebirth0 = Mid(New String(buffer), 273, 10)
            employaray0(recno).sex0 = Mid(New String(buffer), 283, 1)
            employaray0(recno).spouse0 = Mid(New String(buffer), 284, 1)
            employaray0(recno).spousename0 = Mid(New String(buffer), 285, 15)
            employaray0(recno).children0 = Mid(New String(buffer), 300, 2)
            employaray0(recno).payterm0 = Mid(New String(buffer), 302, 1)
            employaray0(recno).jobtitle0 = Mid(New String(buffer), 303, 25)
            employaray0(recno).DateEmploy0 = Mid(New String(buffer), 328, 10)
            employaray0(recno).datelastpay0 = Mid(New String(buffer), 338, 10)
            employaray0(recno).overTimeRate10 = Mid(New String(buffer), 348, 8)
            employaray0(recno).FBTexTax0 = Mid(New String(buffer), 356, 1)
            employaray0(recno).StdHourRate10 = Mid(New String(buffer), 357, 10)
            employaray0(recno).YearSickDays0 = Mid(New String(buffer), 367, 3)
            employaray0(recno).SickDaysDue0 = Mid(New String(buffer), 370, 10)
            employaray0(recno).YearHoliDays0 = Mid(New String(buffer), 380, 3)
            employaray0(recno).HoliDaysDue0 = Mid(New String(buffer), 383, 10)
            employaray0(recno).OnHoliDaysDate0 = Mid(New String(buffer), 393, 10)
            employaray0(recno).doc0 = Mid(New String(buffer), 403, 1)
            employaray0(recno).WageCredActNo0 = Mid(New String(buffer), 404, 5)
            employaray0(recno).wagebankNo0 = Mid(New String(buffer), 409, 2)
            employaray0(recno).superbankNo0 = Mid(New String(buffer), 411, 2)
            employaray0(recno).superPayRefer0 = Mid(New String(buffer), 413, 18)
            employaray0(recno).wagesCatNo0 = Mid(New String(buffer), 431, 3)
            employaray0(recno).superCatNo0 = Mid(New String(buffer), 434, 3)
            employaray0(recno).superCredActNo0 = Mid(New String(buffer), 437, 5)
            employaray0(recno).locktag0 = Mid(New String(buffer), 442, 1)
            employaray0(recno).chTag0 = Mid(New String(buffer), 443, 1)
            employaray0(recno).PictName0 = Mid(New String(buffer), 444, 30)
            employaray0(recno).PayRefer0 = Mid(New String(buffer), 474, 18)
            employaray0(recno).salarytype0 = Mid(New String(buffer), 492, 1)
            employaray0(recno).LevLoading0 = Mid(New String(buffer), 493, 4)
            employaray0(recno).taxfreeths0 = Mid(New String(buffer), 497, 1)

            employaray0(recno).notResident0 = Mid(New String(buffer), 498, 1)
            employaray0(recno).medicare0 = Mid(New String(buffer), 499, 1)
            employaray0(recno).taxScale0 = Mid(New String(buffer), 500, 1)
            employaray0(recno).LSLYear0 = Mid(New String(buffer), 501, 6)
            employaray0(recno).LSLDaysDue0 = Mid(New String(buffer), 507, 9)
            employaray0(recno).PaidToDate0 = Mid(New String(buffer), 516, 10)
            employaray0(recno).HoursPerDay0 = Mid(New String(buffer), 526, 4)
            employaray0(recno).super0 = Mid(New String(buffer), 530, 1)
            employaray0(recno).RdoPerweek0 = Mid(New String(buffer), 531, 5)
            employaray0(recno).RdoDue0 = Mid(New String(buffer), 536, 10)
            employaray0(recno).Rdotype0 = Mid(New String(buffer), 546, 1)
            employaray0(recno).medicarelevy0 = Mid(New String(buffer), 547, 1)
            employaray0(recno).AnnualFBT0 = Mid(New String(buffer), 548, 8)
            employaray0(recno).HoursNormWork10 = Mid(New String(buffer), 556, 5)
            employaray0(recno).HoursOvertime10 = Mid(New String(buffer), 561, 5)
            employaray0(recno).HoursOvertime20 = Mid(New String(buffer), 566, 5)
            employaray0(recno).KlmRate0 = Mid(New String(buffer), 571, 6)
            employaray0(recno).Orate1CalcHolidays0 = Mid(New String(buffer), 577, 1)
            employaray0(recno).Orate2CalcHolidays0 = Mid(New String(buffer), 578, 1)
            employaray0(recno).OvTimeName10 = Mid(New String(buffer), 579, 10)
            employaray0(recno).OvTimeName20 = Mid(New String(buffer), 589, 10)
            employaray0(recno).StdTimeName20 = Mid(New String(buffer), 599, 10)
            employaray0(recno).StdTimeName30 = Mid(New String(buffer), 609, 10)
            employaray0(recno).StdHourRate20 = Mid(New String(buffer), 619, 8)
            employaray0(recno).StdHourRate30 = Mid(New String(buffer), 627, 8)
            employaray0(recno).HoursNormWork20 = Mid(New String(buffer), 635, 5)
            employaray0(recno).HoursNormWork30 = Mid(New String(buffer), 640, 5)
            employaray0(recno).rate2Calcsuper0 = Mid(New String(buffer), 645, 1)
            employaray0(recno).rate3Calcsuper0 = Mid(New String(buffer), 646, 1)
            employaray0(recno).rate2CalcHols0 = Mid(New String(buffer), 647, 1)
            employaray0(recno).rate3CalcHols0 = Mid(New String(buffer), 648, 1)
            employaray0(recno).sick10Chk0 = Mid(New String(buffer), 649, 1)
            employaray0(recno).contratorABN0 = Mid(New String(buffer), 650, 11)
            employaray0(recno).sakedtype0 = Mid(New String(buffer), 661, 1)
            employaray0(recno).MedTier0 = Mid(New String(buffer), 662, 1)
            employaray0(recno).TAXcode0 = Mid(New String(buffer), 663, 6)
            employaray0(recno).TAXindex0 = Mid(New String(buffer), 669, 2)
            employaray0(recno).student0 = Mid(New String(buffer), 671, 1)
            employaray0(recno).country0 = Mid(New String(buffer), 672, 2)
            employaray0(recno).incomeStream0 = Mid(New String(buffer), 674, 3)
            employaray0(recno).taxoffsetamt0 = Mid(New String(buffer), 677, 6)
            employaray0(recno).HasHadPay0 = Mid(New String(buffer), 683, 1)
            employaray0(recno).spare20 = Mid(New String(buffer), 684, 17)
            employaray0(recno).listdata0 = Mid(New String(buffer), 701, 1920)
        Next
        sr = Nothing
        fs.Close()
        Exit Sub

filelock:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            lockTries += 1
            If lockTries = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    lockTries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        FileClose(2)
        MsgBox(openname & Str(recno) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub


    ''' <summary>
    ''' Builds the leave-balance table: each employee with a salary type and pay term above 0 is
    ''' copied into findaray0, and holTot row J gets their balances, values and years employed. Row
    ''' 0 collects column totals and findendi the count.
    ''' </summary>
    Sub get_Leave_accural_tot()
        J = 0
        ' holTot columns: 1 holiday days, 2 sick days, 3 LSL days, 4 RDO days, 5 to 7 the values
        ' of 1 to 3, 8 the RDO value, 9 years employed; holTot(0, 0) ends as the sum of columns 5
        ' to 8.
        ReDim findaray0(employendi), holTot(employendi, 9)
        Dim hiredate As Date = Nothing
        Dim esdate As Date = Nothing
        Dim difdate As TimeSpan = Nothing
        Dim stdhrrate As Decimal

        For I = 1 To employendi
            If Val(employaray0(I).salarytype0) > 0 And Val(employaray0(I).payterm0) > 0 Then
                J = J + 1
                findaray0(J) = employaray0(I) 'transfer record to working array
                holTot(J, 1) = Format(Val(employaray0(I).HoliDaysDue0), "0.0")
                holTot(J, 2) = Format(Val(employaray0(I).SickDaysDue0), "0.0")
                holTot(J, 3) = Format(Val(employaray0(I).LSLDaysDue0), "0.0")
                If Trim(employaray0(I).HoursPerDay0) = "" Then employaray0(I).HoursPerDay0 = "0"
                If Val(employaray0(I).HoursPerDay0) = 0 Then
                    holTot(J, 4) = Nothing
                    MsgBox("Award hours per day have not been set >" & employaray0(I).first0)
                Else
                    ' RdoDue0 is divided by hours per day to give days, e.g. 15.2 hours at 7.6
                    ' hours a day gives 2.0.
                    holTot(J, 4) = Format(Val(employaray0(I).RdoDue0) / Val(employaray0(I).HoursPerDay0), "0.0")
                End If

                ' Value is days times hours per day times the standard rate, e.g. 10 days at 7.6
                ' hours and 30.00 an hour gives 2280; with hours per day unset the values come to
                ' 0.
                holTot(J, 5) = CDbl(holTot(J, 1)) * Val(employaray0(I).HoursPerDay0)
                holTot(J, 5) = CDbl(holTot(J, 5)) * Val(employaray0(I).StdHourRate10)
                holTot(J, 6) = CDbl(holTot(J, 2)) * Val(employaray0(I).HoursPerDay0)
                holTot(J, 6) = CDbl(holTot(J, 6)) * Val(employaray0(I).StdHourRate10)
                holTot(J, 7) = CDbl(holTot(J, 3)) * Val(employaray0(I).HoursPerDay0)
                holTot(J, 7) = CDbl(holTot(J, 7)) * Val(employaray0(I).StdHourRate10)
                ' The RDO value multiplies RdoDue0 straight by the rate, with no days conversion.
                holTot(J, 8) = Val(employaray0(I).RdoDue0) * Val(employaray0(I).StdHourRate10)
                holTot(0, 1) = holTot(0, 1) + holTot(J, 1)
                holTot(0, 2) = holTot(0, 2) + holTot(J, 2)
                holTot(0, 3) = holTot(0, 3) + holTot(J, 3)
                holTot(0, 4) = holTot(0, 4) + holTot(J, 4)
                holTot(0, 5) = holTot(0, 5) + holTot(J, 5)
                holTot(0, 6) = holTot(0, 6) + holTot(J, 6)
                holTot(0, 7) = holTot(0, 7) + holTot(J, 7)
                holTot(0, 8) = holTot(0, 8) + holTot(J, 8)
                Try
                    hiredate = employaray0(I).DateEmploy0
                Catch ex As Exception
                    MsgBox(Trim(employaray0(I).name0) & " " & Trim(employaray0(I).first0) & " has no start date")
                    ' A start date that cannot be read skips only the years column; this
                    ' employee's amounts are already in the totals.
                    Continue For
                End Try
                esdate = Date.Today
                difdate = esdate - hiredate
                ' Years employed are days since the start date over 365, e.g. 730 days gives 2.0.
                holTot(J, 9) = Format(difdate.Days / 365, "0.0")

            End If

        Next
        holTot(0, 0) = holTot(0, 5) + holTot(0, 6) + holTot(0, 7) + holTot(0, 8)
        findendi = J
        ' J is shared state and is reset to 0 afterwards.
        J = 0
    End Sub
    ''' <summary>
    ''' Busy-waits until sec1 whole seconds have passed. Elapsed.Seconds is only the seconds part of
    ''' the span, 0 to 59, so sec1 must be below 60.
    ''' </summary>
    Sub timedelay(ByVal sec1 As Integer)
        Dim watch As New Stopwatch()
        watch.Start()
        Do While watch.Elapsed.Seconds < sec1
        Loop
    End Sub
    ''' <summary>
    ''' Builds the 18-point font for letterhead line rcnum from HEAD0: its font name, Times New
    ''' Roman when blank, with bold, italic and underline each added when its flag is 1. On Error
    ''' Resume Next lets a failing step be skipped rather than stop the load.
    ''' </summary>
    Private Function GetFontFromRecordf(ByVal rcnum As Integer) As Font
        On Error Resume Next
        If Trim(HEAD0(rcnum).fontname0).Equals("") Then HEAD0(rcnum).fontname0 = Trim("Times New Roman")
        If HEAD0(rcnum).boldtype0.Equals("1") Then
            GetFontFromRecordf = New System.Drawing.Font(Trim(HEAD0(rcnum).fontname0), 18, System.Drawing.FontStyle.Bold)
        Else
            GetFontFromRecordf = New System.Drawing.Font(Trim(HEAD0(rcnum).fontname0), 18, System.Drawing.FontStyle.Regular)
        End If
        If HEAD0(rcnum).ittype0.Equals("1") Then
            ' Each style is ORed onto the current one, so bold, italic and underline combine.
            GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Italic)
        End If
        If HEAD0(rcnum).underline0.Equals("1") Then
            GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Underline)
        End If
    End Function
    Sub LOADHEAD()
        On Error Resume Next
        Dim ff As New FileInfo(NetPath & "lhead-" & computer & ".fil")
        Dim holdendi As Integer

        If Not ff.Exists Then
            ' The pin setup is read, changed and saved back around the copies so this computer's
            ' setup records the letterhead in use.
            Call loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
            pinSetup0.letterheadnum0 = "1"
            ' Under On Error Resume Next a template that is absent is skipped and the remaining
            ' copies still run.
            FileCopy(NetPath & "lhead1.fil", NetPath & "lhead-" & computer & ".fil")

            FileCopy(NetPath & "lheadpic.bmp", NetPath & "lheadpic-" & computer & ".bmp")
            FileCopy(NetPath & "lheadpic.jpg", NetPath & "lheadpic-" & computer & ".jpg")
            ff = Nothing
            Call saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        End If
        For I = 1 To 18
            ' Each record is 192 characters; the 18 passed for endi is overwritten by loadone with
            ' the file's count.
            Call loadone("lhead-" & computer & ".fil", 18, I, 5, 192)
        Next I
        On Error Resume Next
        wageform.biznamelabel.Font = GetFontFromRecordf(1)
        wageform.biznamelabel.Text = Trim(HEAD0(1).textdata0)
        If IO.File.Exists(NetPath & Trim(HEAD0(17).textdata0)) Then
            LogoImage = New Bitmap(NetPath & Trim(HEAD0(17).textdata0))
        Else
            HEAD0(17).textdata0 = ""
            LogoImage = New Bitmap(My.Resources.white)
        End If
    End Sub
    ''' <summary>
    ''' Sets NetPath, the folder the shared data files are opened under, once catnames.fil is found
    ''' there; stop_net_path = 1 leaves NetPath unchanged.
    ''' </summary>
    Sub LoadNetPath(pathnew As String)
        If stop_net_path = 1 Then Exit Sub
        On Error GoTo invalidpath
        pathnew = Trim(pathnew)

        ' A trailing / is added when neither separator ends the path, so file names can be
        ' appended directly, e.g. a path ending in data becomes data/.
        If Microsoft.VisualBasic.Right(pathnew, 1) <> "\" And Microsoft.VisualBasic.Right(pathnew, 1) <> "/" Then pathnew += "/"
        Dim ff As New FileInfo(pathnew & "catnames.fil")
        If ff.Exists = False Then
            ' With no catnames.fil the code falls through into the invalidpath block below, the
            ' same as after an exception.
            NetPath = ""
        Else

            NetPath = pathnew

            If Trim(NetPath) = "" Then NetPath = CurDir() & "/"
            Exit Sub
        End If


invalidpath:
        ' Reset closes every file opened with FileOpen before the dialog appears.
        Reset()
        ' Answering No ends the whole program with End.
        If MsgBox(NetPath & vbCr & "Files were not found or Network not found. " & vbCr & "Press YES to fix or change" & vbCr & "Press NO to exit", MsgBoxStyle.SystemModal Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Invalid Path or Network Path") <> MsgBoxResult.Yes Then End
        MsgBox("Network path has been set but not saved to the GarroNex Folder " & vbCr & CurDir() & vbCr & "PLEASE Check Company Setups.", MsgBoxStyle.SystemModal Or MsgBoxStyle.Critical)
        ' The fallback is the current directory, used for the rest of the session until the path
        ' is set again.
        NetPath = CurDir() & "/"
    End Sub
End Module
