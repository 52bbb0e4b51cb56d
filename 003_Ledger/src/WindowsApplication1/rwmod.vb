' Reads and writes the ledger's fixed-length record files, moving records between disk and
' module-level arrays and structures that are declared elsewhere. The single-record routines open
' the file on VB file number 1, locked against other readers and writers, count its records as
' file length divided by the record length, then get or put one record chosen by a typ code. The
' bulk loaders open file number 2 only to count the records, close it, and then stream the whole
' file through a shared-read FileStream, cutting each record into fields by character column.
' Every routine retries on errors 70 and 75 after a one-second pause, then reports through MsgBox,
' and most set their count output to 0 on failure. LoadNetPath sets the NetPath prefix that almost
' every other routine puts in front of the file name, so it has to run before them.
Imports System.IO
Imports System.Threading

Namespace WindowsApplication1
''' <summary>
''' Every routine here uses fixed VB file numbers 1 or 2, so a caller must not already hold those
''' numbers open when calling in, or FileOpen fails.
''' </summary>
Module rwmod
    ''' <summary>
    ''' Set by ArraySort to the caller's sort index and kept at module level so other code can read
    ''' it after the sort.
    ''' </summary>
    Public SortIndex As Integer
    ''' <summary>
    ''' Five-character fixed-length string that saveone writes as typ 0, passing False for the
    ''' string flag.
    ''' </summary>
    <VBFixedString(5)> Public reci0 As String

    ''' <summary>
    ''' Sorts the elements from start to last of arr, both indexes inclusive, by their string forms.
    ''' Elements outside that range keep their places.
    ''' </summary>
    Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        Dim marr() As String
        Dim lnum As Integer
        SortIndex = insortindex

        ' UBound gives the last index, so marr gets exactly one key for each element of arr,
        ' including index 0.
        lnum = UBound(arr)
        ReDim marr(lnum)
        For I As Integer = 0 To (lnum)
            ' Keys come from ToString, so the order is by text. For numbers, "10" sorts before
            ' "9".
            marr(I) = arr.GetValue(I).ToString
        Next I
        ' The overload that takes a key array and an item array reorders arr in step with marr.
        ' The count is last - start + 1, so start 1 and last 3 sorts three elements, at indexes 1
        ' to 3.
        System.Array.Sort(marr, arr, start, (last - start + 1))
    End Sub
    ''' <summary>
    ''' Opens openname exactly as given, without the NetPath prefix, and returns its record count in
    ''' endi. Only typ 30 writes anything, putting Printing.pupfile0 at record rcnum. Any other typ
    ''' just counts the records.
    ''' </summary>
    Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        On Error GoTo RW_err1
        Dim t As Integer
        t = 0
        ' OpenShare.LockReadWrite keeps other openers out while the record is written. When
        ' another process holds such a lock, the open fails and the handler below may retry it.
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' The count is rounded, not truncated. With ln 256, a 2560-byte file gives 10, and a
        ' 2700-byte file (10.55 records) gives 11.
        endi = Val(Format((LOF(1) / ln), "0"))
        If typ = 30 Then
            FilePut(1, Printing.pupfile0, rcnum)
        End If
        FileClose(1)

        Exit Sub
RW_err1:
        ' Errors 70 and 75 are treated as the file being locked by another user. The handler waits
        ' one second and Resume retries the failed statement. From the sixth failure on, the
        ' user is asked. Any other error falls through to the failure path below.
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        ' Failure path: file 1 is closed so later routines can reuse the number, and endi 0 tells
        ' the caller that nothing was counted.
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)

    End Sub
    ''' <summary>
    ''' Mirror of saveNoPath for reading, again without NetPath. typ 2 fills Utilfile0 and typ 30
    ''' fills Printing.pupfile0 from record rcnum. Any other typ only sets endi.
    ''' </summary>
    Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        On Error GoTo RW_err2
        Dim t As Integer
        t = 0
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format((LOF(1) / ln), "0"))
        If typ = 2 Then
            FileGet(1, Utilfile0, rcnum)
        End If
        If typ = 30 Then
            FileGet(1, Printing.pupfile0, rcnum)
        End If
        FileClose(1)
        Exit Sub
RW_err2:
        ' Same wait-and-retry handling as in saveNoPath. Resume re-runs the statement that failed,
        ' so t counts the attempts within this call only.
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Reads record rcnum of NetPath &amp; openname into the global chosen by typ. For typ 2, 5 and
    ''' 10, the array slot index equals the record number, so cat0(7) always holds record 7. typ 11
    ''' always lands in start0(0), whatever rcnum is.
    ''' </summary>
    Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        On Error GoTo RW_err3
        Dim t As Integer
        t = 0
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' endi receives the rounded text from Format, which VB converts back to Integer on
        ' assignment.
        endi = Format((LOF(1) / ln), "0")
        If typ = 1 Then
            FileGet(1, temprec0, rcnum)
        End If
        If typ = 2 Then
            FileGet(1, cat0(rcnum), rcnum)
        End If
        If typ = 3 Then
            FileGet(1, CATREC0, rcnum)
        End If
        If typ = 5 Then
            FileGet(1, HEAD0(rcnum), rcnum)
        End If
        If typ = 6 Then
            FileGet(1, AllSetup0, rcnum)
        End If
        If typ = 7 Then
            FileGet(1, CompSetup0, rcnum)
        End If
        If typ = 9 Then
            FileGet(1, partrec0, rcnum)
        End If
        If typ = 10 Then
            ' start0 entries are read with the string flag set to False, the same flag saveone
            ' uses when it writes typ 10. A read and a write of the same record must agree on that
            ' flag, or the record's layout will not line up.
            FileGet(1, start0(rcnum), rcnum, False)
        End If
        If typ = 11 Then
            FileGet(1, start0(0), rcnum, False)
        End If
        If typ = 20 Then
            FileGet(1, invView.ivtoprec0, rcnum)
        End If
        If typ = 21 Then
            ' The two False arguments are the array and string flags of FileGet's array overload.
            ' They must match however the line0 records were written.
            FileGet(1, invView.IvBot10.line0, rcnum, False, False)
        End If
        If typ = 22 Then
            FileGet(1, invView.IvBot20.line0, rcnum, False, False)
        End If
        If typ = 26 Then
            FileGet(1, pinSetup0, rcnum)
        End If
        ' Closing file 1 here, before Exit Sub, lets the next routine open the same number.
        FileClose(1)
        Exit Sub
