' Reads and writes fixed-length records between shared global variables and data files, mostly
' under NetPath, using file numbers 1 and 2 and a typ code that picks which global record is
' moved. The bulk loaders first open a file in random mode only to count its records with LOF,
' close it, then reopen it as a read-only FileStream and cut each ln-character block into fields
' at fixed Mid positions, filling arrays such as rec0, temp20, custAray0 and SuppAray0. Running
' counts go back to the caller through the ByRef endi or araycnt arguments. The file routines
' share one error pattern: errors 70 and 75 are treated as a locked file and the failing statement
' is retried, and anything else closes the file and shows a message. The file numbers are fixed,
' so a routine must finish before another opens the same number, and NetPath must be set through
' LoadNetPath before any of the path-relative routines run.
Option Explicit On
Imports System
Imports System.IO
Namespace Ledger
Module rwmod
    ''' <summary>
    ''' Set from ArraySort's insortindex argument on each call.
    ''' </summary>
    Public SortIndex As Integer

    ''' <summary>
    ''' Sorts part of any array by building one text key per element from its ToString result and
    ''' handing keys and items to Array.Sort together, so items move with their keys. The array
    ''' object passed in is reordered in place, which is how Loadimportfields sorts bankinrec0
    ''' through a CType cast.
    ''' </summary>
    Public Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)

        SortIndex = insortindex
        Dim arrsize As Integer
        Dim i As Integer
        ' UBound is the highest index, so stringarr is dimensioned to the same size as arr and key
        ' i always belongs to item i.
        arrsize = UBound(arr)

        Dim stringarr(arrsize) As String
        For i = 0 To arrsize
            stringarr(i) = arr.GetValue(i).ToString()
        Next i
        ' Only the range from start through last is reordered; the length is last - start + 1.
        ' With start 1 and last 4, items 1 to 4 are sorted and index 0 and anything above 4 keep
        ' their places.
        Array.Sort(stringarr, arr, start, last - start + 1)

    End Sub
    ''' <summary>
    ''' Declared as a fixed 5-character string for file I/O; saveone writes it as record rcnum when
    ''' typ is 0.
    ''' </summary>
    <VBFixedString(5)> Public reci0 As String
    ''' <summary>
    ''' Opens openname exactly as given, with no NetPath prefix, and returns the record count in
    ''' endi. Only typ 30 writes anything (pupfile0 at record rcnum); any other typ just opens,
    ''' counts and closes. There is no existence check, so opening in random mode creates the file
    ''' when it is missing.
    ''' </summary>
    Public Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        ' Any runtime error below jumps to L0, which either retries the failing statement or
        ' reports and gives up.
        On Error GoTo L0
        ' LockReadWrite keeps other processes out while the file is open, which is what produces
        ' the lock errors the handler retries. Every record is ln bytes long.
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' Record count is the file length divided by ln, rounded by Format "0". A 960-byte file
        ' with ln 192 gives 5; a 1000-byte file gives 5.21, which formats to 5.
        endi = Val(Format((LOF(1) / ln), "0"))
        If typ = 30 Then  'pay creditors
            ' Writes at the 1-based record number rcnum; a number past the end extends the file.
            FilePut(1, pupfile0, rcnum)
        End If

        FileClose(1)

        Exit Sub
' Errors 70 and 75 sleep one second and Resume, which re-runs the exact statement that failed. The
' first five failures retry silently, so about five seconds pass before the sixth raises a
' system-modal Retry/Cancel box; Retry resets the counter and tries again, while Cancel falls
' through to the failure path.
L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Reached for any other error or after Cancel: closes file number 1, sets endi to 0 so the
        ' caller sees no records, and reports the error number and text.
        FileClose(1)
        endi = 0
        MsgBox(openname + " Record could not be saved " + Str(Err.Number) + " - " + Err.Description, MsgBoxStyle.Critical)

    End Sub
    ''' <summary>
    ''' Reads into Utilfile0 for typ 2 or pupfile0 for typ 30. A missing file returns endi 0 and
    ''' leaves the targets unchanged, with no message.
    ''' </summary>
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0

        If System.IO.File.Exists(openname) = False Then
            endi = 0
            Exit Sub
        End If

        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' Same rounded record count as in saveNoPath; it is set even when typ reads nothing.
        endi = Val(Format((LOF(1) / ln), "0"))

        ' Only typ 2 and typ 30 read a record; other values return just the count.
        If typ = 2 Then
            FileGet(1, Utilfile0, rcnum)
        End If
        If typ = 30 Then  'creditors
            FileGet(1, pupfile0, rcnum)
        End If

        FileClose(1)
        Exit Sub

L0:
        ' Same lock retry as saveNoPath: five silent one-second retries, then a Retry/Cancel
        ' prompt on the sixth failure.
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname + " Record could not be loaded " + Str(Err.Number) + " - " + Err.Description)
        ' endi is cleared after the message, so the caller sees zero records.
        endi = 0

    End Sub

    ''' <summary>
    ''' Reads record rcnum of NetPath + openname into the global chosen by typ. For array targets
    ''' (cat0, HEAD0, start0 for typ 10, bankinrec0) the record number doubles as the array index,
    ''' so record 5 lands in element 5. A missing file sets endi to 0 and returns without a message,
    ''' leaving the targets as they were; a typ with no branch here only counts.
    ''' </summary>
    Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        If System.IO.File.Exists(NetPath + openname) = False Then
            endi = 0

            Exit Sub
        End If
        FileOpen(1, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' endi is declared Integer, so the text from Format is converted back to a number; 1000
        ' bytes with ln 192 gives 5.
        endi = Format((LOF(1) / ln), "0")

        If typ = 1 Then
            FileGet(1, temprec0, rcnum)

        End If

        If typ = 2 Then
            ' Array targets use rcnum both as file record and as index, so the array must already
            ' be dimensioned past rcnum.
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
        If typ = 8 Then
            FileGet(1, custrec0, rcnum)

        End If
        If typ = 9 Then
            FileGet(1, partrec0, rcnum)

        End If
        If typ = 10 Then
            ' Passes False as the fixed-length flag; saveone typ 10 and LOADFile write start0 the
            ' same way, so reads and writes use one layout.
            FileGet(1, start0(rcnum), rcnum, False)

        End If
        If typ = 11 Then
            ' typ 11 reads record rcnum into start0(0) only, leaving the numbered elements alone.
            FileGet(1, start0(0), rcnum, False)

        End If
        If typ = 14 Then
            FileGet(1, nameXinput0, rcnum)

        End If
        If typ = 20 Then
            FileGet(1, ivtoprec0, rcnum)

        End If
        If typ = 21 Then

            ' Reads line0 as an array with both flags False, the same flags saveone uses for typ
            ' 21, so the stored layout matches on both sides.
            FileGet(1, IvBot10.line0, rcnum, False, False)
        End If
        If typ = 22 Then

            FileGet(1, IvBot20.line0, rcnum, False, False)
        End If
        If typ = 24 Then

            FileGet(1, custbank0, rcnum)
        End If

        If typ = 26 Then

            FileGet(1, pinSetup0, rcnum)
        End If
        If typ = 27 Then

            FileGet(1, bankinrec0(rcnum), rcnum)
        End If
        ' Reached after any typ, including codes with no branch, which still return the count in
        ' endi.
        FileClose(1)
        Exit Sub

L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Failure path clears endi before closing the file and reporting.
        endi = 0

        FileClose(1)
        MsgBox(openname + " Record could not be loaded " + Str(Err.Number) + " - " + Err.Description)

    End Sub
    ''' <summary>
    ''' Writes the global chosen by typ into record rcnum of NetPath + openname, creating the file
    ''' if needed. endi holds the count before the write. The codes are not the same as loadone's:
    ''' here 8 writes bank0(rcnum) and 9 writes custrec0, while loadone reads custrec0 for 8 and
    ''' partrec0 for 9.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0

        FileOpen(1, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(1) / ln), "0")

        If typ = 0 Then

            ' False is passed as the fixed-length flag for this 5-character string.
            FilePut(1, reci0, rcnum, False)
        End If
        If typ = 1 Then
            ' Stamps the record's own number into it before writing, as text with a trailing
            ' space: rcnum 42 gives "42 ".
            temprec0.recnum0 = LTrim(rcnum.ToString) + " "
            FilePut(1, temprec0, rcnum)

        End If

        If typ = 2 Then

            FilePut(1, cat0(rcnum), rcnum)
        End If
        If typ = 3 Then

            FilePut(1, CATREC0, rcnum)
        End If

        If typ = 4 Then

            ' rec0 is indexed by the record number here, while Savenew stores into rec0 at the
            ' matched array position instead.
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
        If typ = 9 Then

            FilePut(1, custrec0, rcnum)
        End If
        If typ = 10 Then

            ' Same False flag as loadone typ 10 and LOADFile, so start0 entries round-trip.
            FilePut(1, start0(rcnum), rcnum, False)
        End If

        If typ = 12 Then

            FilePut(1, basSetup0(rcnum), rcnum)
        End If
        If typ = 13 Then

            FilePut(1, deposit0(rcnum), rcnum)
        End If
        If typ = 14 Then

            FilePut(1, nameXinput0, rcnum)
        End If
        If typ = 20 Then

            FilePut(1, ivtoprec0, rcnum)
        End If
        If typ = 21 Then

            ' Both flags False, matching loadone typ 21.
            FilePut(1, IvBot10.line0, rcnum, False, False)
        End If
        If typ = 22 Then

            FilePut(1, IvBot20.line0, rcnum, False, False)
        End If
        ' Appends after the last record and hands the new record number back through rcnum.
        If typ = 23 Then FilePut(1, IvBot20.line0, endi + 1, False, False) : rcnum = endi + 1
        If typ = 24 Then

            FilePut(1, custbank0, rcnum)
        End If
        If typ = 26 Then

            FilePut(1, pinSetup0, rcnum)
        End If
        If typ = 27 Then

            FilePut(1, bankinrec0(rcnum), rcnum)
        End If
        ' Records already in the file but not written by this call are left as they were.
        FileClose(1)
        Exit Sub

