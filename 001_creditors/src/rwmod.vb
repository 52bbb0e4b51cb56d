''' <summary>
''' Reads and writes the program's fixed-length record files and builds a yearly contractor-payment
''' text file from the supplier list. Single records move through numbered VB random-access channels
''' (FileOpen, FileGet, FilePut) into module-level buffers chosen by a typ code. Whole files are
''' scanned as raw text through FileStream and StreamReader, with each field cut out by Mid at fixed
''' 1-based columns. Most file routines share one retry scheme for locked files, and most paths are
''' formed by prefixing NetPath, which LoadNetPath sets. contractorFile relies on Loadcust to fill
''' custaray0, on ascClean to keep field widths, and on loadfiletext to write the result.
''' </summary>
Module rwmod

    ''' <summary>
    ''' Written by saveone when typ is 0. The VBFixedString attribute makes FilePut write it as
    ''' exactly five characters, padding or cutting as needed.
    ''' </summary>
    <VBFixedString(5)> Public reci0 As String
    ''' <summary>
    ''' Holds the last insortindex passed to ArraySort.
    ''' </summary>
    Public SortIndex As Integer
    Private TNetPath As String


    ''' <summary>
    ''' Sorts the elements of arr between start and last inclusive. The sort key is each element's
    ''' ToString text, so the order is by characters, not by value. For example, 10, 9 and 2 sort as
    ''' "10", "2", "9".
    ''' </summary>
    Public Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        ' puts array into an array of strings then sorts by character
        SortIndex = insortindex
        ' UBound gives the last index, so strng is sized to hold every element of arr, including
        ' the ones outside start..last.
        Dim uba As Integer = UBound(arr)
        Dim i As Integer
        Dim strng(uba) As String

        For i = 0 To uba
            strng(i) = arr.GetValue(i).ToString
        Next
        ' Array.Sort with a keys array and an items array reorders arr in step with the sorted
        ' strings. The length is last - start + 1, so start 1 and last 5 sort five elements.
        Array.Sort(strng, arr, start, last - start + 1)

    End Sub
    ''' <summary>
    ''' Writes record rcnum to openname exactly as given, without NetPath. typ selects the source: 2
    ''' is Utilfile0, 4 is User0(rcnum) and 30 is pupfile0. Any other typ writes nothing but still
    ''' reports the record count. ln must be the record length the file was created with.
    ''' </summary>
    Public Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        ' Any runtime error jumps to Rep_Error. There, a Resume re-runs the statement that failed.
        On Error GoTo Rep_Error
        ' LockReadWrite keeps other openers out while channel 1 is held. That is why a second copy
        ' of the program can get error 70 or 75 here and wait in the retry loop.
        FileOpen(1, openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        ' The record count is the file length divided by the record length, rounded by Format. For
        ' example, 2560 bytes with ln 256 gives 10. The count is taken before the write, so a
        ' record appended at 11 is not included.
        endi = Val(Format(LOF(1) / ln, "0"))
        ' FilePut at a record number past the end extends the file to that record.
        If typ = 2 Then FilePut(1, Utilfile0, rcnum)
        If typ = 4 Then FilePut(1, User0(rcnum), rcnum)
        If typ = 30 Then FilePut(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
Rep_Error:
        ' Runtime errors 70 (permission denied) and 75 (path/file access error) are treated as a
        ' file held by someone else. Any other error goes straight to the failure message.
        If Err.Number = 70 Or Err.Number = 75 Then
            ' timedelay blocks the calling thread for two seconds, so the window does not repaint
            ' while it waits.
            timedelay(2)
            nerror = nerror + 1
            ' After the sixth failed attempt the user is asked. Retry starts another round of six,
            ' and Cancel falls through to the failure path.
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' On failure endi is set to 0, which is the only signal the caller gets besides the
        ' message box.
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical + _
                MsgBoxStyle.SystemModal)
        Exit Sub
    End Sub
    ''' <summary>
    ''' The read counterpart of saveNoPath, with the same typ codes and buffers. It fills Utilfile0,
    ''' User0(rcnum) or pupfile0 from record rcnum of openname as given.
    ''' </summary>
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        ' A missing file returns endi 0 and leaves every buffer untouched. The file is never
        ' created on a read.
        If System.IO.File.Exists(openname) = False Then
            endi = 0
            Exit Sub
        End If
        FileOpen(1, openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        ' Val of the formatted quotient gives the record count as a number, for example 10 for
        ' 2560 bytes at ln 256.
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FileGet(1, Utilfile0, rcnum)
        If typ = 4 Then FileGet(1, User0(rcnum), rcnum)
        If typ = 30 Then FileGet(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
Rep_Error:
        ' Same lock-retry scheme as saveNoPath: wait two seconds, retry the failed statement, and
        ' ask the user after six tries.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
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
    ''' Reads record rcnum of NetPath &amp; openname into the buffer that typ selects. Scalar
    ''' buffers are overwritten, and array buffers are filled at index rcnum. endi returns the
    ''' file's record count, or 0 if the file is missing or the read failed.
    ''' </summary>
    Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, _
                          ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        ' Checking existence first means a missing file is reported as zero records, not as a load
        ' error.
        If System.IO.File.Exists(NetPath & openname) = False Then
            endi = 0
            Exit Sub
        End If
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        If typ = 1 Then FileGet(1, temprec0, rcnum)               ' Single record  
        If typ = 2 Then FileGet(1, cat0(rcnum), rcnum)               ' Array record
        If typ = 3 Then FileGet(1, CATREC0, rcnum)
        If typ = 5 Then FileGet(1, HEAD0(rcnum), rcnum)
        If typ = 6 Then FileGet(1, AllSetup0, rcnum)
        If typ = 7 Then FileGet(1, CompSetup0, rcnum)
        If typ = 9 Then FileGet(1, CHECKcust0, rcnum)
        If typ = 10 Then FileGet(1, custrec0, rcnum)
        ' For typ 10 the record number is copied into custnum0, so the buffer always carries its
        ' own slot number. That is the value saveone later compares before writing back.
        If typ = 10 Then
            custrec0.custnum0 = rcnum.ToString
            ' A contactNum0 of "E" is turned into employtag0 "E" with contactNum0 "1". Loadcust
            ' applies the same conversion, so single loads and full loads agree.
            If custrec0.contactNum0 = "E" Then
                custrec0.employtag0 = "E"
                custrec0.contactNum0 = "1"
            End If
        End If
        If typ = 11 Then
            ' Record 1 of the memo file is never read here. Callers asking for it get two spaces
            ' in TextMemo0 instead.
            If rcnum = 1 Then
                memo0.TextMemo0 = "  "
            Else
                FileGet(1, memo0, rcnum)
            End If
        End If
        If typ = 12 Then
            ' Same rule as typ 11: record 1 yields two spaces in TextNotes0 rather than a disk
            ' read.
            If rcnum = 1 Then
                notes0.TextNotes0 = "  "
            Else
                FileGet(1, notes0, rcnum)
            End If


        End If
        If typ = 13 Then FileGet(1, contactaray0.cLine0, rcnum)
        If typ = 14 Then FileGet(1, custbank0, rcnum)
        If typ = 26 Then FileGet(1, pinSetup0, rcnum)
        If typ = 32 Then FileGet(1, rcb0, rcnum)
        FileClose(1)
        Exit Sub
Rep_Error:
        ' Same lock-retry scheme as saveNoPath. After Cancel, endi is 0 and channel 1 is closed.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Writes the buffer chosen by typ to record rcnum of NetPath &amp; openname. It covers more
    ''' typ codes than loadone, such as 0 (reci0), 4 (rec0), 8 (bank0), 15 (LEDrec0) and 16. Writing
    ''' past the end extends the file.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        ' typ 0 writes the five-character reci0 as the whole record, so the rest of a longer
        ' record keeps its old bytes.
        If typ = 0 Then FilePut(1, reci0, rcnum)
        If typ = 1 Then
            ' Str puts a leading blank before a positive number, and Trim removes it. For rcnum 42
            ' the stored record number is "42 ".
            temprec0.recnum0 = Trim(Str(rcnum)) & " "
            FilePut(1, temprec0, rcnum) ' Single record  
        End If
        If typ = 2 Then FilePut(1, cat0(rcnum), rcnum) ' Array record
        If typ = 3 Then FilePut(1, CATREC0, rcnum)
        If typ = 4 Then FilePut(1, rec0(rcnum), rcnum)
        If typ = 5 Then FilePut(1, HEAD0(rcnum), rcnum)
        If typ = 6 Then FilePut(1, AllSetup0, rcnum)
        If typ = 7 Then FilePut(1, CompSetup0, rcnum)
        If typ = 8 Then FilePut(1, bank0(rcnum), rcnum)
        ' The customer buffer is written only when its custnum0 names this slot. For example,
        ' custnum0 "00017" has Val 17, so it is written only when rcnum is 17. On a mismatch
        ' nothing is written and the user is told to redo the save.
        If typ = 10 Then
            If (Val(custrec0.custnum0) = rcnum) Then FilePut(1, custrec0, rcnum) Else MsgBox("There was an error saving supplier Please redo")
        End If
        If typ = 11 Then FilePut(1, memo0, rcnum)
        If typ = 12 Then FilePut(1, notes0, rcnum)
        If typ = 13 Then FilePut(1, contactaray0.cLine0, rcnum)
        If typ = 14 Then FilePut(1, custbank0, rcnum)
        If typ = 15 Then
            ' CStr has no leading blank, so rcnum 7 stamps "7 " into the ledger record before it
            ' is written.
            LEDrec0.recnum0 = CStr(rcnum) & " "
            FilePut(1, LEDrec0, rcnum)
        End If
        ' typ 16 takes its record from a field on docmanform rather than from this module.
        If typ = 16 Then FilePut(1, docmanform.Docrec0, rcnum)
        If typ = 26 Then FilePut(1, pinSetup0, rcnum)
        If typ = 32 Then FilePut(1, rcb0, rcnum)
        FileClose(1)
        Exit Sub
Rep_Error:
        ' Same lock-retry scheme as saveNoPath. On final failure endi becomes 0 and nothing
        ' further is written.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Finds a free slot in the creditors record file, writes temprec0 there and mirrors it into
    ''' rec0(rcnum). rec0 must already be sized past endi. LOADrecFile gives it 500 spare entries.
    ''' rcnum returns the slot used, and endi returns the file's count after an append, or 0 on
    ''' failure.
    ''' </summary>
    Public Sub SaveNewRec(ByVal openname As String, ByRef endi As Integer, _
   ByRef rcnum As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        rcnum = 0
        ' A slot is free when its category is 0. Val of a blank field is 0, so never-used slots
        ' qualify too.
        For I = 1 To endi
            If Val(rec0(I).cat0) = 0 Then
                ' The disk copy is re-read through CHECK0. This means a slot that looks free in
                ' memory but has since been filled in the file is not reused.
                FileGet(1, CHECK0, I)
                If Val(CHECK0.cat0) = 0 Then
                    rcnum = I
                    Exit For
                End If
            End If
        Next
        ' With no free slot the record is appended at endi + 1. The file is capped at 5000. For
        ' example, endi 5000 becomes 5001, so the routine reports the file as full, returns endi 0
        ' and writes nothing.
        If rcnum = 0 Then
            rcnum = endi + 1
            endi = endi + 1
            If endi > 5000 Then
                FileClose(1)
                MsgBox(" Record File is FULL 5000 only")
                endi = 0
                Exit Sub
            End If
        End If
        ' The stored record number has no padding, for example "42". locktag0 is set to "0" on
        ' every new record.
        temprec0.recnum0 = Trim(Str(rcnum))
        temprec0.locktag0 = "0"
        rec0(rcnum) = temprec0
        Rub = " "
        FilePut(1, temprec0, rcnum) ' Single record  
        FileClose(1)
        ' A warning is shown once the slot number passes 4980, which leaves 20 or fewer slots
        ' before the 5000 cap.
        If rcnum > 4980 Then MsgBox("Creditors Record File is almost full! Please Pay some Creditors")
        Exit Sub
Rep_Error:
        ' Same lock-retry scheme as saveNoPath. On final failure rcnum may already have been
        ' chosen, but nothing was written.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " save new Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    ''' <summary>
    ''' Loads the whole creditors file into rec0 and resets temp0. Each record is read as ln
    ''' characters of text, and every field is cut out at a fixed column. Each entry is passed to
    ''' AgeRecord. Automatic payment may start once the last record is loaded. endi returns the
    ''' record count, or 0 on failure.
    ''' </summary>
    Public Sub LOADrecFile(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        Dim rcnum As Integer
        On Error GoTo Rep_Error
        ' Channel 2 is used only to measure the file under the lock-retry scheme. It is closed
        ' before the text read.
        FileOpen(2, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        ' For an empty file, rec0 and temp0 are sized to 500 empty entries and the routine returns
        ' at once. This skips the autopay step below.
        If endi = 0 Then FileClose(2) : ReDim rec0(500) : ReDim temp0(500) : Exit Sub
        FileClose(2)
        endi = 1
        Dim RecFilestr As System.IO.FileStream
        Dim recfilereader As System.IO.StreamReader
        Dim carray1() As Char
        ' FileShare.ReadWrite lets other copies of the program keep the file open for writing
        ' while this one reads.
        RecFilestr = New System.IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        'determine the size of the file
        endi = Val(RecFilestr.Length) / ln
        ' Both arrays get 500 entries past the last record. This gives SaveNewRec and
        ' FindpaidLedRec room to add entries without resizing.
        ReDim rec0(endi + 500)
        ReDim temp0(endi + 500)
        ReDim paynum(100)
        ' payendi is zeroed before the loop and checked after it. This means autopay can only be
        ' triggered by something raised while these records load.
        payendi = 0
        recfilereader = New System.IO.StreamReader(RecFilestr)

        ' ReDim with upper bound ln gives ln + 1 characters. ReadBlock fills the first ln, so Mid
        ' column 1 is the first byte of each record.
        ReDim carray1(ln)

        For rcnum = 1 To endi
            ' Records are read back to back, so record rcnum starts at byte (rcnum - 1) * ln.
            recfilereader.ReadBlock(carray1, 0, ln)
            rec0(rcnum).recnum0 = rcnum.ToString
            ' Column map of a record: category 6 to 8, month 9 to 10, year 11 to 14, day 15 to 16,
            ' then two 30-character texts at 17 and 47.
            rec0(rcnum).cat0 = Mid(New String(carray1), 6, 3)
            rec0(rcnum).mon0 = Mid(New String(carray1), 9, 2)
            rec0(rcnum).year0 = Mid(New String(carray1), 11, 4)
            rec0(rcnum).day0 = Mid(New String(carray1), 15, 2)
            ' The first letter is capitalised and the next 29 lowercased. For example, "SMITH
            ' PLUMBING" becomes "Smith plumbing".
            rec0(rcnum).nam0 = UCase(Mid(New String(carray1), 17, 1)) & LCase(Mid(New String(carray1), 18, 29))
            rec0(rcnum).dis0 = UCase(Mid(New String(carray1), 47, 1)) & LCase(Mid(New String(carray1), 48, 29))
            rec0(rcnum).inv0 = Mid(New String(carray1), 77, 12)
            rec0(rcnum).chk0 = Mid(New String(carray1), 89, 10)
            rec0(rcnum).BANK0 = Mid(New String(carray1), 99, 2)
            rec0(rcnum).SupPay0 = Mid(New String(carray1), 101, 1)
            ' Amounts are normalised to a fixed width. For example, "  123.4" becomes
            ' "000000123.40", and a blank field becomes "000000000.00".
            rec0(rcnum).RecTot0 = Format(Val(Mid(New String(carray1), 102, 12)), "#00000000.00")
            rec0(rcnum).RecPer0 = Format(Val(Mid(New String(carray1), 114, 12)), "#00000000.00")
            rec0(rcnum).order0 = Mid(New String(carray1), 126, 12)
            rec0(rcnum).remit0 = Mid(New String(carray1), 138, 8)
            rec0(rcnum).deposit0 = Format(Val(Mid(New String(carray1), 146, 8)), "#00000000")
            rec0(rcnum).tax0 = Format(Val(Mid(New String(carray1), 154, 10)), "#000000.00")
            rec0(rcnum).crdate0 = Mid(New String(carray1), 164, 6)
            rec0(rcnum).locktag0 = Mid(New String(carray1), 170, 1)
            rec0(rcnum).repeat0 = Mid(New String(carray1), 171, 3)
            rec0(rcnum).supplier0 = Format(Val(Mid(New String(carray1), 174, 5)), "00000")
            rec0(rcnum).supplink0 = Format(Val(Mid(New String(carray1), 179, 5)), "00000")
            rec0(rcnum).AutoDDuct0 = Mid(New String(carray1), 184, 1)
            ' Age0 is cleared and ArayRecNum0 set to "00000" on every load. Neither is taken from
            ' the file.
            rec0(rcnum).Age0 = Space(10)
            rec0(rcnum).ArayRecNum0 = Format(0, "#00000")
            rec0(rcnum).PayReferance0 = Mid(New String(carray1), 201, 18)
            rec0(rcnum).terms0 = Mid(New String(carray1), 219, 3)
            rec0(rcnum).spare0 = Mid(New String(carray1), 222, 35) ' file is now 256 bytes long 2 spare bytes not needed.
            ' Val below 1 marks an empty slot. Its amounts are zeroed and its supplier links
            ' blanked, so later totals and supplier searches ignore it.
            If Val(rec0(rcnum).cat0) < 1 Then
                rec0(rcnum).cat0 = "0"
                rec0(rcnum).recnum0 = Trim(Str(rcnum))
                rec0(rcnum).RecTot0 = "000000000.00"
                rec0(rcnum).RecPer0 = "000000000.00"
                rec0(rcnum).tax0 = "0000000.00"
                rec0(rcnum).supplier0 = " "
                rec0(rcnum).supplink0 = " "
            End If
            ' AgeRecord runs once per entry, after all of that entry's fields are set.
            AgeRecord(rcnum)
        Next
        recfilereader = Nothing
        RecFilestr.Close()
        ' AutoPayYN is set to 7 before autopay runs. A load started from within autopay therefore
        ' sees 7 and does not trigger it again.
        If payendi > 0 And AutoPayYN = 6 Then
            AutoPayYN = 7
            autopay()
        End If
        ' Any completed load leaves AutoPayYN at 7. Only the first load that finds it at 6 can
        ' start automatic payment.
        AutoPayYN = 7

        Exit Sub
Rep_Error:
        ' Same lock-retry scheme as saveNoPath. The failure message adds the record number
        ' reached, and the file stream is closed if it was opened.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                    MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        recfilereader = Nothing
        If RecFilestr IsNot Nothing Then RecFilestr.Close()
        FileClose(2)
        MsgBox(openname & rcnum & " Record could not be loaded " & Err.Description)
        endi = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Finds a reusable slot in a ledger file, or the end of the file, and writes LEDrec0 there as
    ''' fixed-width Latin-1 text. rcnum and endi both return the slot written. The file is held with
    ''' FileShare.None from scan to write, so no other opener can take the same slot in between.
    ''' </summary>
    Public Sub FindEmptyLedRec(ByVal openname As String, ByRef endi As Integer, _
    ByRef rcnum As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        endi = 1
        Dim f As New System.IO.FileInfo(NetPath & openname)  'name the file
        ' For a new file, OpenOrCreate makes it empty, endi becomes 0 and the For loop leaves
        ' rcnum at 1. The first record is written at the start.
        If f.Exists = False Then
            rcnum = 1
        End If
        Dim reccordstr As System.IO.FileStream
        reccordstr = New System.IO.FileStream(NetPath & openname, IO.FileMode.OpenOrCreate,
       IO.FileAccess.ReadWrite, IO.FileShare.None, ln)

        endi = Val(reccordstr.Length) / ln
        Dim recfilereader As System.IO.StreamReader
        recfilereader = New System.IO.StreamReader(reccordstr)
        Dim carray1(ln) As Char
        For rcnum = 1 To endi
            recfilereader.ReadBlock(carray1, 0, ln)
            ' A slot is reused when its category is 0 and its month field equals the number in the
            ' first two characters of openname. For example, a name starting "03" matches month
            ' "03".
            If Val(Mid(New String(carray1), 6, 3)) = 0 And Val(Mid(New String(carray1), 9, 2)) = Val(Microsoft.VisualBasic.Left(openname, 2)) Then Exit For
        Next
        ' When no slot matches, the For loop finishes with rcnum = endi + 1. With three records
        ' and no match, rcnum is 4 and the write lands at the end.
        rcnum = rcnum
        endi = rcnum
        ' One byte per character (Latin-1), so every LG3 record keeps its width.
        Dim filestreamwriter As New System.IO.StreamWriter(reccordstr, System.Text.Encoding.GetEncoding(28591))
            ' The reader has buffered ahead, so the stream must be moved back to byte ln * (rcnum
            ' - 1) before writing. Otherwise the record would land wherever the read stopped.
            reccordstr.Seek(ln * (rcnum - 1), System.IO.SeekOrigin.Begin) 'If the record had been alterered in the record.
            LEDrec0.recnum0 = Trim(Str(rcnum)) & " "
            ' Each field is padded with spaces and cut to its width. The widths add up to 320
            ' characters, which must equal ln for the slot offsets to line up. Columns match the
            ' readers: invoice number at 77 to 88 and AcctSuppNum0 at 267 to 271.
            savestruct0.lrec0 = Mid(LEDrec0.recnum0 & Space(5), 1, 5) & Mid(LEDrec0.cat0 & Space(3), 1, 3) & Mid(LEDrec0.mon0 & Space(2), 1, 2) & Mid(LEDrec0.year0 & Space(4), 1, 4) & Mid(LEDrec0.day0 & Space(2), 1, 2) & Mid(LEDrec0.nam0 & Space(30), 1, 30) & Mid(LEDrec0.dis0 & Space(30), 1, 30) & Mid(LEDrec0.inv0 & Space(12), 1, 12) & Mid(LEDrec0.chk0 & Space(10), 1, 10) & Mid(LEDrec0.BANK0 & Space(2), 1, 2) & Mid(LEDrec0.bkrec0 & Space(1), 1, 1) & Mid(LEDrec0.RecTot0 & Space(12), 1, 12) & Mid(LEDrec0.RecPer0 & Space(12), 1, 12) & Mid(LEDrec0.order0 & Space(12), 1, 12) & Mid(LEDrec0.remit0 & Space(8), 1, 8) & Mid(LEDrec0.deposit0 & Space(8), 1, 8) & Mid(LEDrec0.tax0 & Space(10), 1, 10) & Mid(LEDrec0.crdate0 & Space(6), 1, 6) & Mid(LEDrec0.bankname0 & Space(25), 1, 25) & Mid(LEDrec0.branchdep0 & Space(28), 1, 28) & Mid(LEDrec0.accountdep0 & Space(28), 1, 28) & Mid(LEDrec0.locktag0 & Space(1), 1, 1) & Mid(LEDrec0.araynum0 & Space(5), 1, 5) & Mid(LEDrec0.reconDate0 & Space(10), 1, 10) & Mid(LEDrec0.AcctSuppNum0 & Space(5), 1, 5) & Mid(LEDrec0.ivDaydate0 & Space(2), 1, 2) & Mid(LEDrec0.bulkdep0 & Space(12), 1, 12) & Mid(LEDrec0.pay1tag0 & Space(1), 1, 1) & Mid(LEDrec0.colltotrecnum0 & Space(5), 1, 5) & Mid(LEDrec0.spare10 & Space(29), 1, 29)
            filestreamwriter.Write(savestruct0.lrec0)
            ' Closing the writer flushes the encoded text into the file. Without it the record
            ' could stay in the writer's buffer.
            filestreamwriter.Close()
        recfilereader = Nothing
        reccordstr.Close()
        Exit Sub

Rep_Error:
        ' Same lock-retry scheme as saveNoPath. Because the file is opened with FileShare.None, a
        ' second copy reaching this point waits here.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File Locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        recfilereader = Nothing
        If reccordstr IsNot Nothing Then reccordstr.Close()
        MsgBox(openname & rcnum & " Record could not be loaded " & Err.Description & " FindEmptyLedRec")
        endi = 0
        Exit Sub

    End Sub
    ''' <summary>
    ''' Busy-waits until the Stopwatch shows sec1 whole seconds. Elapsed.Seconds is the 0 to 59
    ''' seconds part, so only values up to 59 can end the loop.
    ''' </summary>
    Public Sub timedelay(ByVal sec1 As Integer)
        Dim xcstart As New Stopwatch
        xcstart.Start()

        Do While xcstart.Elapsed.Seconds < sec1
        Loop
    End Sub
    ''' <summary>
    ''' Scans a ledger file and appends the trimmed invoice number (columns 77 to 88) of each record
    ''' whose supplier number (columns 267 to 271) equals Val(fname). Numbers go into numAray,
    ''' starting after the caller's cntivnum. For example, cntivnum 3 and two matches fill
    ''' numAray(4) and numAray(5) and return 5.
    ''' </summary>
    Public Sub FindInvnumLedRec(ByVal openname As String, _
    ByVal endi As Integer, ByRef cntivnum As Integer, ByVal ln As Integer, ByVal fname As String)
        Dim nerror As Integer = 0
        Dim rcnum As Integer
        On Error GoTo Rep_Error
        ' endi is passed ByVal, so the record count computed here never reaches the caller.
        endi = 1
        Dim f As New System.IO.FileInfo(NetPath & openname)  'name the file
        ' A missing file returns with cntivnum unchanged.
        If f.Exists = False Then
            Exit Sub
        End If
        Dim reccordstr As System.IO.FileStream
        reccordstr = New System.IO.FileStream(NetPath & openname, IO.FileMode.Open,
       IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        endi = Val(reccordstr.Length) / ln
        Dim recfilereader As System.IO.StreamReader
        recfilereader = New System.IO.StreamReader(reccordstr)
        Dim carray1(ln) As Char


        For rcnum = 1 To endi
            recfilereader.ReadBlock(carray1, 0, ln)
            If Val(Mid(New String(carray1), 267, 5)) = Val(fname) Then
                ' Records with a blank invoice field are skipped, so every entry added is
                ' non-empty.
                If Trim(Mid(New String(carray1), 77, 12)) <> "" Then
                    cntivnum = cntivnum + 1
                    numAray(cntivnum) = Trim(Mid(New String(carray1), 77, 12))
                End If
            End If
        Next
        recfilereader = Nothing
        reccordstr.Close()
        Exit Sub
Rep_Error:
        ' Same lock-retry scheme as saveNoPath.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        recfilereader = Nothing
        If reccordstr IsNot Nothing Then reccordstr.Close()
        MsgBox(openname & rcnum & " Record could not be loaded " & Err.Description)
        endi = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Collects matching ledger records into temp0 after the caller's cntivnum, marked as paid. A
    ''' record matches when its category is 1 to 100, its supplier number at columns 267 to 271
    ''' equals recn or linknum, and find occurs in its text. temp0 must have room; LOADrecFile sizes
    ''' it to the creditors count plus 500.
    ''' </summary>
    Public Sub FindpaidLedRec(ByVal openname As String, _
    ByVal endi As Integer, ByRef cntivnum As Integer, ByVal ln As Integer, _
    ByVal recn As Integer, ByVal linknum As Integer, ByVal find As String)
        Dim nerror As Integer = 0
        Dim rcnum As Integer
        On Error GoTo Rep_Error
        endi = 1
        Dim f As New System.IO.FileInfo(NetPath & openname)  'name the file
        If f.Exists = False Then
            Exit Sub
        End If
        Dim reccordstr As System.IO.FileStream
        reccordstr = New System.IO.FileStream(NetPath & openname, IO.FileMode.Open,
       IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)

        endi = Val(reccordstr.Length) / ln
        Dim recfilereader As System.IO.StreamReader
        recfilereader = New System.IO.StreamReader(reccordstr)
        Dim carray1(ln) As Char


        For rcnum = 1 To endi
            recfilereader.ReadBlock(carray1, 0, ln)
            ' Categories outside 1 to 100, including blank (Val 0), are never returned.
            If Val(Mid(New String(carray1), 6, 3)) < 101 And Val(Mid(New String(carray1), 6, 3)) > 0 Then
                If Val(Mid(New String(carray1), 267, 5)) = recn Or Val(Mid(New String(carray1), 267, 5)) = linknum Then
                    ' Columns 17 to 163 cover the two texts, invoice, cheque and the amount
                    ' fields. Both sides are uppercased, so the search ignores case. An empty find
                    ' makes InStr return 1, so every record in range matches.
                    Rub = UCase(Mid(New String(carray1), 17, 147)) & " "
                    find = UCase(find)
                    If InStr(Rub, find) > 0 Then
                        cntivnum = cntivnum + 1
                        temp0(cntivnum).recnum0 = Trim(Str(rcnum))
                        temp0(cntivnum).cat0 = Mid(New String(carray1), 6, 3)
                        temp0(cntivnum).mon0 = Mid(New String(carray1), 9, 2)
                        temp0(cntivnum).year0 = Mid(New String(carray1), 11, 4)
                        temp0(cntivnum).day0 = Mid(New String(carray1), 15, 2)
                        temp0(cntivnum).nam0 = UCase(Mid(New String(carray1), 17, 1)) & LCase(Mid(New String(carray1), 18, 29))
                        temp0(cntivnum).dis0 = UCase(Mid(New String(carray1), 47, 1)) & LCase(Mid(New String(carray1), 48, 29))
                        temp0(cntivnum).inv0 = Mid(New String(carray1), 77, 12)
                        temp0(cntivnum).chk0 = Mid(New String(carray1), 89, 10)
                        temp0(cntivnum).BANK0 = Mid(New String(carray1), 99, 2)
                        ' Copied entries get fixed flags: SupPay0 "0", locktag0 "1", repeat0 and
                        ' AutoDDuct0 blank, and Age0 "Paid".
                        temp0(cntivnum).SupPay0 = "0"
                        temp0(cntivnum).RecTot0 = Format(Val(Mid(New String(carray1), 102, 12)), "#00000000.00")
                        temp0(cntivnum).RecPer0 = Format(Val(Mid(New String(carray1), 114, 12)), "#00000000.00")
                        temp0(cntivnum).order0 = Mid(New String(carray1), 126, 12)
                        temp0(cntivnum).remit0 = Mid(New String(carray1), 138, 8)
                        temp0(cntivnum).deposit0 = Format(Val(Mid(New String(carray1), 146, 8)), "#00000000")
                        temp0(cntivnum).tax0 = Format(Val(Mid(New String(carray1), 154, 10)), "#000000.00")
                        temp0(cntivnum).crdate0 = Mid(New String(carray1), 164, 6)
                        temp0(cntivnum).locktag0 = "1"
                        temp0(cntivnum).repeat0 = " "
                        ' supplier0 comes from the ledger's column 267 field, the same one used
                        ' for matching.
                        temp0(cntivnum).supplier0 = Format(Val(Mid(New String(carray1), 267, 5)), "00000")
                        temp0(cntivnum).supplink0 = Format(Val(Mid(New String(carray1), 179, 5)), "00000")
                        temp0(cntivnum).AutoDDuct0 = " "
                        temp0(cntivnum).Age0 = "Paid"
                        temp0(cntivnum).PayReferance0 = Mid(New String(carray1), 107, 18)
                        temp0(cntivnum).terms0 = Mid(New String(carray1), 219, 3)
                        temp0(cntivnum).spare0 = Space(35)
                        ' ArayRecNum0 stores the entry's own temp0 index, for example "00005" for
                        ' the fifth match.
                        temp0(cntivnum).ArayRecNum0 = Format(cntivnum, "#00000")
                    End If
                End If
            End If
        Next
        recfilereader = Nothing
        reccordstr.Close()
        Exit Sub
Rep_Error:
        ' Same lock-retry scheme as saveNoPath.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        recfilereader = Nothing
        If reccordstr IsNot Nothing Then reccordstr.Close()
        MsgBox(openname & rcnum & " Record could not be loaded " & Err.Description)
        endi = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads a whole table into its array: typ 2 into cat0, 4 into User0 and 8 into bank0. If the
    ''' file holds too few records, defaults are written instead. Only typ 4 uses openname without
    ''' NetPath. endi returns the record count used, or 0 on failure.
    ''' </summary>
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        endi = 1
        If typ = 4 Then
            FileOpen(1, openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        Else
            FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        End If
        endi = Format(LOF(1) / ln, "0")
        ' With fewer than 150 category records, all of slots 1 to 150 are written with defaults,
        ' including any that existed. The routine then returns.
        If typ = 2 And endi < 150 Then
            For I = 1 To 150
                ' Category numbers are zero-padded to three digits. For example, 7 becomes "007"
                ' and 150 stays "150".
                cat0(I).catrec0 = Right("000" & Trim(Str(I)), 3)
                cat0(I).catnam0 = "XXX" & Space(22)
                cat0(I).catgroup0 = "2"
                cat0(I).catper0 = "  0"
                cat0(I).Field10 = "   "
                cat0(I).Field20 = "   "
                cat0(I).Field30 = "   "
                cat0(I).Field40 = "   "
                cat0(I).tag0 = "0"
                cat0(I).defBank0 = "1"
                cat0(I).asktax0 = "0"            '1 (yes automatic) or "2" yes keyed  or 0 = does not apply 
                cat0(I).askPersonal0 = "0"       ' 0 = yes    or "1" = no
                cat0(I).sparecat0 = Space(11)
                FilePut(1, cat0(I), I)
            Next
            FileClose(1)
            Exit Sub
        End If
        If typ = 4 Then
            ' An empty user file gets 50 blank users written. endi stays 0, so the read loop below
            ' does not run.
            If endi = 0 Then
                For I = 1 To 50
                    User0(I).userNum0 = Format(I, "00")
                    User0(I).username0 = Space(14)
                    User0(I).userEmail0 = Space(50)
                    User0(I).userpin0 = Space(4)
                    FilePut(1, User0(I), I)
                Next
            Else
                ' An existing user file is always read as exactly 50 records, whatever its length.
                endi = 50
            End If
        End If
        ' Under 20 bank records, all 40 slots are written with defaults and nothing is read back.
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
                FilePut(1, bank0(I), I)
            Next
            FileClose(1)
            Exit Sub
        End If
        ' With 20 to 39 records, only slots 21 to 40 are reset to defaults before returning.
        ' bank0(1) to bank0(20) are not read on this call.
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
                FilePut(1, bank0(I), I)
            Next
            FileClose(1)
            Exit Sub
        End If

        ' Reached only when no defaults were written. Each record 1 to endi is read into the array
        ' that typ selects.
        For I = 1 To endi
            If typ = 2 Then FileGet(1, cat0(I), I)               ' Array record
            If typ = 4 Then FileGet(1, User0(I), I)
            If typ = 8 Then FileGet(1, bank0(I), I)
        Next
        FileClose(1)
        Exit Sub
Rep_Error:
        ' Same lock-retry scheme as saveNoPath. The failure message adds the loop index I.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                    MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname & I & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Rewrites every record of the customer file with pointBAL0 set to zero. pointBAL0 is the
    ''' balance that contractorFile later reports. rcnum is left past the last record.
    ''' </summary>
    Public Sub resetPurchase(ByVal openname As String, ByRef endi As Integer, _
                          ByRef rcnum As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        Dim xcnt = 0
        ' Each record is read, changed and written back in place under the same lock, so the other
        ' fields keep their stored values.
        For rcnum = 1 To endi
            FileGet(1, custrec0, rcnum)
            custrec0.pointBAL0 = "            0 "
            FilePut(1, custrec0, rcnum)
            xcnt = xcnt + 1
            ' The label repaints every 100 records, for example at 100, 200 and 300. This shows
            ' progress without redrawing on every record.
            If xcnt = 100 Then custForm.resetlabel.Text = "RE-SETTING " & rcnum.ToString : custForm.resetlabel.Refresh() : xcnt = 0
        Next
        FileClose(1)
        Exit Sub
Rep_Error:
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                        MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be saved 'Reset Purchase' " & Str(Err.Number) & " - " & Err.Description)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Finds a free memo slot under memoPath, writes memorec0 into it, and then sets memotag0 "1"
    ''' on record 1. The slot is chosen from a shared-read text scan and then confirmed through a
    ''' locked random-access read. If the confirmed slot is taken, the whole search starts again at
    ''' start1.
    ''' </summary>
    Public Sub FindEmptyMemoRecAndSave(ByVal openname As String, ByRef endi As Integer, _
    ByRef rcnum As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        Dim reccordstr As System.IO.FileStream
        Dim recfilereader As System.IO.StreamReader
start1:    On Error GoTo Rep_Error
        endi = 1
        Dim f As New System.IO.FileInfo(memoPath & openname)  'name the file
        ' With no file yet, slot 1 is used. The FileOpen below creates the file.
        If f.Exists = False Then
            rcnum = 1
        Else


            reccordstr = New System.IO.FileStream(memoPath & openname, IO.FileMode.Open,
           IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)

            endi = Val(reccordstr.Length) / ln
            recfilereader = New System.IO.StreamReader(reccordstr)
            Dim carray1(ln) As Char
            rcnum = 0
            For i = 1 To endi

                recfilereader.ReadBlock(carray1, 0, ln)
                ' A record is free when the number in columns 21 to 22 is 0, which includes a
                ' blank field.
                If Val(Mid(New String(carray1), 21, 2)) = 0 Then
                    rcnum = i
                    Exit For
                End If
            Next
            ' With no free record, the memo is appended after the last one.
            If rcnum = 0 Then
                endi = endi + 1
                rcnum = endi
            End If

            ' The warning appears once the slot count passes 450. The memo is still saved.
            If endi > 450 Then MsgBox("Memo list will be full soon please delete old Memos to make more room!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            recfilereader = Nothing
            reccordstr.Close()
        End If
        FileOpen(1, memoPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        FileGet(1, mtemprec0, rcnum)
        ' The slot is re-checked under the lock through From0. Another copy may have filled it
        ' between the scan and this open.
        If Val(mtemprec0.From0) = 0 Then
            memorec0.Recnum0 = rcnum.ToString
            FilePut(1, memorec0, rcnum)
            ' Record 1 carries a memotag0 flag that is set to "1" after every save. If the new
            ' memo itself went into slot 1, it is re-read and flagged.
            FileGet(1, mtemprec0, 1)
            mtemprec0.memotag0 = "1"
            FilePut(1, mtemprec0, 1)
            FileClose(1)
            Exit Sub
        End If
        FileClose(1)
        ' The slot was taken in the meantime, so the channel is closed and the search repeats from
        ' the text scan.
        GoTo start1

Rep_Error:
        ' Same lock-retry scheme as saveNoPath. Both the stream and channel 1 are closed on final
        ' failure.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(memoPath & openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        recfilereader = Nothing
        If reccordstr IsNot Nothing Then reccordstr.Close()
        FileClose(1)
        MsgBox(memoPath & openname & rcnum & " Record could not be loaded " & Err.Description)
        endi = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Finds a free customer slot from 2 upward, writes a cleared record named "NEW NAME" there,
    ''' and mirrors it into custaray0. Slot 1 is never chosen, because Loadcust keeps it for the
    ''' cash customer. rcnum returns the slot, and endi returns the count after an append, or 0 on
    ''' failure.
    ''' </summary>
    Public Sub Savenewcust(ByVal openname As String, ByRef endi As Integer, _
 ByRef rcnum As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        rcnum = 0
        For I = 2 To endi
            ' A slot is free when its name is blank both in memory and on disk. The disk re-read
            ' stops a slot filled by another copy since the last load from being reused.
            If Trim(custaray0(I).name0) = "" Then
                FileGet(1, CHECKcust0, I)
                If Trim(CHECKcust0.name0) = "" Then
                    rcnum = I
                    Exit For
                End If
            End If
        Next
        If rcnum = 0 Then
            ' For an empty file endi is raised to 1, so the first new customer lands in slot 2.
            ' The file is capped at 20000 records.
            If endi = 0 Then endi = 1
            rcnum = endi + 1
            endi = endi + 1
            If endi > 20000 Then
                MsgBox("Customer & Suppliers File is FULL 20000 only")
                FileClose(1)
                endi = 0
                Exit Sub
            End If
        End If
        ClearcustRecord()
        ' custnum0 carries the slot number with five digits, for example "00017". saveone checks
        ' this value before writing a customer back.
        custrec0.custnum0 = Trim(Format(rcnum, "00000"))
        custrec0.name0 = "NEW NAME"
        ' custaray0 must already reach rcnum. Loadcust sizes it to the file's record count plus
        ' 1000.
        custaray0(rcnum) = custrec0
        FilePut(1, custrec0, rcnum) ' Single record 

        FileClose(1)
        Exit Sub
Rep_Error:
        ' Same lock-retry scheme as saveNoPath.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0
        FileClose(1)
        MsgBox(openname & " Save New Cust Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    ''' <summary>
    ''' Loads the whole customer and supplier file into custaray0, cutting each field at a fixed
    ''' column. It sizes custaray0 and custtemparay0 with 1000 spare entries, normalises the
    ''' employee tags, and replaces slot 1 with the cash customer. endi returns the record count, or
    ''' 0 on failure.
    ''' </summary>
    Public Sub Loadcust(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        FileOpen(2, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        ' An empty file still gets 1000 entries in both arrays, so later inserts have room.
        If endi = 0 Then
            FileClose(2)
            ReDim custaray0(endi + 1000)
            ReDim custtemparay0(endi + 1000)
            Exit Sub
        End If
        FileClose(2)

        endi = 1
        Dim custfilestr As System.IO.FileStream
        custfilestr = New System.IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        endi = Val(custfilestr.Length) / ln
        Dim recfilereader As System.IO.StreamReader
        recfilereader = New System.IO.StreamReader(custfilestr)
        ReDim custaray0(endi + 1000)
        ReDim custtemparay0(endi + 1000)
        Dim carray1(ln) As Char

        For I = 1 To endi
            recfilereader.ReadBlock(carray1, 0, ln)
            Dim rubstr = New String(carray1)

            ' custnum0 is taken from the slot position, not from the file. For example, slot 17
            ' becomes "00017".
            custaray0(I).custnum0 = Trim(Format(I, "00000"))
            custaray0(I).name0 = Mid(rubstr, 6, 40)
            custaray0(I).first0 = Mid(rubstr, 46, 15)
            custaray0(I).contact0 = Mid(rubstr, 61, 30)
            custaray0(I).add0 = Mid(rubstr, 91, 50)
            custaray0(I).city0 = Mid(rubstr, 141, 40)
            custaray0(I).post0 = Mid(rubstr, 181, 8)
            custaray0(I).ph0 = Mid(rubstr, 189, 14)
            custaray0(I).fax0 = Mid(rubstr, 203, 14)
            custaray0(I).MOB0 = Mid(rubstr, 217, 14)
            custaray0(I).term0 = Mid(rubstr, 231, 2)
            custaray0(I).spare10 = Mid(rubstr, 233, 16)
            custaray0(I).code0 = Mid(rubstr, 249, 16)
            custaray0(I).pointYN0 = Mid(rubstr, 265, 1)
            custaray0(I).pointBAL0 = Mid(rubstr, 266, 14)
            custaray0(I).lastinv0 = Mid(rubstr, 280, 6)
            custaray0(I).lastdate0 = Mid(rubstr, 286, 10)
            custaray0(I).rate0 = Mid(rubstr, 296, 1)
            custaray0(I).md0 = Mid(rubstr, 297, 1)
            custaray0(I).credact0 = Mid(rubstr, 298, 15)
            custaray0(I).taxnum0 = Mid(rubstr, 313, 14)
            custaray0(I).serday0 = Mid(rubstr, 327, 3)
            custaray0(I).email0 = Mid(rubstr, 330, 48)
            custaray0(I).LINK0 = Mid(rubstr, 378, 5)
            custaray0(I).add2Tag0 = Mid(rubstr, 383, 1)
            custaray0(I).Dadd0 = Mid(rubstr, 384, 50)
            custaray0(I).Dcity0 = Mid(rubstr, 434, 40)
            custaray0(I).Dpost0 = Mid(rubstr, 474, 8)
            custaray0(I).locktag0 = Mid(rubstr, 482, 1)
            custaray0(I).doc0 = Mid(rubstr, 483, 1)
            custaray0(I).ccat0 = Mid(rubstr, 484, 3)
            custaray0(I).ActToPay0 = Mid(rubstr, 487, 1)
            custaray0(I).actType0 = Mid(rubstr, 488, 1)
            custaray0(I).spare0 = Mid(rubstr, 489, 13)
            custaray0(I).employtag0 = Mid(rubstr, 502, 1)
            custaray0(I).contactNum0 = Mid(rubstr, 503, 1)
            ' chTag0 is always reset to blank on load. Column 504 is not read.
            custaray0(I).chTag0 = " "
            custaray0(I).nogstTag0 = Mid(rubstr, 505, 1)
            custaray0(I).deActive0 = Mid(rubstr, 506, 1)
            custaray0(I).CredLimit0 = Mid(rubstr, 507, 6)
            custaray0(I).spare20 = Mid(rubstr, 513, 10)
            custaray0(I).free0 = Mid(rubstr, 523, 54)

            ' A blank or "0" employee tag becomes "N". The "E" conversion below then overrides it
            ' when contactNum0 holds "E".
            If custaray0(I).employtag0 = " " Or custaray0(I).employtag0 = "0" Then custaray0(I).employtag0 = "N"
            If custaray0(I).contactNum0 = "E" Then
                custaray0(I).employtag0 = "E"
                custaray0(I).contactNum0 = "1"
            End If


        Next
        ' Slot 1 is replaced by a cleared record named "Cash Customer" with rate "R", whatever the
        ' file holds there.
        ClearcustRecord()
        custrec0.name0 = "Cash Customer"
        custrec0.rate0 = "R"
        custaray0(1) = custrec0 ' ensure customer 1 is cash customer
        recfilereader = Nothing
        custfilestr.Close()
        Exit Sub

Rep_Error:
        ' Same lock-retry scheme as saveNoPath. Both the stream and channel 2 are closed on final
        ' failure.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                    MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        recfilereader = Nothing
        If custfilestr IsNot Nothing Then custfilestr.Close()
        FileClose(2)
        MsgBox(openname & I & " Record could not be loaded " & Err.Description)
        endi = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Builds a text file of fixed 704-character records: three IDENTREGISTER records, an IDENTITY
    ''' record, a SOFTWARE record, one DPAIVS record per qualifying contractor, and a FILE-TOTAL
    ''' record. All records are joined into empletter. The file is written into a per-year folder
    ''' under NetPath, and that folder is then opened in Explorer.
    ''' </summary>
    Public Sub contractorFile()
        ' The customer file is reloaded first, so custaray0 and custendi reflect the disk.
        Loadcust("Snamedata.bw3", custendi, custln)
        Dim rec0str, supebit, logtxtfile, empletter, identtop, identname, idenstreet As String
        empletter = ""
        logtxtfile = ""
        ' With CrCk checked, each record is separated by a new line. Otherwise the records run on
        ' as one continuous string.
        If credform.CrCk.Checked = True Then logtxtfile = vbNewLine
        Dim ident0str As String = "704IDENTREGISTER1"   ' TOTAL 704 characters
        Rub = inputform.cleannumber(AllSetup0.abnWage0)
        ' The cleaned number must be 11 characters. Otherwise the user is prompted, with the
        ' current value as the default.
        If Len(Rub) <> 11 Then Rub = InputBox("Input your ABN ", , Rub)
        ' Format left-pads with zeros to 11 digits, and Substring keeps the first 11 characters.
        ident0str = ident0str & Format(Val(Rub), "00000000000").Substring(0, 11)
        ' identname keeps the raw 11-character number for the IDENTITY record built further down.
        identname = (Rub & Space(11)).Substring(0, 11)
        ident0str = ident0str & "P" & 3106 & reportyear & "PCMFPAIVV01.0"
        ident0str = ascClean(ident0str)
        ' The length check holds when reportyear is four characters: 17 + 11 + 1 + 4 + 4 + 13 +
        ' 654 = 704.
        ident0str = ident0str & Space(654)

        ' A wrong length only raises a warning. The record is still added to the file.
        If Len(ident0str) <> 704 Then MsgBox(Len(ident0str) & "..." & ident0str, MsgBoxStyle.Critical, "ERROR IN FILE LENGTH - IDENTREGISTER1 label record")
        empletter = ident0str

        ident0str = "704IDENTREGISTER2"   ' 'TOTAL 704 characters 
        ident0str = ident0str & (AllSetup0.BizName0 & Space(200)).Substring(0, 200)
        ident0str = ident0str & (AllSetup0.Bizcontact0 & Space(38)).Substring(0, 38)
        Rub = inputform.cleannumber(AllSetup0.BizPh0)
        ' Phone digits are grouped as 2, 4 and 4 and padded to 15. For example, "0398765432"
        ' becomes "03 9876 5432".
        ident0str = ident0str & (Mid(Rub, 1, 2) & " " & Mid(Rub, 3, 4) & " " & Mid(Rub, 7, 4) & Space(15)).Substring(0, 15)
        ident0str = ident0str & Space(15)
        ident0str = ident0str & Space(16)


        ident0str = ascClean(ident0str)
        ' 17 for the label, plus 200 + 38 + 15 + 15 + 16 = 301, and 403 spaces of padding make
        ' 704.
        ident0str = ident0str & Space(403)
        If Len(ident0str) <> 704 Then MsgBox(Len(ident0str) & "..." & ident0str, MsgBoxStyle.Critical, "ERROR IN FILE LENGTH - IDENTREGISTER2 label record")
        empletter = empletter & logtxtfile & ident0str

        ident0str = "704IDENTREGISTER3"
        ' An address longer than 38 is split at the last space within its first 38 characters. If
        ' that space is at index 30, the first line is characters 1 to 30 and the second starts at
        ' character 32.
        If Len(Trim(AllSetup0.BizAdd0)) > 38 Then
            Dim n = Mid(AllSetup0.BizAdd0, 1, 38).LastIndexOf(" ")
            ident0str = ident0str & (Mid(AllSetup0.BizAdd0, 1, n) & Space(38)).Substring(0, 38)
            ident0str = ident0str & (Mid(AllSetup0.BizAdd0 & Space(38), n + 2, 38))
        Else
            ident0str = ident0str & (AllSetup0.BizAdd0 & Space(38)).Substring(0, 38)
            ident0str = ident0str & Space(38)
        End If
        ident0str = ident0str & (Trim(AllSetup0.Bizcity0) & Space(27)).Substring(0, 27)
        ident0str = ident0str & (AllSetup0.BizState0 & Space(3)).Substring(0, 3)
        ident0str = ident0str & (Trim(AllSetup0.BizPcode0) & Space(4)).Substring(0, 4)
        ident0str = ident0str & Space(20)
        ident0str = ident0str & Space(38)
        ident0str = ident0str & Space(38)
        ident0str = ident0str & Space(27)
        ident0str = ident0str & Space(3)
        ident0str = ident0str & "0000"
        ident0str = ident0str & Space(20)
        ident0str = ident0str & (Trim(pinSetup0.EmailAdd0) & Space(76)).Substring(0, 76)
        ' ascClean swaps disallowed characters for spaces without changing the length, so the
        ' computed widths still hold.
        ident0str = ascClean(ident0str)
        ' The fields add up to 353 characters, and 351 spaces of padding make 704.
        ident0str = ident0str & Space(351)
        If Len(ident0str) <> 704 Then MsgBox(Len(ident0str) & "..." & ident0str, MsgBoxStyle.Critical, "ERROR IN FILE LENGTH - IDENTREGISTER3 label record")
        empletter = empletter & logtxtfile & ident0str

        identtop = "704IDENTITY"
        ' The saved number goes through Val and is re-padded to 11 digits.
        identtop = identtop & Format(Val(identname), "00000000000").Substring(0, 11)

        ' A branch below 1 is set to "001" in AllSetup0 itself, so the default persists in memory
        ' after this run.
        If Val(AllSetup0.abnWageBranch0) < 1 Then AllSetup0.abnWageBranch0 = "001"
        identtop = identtop & Format(Val(AllSetup0.abnWageBranch0), "000")


        identtop = identtop & reportyear

        identtop = identtop & (AllSetup0.BizName0 & Space(200)).Substring(0, 200)
        identtop = identtop & Space(200)
        If Len(Trim(AllSetup0.BizAdd0)) > 38 Then
            Dim n = Mid(AllSetup0.BizAdd0, 1, 38).LastIndexOf(" ")
            identtop = identtop & (Mid(AllSetup0.BizAdd0, 1, n) & Space(38)).Substring(0, 38)
            identtop = identtop & (Mid(AllSetup0.BizAdd0 & Space(38), n + 2, 38))

        Else
            identtop = identtop & (AllSetup0.BizAdd0 & Space(38)).Substring(0, 38)
            identtop = identtop & Space(38)
        End If
        identtop = identtop & (Trim(AllSetup0.Bizcity0) & Space(27)).Substring(0, 27)
        identtop = identtop & (AllSetup0.BizState0 & Space(3)).Substring(0, 3)
        identtop = identtop & Format(Val(AllSetup0.BizPcode0), "0000")
        identtop = identtop & Space(20)
        identtop = identtop & (AllSetup0.Bizcontact0 & Space(38)).Substring(0, 38)
        Rub = inputform.cleannumber(AllSetup0.BizPh0)
        identtop = identtop & (Mid(Rub, 1, 2) & " " & Mid(Rub, 3, 4) & " " & Mid(Rub, 7, 4) & Space(15)).Substring(0, 15)
        identtop = identtop & Space(15)

        identtop = identtop & (Trim(pinSetup0.EmailAdd0) & Space(76)).Substring(0, 76)
        ' No padding is appended to this record: the fields and one space come to exactly 704 only
        ' when reportyear is four characters and the postcode is at most four digits.
        identtop = identtop & Space(1)
        identtop = ascClean(identtop)
        If Len(identtop) <> 704 Then MsgBox(Len(identtop) & "..." & identtop, MsgBoxStyle.Critical, "ERROR IN FILE LENGTH - IDENTITY label record")
        empletter = empletter & logtxtfile & identtop

        identname = "704SOFTWARE"      ' 'TOTAL 704 characters
        identname = identname & ("COMMERCIAL GARRONEX SOFTWARE V25" & Space(80)).Substring(0, 80)
        identname = ascClean(identname)
        ' 11 for the label, plus 80 for the name field, plus 613 spaces of padding make 704.
        identname = identname & Space(613)
        If Len(identname) <> 704 Then MsgBox(Len(identname) & "..." & identname, MsgBoxStyle.Critical, "ERROR IN FILE LENGTH - SOFTWARE label record")
        empletter = empletter & logtxtfile & identname

        ' J is raised before each test, so slots 2 to custendi + 1 are examined and slot 1, the
        ' cash customer, is skipped. The count sizes dkext with 10 spare entries.
        J = 1
        Dim cntj As Integer
        Do Until J > custendi
            J = J + 1
            If custaray0(J).employtag0 = "C" Then
                cntj = cntj + 1
            End If
        Loop

        Dim dkext(cntj + 10) As String
        cntj = 0
        J = 1
        Do Until J > custendi
            J = J + 1
            Rub = inputform.cleannumber(custaray0(J).taxnum0)

            ' A contractor is written only when its tag is "C", its cleaned tax number has 11
            ' characters, and its pointBAL0 balance exceeds 0.99.
            If custaray0(J).employtag0 = "C" And Len(Trim(Rub)) = 11 And Val(custaray0(J).pointBAL0) > 0.99 Then
                cntj = cntj + 1
                dkext(cntj) = "704DPAIVS"
                dkext(cntj) = dkext(cntj) & Format(Val(Rub), "00000000000").Substring(0, 11)

                ' Surname and first name fields are filled only when a first name exists.
                ' Otherwise both are blank, and the name appears only in the 200-character field.
                If Trim(custaray0(J).first0) <> "" Then
                    dkext(cntj) = dkext(cntj) & (inputform.xmlclean(custaray0(J).name0) & Space(30)).Substring(0, 30)
                    dkext(cntj) = dkext(cntj) & (inputform.xmlclean(custaray0(J).first0) & Space(15)).Substring(0, 15)
                Else
                    dkext(cntj) = dkext(cntj) & Space(30)
                    dkext(cntj) = dkext(cntj) & Space(15)
                End If
                dkext(cntj) = dkext(cntj) & Space(15)

                dkext(cntj) = dkext(cntj) & (inputform.xmlclean(custaray0(J).name0) & Space(200)).Substring(0, 200)
                dkext(cntj) = dkext(cntj) & Space(200)

                'check if length is greater than 38 if so move back to previous space
                Rub = Trim(inputform.xmlclean(custaray0(J).add0))
                If Len(Rub) > 38 Then
                    Dim n = Mid(Rub, 1, 38).LastIndexOf(" ")
                    dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, n) & Space(38)).Substring(0, 38)
                    dkext(cntj) = dkext(cntj) & (Mid(Rub & Space(38), n + 2, 38))

                Else
                    dkext(cntj) = dkext(cntj) & (Rub & Space(38)).Substring(0, 38)
                    dkext(cntj) = dkext(cntj) & Space(38)
                End If

                Rub = Trim(inputform.dotclean(custaray0(J).city0))
                ' A city ending in a two-letter code such as "WA", with a non-letter before it, is
                ' split. For example, "Perth WA" gives city "Perth" and state "WA ".
                If UCase(Microsoft.VisualBasic.Right(Rub, 2)) = "WA" AndAlso Not Char.IsLetter(Microsoft.VisualBasic.Right(Rub, 3), 0) Then
                    dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, Len(Rub) - 3) & Space(27)).Substring(0, 27)
                    dkext(cntj) = dkext(cntj) & "WA "
                Else
                    If UCase(Microsoft.VisualBasic.Right(Rub, 2)) = "SA" AndAlso Not Char.IsLetter(Microsoft.VisualBasic.Right(Rub, 3), 0) Then
                        dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, Len(Rub) - 3) & Space(27)).Substring(0, 27)
                        dkext(cntj) = dkext(cntj) & "SA "
                    Else
                        If UCase(Microsoft.VisualBasic.Right(Rub, 2)) = "NT" AndAlso Not Char.IsLetter(Microsoft.VisualBasic.Right(Rub, 3), 0) Then
                            dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, Len(Rub) - 3) & Space(27)).Substring(0, 27)
                            dkext(cntj) = dkext(cntj) & "NT "

                        Else
                            ' Three-letter codes are split off without checking the character
                            ' before them. For example, "Hobart TAS" gives city "Hobart " and
                            ' state "TAS".
                            If UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "ACT" Then
                                dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, Len(Rub) - 3) & Space(27)).Substring(0, 27)
                                dkext(cntj) = dkext(cntj) & "ACT"
                            Else
                                If UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "QLD" Then
                                    dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, Len(Rub) - 3) & Space(27)).Substring(0, 27)
                                    dkext(cntj) = dkext(cntj) & "QLD"
                                Else
                                    If UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "NSW" Then
                                        dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, Len(Rub) - 3) & Space(27)).Substring(0, 27)
                                        dkext(cntj) = dkext(cntj) & "NSW"
                                    Else
                                        If UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "TAS" Then
                                            dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, Len(Rub) - 3) & Space(27)).Substring(0, 27)
                                            dkext(cntj) = dkext(cntj) & "TAS"
                                        Else
                                            If UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "VIC" Then
                                                dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, Len(Rub) - 3) & Space(27)).Substring(0, 27)
                                                dkext(cntj) = dkext(cntj) & "VIC"
                                            Else
                                                ' When no state code is found, the whole text is the
                                                ' city and the business's own state is used.
                                                dkext(cntj) = dkext(cntj) & (Rub & Space(27)).Substring(0, 27)
                                                dkext(cntj) = dkext(cntj) & (AllSetup0.BizState0 & Space(3)).Substring(0, 3)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                dkext(cntj) = dkext(cntj) & Format(Val(custaray0(J).post0), "0000")
                dkext(cntj) = dkext(cntj) & Space(20)

                Rub = inputform.cleannumber(custaray0(J).ph0)
                dkext(cntj) = dkext(cntj) & (Mid(Rub, 1, 2) & " " & Mid(Rub, 3, 4) & " " & Mid(Rub, 7, 4) & Space(15)).Substring(0, 15)

                dkext(cntj) = dkext(cntj) & "000000"
                dkext(cntj) = dkext(cntj) & "000000000"
                ' Int drops the cents. For example, a balance of 1234.56 is written as
                ' "00000001234".
                dkext(cntj) = dkext(cntj) & Format(Int(Val(custaray0(J).pointBAL0)), "00000000000")
                dkext(cntj) = dkext(cntj) & "00000000000"
                If custaray0(J).nogstTag0 = "1" Then
                    dkext(cntj) = dkext(cntj) & "00000000000"
                Else
                    ' The tax field is the whole-dollar amount divided by 11 and rounded by
                    ' Format. For example, 1100 gives "00000000100" and 1234 gives "00000000112".
                    dkext(cntj) = dkext(cntj) & Format(Int(Val(custaray0(J).pointBAL0)) / 11, "00000000000")
                End If
                dkext(cntj) = dkext(cntj) & "O"

                dkext(cntj) = ascClean(dkext(cntj))
                ' The fields add up to 674 characters, and 30 spaces of padding make 704.
                dkext(cntj) = dkext(cntj) & Space(30)
                If Len(dkext(cntj)) <> 704 Then MsgBox(Len(dkext(cntj)) & "..." & dkext(cntj), MsgBoxStyle.Critical, "ERROR IN FILE LENGTH - DPAIVS label record")
                empletter = empletter & logtxtfile & dkext(cntj)

            End If
        Loop
        identname = "704FILE-TOTAL"   ' 'TOTAL 704 characters
        ' The record count is the six fixed records plus one per contractor. For example, three
        ' contractors give "00000009".
        identname = identname & Format(cntj + 6, "00000000").Substring(0, 8)
        identname = ascClean(identname)
        identname = identname & Space(683)
        If Len(identname) <> 704 Then MsgBox(Len(identname) & "..." & identname, MsgBoxStyle.Critical, "ERROR IN FILE LENGTH - FILE-TOTAL label record")
        empletter = empletter & logtxtfile & identname

        ' Resume Next lets MkDir fail silently when the year folder already exists.
        On Error Resume Next
        Dim dir1 As System.IO.DirectoryInfo
        MkDir(NetPath & "ATO-contractors/" & reportyear & "/")   'Create a new folder if Not exists.
        Dim f As New System.IO.FileInfo(NetPath & "ATO-contractors/" & reportyear & "/TPAR.C01")  'name the file
        ' rw 1 with the default APEND overwrites the file with ASCII text.
        loadfiletext(NetPath & "ATO-contractors/" & reportyear & "/TPAR.C01", empletter, 1)
        Shell("explorer.exe " & NetPath & "ATO-contractors/" & reportyear & "/")

    End Sub
    ''' <summary>
    ''' Returns a string the same length as rubtext. Any character that is not a letter, digit,
    ''' space, '-', '.' or '@' becomes a space, and letter case is kept. For example, "O'Brien &amp;
    ''' Co" becomes "O Brien   Co".
    ''' </summary>
    Public Function ascClean(ByVal rubtext As String) As String
        Dim str As String = ""
        For I = 1 To Len(rubtext)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ 0123456789-.@", UCase(Mid(rubtext, I, 1))) > 0 Then
                str = str & Mid(rubtext, I, 1)
            Else
                str = str & " "
            End If
        Next
        ascClean = str
    End Function
    ''' <summary>
    ''' With rw 0, reads the whole file into textstr through the ByRef parameter. With any other rw,
    ''' writes textstr as ASCII, appending when APEND is 1 and replacing the file otherwise.
    ''' </summary>
    Public Sub loadfiletext(ByVal openname As String, ByRef textstr As String, ByVal rw As Integer, Optional ByVal APEND As Integer = 0)
        Dim nerror As Integer = 0
        On Error GoTo Rep_Error
        Dim encode = System.Text.Encoding.ASCII
        Dim yesappend = False
        If APEND = 1 Then yesappend = True
        If rw = 0 Then
            textstr = My.Computer.FileSystem.ReadAllText(openname)
        Else
            My.Computer.FileSystem.WriteAllText(openname, textstr, yesappend, encode)
        End If
        Exit Sub

Rep_Error:
        ' Same lock-retry scheme as saveNoPath. textstr is left as it was if the final attempt
        ' fails.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(2)
            nerror = nerror + 1
            If nerror = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + _
                MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    nerror = 0 ' reset nerror to 0 for a new try
                    Resume
                End If
            Else
                Resume
            End If
        End If
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        Exit Sub
    End Sub
    ''' <summary>
    ''' A trailing slash is added if missing. The path is accepted only when catnames.fil exists
    ''' there; otherwise NetPath becomes empty and later paths resolve against the current
    ''' directory.
    ''' </summary>
    Public Sub LoadNetPath(ByVal pathnew As String)

        ' An error while checking the path goes to Rep_Error, which asks the user whether to go
        ' on.
        On Error GoTo Rep_Error

        pathnew = Trim(pathnew)
        If Microsoft.VisualBasic.Right(pathnew, 1) <> "/" Then pathnew = pathnew + "/"
        Dim f As New System.IO.FileInfo(pathnew & "catnames.fil")  'name the file
        ' An empty NetPath means every later NetPath & name refers to the bare file name.
        If f.Exists = False Then
            NetPath = ""
            Exit Sub
        Else
            NetPath = pathnew

            If Trim(NetPath) = "" Then
                NetPath = FileSystem.CurDir() & "\"
            End If
            Exit Sub
        End If
Rep_Error:
        ' Reset closes every file opened with FileOpen before the prompt.
        Reset()
        ' Choosing No ends the program at once through End.
        If MsgBox(NetPath & vbCr & "Files were not found or Network not found. " & vbCr & _
                  "Press YES to fix or change" & vbCr & _
                      "Press NO to exit", MsgBoxStyle.YesNo + MsgBoxStyle.Critical _
                    + MsgBoxStyle.SystemModal, "Invalid Path or Network Path") = MsgBoxResult.No Then End
        MsgBox("Network path has been set but not saved to the GarroNex Folder " & vbCr & Microsoft.VisualBasic.CurDir() & _
               vbCr & "PLEASE Check Company Setups.", MsgBoxStyle.Critical + _
               MsgBoxStyle.SystemModal)
        ' After a Yes, the current directory plus a backslash becomes NetPath.
        NetPath = FileSystem.CurDir() & "\"

        Exit Sub
    End Sub

End Module