RW_err3:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Writes one global record to record rcnum of NetPath &amp; openname. The typ numbers match
    ''' loadone where both handle a type (1, 2, 3, 5, 6, 7, 10, 26), while 0, 4, 8, 12, 13 and 14
    ''' exist only here. A typ with no branch opens and closes the file and only updates endi.
    ''' </summary>
    Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        On Error GoTo RW_err4
        Dim t As Integer
        t = 0
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(1) / ln), "0")
        If typ = 0 Then
            ' typ 0 writes the five-character reci0, passing False for the string flag.
            FilePut(1, reci0, rcnum, False)
        End If
        If typ = 1 Then
            FilePut(1, temprec0, rcnum)
        End If
        If typ = 2 Then
            FilePut(1, cat0(rcnum), rcnum)
        End If
        If typ = 3 Then
            FilePut(1, CATREC0, rcnum)
        End If
        If typ = 4 Then
            ' typ 4 writes rec0(rcnum), so the transaction array slot and the record number must
            ' be the same index when this is called.
            FilePut(1, rec0(rcnum), rcnum)
        End If
        If typ = 5 Then
            FilePut(1, HEAD0(rcnum), rcnum)
        End If
        If typ = 6 Then
            FilePut(1, AllSetup0, rcnum)
        End If
        If typ = 7 Then
            FilePut(1, CompSetup0, rcnum)
        End If
        If typ = 8 Then
            FilePut(1, bank0(rcnum), rcnum)
        End If
        If typ = 10 Then
            FilePut(1, start0(rcnum), rcnum, False)
        End If

        If typ = 12 Then
            FilePut(1, basSetup0(rcnum), rcnum)
        End If
        If typ = 13 Then
            FilePut(1, deposit0(rcnum), rcnum)
        End If
        If typ = 14 Then
            FilePut(1, nameXinput0, rcnum) 'names for auto input
        End If
        If typ = 26 Then
            FilePut(1, pinSetup0, rcnum) 'pincodes for users
        End If
        FileClose(1)
        Exit Sub
RW_err4:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    ''' <summary>
    ''' Stores temprec0 in the transaction file. It reuses the first slot whose category is 0 and
    ''' whose month equals the month in the file name; if there is none, it appends the record. H
    ''' becomes the rec0 index used, and on return the global recnum holds that index.
    ''' </summary>
    Sub Savenew(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim t As Integer
        t = 0
        On Error GoTo RW_err5
        ' The open happens after the handler is armed, so a locked file is retried like in the
        ' other routines.
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(1) / ln), "0")
        ' rcnum is always recomputed here, so any value the caller passes in is ignored.
        rcnum = 0
        For I = 1 To recENDI
            ' The month is compared numerically with the first two characters of openname, so a
            ' stored " 7" matches a name starting "07".
            If Val(rec0(I).cat0) = 0 And Val(rec0(I).mon0) = Val(Left$(openname, 2)) Then
                ' The candidate slot is re-read from disk into CHECK0. It is only reused if the
                ' file copy also still has category 0 and the same month, not just the in-memory
                ' copy.
                FileGet(1, CHECK0, rec0(I).recnum0)
                If Val(CHECK0.cat0) = 0 And Val(CHECK0.mon0) = Val(Left$(openname, 2)) Then
                    rcnum = Val(rec0(I).recnum0)
                    H = I
                    Exit For
                End If
            End If
        Next I
        ' No free slot was found: the record goes one past the file's current end, and recENDI
        ' grows so rec0 stays in step with the file. With endi 40, rcnum becomes 41.
        If rcnum = 0 Then
            rcnum = endi + 1
            endi = endi + 1
            recENDI = recENDI + 1
            H = recENDI
        End If
        ' recnum0 is set before the copy into rec0(H) and before the write, so both the array and
        ' the file carry the record number that was actually used.
        temprec0.recnum0 = Trim(Str$(rcnum))
        rec0(H) = temprec0
        FilePut(1, temprec0, rcnum)
        FileClose(1)
        ' araynum0 is set only on the array copy, after the write, as a six-digit index, so H = 12
        ' gives "000012".
        rec0(H).araynum0 = Trim(Format$(H, "#000000"))
        recnum = H
        Exit Sub