L0:
        ' Same lock retry as the other routines; the failure path clears endi and reports.
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname + " Record could not be saved " + Str(Err.Number) + " - " + Err.Description)

    End Sub
    ''' <summary>
    ''' Fills listtofill with the names of files in frompath1 that match patern, top folder only.
    ''' The list is cleared first unless dontclearlist is 1, in which case names are appended to
    ''' what is already there.
    ''' </summary>
    Public Sub fileFillList(ByVal listtofill As ListBox, ByVal frompath1 As String, ByVal patern As String, Optional ByVal dontclearlist As Integer = 0)
        Dim tekst As String
        Dim lastloc As Integer

        On Error GoTo l0
        If dontclearlist = 1 Then

        Else
            listtofill.Items.Clear()


        End If


        ' GetFiles returns full paths, so each path is cut down to its file name below.
        For Each tekst In My.Computer.FileSystem.GetFiles(frompath1, FileIO.SearchOption.SearchTopLevelOnly, patern)

            ' LastIndexOf is zero-based and Mid is one-based, so +2 starts just after the last
            ' slash. For "/a/b.fil" the index is 2, and Mid from 4 gives "b.fil".
            lastloc = tekst.ToString.LastIndexOf("/") + 2
            ' When a path contains no "/", LastIndexOf gives -1, lastloc becomes 1 and the whole
            ' path is added.
            listtofill.Items.Add(Mid(tekst, lastloc))

        Next
        listtofill.Refresh()

        ' Pumps pending window messages so the refreshed list is drawn before control returns.
        Application.DoEvents()
        Exit Sub
' Cancel ends the application; OK resumes at the statement after the one that failed, so one bad
' entry does not stop the rest of the list.
l0:

        If MsgBox(" Error in file list load " & vbNewLine & Trim(tekst) & vbNewLine & Err.Description & vbNewLine & "Cancel will end program !", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Application.Exit()
        End If
        Resume Next
    End Sub
    ''' <summary>
    ''' Stores temprec0 as a transaction in the file NetPath + openname, reusing a blank slot when
    ''' one exists. A slot counts as blank when rec0 has category 0 and a month equal to the value
    ''' of the first two characters of openname, and the disk copy agrees. When no blank slot is
    ''' found the record is appended at endi + 1 and recENDI grows by one. The array index used is
    ''' returned in recnum.
    ''' </summary>
    Public Sub Savenew(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0

        FileOpen(1, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(1) / ln), "0")
        ' Zero means no reusable slot has been found yet; it is tested after the loop.
        rcnum = 0

        For i = 1 To recENDI
            ' Looks at the in-memory list first, which avoids a disk read for every entry.
            If Val(rec0(i).cat0) = 0 And Val(rec0(i).mon0) = Val(Microsoft.VisualBasic.Left(openname, 2)) Then
                ' Re-reads that record from disk into CHECK0, so a slot that is blank in memory
                ' but has since been filled in the file is not reused.
                FileGet(1, CHECK0, Val(rec0(i).recnum0))
                If Val(CHECK0.cat0) = 0 And Val(CHECK0.mon0) = Val(Microsoft.VisualBasic.Left(openname, 2)) Then
                    rcnum = Val(rec0(i).recnum0)
                    ' The matched array index is kept in H for the writes below.
                    H = i
                    Exit For
                End If
            End If
        Next
        ' Append path. With endi 120 and recENDI 300, the record goes to file record 121 and array
        ' position 301.
        If rcnum = 0 Then
            rcnum = endi + 1
            endi = endi + 1
            recENDI = recENDI + 1
            H = recENDI
        End If
        ' Str puts a leading space before positive numbers, so Str(121) is " 121"; LTrim and the
        ' appended space make "121 ".
        temprec0.recnum0 = Microsoft.VisualBasic.LTrim(Str(rcnum)) + " "
        ' Memory and file get the same record, with recnum0 already stamped.
        rec0(H) = temprec0
        FilePut(1, temprec0, rcnum)
        FileClose(1)
        ' araynum0 is set after the file write, so only the array copy carries it: position 301
        ' gives "00301".
        rec0(H).araynum0 = Trim(Format(H, "00000"))
        recnum = H
        Exit Sub