RW_err5:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " savenew Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' Appends every record of NetPath &amp; openname to rec0, starting after index araycnt.
    ''' araycnt is ByRef, so repeated calls build one array from several files.
    ''' </summary>
    Sub LOADrecFile(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer)
        On Error GoTo RW_err6
        Dim t As Integer
        Dim answer As Integer
        t = 0

        ' The FileOpen on number 2 is used only to count records and to go through the lock-retry
        ' handling. The data itself is read later through a FileStream.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        answer = Format((LOF(2) / ln), "0")
        If answer = 0 Then
            FileClose(2)
            ' An empty file is deleted only if its length really is zero. On Error Resume Next
            ' makes a failed length check or delete quietly end the routine.
            On Error Resume Next
            If FileLen((NetPath & openname)) = 0 Then Kill(NetPath & openname)
            Exit Sub
        End If
        FileClose(2)

        Dim objStreamReader As StreamReader ' direct to next record on file
        Dim objFileStream As FileStream
        Dim access2() As Char

        ' FileShare.ReadWrite lets other users keep the file open while it is read. The buffer
        ' size is ln.
        objFileStream = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        objStreamReader = New StreamReader(objFileStream)
        ' ReDim takes the upper bound, so access2 holds ln + 1 characters. ReadBlock fills only
        ' the first ln, and the Mid column positions below are 1-based within them.
        ReDim access2(ln)
        answer = objFileStream.Length / ln
        For I = 1 To answer
            ' Loading stops once araycnt reaches 99999, keeping the records already loaded. This
            ' check comes before the increment, so 99999 is the highest slot used.
            If araycnt >= 99999 Then
                MsgBox(openname & " Too many Transactions Have Been Loaded 99999", MsgBoxStyle.Critical)
                objStreamReader = Nothing
                objFileStream.Close()
                Exit Sub
            End If
            araycnt = araycnt + 1
            objStreamReader.ReadBlock(access2, 0, ln)
            ' recnum0 is the position in this file, starting at 1, and is not taken from the
            ' record's own text.
            rec0(araycnt).recnum0 = Trim(Str(I))
            rec0(araycnt).cat0 = Mid(access2, 6, 3) 'used in transfer file
            rec0(araycnt).mon0 = Mid(access2, 9, 2) 'used in transfer file
            rec0(araycnt).year0 = Mid(access2, 11, 4) 'used in transfer file
            rec0(araycnt).day0 = Mid(access2, 15, 2) 'used in transfer file
            rec0(araycnt).nam0 = Mid(access2, 17, 30) 'used in transfer file
            ' Descriptions are reshaped to an initial capital with the rest in lower case, so
            ' "PAID CASH" becomes "Paid cash". The bank name and the deposit branch and account
            ' fields get the same treatment below.
            rec0(araycnt).dis0 = UCase(Mid(access2, 47, 1)) & LCase$(Mid(access2, 48, 29)) 'used in transfer file
            rec0(araycnt).inv0 = Mid(access2, 77, 12) 'used in transfer file
            rec0(araycnt).chk0 = Mid(access2, 89, 10) 'used in transfer file
            rec0(araycnt).BANK0 = Mid(access2, 99, 2)
            rec0(araycnt).bkrec0 = Mid(access2, 101, 1)
            ' Amounts are re-padded through Val. "  123.4" becomes "00000123.40", with at least
            ' eight integer digits and two decimals.
            rec0(araycnt).RecTot0 = Format(Val(Mid(access2, 102, 12)), "#00000000.00") 'used in transfer file
            rec0(araycnt).RecPer0 = Format(Val(Mid(access2, 114, 12)), "#00000000.00") 'used in transfer file
            rec0(araycnt).order0 = Mid(access2, 126, 12)
            rec0(araycnt).remit0 = Mid(access2, 138, 8)
            rec0(araycnt).deposit0 = Mid(access2, 146, 8)
            ' tax0 uses six integer digits, so 12.5 becomes "000012.50".
            rec0(araycnt).tax0 = Format(Val(Mid(access2, 154, 10)), "#000000.00")
            rec0(araycnt).crdate0 = Mid(access2, 164, 6)
            rec0(araycnt).bankname0 = UCase(Mid(access2, 170, 1)) & LCase$(Mid(access2, 171, 24))
            rec0(araycnt).branchdep0 = UCase(Mid(access2, 195, 1)) & LCase$(Mid(access2, 196, 27))
            rec0(araycnt).accountdep0 = UCase(Mid(access2, 223, 1)) & LCase$(Mid(access2, 224, 27))
            rec0(araycnt).araynum0 = Format(araycnt, "00000")
            ' Records whose month or year differ from the file name are forced to match it. The
            ' month is taken from the first two characters of openname and the year from
            ' characters 4 to 7, so every loaded record carries the file's own month and year.
            If Val(rec0(araycnt).mon0) <> Val(Left$(openname, 2)) Or rec0(araycnt).year0 <> Mid(openname, 4, 4) Then
                rec0(araycnt).mon0 = Left$(openname, 2) 'used in transfer file
                rec0(araycnt).year0 = Mid(openname, 4, 4) 'used in transfer file
            End If

        Next I
        objStreamReader = Nothing
        objFileStream.Close()
        Exit Sub
RW_err6:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        ' Cleanup closes whichever of the two handles may be open, because the error can come from
        ' either the counting step or the streaming step.
        objStreamReader = Nothing

        If objFileStream IsNot Nothing Then
            objFileStream.Close()
        End If
        FileClose(2)
        ' The message includes I, the record number being read when the error happened.
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        answer = 0
    End Sub
    ''' <summary>
    ''' Loads a whole settings-type file into the array chosen by typ, and creates default records
    ''' when the file is new or short. These typ numbers are separate from loadone's: here 3 means
    ''' start0 and 7 means deposit0.
    ''' </summary>
    Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        On Error GoTo RW_err7
        Dim t As Integer
        t = 0
        ' endi is set to 1 before the open, so it has that value if the error path leaves before
        ' the real count.
        endi = 1
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        endi = Format((LOF(1) / ln), "0")
        ' A category file with fewer than 150 records is rewritten as 150 placeholder categories
        ' and nothing is read back. Records 1 to 150 are all overwritten, including any that
        ' already existed.
        If typ = 2 And endi < 150 Then
            For I = 1 To 150
                ' Category numbers are three-digit positions, so I = 7 gives "007".
                cat0(I).catrec0 = Right$("000" & Trim$(Str(I)), 3)
                cat0(I).catnam0 = "XXX" & Space(22)
                cat0(I).catgroup0 = "2"
                cat0(I).catper0 = "  0"
                cat0(I).Field10 = "   "
                cat0(I).Field20 = "   "
                cat0(I).Field30 = "   "
                cat0(I).Field40 = "   "
                cat0(I).tag0 = "0"
                FilePut(1, cat0(I), I)
            Next I
            FileClose(1)
            Exit Sub
        End If
        ' Bank files under 20 records are replaced with 20 default bank entries.
        If typ = 8 And endi < 20 Then
            For I = 1 To 20
                bank0(I).bankname0 = "Bank"
                bank0(I).banklastchq0 = "0 "
                bank0(I).bankactnum0 = "0"
                bank0(I).reconlock0 = "0"
                bank0(I).bankBSB0 = "       "
                bank0(I).Expiry0 = "     "
                bank0(I).bankcode0 = "   "
                bank0(I).cardname0 = " "
                FilePut(1, bank0(I), I)
            Next I
            FileClose(1)
            Exit Sub
        End If

        ' Below 20 records, 21 blank 13-character start0 entries are written with the same False
        ' string flag used when reading them.
        If typ = 3 And endi < 20 Then
            For I = 1 To 21
                start0(I) = Space(13)
                FilePut(1, start0(I), I, False)
            Next I
            FileClose(1)
            Exit Sub
        End If
        ' A BAS settings file with fewer than 2 records is replaced by 12 default entries, one for
        ' each index from 1 to 12.
        If typ = 12 And endi < 2 Then
            MsgBox("Starting a New BAS settings file")
            For I = 1 To 12
                basSetup0(I).T2rate0 = "  "
                basSetup0(I).T7amount0 = "  "
                basSetup0(I).F1amount0 = "  "
                basSetup0(I).G21amount0 = "  "
                basSetup0(I).BasTic0 = "1"
                basSetup0(I).WagesTic0 = "1"
                basSetup0(I).T1orT7Tic0 = "1"
                basSetup0(I).FBTTic0 = "0"
                basSetup0(I).spareb0 = " "
                FilePut(1, basSetup0(I), I)
            Next I
            FileClose(1)
            Exit Sub
        End If
        ' Only a deposit file with no records at all gets its first record; one with any records
        ' is read in the loop below.
        If typ = 7 And endi = 0 Then
            MsgBox(" Starting a New Bank Deposit LIST for Tax year " & taxyear & vbCr & " NOTE to see a old or current deposit list you must load the year of the list.")
            ' The deposit number joins the two-digit month, day and hour of the current time with
            ' characters 7 and 8 of openname. On month 3, day 9, hour 14 with those characters
            ' "xy", it is "030914xy".
            deposit0(1).deposnum0 = Trim((Right$("0" & LTrim(Str(Month(Now()))), 2) & Right$("0" & LTrim(Str(Day(Now()))), 2) & Right$("0" & LTrim(Str(Hour(Now()))), 2) & Mid$(openname, 7, 2)))
            deposit0(1).deposdate0 = "0000-00-00"
            deposit0(1).totaldep0 = "000000000000"
            deposit0(1).sparedep0 = Space(2)
            FilePut(1, deposit0(1), 1)
            ' deposENDI is set to 1 to match the single record just written.
            deposENDI = 1
            FileClose(1)

            Exit Sub
        End If
        For I = 1 To (endi)
            If typ = 2 Then
                FileGet(1, cat0(I), I)
                ' Whatever number is stored in the file, each category number is replaced by its
                ' position.
                cat0(I).catrec0 = Right$("000" & Trim$(Str(I)), 3)
            End If
            If typ = 3 Then
                FileGet(1, start0(I), I, False)
            End If
            If typ = 7 Then
                FileGet(1, deposit0(I), I)
            End If
            If typ = 8 Then
                FileGet(1, bank0(I), I)
            End If
            If typ = 12 Then
                FileGet(1, basSetup0(I), I)
            End If
        Next I
        FileClose(1)
        Exit Sub
RW_err7:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        FileClose(1)
        ' The message includes I, the record number being read when the error happened. endi is
        ' then zeroed so the caller treats the load as empty.
        MsgBox(openname & Str(I) & " Record could not be loaded " & Str(Err.Number) & Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Appends to temp20 every record whose category (columns 6 to 8) is above 0 and whose crdate0
    ''' (columns 164 to 169) lies in startdt to enddt inclusive. araycnt carries on from the
    ''' caller's value.
    ''' </summary>
    Sub LoadFileDebCredPaidAfter(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer, ByVal startdt As Integer, ByVal enddt As Integer)
        On Error GoTo RW_err8
        Dim t As Integer
        Dim answer As Integer
        t = 0
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        answer = Format((LOF(2) / ln), "0")

        If answer = 0 Then
            FileClose(2)
            ' Unlike LOADrecFile, there is no Resume Next here, so a failed delete goes to the
            ' error handler.
            If FileLen((NetPath & openname)) = 0 Then Kill(NetPath & openname)
            Exit Sub

        End If
        FileClose(2)
        answer = 1

        Dim openfile As IO.FileStream
        openfile = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        answer = openfile.Length / ln
        Dim objStreamReader As StreamReader ' direct to next record on file
        objStreamReader = New StreamReader(openfile)
        Dim access2() As Char ' array
        ReDim access2(ln)
        For I = 1 To answer
            objStreamReader.ReadBlock(access2, 0, ln)
            ' The two comparisons form an inclusive range. With startdt 100 and enddt 200, 100 and
            ' 200 pass, but 99 and 201 do not.
            If ((Val(Mid$(access2, 164, 6)) > (startdt - 1) And (Val(Mid$(access2, 164, 6)) < (enddt + 1)))) And (Val(Mid$(access2, 6, 3)) > 0) Then

                araycnt = araycnt + 1

                ' recnum0 is the record's position in the file.
                temp20(araycnt).recnum0 = Trim(Str(I))
                temp20(araycnt).cat0 = Mid$(access2, 6, 3) 'used in transfer file
                temp20(araycnt).mon0 = Mid$(access2, 9, 2) 'used in transfer file
                temp20(araycnt).year0 = Mid$(access2, 11, 4) 'used in transfer file
                temp20(araycnt).day0 = Mid$(access2, 15, 2) 'used in transfer file
                temp20(araycnt).nam0 = Mid$(access2, 17, 30) 'used in transfer file
                ' Text fields are copied as stored, with no case change, unlike LOADrecFile.
                temp20(araycnt).dis0 = Mid$(access2, 47, 30) 'used in transfer file
                temp20(araycnt).inv0 = Mid$(access2, 77, 12) 'used in transfer file
                temp20(araycnt).chk0 = Mid$(access2, 89, 10) 'used in transfer file
                temp20(araycnt).BANK0 = Mid$(access2, 99, 2)
                temp20(araycnt).bkrec0 = Mid$(access2, 101, 1)
                temp20(araycnt).RecTot0 = Format(Val(Mid$(access2, 102, 12)), "#00000000.00") 'used in transfer file
                temp20(araycnt).RecPer0 = Format(Val(Mid$(access2, 114, 12)), "#00000000.00") 'used in transfer file
                temp20(araycnt).order0 = Mid$(access2, 126, 12)
                temp20(araycnt).remit0 = Mid$(access2, 138, 8)
                ' The deposit field becomes eight digits with no decimals, so " 45" becomes
                ' "00000045".
                temp20(araycnt).deposit0 = Format(Val(Mid$(access2, 146, 8)), "#00000000")
                temp20(araycnt).tax0 = Format(Val(Mid$(access2, 154, 10)), "#000000.00") 'used in transfer file
                temp20(araycnt).crdate0 = Mid$(access2, 164, 6)
                temp20(araycnt).bankname0 = Mid$(access2, 170, 25)
                temp20(araycnt).branchdep0 = Mid$(access2, 195, 28)
                temp20(araycnt).accountdep0 = Mid$(access2, 223, 28)
                temp20(araycnt).araynum0 = Format(araycnt, "#000000")


            End If
        Next I
        objStreamReader = Nothing
        openfile.Close()
        Exit Sub