L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname + " savenew Record could not be saved " + Str(Err.Number) + " - " + Err.Description)

    End Sub
    ''' <summary>
    ''' Writes credrec0 into the creditor file, reusing the first record whose credcatnum0 is 0 from
    ''' lastck onward, otherwise appending. lastck is updated to the slot used, so the next call
    ''' starts its search there. The file is capped at 5000 records.
    ''' </summary>
    Public Sub SaveNewRec(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer, ByRef lastck As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0

        FileOpen(1, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(1) / ln), "0")
        rcnum = 0

        ' The scan runs only when lastck is below endi and the file is not empty; otherwise the
        ' record is appended.
        If lastck < endi And endi > 0 Then
            For i = lastck To endi
                FileGet(1, credCHECK0, i)
                If Val(credCHECK0.credcatnum0) = 0 Then
                    rcnum = i
                    lastck = i
                    Exit For
                End If
            Next

        End If
        If rcnum = 0 Then
            lastck = endi + 1
            rcnum = endi + 1
            endi = endi + 1
            ' Cap check after the increment: a file already holding 5000 records gives 5001, so
            ' nothing is written and endi returns 0.
            If endi > 5000 Then
                FileClose(1)
                MsgBox(" Record File is FULL 5000 only")
                endi = 0
                Exit Sub
            End If

        End If
        ' Trim(Str()) gives the bare number with no trailing space, unlike the transaction
        ' records.
        credrec0.credrecnum0 = Trim(Str(rcnum))
        credrec0.credlocktag0 = "0"
        Rub = " "
        FilePut(1, credrec0, rcnum)

        FileClose(1)

        ' Warns only on the last 20 slots, from record 4981 onward, after the record has been
        ' saved.
        If rcnum > 4980 Then MsgBox("Creditors Record File is almost full! Please Pay some Creditors")
        Exit Sub
L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        endi = 0

        FileClose(1)
        MsgBox(openname + " save new Record could not be saved " + Str(Err.Number) + " - " + Err.Description)

    End Sub
    ''' <summary>
    ''' Appends every record of NetPath + openname to rec0, starting after araycnt, and returns the
    ''' new total in araycnt. A missing or empty file adds nothing. Fields are cut from fixed
    ''' positions ending at character 320, so ln must be at least that. recnum0 holds the 1-based
    ''' position in the file and araynum0 the array position, which links the two for later writes.
    ''' </summary>
    Public Sub LOADrecFile(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        Dim endi As Integer
        Dim j As Integer
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        If System.IO.File.Exists(NetPath + openname) = False Then

        Else
            ' Random-mode open is used only to count records and is closed before the stream is
            ' opened.
            FileOpen(2, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
            endi = Format((LOF(2) / ln), "0")
            FileClose(2)
            If endi <> 0 Then
                ' Opened for reading, while FileShare.ReadWrite still lets other processes keep
                ' the file open for writing.
                fs = New FileStream(NetPath + openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
                sr = New StreamReader(fs)

                ' buffer has ln + 1 elements (0 to ln); ReadBlock fills the first ln, and the Mid
                ' positions below stay within them.
                Dim buffer(ln) As Char
                Dim readstr As String
                ' Recounted from the stream length: 3200 bytes with ln 320 gives 10 records.
                endi = fs.Length / ln
                For j = 1 To endi

                    ' Stops at 99999 entries with a message; records already added stay in rec0
                    ' and araycnt keeps their count.
                    If araycnt >= 99999 Then
                        MsgBox(openname + " Too many Transactions Have Been Loaded 99999", MsgBoxStyle.Critical)
                        sr = Nothing
                        fs.Close()
                        Exit Sub
                    Else
                        araycnt += 1
                    End If

                    ' StreamReader decodes bytes into characters, so the positions below line up
                    ' with byte offsets only while each character is a single byte.
                    sr.ReadBlock(buffer, 0, ln)
                    readstr = New String(buffer)
                    rec0(araycnt).recnum0 = LTrim(Str(j))
                    ' Normalises the category to three digits: "  7" becomes "007".
                    rec0(araycnt).cat0 = Format(Val(Mid(readstr, 6, 3)), "000")
                    rec0(araycnt).mon0 = Mid(readstr, 9, 2)
                    rec0(araycnt).year0 = Mid(readstr, 11, 4)
                    rec0(araycnt).day0 = Mid(readstr, 15, 2)
                    rec0(araycnt).nam0 = Mid(readstr, 17, 30)
                    ' Capitalises the first character and lowercases the rest: "PAYMENT REF"
                    ' becomes "Payment ref".
                    rec0(araycnt).dis0 = UCase(Mid(readstr, 47, 1)) + LCase(Mid(readstr, 48, 29))
                    rec0(araycnt).inv0 = Mid(readstr, 77, 12)
                    rec0(araycnt).chk0 = Mid(readstr, 89, 10)
                    rec0(araycnt).BANK0 = Format(Val(Mid(readstr, 99, 2)), "00")
                    rec0(araycnt).bkrec0 = Mid(readstr, 101, 1)
                    ' Format "#00000000.00" keeps at least eight integer digits and two decimals:
                    ' 12.5 becomes "00000012.50".
                    rec0(araycnt).RecTot0 = Format(Val(Mid(readstr, 102, 12)), "#00000000.00")
                    rec0(araycnt).RecPer0 = Format(Val(Mid(readstr, 114, 12)), "#00000000.00")
                    rec0(araycnt).order0 = Mid(readstr, 126, 12)
                    rec0(araycnt).remit0 = Mid(readstr, 138, 8)
                    rec0(araycnt).deposit0 = Mid(readstr, 146, 8)
                    ' Same idea with six integer digits: 3.2 becomes "000003.20".
                    rec0(araycnt).tax0 = Format(Val(Mid(readstr, 154, 10)), "#000000.00")
                    rec0(araycnt).crdate0 = Mid(readstr, 164, 6)
                    rec0(araycnt).bankname0 = UCase(Mid(readstr, 170, 1)) + LCase(Mid(readstr, 171, 24))
                    rec0(araycnt).branchdep0 = UCase(Mid(readstr, 195, 1)) + LCase(Mid(readstr, 196, 27))
                    rec0(araycnt).accountdep0 = UCase(Mid(readstr, 223, 1)) + LCase(Mid(readstr, 224, 27))
                    rec0(araycnt).araynum0 = Format(araycnt, "00000")
                    rec0(araycnt).reconDate0 = Mid(readstr, 257, 10)
                    rec0(araycnt).AcctSuppNum0 = Mid(readstr, 267, 5)
                    rec0(araycnt).ivDaydate0 = Mid(readstr, 272, 2)
                    rec0(araycnt).bulkdep0 = Mid(readstr, 274, 12)
                    rec0(araycnt).pay1tag0 = Mid(readstr, 286, 1)
                    rec0(araycnt).colltotrecnum0 = Mid(readstr, 287, 5)
                    rec0(araycnt).spare10 = Mid(readstr, 292, 29)
                    ' The file name decides month and year: characters 1 to 2 of openname are the
                    ' month and 4 to 7 the year. A record reading month "06" in a file whose name
                    ' starts "07" is changed to "07". Months are compared by value, years as text.
                    If Val(rec0(araycnt).mon0) <> Val(Microsoft.VisualBasic.Left(openname, 2)) Or rec0(araycnt).year0 <> Mid(openname, 4, 4) Then
                        rec0(araycnt).mon0 = Microsoft.VisualBasic.Left(openname, 2)
                        rec0(araycnt).year0 = Mid(openname, 4, 4)

                    End If
                Next
                sr = Nothing

                fs.Close()
            End If

        End If
        Exit Sub
L0:
        ' This handler also retries error 57, besides 70 and 75.
        If Err.Number = 70 Or Err.Number = 75 Or Err.Number = 57 Then 'filelocked

            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0

                    Resume

                End If
            Else
                Resume
            End If
        End If
        ' Failure path releases the stream and file number 2 before reporting.
        sr = Nothing

        If fs IsNot Nothing Then
            fs.Close()
        End If
        FileClose(2)
        MsgBox(openname + Str(j) + " Record could not be loaded " + Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Opens NetPath + openname for reading and writing. If the file holds fewer records than the
    ''' minimum for its typ, default records are written and the matching array is filled with those
    ''' defaults; otherwise every record is loaded into the array element with the same index. In
    ''' the default-writing branches, records already on disk are not read back in this call.
    ''' </summary>
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0

        endi = 1
        FileOpen(1, NetPath + openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        endi = Format((LOF(1) / ln), "0")
        ' Categories: under 150 records, 150 defaults are written over records 1 to 150, so an
        ' empty file ends with 150.
        If typ = 2 And endi < 150 Then

            For i = 1 To 150
                ' Pads the index to three digits: 7 gives "007", and for 150 Right of "000150"
                ' gives "150".
                cat0(i).catrec0 = Microsoft.VisualBasic.Right("000" + Trim(Str(i)), 3)
                cat0(i).catnam0 = "XXX" + Space(22)
                cat0(i).catgroup0 = "2"
                cat0(i).catper0 = "  0"
                cat0(i).Field10 = "   "
                cat0(i).Field20 = "   "
                cat0(i).Field30 = "   "
                cat0(i).Field40 = "   "
                cat0(i).tag0 = "0"
                cat0(i).defBank0 = "0"
                cat0(i).asktax0 = "0"
                cat0(i).askPersonal0 = "0"
                cat0(i).sparecat0 = Space(11)
                FilePut(1, cat0(i), i)
            Next
            FileClose(1)
        ElseIf typ = 8 And endi < 20 Then

            ' Banks with fewer than 20 records: 40 default records are written, overwriting 1 to
            ' 40.
            For i = 1 To 40
                bank0(i).bankname0 = "Bank"
                bank0(i).banklastchq0 = "0 "
                bank0(i).bankactnum0 = "0"
                bank0(i).reconlock0 = "0"
                bank0(i).bankBSB0 = "       "
                bank0(i).Expiry0 = "     "
                bank0(i).bankcode0 = "   "
                bank0(i).cardname0 = " "
                FilePut(1, bank0(i), i)
            Next
            FileClose(1)


        ElseIf typ = 8 And endi < 40 Then

            ' Banks with 20 to 39 records: only 21 to 40 get defaults, and records 1 to 20 on disk
            ' stay as they are.
            For i = 21 To 40
                bank0(i).bankname0 = "Bank"
                bank0(i).banklastchq0 = "0 "
                bank0(i).bankactnum0 = "0"
                bank0(i).reconlock0 = "0"
                bank0(i).bankBSB0 = "       "
                bank0(i).Expiry0 = "     "
                bank0(i).bankcode0 = "   "
                bank0(i).cardname0 = " "
                FilePut(1, bank0(i), i)
            Next
            FileClose(1)
        ElseIf typ = 3 And endi < 20 Then

            ' Fewer than 20: 41 entries of 13 spaces are written.
            For i = 1 To 41
                start0(i) = Space(13)
                FilePut(1, start0(i), i, False)
            Next
            FileClose(1)
        ElseIf typ = 3 And endi < 40 Then
            ' Copies record 21 to record 41 before 21 to 40 are blanked, so its contents survive
            ' at 41.
            FileGet(1, start0(21), 21, False)
            FilePut(1, start0(21), 41, False)

            For i = 21 To 40
                start0(i) = Space(13)
                FilePut(1, start0(i), i, False)
            Next
            FileClose(1)
        ElseIf typ = 12 And endi < 2 Then

            ' Fewer than 2 records: 12 default BAS entries are written after a notice.
            MsgBox("Starting a New BAS settings file")
            For i = 1 To 12
                basSetup0(i).T2rate0 = "  "
                basSetup0(i).T7amount0 = "  "
                basSetup0(i).F1amount0 = "  "
                basSetup0(i).G21amount0 = "  "
                basSetup0(i).BasTic0 = "1"
                basSetup0(i).WagesTic0 = "1"
                basSetup0(i).T1orT7Tic0 = "1"
                basSetup0(i).FBTTic0 = "0"
                basSetup0(i).AskMonWage0 = "0"

                FilePut(1, basSetup0(i), i)
            Next
            FileClose(1)
        ElseIf typ = 7 And endi = 0 Then
            MsgBox(" Starting a New Bank Deposit LIST for Tax year " + taxyear + vbNewLine + " NOTE to see a old or current deposit list you must load the year of the list.")

            ' Built from two-digit month, two-digit day, "01" and characters 7 to 8 of openname.
            ' On 5 March, with "24" at those positions, this gives "03050124".
            deposit0(1).deposnum0 = Trim(Microsoft.VisualBasic.Right("0" + LTrim(Str(Month(Now))), 2) + Microsoft.VisualBasic.Right("0" + LTrim(Str(Microsoft.VisualBasic.Day(Now))), 2) + Microsoft.VisualBasic.Right("01", 2) + Microsoft.VisualBasic.Mid(openname, 7, 2))
            deposit0(1).deposdate0 = "0000-00-00"
            deposit0(1).totaldep0 = "000000000000"
            deposit0(1).sparedep0 = Space(2)
            FilePut(1, deposit0(1), 1)
            deposENDI = 1
            FileClose(1)
        Else
            ' Normal path: records 1 to endi go into elements 1 to endi; the array must be large
            ' enough. Category numbers are rebuilt from the index rather than taken from the file.
            For i = 1 To endi
                If typ = 2 Then
                    FileGet(1, cat0(i), i)
                    cat0(i).catrec0 = Microsoft.VisualBasic.Right("000" + Trim(Str(i)), 3)
                End If
                If typ = 3 Then
                    FileGet(1, start0(i), i, False)

                End If
                If typ = 7 Then
                    FileGet(1, deposit0(i), i)

                End If
                If typ = 8 Then
                    FileGet(1, bank0(i), i)

                End If
                If typ = 12 Then
                    FileGet(1, basSetup0(i), i)

                End If
            Next
            FileClose(1)
        End If

        Exit Sub

L0:

        If Err.Number = 70 Or Err.Number = 75 Then 'filelocked

            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0

                    Resume

                End If
            Else
                Resume
            End If
        End If
        ' Failure path: closes file 1, reports and clears endi.
        FileClose(1)

        MsgBox(openname + I.ToString + " Record could not be loaded " + Err.Number.ToString + Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Appends to temp20, starting after araycnt, each record whose six-character date at 164 falls
    ''' from startdt to enddt inclusive and whose category at 6 is above 0. A missing or empty file
    ''' adds nothing.
    ''' </summary>
    Public Sub LoadFileDebCredPaidAfter(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer, ByVal startdt As Integer, ByVal enddt As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        Dim endi As Integer
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        If System.IO.File.Exists(NetPath + openname) = False Then

            Exit Sub
        End If

        FileOpen(2, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)

        Else
            FileClose(2)

            endi = 1
            fs = New FileStream(NetPath + openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            endi = fs.Length / ln
            sr = New StreamReader(fs)
            Dim buffer(ln) As Char
            Dim readstr As String
            For j As Integer = 1 To endi
                sr.ReadBlock(buffer, 0, ln)
                readstr = New String(buffer)

                ' For whole numbers, > startdt - 1 and < enddt + 1 means startdt ≤ value ≤ enddt:
                ' with 100 and 200, both 100 and 200 pass and 201 does not.
                If (Val(Mid(readstr, 164, 6)) > startdt - 1 And Val(Mid(readstr, 164, 6)) < enddt + 1) And Val(Mid(readstr, 6, 3)) > 0 Then
                    araycnt += 1
                    ' recnum0 keeps the record's position in the file, not its place in temp20.
                    temp20(araycnt).recnum0 = Trim(Str(j))
                    temp20(araycnt).cat0 = Mid(readstr, 6, 3)
                    temp20(araycnt).mon0 = Mid(readstr, 9, 2)
                    temp20(araycnt).year0 = Mid(readstr, 11, 4)
                    temp20(araycnt).day0 = Mid(readstr, 15, 2)
                    temp20(araycnt).nam0 = Mid(readstr, 17, 30)
                    temp20(araycnt).dis0 = Mid(readstr, 47, 30)
                    temp20(araycnt).inv0 = Mid(readstr, 77, 12)
                    temp20(araycnt).chk0 = Mid(readstr, 89, 10)
                    temp20(araycnt).BANK0 = Format(Val(Mid(readstr, 99, 2)), "00")
                    temp20(araycnt).bkrec0 = Mid(readstr, 101, 1)
                    temp20(araycnt).RecTot0 = Format(Val(Mid(readstr, 102, 12)), "#00000000.00")
                    temp20(araycnt).RecPer0 = Format(Val(Mid(readstr, 114, 12)), "#00000000.00")
                    temp20(araycnt).order0 = Mid(readstr, 126, 12)
                    temp20(araycnt).remit0 = Mid(readstr, 138, 8)
                    ' Deposit is normalised to eight digits here, while LOADrecFile keeps the raw
                    ' text.
                    temp20(araycnt).deposit0 = Format(Val(Mid(readstr, 146, 8)), "#00000000")
                    temp20(araycnt).tax0 = Format(Val(Mid(readstr, 154, 10)), "#000000.00")
                    temp20(araycnt).crdate0 = Mid(readstr, 164, 6)
                    temp20(araycnt).bankname0 = Mid(readstr, 170, 25)
                    temp20(araycnt).branchdep0 = Mid(readstr, 195, 28)
                    temp20(araycnt).accountdep0 = Mid(readstr, 223, 28)
                    temp20(araycnt).araynum0 = Format(araycnt, "00000")
                    temp20(araycnt).reconDate0 = Mid(readstr, 257, 10)
                    temp20(araycnt).AcctSuppNum0 = Mid(readstr, 267, 5)
                    temp20(araycnt).ivDaydate0 = Mid(readstr, 272, 2)
                    temp20(araycnt).bulkdep0 = Mid(readstr, 274, 12)
                    temp20(araycnt).pay1tag0 = Mid(readstr, 286, 1)
                    temp20(araycnt).colltotrecnum0 = Mid(readstr, 287, 5)
                    temp20(araycnt).spare10 = Mid(readstr, 292, 29)

                End If
            Next

            sr = Nothing

            fs.Close()

        End If
        Exit Sub
L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing

        If fs IsNot Nothing Then
            fs.Close()
        End If
        FileClose(2)
        MsgBox(openname + I.ToString + " Record could not be loaded " + Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Appends creditor records to temp20 when month at 9 and category at 6 are above 0 and the
    ''' date at 164 is within startdt to enddt inclusive. Bank, cheque and remittance fields get
    ''' fixed values instead of file data, and the supplier number comes from position 174.
    ''' </summary>
    Public Sub LoadFileCred(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer, ByVal startdt As Integer, ByVal enddt As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        Dim endi As Integer
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        If System.IO.File.Exists(NetPath + openname) = False Then

            Exit Sub
        End If

        FileOpen(2, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)

        Else
            FileClose(2)

            endi = 1
            fs = New FileStream(NetPath + openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            endi = fs.Length / ln
            sr = New StreamReader(fs)
            Dim buffer(ln) As Char
            Dim readstr As String
            For j As Integer = 1 To endi
                sr.ReadBlock(buffer, 0, ln)
                readstr = New String(buffer)

                If Val(Mid(readstr, 9, 2)) > 0 And Val(Mid(readstr, 6, 3)) > 0 Then
                    If (Val(Mid(readstr, 164, 6)) > startdt - 1 And Val(Mid(readstr, 164, 6)) < enddt + 1) Then


                        araycnt += 1
                        temp20(araycnt).recnum0 = Trim(Str(j))
                        temp20(araycnt).cat0 = Mid(readstr, 6, 3)
                        temp20(araycnt).mon0 = Mid(readstr, 9, 2)
                        temp20(araycnt).year0 = Mid(readstr, 11, 4)
                        temp20(araycnt).day0 = Mid(readstr, 15, 2)
                        temp20(araycnt).nam0 = Mid(readstr, 17, 30)
                        temp20(araycnt).dis0 = Mid(readstr, 47, 30)
                        temp20(araycnt).inv0 = Mid(readstr, 77, 12)
                        ' chk0 and BANK0 are fixed literals for every creditor entry.
                        temp20(araycnt).chk0 = "NPCreditor"
                        temp20(araycnt).BANK0 = "40"
                        temp20(araycnt).bkrec0 = "0"
                        temp20(araycnt).RecTot0 = Format(Val(Mid(readstr, 102, 12)), "#00000000.00")
                        temp20(araycnt).RecPer0 = Format(Val(Mid(readstr, 114, 12)), "#00000000.00")
                        temp20(araycnt).order0 = Mid(readstr, 126, 12)
                        temp20(araycnt).remit0 = "        "
                        temp20(araycnt).deposit0 = "        "
                        temp20(araycnt).tax0 = Format(Val(Mid(readstr, 154, 10)), "#000000.00")
                        temp20(araycnt).crdate0 = Mid(readstr, 164, 6)
                        temp20(araycnt).bankname0 = Space(25)
                        temp20(araycnt).branchdep0 = Space(28)
                        temp20(araycnt).accountdep0 = Space(28)
                        temp20(araycnt).araynum0 = Format(araycnt, "00000")
                        temp20(araycnt).reconDate0 = Space(10)
                        ' Five-digit padding: " 12" gives "00012".
                        temp20(araycnt).AcctSuppNum0 = Format(Val(Mid(readstr, 174, 5)), "00000")
                        ' ivDaydate0 repeats the day field at 15 to 16.
                        temp20(araycnt).ivDaydate0 = Mid(readstr, 15, 2)
                        ' Trim(Format(0, "#00000000.00")) gives "00000000.00".
                        temp20(araycnt).bulkdep0 = Trim(Format(0, "#00000000.00"))
                        temp20(araycnt).pay1tag0 = "0"
                        temp20(araycnt).colltotrecnum0 = "     "
                        temp20(araycnt).spare10 = " "
                    End If
                End If
            Next
            sr = Nothing

            fs.Close()


        End If
        Exit Sub
L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing

        If fs IsNot Nothing Then
            fs.Close()
        End If
        FileClose(2)
        MsgBox(openname + I.ToString + " Record could not be loaded " + Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Loads the whole customer file into custAray0, resized to endi + 1 so index j holds record j,
    ''' and sets custnum0 to the five-digit index. In both branches slot 1 becomes "** Cash Customer
    ''' **" with rate "C"; an empty file yields just that entry and endi 1.
    ''' </summary>
    Public Sub Loadcust(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        FileOpen(2, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)
            ' ReDim without Preserve drops earlier contents; size 1 gives indexes 0 and 1.
            ReDim custAray0(endi + 1)
            custAray0(1).custnum0 = Trim(Format(1, "00000"))
            custAray0(1).name0 = "** Cash Customer **"
            custAray0(1).rate0 = "C"
            endi = 1
        Else
            FileClose(2)
            endi = 1
            fs = New FileStream(NetPath + openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            endi = fs.Length / ln
            sr = New StreamReader(fs)
            ReDim custAray0(endi + 1)
            Dim buffer(ln) As Char
            Dim readstr As String
            For j As Integer = 1 To endi
                sr.ReadBlock(buffer, 0, ln)
                readstr = New String(buffer)


                custAray0(j).custnum0 = Trim(Format(j, "00000"))
                custAray0(j).name0 = Mid(readstr, 6, 40)
                custAray0(j).first0 = Mid(readstr, 46, 15)
                custAray0(j).contact0 = Mid(readstr, 61, 30)
                custAray0(j).add0 = Mid(readstr, 91, 50)
                custAray0(j).city0 = Mid(readstr, 141, 40)
                custAray0(j).post0 = Mid(readstr, 181, 8)
                custAray0(j).ph0 = Mid(readstr, 189, 14)
                custAray0(j).fax0 = Mid(readstr, 203, 14)
                custAray0(j).MOB0 = Mid(readstr, 217, 14)
                custAray0(j).term0 = Mid(readstr, 231, 2)
                custAray0(j).spare10 = Mid(readstr, 233, 16)
                custAray0(j).code0 = Mid(readstr, 249, 16)
                custAray0(j).pointYN0 = Mid(readstr, 265, 1)
                custAray0(j).pointBAL0 = Mid(readstr, 266, 14)
                custAray0(j).lastinv0 = Mid(readstr, 280, 6)
                custAray0(j).lastdate0 = Mid(readstr, 286, 10)
                custAray0(j).rate0 = Mid(readstr, 296, 1)
                custAray0(j).md0 = Mid(readstr, 297, 1)
                custAray0(j).credact0 = Mid(readstr, 298, 15)
                custAray0(j).taxnum0 = Mid(readstr, 313, 14)
                custAray0(j).serday0 = Mid(readstr, 327, 3)
                custAray0(j).email0 = Mid(readstr, 330, 48)
                custAray0(j).LINK0 = Mid(readstr, 378, 5)
                custAray0(j).add2Tag0 = Mid(readstr, 383, 1)
                custAray0(j).Dadd0 = Mid(readstr, 384, 50)
                custAray0(j).Dcity0 = Mid(readstr, 434, 40)
                custAray0(j).Dpost0 = Mid(readstr, 474, 8)
                custAray0(j).locktag0 = Mid(readstr, 482, 1)
                custAray0(j).doc0 = Mid(readstr, 483, 1)
                custAray0(j).ccat0 = Mid(readstr, 484, 3)
                custAray0(j).ActToPay0 = Mid(readstr, 487, 1)
                custAray0(j).actType0 = Mid(readstr, 488, 1)
                custAray0(j).spare0 = Mid(readstr, 489, 13)
                custAray0(j).employtag0 = Mid(readstr, 502, 1)
                custAray0(j).contactNum0 = Mid(readstr, 503, 1)
                ' chTag0 is set to a space instead of being read from the file.
                custAray0(j).chTag0 = " "
                custAray0(j).nogstTag0 = Mid(readstr, 505, 1)
                custAray0(j).deActive0 = Mid(readstr, 506, 1)
                custAray0(j).CredLimit0 = Mid(readstr, 507, 6)
                custAray0(j).spare20 = Mid(readstr, 513, 10)
                custAray0(j).free0 = Mid(readstr, 523, 54)
                ' These later assignments replace the earlier ones, so spare20 ends as 16
                ' characters from 513 and free0 ends as the single character at 575.
                custAray0(j).spare20 = Mid(readstr, 513, 16)
                custAray0(j).SMSF0 = Mid(readstr, 529, 1)
                custAray0(j).SupWAdd0 = Mid(readstr, 530, 45)
                custAray0(j).free0 = Mid(readstr, 575, 1)

            Next
            ' Done after the loop, so whatever record 1 holds on disk, the array shows the cash
            ' customer.
            custAray0(1).custnum0 = Trim(Format(1, "00000"))
            custAray0(1).name0 = "** Cash Customer **"
            custAray0(1).rate0 = "C"
            sr = Nothing

            fs.Close()

        End If
        Exit Sub
L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing

        If fs IsNot Nothing Then
            fs.Close()
        End If
        FileClose(2)
        MsgBox(openname + I.ToString + " Record could not be loaded " + Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Same layout and steps as Loadcust, filling SuppAray0; slot 1 becomes "** Cash Supplier **"
    ''' with rate "C", and an empty file yields only that entry with endi 1.
    ''' </summary>
    Public Sub Loadsupp(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        FileOpen(2, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)
            ReDim SuppAray0(endi + 1)
            SuppAray0(1).custnum0 = Trim(Format(1, "00000"))
            SuppAray0(1).name0 = "** Cash Supplier **"
            SuppAray0(1).rate0 = "C"
            endi = 1
        Else
            FileClose(2)
            endi = 1
            fs = New FileStream(NetPath + openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            endi = fs.Length / ln
            sr = New StreamReader(fs)
            ReDim SuppAray0(endi + 1)
            Dim buffer(ln) As Char
            Dim readstr As String
            For j As Integer = 1 To endi
                sr.ReadBlock(buffer, 0, ln)
                readstr = New String(buffer)


                SuppAray0(j).custnum0 = Trim(Format(j, "00000"))
                SuppAray0(j).name0 = Mid(readstr, 6, 40)
                SuppAray0(j).first0 = Mid(readstr, 46, 15)
                SuppAray0(j).contact0 = Mid(readstr, 61, 30)
                SuppAray0(j).add0 = Mid(readstr, 91, 50)
                SuppAray0(j).city0 = Mid(readstr, 141, 40)
                SuppAray0(j).post0 = Mid(readstr, 181, 8)
                SuppAray0(j).ph0 = Mid(readstr, 189, 14)
                SuppAray0(j).fax0 = Mid(readstr, 203, 14)
                SuppAray0(j).MOB0 = Mid(readstr, 217, 14)
                SuppAray0(j).term0 = Mid(readstr, 231, 2)
                SuppAray0(j).spare10 = Mid(readstr, 233, 16)
                SuppAray0(j).code0 = Mid(readstr, 249, 16)
                SuppAray0(j).pointYN0 = Mid(readstr, 265, 1)
                SuppAray0(j).pointBAL0 = Mid(readstr, 266, 14)
                SuppAray0(j).lastinv0 = Mid(readstr, 280, 6)
                SuppAray0(j).lastdate0 = Mid(readstr, 286, 10)
                SuppAray0(j).rate0 = Mid(readstr, 296, 1)
                SuppAray0(j).md0 = Mid(readstr, 297, 1)
                SuppAray0(j).credact0 = Mid(readstr, 298, 15)
                SuppAray0(j).taxnum0 = Mid(readstr, 313, 14)
                SuppAray0(j).serday0 = Mid(readstr, 327, 3)
                SuppAray0(j).email0 = Mid(readstr, 330, 48)
                SuppAray0(j).LINK0 = Mid(readstr, 378, 5)
                SuppAray0(j).add2Tag0 = Mid(readstr, 383, 1)
                SuppAray0(j).Dadd0 = Mid(readstr, 384, 50)
                SuppAray0(j).Dcity0 = Mid(readstr, 434, 40)
                SuppAray0(j).Dpost0 = Mid(readstr, 474, 8)
                SuppAray0(j).locktag0 = Mid(readstr, 482, 1)
                SuppAray0(j).doc0 = Mid(readstr, 483, 1)
                SuppAray0(j).ccat0 = Mid(readstr, 484, 3)
                SuppAray0(j).ActToPay0 = Mid(readstr, 487, 1)
                SuppAray0(j).actType0 = Mid(readstr, 488, 1)
                SuppAray0(j).spare0 = Mid(readstr, 489, 13)
                SuppAray0(j).employtag0 = Mid(readstr, 502, 1)
                SuppAray0(j).contactNum0 = Mid(readstr, 503, 1)
                SuppAray0(j).chTag0 = " "
                SuppAray0(j).nogstTag0 = Mid(readstr, 505, 1)
                SuppAray0(j).deActive0 = Mid(readstr, 506, 1)
                SuppAray0(j).CredLimit0 = Mid(readstr, 507, 6)
                SuppAray0(j).spare20 = Mid(readstr, 513, 16)
                SuppAray0(j).SMSF0 = Mid(readstr, 529, 1)
                SuppAray0(j).SupWAdd0 = Mid(readstr, 530, 45)
                SuppAray0(j).free0 = Mid(readstr, 575, 1)


            Next
            SuppAray0(1).custnum0 = Trim(Format(1, "00000"))
            SuppAray0(1).name0 = "** Cash Supplier **"
            SuppAray0(1).rate0 = "C"
            sr = Nothing

            fs.Close()

        End If
        Exit Sub
L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing

        If fs IsNot Nothing Then
            fs.Close()
        End If
        FileClose(2)
        MsgBox(openname + I.ToString + " Record could not be loaded " + Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Appends invoice records to temp20 as category "151" entries. A record qualifies when its
    ''' character 7 is N, L or H, its number at 1 and account at 16 are above 0, and its date at 441
    ''' is within startdt to enddt inclusive. inv0 joins the first character of openname to the
    ''' four-digit number, so "I" with number 12 gives "I0012".
    ''' </summary>
    Public Sub LoadFileinv(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer, ByVal startdt As Integer, ByVal enddt As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        Dim endi As Integer
        Dim taxeach As Decimal
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        If System.IO.File.Exists(NetPath + openname) = False Then

            Exit Sub
        End If

        FileOpen(2, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)

        Else
            FileClose(2)

            endi = 1
            fs = New FileStream(NetPath + openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            endi = fs.Length / ln
            sr = New StreamReader(fs)
            Dim buffer(ln) As Char
            Dim readstr As String


            For j As Integer = 1 To endi
                sr.ReadBlock(buffer, 0, ln)
                readstr = New String(buffer)
                ' InStr returns the 1-based position or 0, so only those three capital letters
                ' pass.
                If InStr("NLH", Mid(readstr, 7, 1)) > 0 And Val(Mid(readstr, 1, 5)) > 0 And Val(Mid(readstr, 16, 5)) > 0 Then
                    If (Val(Mid(readstr, 441, 6)) > startdt - 1 And Val(Mid(readstr, 441, 6)) < enddt + 1) Then

                        araycnt += 1
                        temp20(araycnt).recnum0 = Mid(readstr, 1, 5)
                        temp20(araycnt).cat0 = "151"
                        temp20(araycnt).mon0 = Mid(readstr, 357, 2)
                        temp20(araycnt).year0 = Mid(readstr, 359, 4)
                        temp20(araycnt).day0 = Mid(readstr, 355, 2)
                        temp20(araycnt).nam0 = Mid(readstr, 26, 30)
                        temp20(araycnt).dis0 = Trim(Mid(readstr, 66, 45) + " ")
                        temp20(araycnt).inv0 = Mid(openname, 1, 1) + Format(Val(Mid(readstr, 1, 5)), "0000")
                        temp20(araycnt).chk0 = "NP Invoice"
                        temp20(araycnt).BANK0 = "40"
                        temp20(araycnt).bkrec0 = "0"
                        ' Total is the value at 449 minus the value at 460: 110.00 and 10.00 give
                        ' 100.00, stored as "00000100.00".
                        tax = Val(Mid(readstr, 449, 11)) - Val(Mid(readstr, 460, 10))
                        temp20(araycnt).RecTot0 = Format(tax, "#00000000.00")


                        taxeach = tax
                        temp20(araycnt).RecPer0 = Format(0, "#00000000.00")
                        temp20(araycnt).order0 = Trim(Mid(readstr, 363, 16)) + " "
                        temp20(araycnt).remit0 = "        "
                        temp20(araycnt).deposit0 = "        "
                        ' When the value at 460 is nonzero, tax comes from GettaxonsubF with the
                        ' total, the value at 449 and the value at 480; otherwise the value at 480
                        ' is used as is.
                        If Val(Mid(readstr, 460, 10)) <> 0 Then
                            tax = GettaxonsubF(taxeach, Val(Mid(readstr, 449, 11)), Val(Mid(readstr, 480, 10)))

                        Else
                            tax = Val(Mid(readstr, 480, 10))

                        End If

                        temp20(araycnt).tax0 = Format(tax, "#000000.00")
                        temp20(araycnt).crdate0 = Mid(readstr, 441, 6)
                        temp20(araycnt).bankname0 = Space(25)
                        temp20(araycnt).branchdep0 = Space(28)
                        temp20(araycnt).accountdep0 = Space(28)
                        temp20(araycnt).araynum0 = Format(araycnt, "00000")
                        temp20(araycnt).reconDate0 = Space(10)
                        temp20(araycnt).AcctSuppNum0 = Format(Val(Mid(readstr, 16, 5)), "00000")
                        temp20(araycnt).ivDaydate0 = " 1"
                        temp20(araycnt).bulkdep0 = Trim(Format(0, "#00000000.00"))
                        temp20(araycnt).pay1tag0 = "0"
                        temp20(araycnt).colltotrecnum0 = "     "
                        temp20(araycnt).spare10 = " "
                    End If

                End If
            Next
            sr = Nothing

            fs.Close()


        End If
        Exit Sub
L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing

        If fs IsNot Nothing Then
            fs.Close()
        End If
        FileClose(2)
        MsgBox(openname + I.ToString + " Record could not be loaded " + Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Adds stock value to the global totstock without clearing it first, so the caller must zero
    ''' it. A record counts when its text at 21 is not blank and its value at 145 is nonzero, and
    ''' either its flag at 305 is "Y" or AllSetup0.nonStockList0 is "1".
    ''' </summary>
    Public Sub LoadFileStock(ByVal openname As String, ByRef araycnt As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        Dim endi As Integer
        Dim stockheld As Decimal
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        FileOpen(2, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)
            Exit Sub
        Else
            FileClose(2)
            endi = 1
            fs = New FileStream(NetPath + openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            endi = fs.Length / ln
            sr = New StreamReader(fs)
            Dim buffer(ln) As Char

            For j As Integer = 1 To endi
                sr.ReadBlock(buffer, 0, ln)
                If Trim(Mid(New String(buffer), 21, 15)) <> "" And Val(Mid(New String(buffer), 145, 10)) <> 0 Then
                    If Mid(New String(buffer), 305, 1) = "Y" Or AllSetup0.nonStockList0 = "1" Then
                        stockheld = Val(Mid(New String(buffer), 281, 8))
                        If stockheld < 0 And Mid(New String(buffer), 127, 1) = "1" Then stockheld = 0  'make minus = to 0 if option is on
                        ' When the flag at 306 is nonzero, tax is value × rate at 155 / 100. Value
                        ' 10, rate 10 and quantity 3 add (10 + 1) × 3 = 33 to totstock.
                        If Val(Mid(New String(buffer), 306, 1)) <> 0 Then
                            tax = Val(Mid(New String(buffer), 145, 10)) * (Val(Mid(New String(buffer), 155, 4)) / 100)

                        Else
                            tax = 0

                        End If

                        totstock = totstock + (Val(Mid(New String(buffer), 145, 10)) + tax) * stockheld

                    End If
                End If

            Next
            sr = Nothing

            fs.Close()


        End If
        Exit Sub
L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing

        If fs IsNot Nothing Then
            fs.Close()
        End If
        FileClose(2)
        MsgBox(openname + I.ToString + " Record could not be loaded " + Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Loads every non-blank record into the autocomplete source of inputform's namebox, clearing
    ''' it first. A missing or empty file returns endi 0 and leaves the list untouched. The box is
    ''' hidden while the items are added and shown again afterwards.
    ''' </summary>
    Public Sub nameXinput(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        If System.IO.File.Exists(NetPath + openname) = False Then
            endi = 0
            Exit Sub
        End If

        FileOpen(2, NetPath + openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)
            Exit Sub
        Else
            FileClose(2)
            inputform.namebox.AutoCompleteCustomSource.Clear()
            endi = 1
            fs = New FileStream(NetPath + openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            endi = fs.Length / ln
            sr = New StreamReader(fs)
            Dim buffer(ln) As Char

            inputform.namebox.Visible = False

            For I = 1 To endi
                sr.ReadBlock(buffer, 0, ln)
                ' Mid(…, 1, ln) keeps exactly the ln characters of the record and drops the extra
                ' buffer slot.
                If Trim(New String(buffer)) <> "" Then inputform.namebox.AutoCompleteCustomSource.Add(Mid(New String(buffer), 1, ln))
            Next
            inputform.namebox.Visible = True

            sr = Nothing

            fs.Close()
        End If
        Exit Sub


L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            System.Threading.Thread.Sleep(1000)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing

        If fs IsNot Nothing Then
            fs.Close()
        End If
        FileClose(2)
        MsgBox(openname + I.ToString + " Record could not be loaded " + Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Builds an 18-point font from letterhead record rcnum: a blank name is replaced by Times New
    ''' Roman and written back into the record, "1" in boldtype0 gives bold, and italic and
    ''' underline are OR-ed into the style. Bold with italic "1" gives Bold Or Italic.
    ''' </summary>
    Private Function GetFontFromRecordf(ByVal rcnum As Integer) As Font  'this is for the letterhead
        If Trim(HEAD0(rcnum).fontname0).Equals("") Then HEAD0(rcnum).fontname0 = Trim("Times New Roman")
        Dim sFont As Font

        If HEAD0(rcnum).boldtype0.Equals("1") Then
            sFont = New Font(Trim(HEAD0(rcnum).fontname0), 18, FontStyle.Bold)
        Else
            sFont = New Font(Trim(HEAD0(rcnum).fontname0), 18, FontStyle.Regular)
        End If

        If HEAD0(rcnum).ittype0.Equals("1") Then
            sFont = New Font(sFont, sFont.Style Or FontStyle.Italic)
        End If
        If HEAD0(rcnum).underline0.Equals("1") Then
            sFont = New Font(sFont, sFont.Style Or FontStyle.Underline)
        End If
        Return sFont
    End Function
    ''' <summary>
    ''' Loads the letterhead for this computer and applies it to abkform's name label. On first use,
    ''' when lhead-&lt;computer&gt;.fil is missing, the shared letterhead and picture files are
    ''' copied to per-computer names and the pin setup is saved with letterhead number "1". On Error
    ''' Resume Next lets a failed copy or load carry on to the next step.
    ''' </summary>
    Public Sub LOADHEAD()

        On Error Resume Next
        Dim network1file As System.IO.FileInfo

        network1file = New System.IO.FileInfo(NetPath + "lhead-" + computer + ".fil")
        If network1file.Exists = False Then

            ' Record 1 of the pin setup is loaded before it is changed, so the save below keeps
            ' its other fields.
            loadone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
            pinSetup0.letterheadnum0 = "1"
            FileCopy(NetPath + "lhead1.fil", NetPath + "lhead-" + computer + ".fil")
            FileCopy(NetPath + "lheadpic.bmp", NetPath + "lheadpic-" + computer + ".bmp")
            FileCopy(NetPath + "lheadpic.jpg", NetPath + "lheadpic-" + computer + ".jpg")
            network1file = Nothing
            saveone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        End If

        ' typ 5 reads record 1, with 192-byte records, into HEAD0(1), which the font and text
        ' below use.
        loadone("lhead-" + computer + ".fil", 18, 1, 5, 192)
        On Error Resume Next
        abkform.biznamelabel.Font = GetFontFromRecordf(1)
        abkform.biznamelabel.Text = Trim(HEAD0(1).textdata0)
    End Sub
    ''' <summary>
    ''' Sets NetPath from pathnew once it contains catnames.fil, and does nothing when stop_net_path
    ''' is 1. If the file is missing, NetPath becomes empty and later NetPath + name paths resolve
    ''' against the current folder.
    ''' </summary>
    Public Sub LoadNetPath(ByVal pathnew As String)
        If stop_net_path = 1 Then
            Exit Sub
        End If
        On Error GoTo L0

        pathnew = Trim(pathnew)
        ' Ensures a trailing slash so file names can be appended directly: "data" becomes "data/".
        If Microsoft.VisualBasic.Right(pathnew, 1) <> "/" Then
            pathnew = pathnew + "/"
        End If
        Dim network1file As System.IO.FileInfo
        network1file = New System.IO.FileInfo(pathnew + "catnames.fil")
        If network1file.Exists = False Then
            NetPath = ""


        Else
            NetPath = pathnew
            If Trim(NetPath) = "" Then NetPath = CurDir() + "/"
            Exit Sub
        End If
        Exit Sub
' Reset closes all open files. Yes continues and No ends the program; after Yes, NetPath falls
' back to the current folder with a slash.
L0:
        FileSystem.Reset()
        If MsgBox(NetPath + vbCr + "Files were not found or Network not found. " + vbCr + "Press YES to fix or change" + vbCr + "Press NO to exit", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, "Invalid Path or Network Path") = MsgBoxResult.Yes Then
        Else
            End
        End If
        MsgBox("Network path has been set but not saved to the Bizz Wizz Folder " + vbCr + CurDir() + vbCr + "PLEASE Check Company Setups.", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
        NetPath = CurDir() + "/"

    End Sub
    ''' <summary>
    ''' Waits by spinning on a Stopwatch instead of sleeping, so the calling thread stays busy and
    ''' handles no messages. Elapsed.Seconds is the whole-seconds part of the elapsed time, running
    ''' 0 to 59.
    ''' </summary>
    Public Sub timedelay(ByVal sec1 As Integer)
        Dim mywatch As New Stopwatch
        mywatch.Start()
        While mywatch.Elapsed.Seconds < sec1

        End While
    End Sub
    ''' <summary>
    ''' Parses a text import file character by character into bankinrec0 for bank banknum, sorts it
    ''' and rewrites bankin&lt;banknum&gt;.lg3 with 128-byte records; endi returns the group count.
    ''' Characters collect in fieldlist(recposition), CR or LF closes a field, and "^" closes a
    ''' group, whose fields are read by their first letter (D, T, P, M). A missing file or one under
    ''' 50 bytes aborts with a message.
    ''' </summary>
    Public Sub Loadimportfields(ByVal openname As String, ByRef endi As Integer, ByVal banknum As Integer)
        Dim errcount As Integer = 0
        On Error GoTo L0
        Dim network1file As System.IO.FileInfo
        network1file = New System.IO.FileInfo(openname)
        If network1file.Exists = False Then
            MsgBox("No file was found at " + openname, MsgBoxStyle.Critical)
            bankinform.noFileLabel.Visible = True
            Exit Sub
        End If
        bankinform.noFileLabel.Visible = False
        endi = 1
        Dim fs As FileStream = New FileStream(openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        If fs.Length < 50 Then
            MsgBox("File to small to do import", MsgBoxStyle.Critical)
            fs.Close()
            endi = 0
            Exit Sub
        End If

        ' endi first holds the byte count and drives the read loop; it becomes the group count at
        ' the end.
        endi = fs.Length
        Dim sr As StreamReader = New StreamReader(fs)
        Dim fieldcount As Integer = 0
        ReDim fieldlist(20)
        ' Sized at one slot per 40 bytes plus one: 4000 bytes give 101 slots.
        ReDim bankinrec0(endi / 40 + +1)
        ' Starts at 1 for the first group; after each "^" it goes back to 0 so the line break
        ' after "^" only advances and does not add a space.
        Dim recposition As Integer = 1
        Dim groupnum As Integer = 0
        Dim buffer(0) As Char
        For I = 1 To endi
            sr.Read(buffer, 0, 1)
            If New String(buffer) <> "" Then
                If New String(buffer) = vbCr Or New String(buffer) = vbLf Then

                    ' A CRLF ending advances twice. With "D01/02/2024", CR, LF, "T-12.50", CR, LF,
                    ' "^", the fields land in 1 and 3, slot 2 holds a lone space, and "^" leaves
                    ' recposition at 4. fieldlist holds indexes 0 to 20 per group.
                    If recposition = 0 Then recposition += 1 Else fieldlist(recposition) += " " : recposition += 1

                ElseIf New String(buffer) = "^" Then
                    groupnum += 1
                    ' Steps back so the loop covers only the slots already filled.
                    recposition -= 1
                    For J = 1 To recposition
                        bankinrec0(groupnum).recnum0 = groupnum.ToString
                        bankinrec0(groupnum).stat0 = "0"
                        bankinrec0(groupnum).BANK0 = Format(banknum, "00")
                        ' Day is characters 2 to 3 and month 5 to 6. A year value above 1000 is
                        ' taken as is; otherwise the first two characters of taxyear are put
                        ' before two digits, so "D05/03/24" gets that prefix plus "24".
                        If (fieldlist(J).StartsWith("D")) Then
                            bankinrec0(groupnum).day0 = Mid(fieldlist(J), 2, 2)
                            bankinrec0(groupnum).mon0 = Mid(fieldlist(J), 5, 2)
                            If Val(Mid(fieldlist(J), 8)) > 1000 Then
                                bankinrec0(groupnum).year0 = Mid(fieldlist(J), 8)
                            Else
                                bankinrec0(groupnum).year0 = Mid(taxyear, 1, 2) + Mid(fieldlist(J), 8, 2)
                            End If
                        End If
                        ' Takes everything after T, including the trailing space added at the line
                        ' break: "T-12.50" gives "-12.50 ".
                        If (fieldlist(J).StartsWith("T")) Then bankinrec0(groupnum).RecTot0 = Mid(fieldlist(J), 2)
                        ' P splits 20 characters of name from the rest as description; M below
                        ' splits at 30.
                        If (fieldlist(J).StartsWith("P")) Then
                            bankinrec0(groupnum).nam0 = Mid(fieldlist(J), 2, 20)
                            bankinrec0(groupnum).dis0 = Mid(fieldlist(J), 22)
                        End If
                        If (fieldlist(J).StartsWith("M")) Then
                            bankinrec0(groupnum).nam0 = Mid(fieldlist(J), 2, 30)
                            bankinrec0(groupnum).dis0 = Mid(fieldlist(J), 32)


                        End If

                    Next

                    ' Clears the field list for the next group.
                    recposition = 0
                    ReDim fieldlist(20)
                Else
                    fieldlist(recposition) += New String(buffer)

                End If
            End If
        Next

        sr = Nothing
        endi = groupnum
        fs.Close()
        ' Sorts slots 1 to groupnum in place; slot 0 is not moved.
        ArraySort(CType(bankinrec0, Array), 0, 1, groupnum)
        'restart into time order by first transaction
        FileOpen(1, NetPath + "bankin" + banknum.ToString + ".lg3", OpenMode.Random, , , 128)
        ' restart this bank 
        'now save to temp file on server
        For I = 1 To endi
            ' Renumbers after the sort so each stored recnum0 matches its position in the file.
            bankinrec0(I).recnum0 = I.ToString
            FilePut(1, bankinrec0(I), I)
        Next
        FileClose(1)
        Exit Sub

L0:
        If Err.Number = 70 Or Err.Number = 75 Then 'file locked
            ' Waits with timedelay, which spins for the second instead of sleeping the thread.
            timedelay(1)
            errcount += 1
            If errcount = 6 Then
                If MsgBox(openname + " is " + Err.Description + " - " + Str(Err.Number), (MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel), "File locked") = MsgBoxResult.Retry Then
                    errcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Failure path closes the import stream, reports and clears endi.
        sr = Nothing

        If fs IsNot Nothing Then
            fs.Close()
        End If
        MsgBox(openname + I.ToString + " Record could not be loaded " + Err.Description)
        endi = 0

    End Sub
End Module
End Namespace