RW_err8:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        objStreamReader = Nothing

        If openfile IsNot Nothing Then
            openfile.Close()
        End If
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        answer = 0
    End Sub
    ''' <summary>
    ''' Appends creditor records to temp20. A record counts if it has a month above 0, a category
    ''' above 0 and a crdate0 inside startdt to enddt inclusive. Fields the creditor file does not
    ''' supply get fixed values.
    ''' </summary>
    Sub LoadFileCred(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer, ByVal startdt As Integer, ByVal enddt As Integer)
        On Error GoTo RW_err9
        Dim t As Integer
        Dim answer As Integer
        t = 0
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        answer = Format((LOF(2) / ln), "0")
        ' An empty file is closed and left on disk. This loader never deletes it.
        If answer = 0 Then
            FileClose(2)
            Exit Sub

        End If
        FileClose(2)
        answer = 1

        Dim objStreamReader As StreamReader ' direct to next record on file
        Dim objFileStream As FileStream
        Dim access2() As Char

        objFileStream = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        answer = objFileStream.Length / ln
        objStreamReader = New StreamReader(objFileStream)
        ReDim access2(ln)
        For I = 1 To answer
            objStreamReader.ReadBlock(access2, 0, ln)
            If Val(Mid$(access2, 9, 2)) > 0 And Val(Mid$(access2, 6, 3)) > 0 Then
                If ((Val(Mid$(access2, 164, 6)) > (startdt - 1) And (Val(Mid$(access2, 164, 6)) < (enddt + 1)))) Then

                    araycnt = araycnt + 1

                    ' Here recnum0 comes from the record's own first five columns, not from its
                    ' position in the file.
                    temp20(araycnt).recnum0 = Mid$(access2, 1, 5)
                    temp20(araycnt).cat0 = Mid$(access2, 6, 3) 'used in transfer file
                    temp20(araycnt).mon0 = Mid$(access2, 9, 2) 'used in transfer file
                    temp20(araycnt).year0 = Mid$(access2, 11, 4) 'used in transfer file
                    temp20(araycnt).day0 = Mid$(access2, 15, 2) 'used in transfer file
                    temp20(araycnt).nam0 = Mid$(access2, 17, 30) 'used in transfer file
                    temp20(araycnt).dis0 = Mid$(access2, 47, 30) 'used in transfer file
                    temp20(araycnt).inv0 = Mid$(access2, 77, 12) 'used in transfer file
                    ' chk0, BANK0 and bkrec0 are constants that mark these rows as creditor
                    ' entries. The blank padded fields keep the widths the other loaders fill (8,
                    ' 25 and 28 characters).
                    temp20(araycnt).chk0 = "NPCreditor"
                    temp20(araycnt).BANK0 = "20"
                    temp20(araycnt).bkrec0 = "0"
                    temp20(araycnt).RecTot0 = Format(Val(Mid$(access2, 102, 12)), "#00000000.00") 'used in transfer file
                    temp20(araycnt).RecPer0 = Format(Val(Mid$(access2, 114, 12)), "#00000000.00") 'used in transfer file
                    temp20(araycnt).order0 = Mid$(access2, 126, 12)
                    temp20(araycnt).remit0 = "        "
                    temp20(araycnt).deposit0 = "        "
                    temp20(araycnt).tax0 = Format(Val(Mid$(access2, 154, 10)), "#000000.00") 'used in transfer file
                    temp20(araycnt).crdate0 = Mid$(access2, 164, 6)
                    temp20(araycnt).bankname0 = Space(25)
                    temp20(araycnt).branchdep0 = Space(28)
                    temp20(araycnt).accountdep0 = Space(28)
                    temp20(araycnt).araynum0 = Format(araycnt, "#000000")


                End If
            End If

        Next I
        objStreamReader = Nothing
        objFileStream.Close()
        Exit Sub
RW_err9:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        objStreamReader = Nothing

        If objFileStream IsNot Nothing Then
            objFileStream.Close()
        End If
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        answer = 0
    End Sub
    ''' <summary>
    ''' Turns invoice records into temp20 rows with category "151". A record is used when column 7
    ''' is N, L or H, the numbers in columns 1 to 5 and 16 to 20 are both above 0, and the date in
    ''' columns 401 to 406 lies in startdt to enddt inclusive.
    ''' </summary>
    Sub LoadFileinv(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer, ByVal startdt As Integer, ByVal enddt As Integer)
        On Error GoTo RW_err10
        Dim t As Integer
        Dim answer As Integer
        t = 0
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        answer = Format((LOF(2) / ln), "0")
        If answer = 0 Then
            FileClose(2)
            If FileLen((NetPath & openname)) = 0 Then Kill(NetPath & openname)
            Exit Sub
        End If
        FileClose(2)
        answer = 1

        Dim objStreamReader As StreamReader ' direct to next record on file
        Dim objFileStream As FileStream
        Dim access2() As Char
        Dim subf As Decimal

        objFileStream = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        answer = objFileStream.Length / ln
        objStreamReader = New StreamReader(objFileStream)
        ReDim access2(ln)
        For I = 1 To answer
            objStreamReader.ReadBlock(access2, 0, ln)
            If InStr("NLH", Mid$(access2, 7, 1)) > 0 And Val(Mid$(access2, 1, 5)) > 0 And Val(Mid$(access2, 16, 5)) > 0 Then
                If ((Val(Mid$(access2, 401, 6)) > (startdt - 1) And (Val(Mid$(access2, 401, 6)) < (enddt + 1)))) Then
                    araycnt = araycnt + 1

                    temp20(araycnt).recnum0 = Mid$(access2, 1, 5)
                    temp20(araycnt).cat0 = "151" 'used in transfer file
                    temp20(araycnt).mon0 = Mid$(access2, 317, 2) 'used in transfer file
                    temp20(araycnt).year0 = Mid$(access2, 319, 4) 'used in transfer file
                    temp20(araycnt).day0 = Mid$(access2, 315, 2) 'used in transfer file
                    temp20(araycnt).nam0 = Mid$(access2, 26, 30) 'used in transfer file
                    temp20(araycnt).dis0 = Trim(Mid$(access2, 66, 45) & " ") 'used in transfer file
                    ' The invoice reference is the first letter of openname plus the record number
                    ' in four digits, so a name starting "A" and number 42 give "A0042".
                    temp20(araycnt).inv0 = Mid$(openname, 1, 1) & Format(Val(Mid$(access2, 1, 5)), "0000") 'used in transfer file
                    temp20(araycnt).chk0 = "NP Invoice"
                    temp20(araycnt).BANK0 = "20"
                    temp20(araycnt).bkrec0 = "0"
                    ' The shared tax variable first holds the amount in columns 409 to 419 minus
                    ' the one in 420 to 429. With 110.00 and 10.00, that is 100.00.
                    tax = (Val(Mid$(access2, 409, 11)) - Val(Mid$(access2, 420, 10)))

                    temp20(araycnt).RecTot0 = Format(tax, "#00000000.00")  'total not including tax
                    ' subf keeps that difference before tax is reassigned below. Without this
                    ' copy, GettaxonsubF would get the tax value instead.
                    subf = tax
                    temp20(araycnt).RecPer0 = Format(0, "#00000000.00")
                    ' Trim followed by one space leaves the order reference with exactly one
                    ' trailing space.
                    temp20(araycnt).order0 = Trim(Mid$(access2, 323, 16)) & " "
                    temp20(araycnt).remit0 = "        "
                    temp20(araycnt).deposit0 = "        "
                    ' When columns 420 to 429 are non-zero, the tax comes from GettaxonsubF using
                    ' the difference, columns 409 to 419 and columns 440 to 449. Otherwise the
                    ' value in columns 440 to 449 is used as it is.
                    If Val(Mid$(access2, 420, 10)) <> 0 Then
                        tax = GettaxonsubF(subf, Val(Mid$(access2, 409, 11)), Val(Mid$(access2, 440, 10)))
                    Else
                        tax = Val(Mid$(access2, 440, 10))
                    End If
                    temp20(araycnt).tax0 = Format(tax, "#000000.00") 'used in transfer file
                    temp20(araycnt).crdate0 = Mid$(access2, 401, 6)
                    temp20(araycnt).bankname0 = Space(25)
                    temp20(araycnt).branchdep0 = Space(28)
                    temp20(araycnt).accountdep0 = Space(28)
                    temp20(araycnt).araynum0 = Format(araycnt, "#000000")


                End If
            End If

        Next I
        objStreamReader = Nothing
        objFileStream.Close()
        Exit Sub
RW_err10:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        objStreamReader = Nothing

        If objFileStream IsNot Nothing Then
            objFileStream.Close()
        End If
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        answer = 0
    End Sub
    ''' <summary>
    ''' Adds the value of stock records to the global totstock. Nothing here resets it, so the
    ''' caller must clear it before a fresh total. No array is filled.
    ''' </summary>
    Sub LoadFileStock(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer)
        On Error GoTo RW_err11
        Dim t As Integer
        Dim answer As Integer
        t = 0

        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        answer = Format((LOF(2) / ln), "0")
        If answer = 0 Then
            FileClose(2)
            Exit Sub
        End If
        FileClose(2)
        answer = 1
        Dim objStreamReader As StreamReader ' direct to next record on file
        Dim objFileStream As FileStream
        Dim access2() As Char
        Dim s As Decimal
        objFileStream = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        answer = objFileStream.Length / ln
        objStreamReader = New StreamReader(objFileStream)
        ReDim access2(ln)
        For I = 1 To answer
            objStreamReader.ReadBlock(access2, 0, ln)
            ' A record is skipped unless columns 21 to 35 contain text and the price in columns
            ' 145 to 154 is non-zero.
            If Trim(Mid$(access2, 21, 15)) <> "" And Val(Mid$(access2, 145, 10)) <> 0 Then
                ' A record is counted when column 305 is "Y", or for every record when
                ' AllSetup0.nonStockList0 is "1".
                If Mid$(access2, 305, 1) = "Y" Or AllSetup0.nonStockList0 = "1" Then 'nolonger stock
                    s = Val(Mid$(access2, 281, 8))
                    'nolonger can be negative
                    If s < 0 And Mid$(access2, 127, 1) = "1" Then s = 0
                    ' A non-zero column 306 adds tax at the percentage in columns 155 to 158. With
                    ' price 10 and rate 10, tax is 1.
                    If Val(Mid$(access2, 306, 1)) <> 0 Then
                        tax = Val(Mid$(access2, 145, 10)) * (Val(Mid$(access2, 155, 4)) / 100)
                    Else
                        tax = 0
                    End If
                    ' Value is (price + tax) × quantity. Price 10, tax 1 and quantity 5 add 55. A
                    ' negative quantity lowers the total unless column 127 was "1", which set it
                    ' to 0 above.
                    totstock = totstock + CDec((Val(Mid$(access2, 145, 10)) + tax) * s)
                End If
            End If
        Next I
        objStreamReader = Nothing
        objFileStream.Close()
        Exit Sub
RW_err11:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        objStreamReader = Nothing

        If objFileStream IsNot Nothing Then
            objFileStream.Close()
        End If
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        answer = 0

    End Sub
    ''' <summary>
    ''' Adds every record of the file, each as one whole string of ln characters, to the
    ''' auto-complete list of inputform.namebox. On return, endi holds the number of records loaded.
    ''' </summary>
    Sub nameXinput(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        On Error GoTo RW_err12
        Dim t As Integer
        t = 0
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)
            If FileLen((NetPath & openname)) = 0 Then Kill(NetPath & openname)
            Exit Sub
        End If
        FileClose(2)
        ' endi is only a placeholder here; it is replaced by the streamed record count on the next
        ' lines.
        endi = 1
        Dim objStreamReader As StreamReader ' direct to next record on file
        Dim objFileStream As FileStream

        objFileStream = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = objFileStream.Length / ln
        objStreamReader = New StreamReader(objFileStream)
        Dim access2() As Char
        ReDim access2(ln)

        For I = 1 To endi
            objStreamReader.ReadBlock(access2, 0, ln)
            ' Only the first ln characters are used, which excludes the extra slot that ReDim
            ' added. Any padding in the record stays part of the suggestion.
            inputform.namebox.AutoCompleteCustomSource.Add(Mid$(access2, 1, ln))
        Next I
        objStreamReader = Nothing
        objFileStream.Close()
        Exit Sub
RW_err12:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            t = t + 1
            If t >= 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then Resume
            Else
                Resume
            End If
        End If
        objStreamReader = Nothing
        If objFileStream IsNot Nothing Then
            objFileStream.Close()
        End If
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0


    End Sub
    ''' <summary>
    ''' Sets the global NetPath that the other routines put in front of file names. The path is
    ''' accepted only if it holds catnames.fil. When stop_net_path is 1, NetPath is left as it is.
    ''' </summary>
    Sub LoadNetPath(ByVal pathnew As String)
        If stop_net_path = 1 Then Exit Sub
        On Error GoTo RW_err13

        pathnew = Trim(pathnew)
        ' A trailing backslash is added if missing, so "D:\data" becomes "D:\data\" before file
        ' names are appended.
        If (Right$(pathnew, 1)) <> "\" Then pathnew = pathnew & "\"
        Dim s As FileInfo = New FileInfo(pathnew & "catnames.fil")
        If s.Exists = False Then
            ' With no catnames.fil there is no Exit Sub on this branch, so control falls through
            ' into the handler below, the same path any error takes.
            NetPath = ""
        Else
            NetPath = pathnew
            If Trim(NetPath) = "" Then NetPath = CurDir() & "\"
            Exit Sub
        End If
RW_err13:
        ' Reset closes every file opened with FileOpen before the user is asked.
        Reset()
        ' Any answer other than Yes ends the whole application with End.
        If MsgBox(NetPath & vbCr & "Files were not found or Network not found. " & vbCr & "Press YES to fix or change" & vbCr & "Press NO to exit", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "Invalid Path or Network Path") <> MsgBoxResult.Yes Then End
        MsgBox("Network path has been set but not saved to the Bizz Wizz Folder " & vbCr & CurDir() & vbCr & "PLEASE Check Company Setups.", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)

        ' Answering Yes falls back to the current directory with a trailing backslash, so later
        ' file names still join correctly.
        NetPath = CurDir() & "\" 'in bizz wizz folder
    End Sub
End Module
End Namespace
