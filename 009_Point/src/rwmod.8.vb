' Loads and saves fixed-length record files for several in-memory record arrays, and builds a
' display font from a header record. LOADFile, Savenewcust, Loadcust and Loadbuild each open a
' file under NetPath (LOADFile skips that prefix for typ 4), derive the record count from the file
' length divided by the record length, and return it through the ByRef endi. All of them share
' file numbers 1 and 2 and module-level arrays, so a call must not overlap another that holds the
' same file number. Each uses the same lock handling: five silent one-second retries, then a
' Retry/Cancel prompt.
Option Strict Off
Option Explicit On
Imports System.IO

Namespace Point
Partial Module rwmod
    ''' <summary>
    ''' Builds a 22 point font from the flags in HEAD0(rcnum). A blank font name is replaced with
    ''' Times New Roman and written back into HEAD0, so the record itself changes. Each flag equal
    ''' to "1" adds its style to the font. The caller owns the returned font and must dispose it.
    ''' </summary>
    Private Function GetFontFromRecordf(ByVal rcnum As Integer) As Font

        If Trim(HEAD0(rcnum).fontname0).Equals("") Then
            HEAD0(rcnum).fontname0 = Trim("Times New Roman")
        End If
        Dim arf As New Font(Trim(HEAD0(rcnum).fontname0), 22, FontStyle.Regular)
        If HEAD0(rcnum).boldtype0.Equals("1") Then
            ' Font styles cannot be changed in place, so a new font is made from the previous one
            ' and the old one is disposed at once. This keeps only one live font at each step.
            Dim prevf As Font = arf
            arf = New Font(prevf, prevf.Style Or FontStyle.Bold)
            prevf.Dispose()
        End If
        If HEAD0(rcnum).ittype0.Equals("1") Then
            Dim prevf As Font = arf
            arf = New Font(prevf, prevf.Style Or FontStyle.Italic)
            prevf.Dispose()
        End If
        If HEAD0(rcnum).underline0.Equals("1") Then
            Dim prevf As Font = arf
            arf = New Font(prevf, prevf.Style Or FontStyle.Underline)
            prevf.Dispose()
        End If

        Return arf
    End Function
    ''' <summary>
    ''' Opens the random-access file for typ and reads its records into cat0 (typ 2), User0 (typ 4),
    ''' deposit0 (typ 7) or bank0 (typ 8). Some short files are first padded with default records,
    ''' and then the sub returns without reading. On failure the file is closed, a message is shown
    ''' and endi is set to 0.
    ''' </summary>
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim NoRetries As Integer = 0
        On Error GoTo Errhand
        endi = 1
        If typ = 4 Then
            FileOpen(1, openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        Else
            FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        End If
        ' Record count is the byte length over the record length, rounded by Format. For example,
        ' 3000 bytes with ln 200 gives 15.
        endi = Format(LOF(1) / ln, "0")
        ' A typ 2 file with fewer than 150 records is rewritten with 150 default records. The sub
        ' then closes the file and returns, so cat0 holds only these defaults and the old contents
        ' are not read.
        If typ = 2 And endi < 150 Then
            For I = 1 To 150
                cat0(I).catrec0 = Right("000" & Trim(Str(I)), 3)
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
                FilePut(1, cat0(I), I)
            Next I
            FileClose(1)
            Exit Sub
        End If
        ' A typ 8 file with fewer than 20 records gets 40 default records. With 20 to 39 records
        ' (the next block), only slots 21 to 40 are written. In both cases the sub returns without
        ' reading bank0 back from the file.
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
            Next I
            FileClose(1)
            Exit Sub
        End If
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
            Next I
            FileClose(1)
            Exit Sub
        End If
        ' A typ 4 file is always treated as 50 records. An empty file is first filled with 50
        ' blank users numbered "01" to "50".
        If typ = 4 Then
            If endi = 0 Then
                For I = 1 To 50
                    User0(I).userNum0 = Format(I, "00")
                    User0(I).username0 = Space(14)
                    User0(I).userEmail0 = Space(50)
                    User0(I).userpin0 = Space(4)
                    FilePut(1, User0(I), I)
                Next I
                endi = 50
            Else
                endi = 50
            End If
        End If
        ' The read loop runs only for typ 2, 4, 7 or 8. Any other typ just opens and closes the
        ' file, leaving endi as the computed count.
        For I = 1 To endi
            If typ = 2 Then
                FileGet(1, cat0(I), I)
            End If
            If typ = 4 Then
                FileGet(1, User0(I), I)
            End If
            If typ = 7 Then
                FileGet(1, deposit0(I), I)
            End If
            If typ = 8 Then
                FileGet(1, bank0(I), I)
            End If
        Next I
        FileClose(1)
        Exit Sub
Errhand:
        ' filelock resume
        If Err.Number = 70 Or Err.Number = 75 Then
            ' Waits one second and resumes the failing statement. On the sixth failure in a row
            ' the user chooses: Retry resets the counter, and Cancel falls through to the cleanup
            ' below.
            System.Threading.Thread.Sleep(1000)
            NoRetries = NoRetries + 1
            If NoRetries = 6 Then
                Dim reply As Integer
                reply = MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked")
                If reply = MsgBoxResult.Retry Then
                    NoRetries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Reached by any other error or by Cancel. endi is set to 0 so callers see no records
        ' loaded.
        FileClose(1)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Str(Err.Number) & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Finds a free customer slot or appends one, then writes a blank record there named "NEW NAME"
    ''' to both custaray0 and the file. rcnum returns the slot used, and endi returns the new record
    ''' count.
    ''' </summary>
    Public Sub Savenewcust(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim NoRetries As Integer = 0
        On Error GoTo Errhand
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        rcnum = 0 'find blank cust-least number
        ' The scan starts at 2 because record 1 is the cash sale entry that Loadcust sets up. A
        ' slot is reused only if it is blank both in memory and on disk, so a record filled on
        ' disk since the array was loaded is not overwritten.
        For I As Integer = 2 To endi
            If Trim(custaray0(I).name0) = "" Then
                FileGet(1, CHECKcust0, I)
                If Trim(CHECKcust0.name0) = "" Then
                    rcnum = I
                    Exit For
                End If
            End If
        Next I
        If rcnum = 0 Then
            ' An empty file is counted as one record, so the first appended customer lands at
            ' record 2. For example, a file of 120 records with no blanks gives rcnum 121 and endi
            ' 121.
            If endi = 0 Then endi = 1
            rcnum = endi + 1 'add new cust to end
            endi = endi + 1
            ' The file is capped at 30000 records. Past that, nothing is written and endi is
            ' returned as 0.
            If endi > 30000 Then
                MsgBox("Customer & Suppliers File is FULL 30000 only")
                FileClose(1)
                endi = 0
                Exit Sub
            End If
        End If
        ClearcustRecord() ' write blank record
        ' The customer number is the slot number padded to five digits, for example 121 becomes
        ' "00121".
        custrec0.custnum0 = Trim(Format(rcnum, "00000"))
        custrec0.name0 = "NEW NAME"
        custaray0(rcnum) = custrec0
        FilePut(1, custrec0, rcnum)
        FileClose(1)
        Exit Sub
Errhand:
        ' filelock resume
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            NoRetries = NoRetries + 1
            If NoRetries = 6 Then
                Dim reply As Integer
                reply = MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked")
                If reply = MsgBoxResult.Retry Then
                    NoRetries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Save New Cust Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' Loads the customer file into custaray0 and resizes custaray0 and custtemparay0 with 500
    ''' spare slots, so Savenewcust can append customers without resizing. Record 1 is always
    ''' replaced by the cash sale entry.
    ''' </summary>
    Public Sub Loadcust(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim SR As StreamReader, FS As FileStream, S As String
        Dim I As Integer
        Dim NoRetries As Integer = 0
        On Error GoTo Errhand
        ' The file is opened with a lock only to measure it. Reading is done afterwards through a
        ' shared read-only FileStream.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        ' A file with fewer than 2 records starts a fresh list that holds only the cash sale
        ' entry. endi becomes 1 and nothing is read from disk.
        If endi < 2 Then
            FileClose(2)
            ReDim custaray0(endi + 500) 'erase existing
            ReDim custtemparay0(endi + 500) 'erase existing
            ClearcustRecord()
            custrec0.custnum0 = "1"
            custrec0.name0 = "** Cash Sale **"
            custrec0.rate0 = "R"
            custaray0(1) = custrec0
            MsgBox("Starting a new customer file", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, "Invoicing")
            endi = 1
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        FS = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        ' Assigning the quotient to the Integer endi rounds it, so a trailing partial record can
        ' be counted as a whole one.
        endi = Val(FS.Length) / ln
        SR = New StreamReader(FS, System.Text.Encoding.Default)
        ReDim custaray0(endi + 500) 'erase existing
        ReDim custtemparay0(endi + 500) 'erase existing
        ' The buffer has ln + 1 elements, but ReadBlock fills only the first ln. Each record is
        ' sliced by 1-based character positions. These match the byte layout only while the
        ' encoding maps one byte to one character.
        Dim CharsRead(ln) As Char
        For I = 1 To endi
            SR.ReadBlock(CharsRead, 0, ln)
            S = New String(CharsRead)
            ' Characters 1 to 5 are not read. The customer number comes from the record's position
            ' instead.
            custaray0(I).custnum0 = Trim(Format(I, "00000"))
            custaray0(I).name0 = Mid$(S, 6, 40)
            custaray0(I).first0 = Mid$(S, 46, 15)
            custaray0(I).contact0 = Mid$(S, 61, 30)
            custaray0(I).add0 = Mid$(S, 91, 50)
            custaray0(I).city0 = Mid$(S, 141, 40)
            custaray0(I).post0 = Mid$(S, 181, 8)
            custaray0(I).ph0 = Mid$(S, 189, 14)
            custaray0(I).fax0 = Mid$(S, 203, 14)
            custaray0(I).MOB0 = Mid$(S, 217, 14)
            custaray0(I).term0 = Mid$(S, 231, 2)
            custaray0(I).spare10 = Mid$(S, 233, 16)   'from 16 xxxx    used for net 30 payments
            custaray0(I).code0 = Mid$(S, 249, 16)     'acn on 303
            custaray0(I).pointYN0 = Mid$(S, 265, 1)
            custaray0(I).pointBAL0 = Mid$(S, 266, 14)
            custaray0(I).lastinv0 = Mid$(S, 280, 6)
            custaray0(I).lastdate0 = Mid$(S, 286, 10)
            custaray0(I).rate0 = Mid$(S, 296, 1)
            custaray0(I).md0 = Mid$(S, 297, 1)
            custaray0(I).credact0 = Mid$(S, 298, 15)    'from   15   xxxx   account paying to 455
            custaray0(I).taxnum0 = Mid$(S, 313, 14)     'MasterCard   used for ABN Number  530
            custaray0(I).serday0 = Mid$(S, 327, 3)      'used for contact tag in customer reports
            custaray0(I).email0 = Mid$(S, 330, 48)
            'contacts
            custaray0(I).LINK0 = Mid$(S, 378, 5)
            custaray0(I).add2Tag0 = Mid$(S, 383, 1)
            custaray0(I).Dadd0 = Mid$(S, 384, 50)
            custaray0(I).Dcity0 = Mid$(S, 434, 40)
            custaray0(I).Dpost0 = Mid$(S, 474, 8)
            'field100 changes 5 from 547
            custaray0(I).locktag0 = Mid$(S, 482, 1)           'lock tag for invoices ie cust may not pay unless after
            custaray0(I).doc0 = Mid$(S, 483, 1)               'delivery invoice is X
            custaray0(I).ccat0 = Mid$(S, 484, 3)              'from 3 xxxx  largess cat
            custaray0(I).ActToPay0 = Mid$(S, 487, 1) ' BANK ACT TO PAY FROM
            custaray0(I).ActType0 = Mid$(S, 488, 1) ' BANK ACT TO PAY FROM
            custaray0(I).spare0 = Mid$(S, 489, 13)
            ' field change to A from 11
            custaray0(I).employtag0 = Mid$(S, 502, 1)
            custaray0(I).contactNum0 = Mid$(S, 503, 1)
            ' Character 504 is skipped, and chTag0 is always reset to a blank on load.
            custaray0(I).chTag0 = " "
            custaray0(I).nogstTag0 = Mid$(S, 505, 1)
            custaray0(I).deActive0 = Mid$(S, 506, 1)            'passes zeros for new
            custaray0(I).CredLimit0 = Mid$(S, 507, 6)
            custaray0(I).spare20 = Mid$(S, 513, 16)
            custaray0(I).SMSF0 = Mid$(S, 529, 1)
            custaray0(I).SupWAdd0 = Mid$(S, 530, 45)
            custaray0(I).free0 = Mid$(S, 575, 1)

        Next I
        ' Whatever was stored in record 1 is replaced in memory by the fixed cash sale entry.
        ClearcustRecord()
        custrec0.name0 = "** Cash Sale **"
        custrec0.rate0 = "R"
        custrec0.custnum0 = Trim(Format(1, "00000"))
        custaray0(1) = custrec0

        SR = Nothing
        FS.Close()
        Exit Sub
Errhand:
        ' filelock resume
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            NoRetries = NoRetries + 1
            If NoRetries = 6 Then
                Dim reply As Integer
                reply = MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked")
                If reply = MsgBoxResult.Retry Then
                    NoRetries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        SR = Nothing
        If Not FS Is Nothing Then FS.Close()
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Loads the build list into PartBuild0, keeping only non-blank records and packing them from
    ''' index 1. Each entry is checked against part0. endi returns the number of entries kept, and
    ''' PartBuild0 always has 100 spare slots.
    ''' </summary>
    Public Sub Loadbuild(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim SR As StreamReader, FS As FileStream
        Dim I As Integer
        Dim NoRetries As Integer = 0
        On Error GoTo Errhand
        ' A missing file gives an empty list rather than an error.
        If System.IO.File.Exists(NetPath & openname) = False Then
            endi = 0
            ReDim PartBuild0(endi + 100)
            Exit Sub
        End If
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            ' A zero-length file is deleted so that it is not left behind empty.
            If FileLen(NetPath & openname) = 0 Then
                Kill(NetPath & openname)
            End If
            ReDim PartBuild0(endi + 100)
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        FS = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(FS.Length) / ln
        SR = New StreamReader(FS)
        ReDim PartBuild0(endi + 100)
        Dim CharsRead(ln) As Char
        Dim tegnendi As Integer = 0
        For I = 1 To endi
            SR.ReadBlock(CharsRead, 0, ln)
            ' Records whose part number (characters 6 to 20) is blank are skipped and are not
            ' counted in tegnendi.
            If Trim(Mid$(New String(CharsRead), 6, 15)) = "" Then
            Else
                tegnendi = tegnendi + 1
                PartBuild0(tegnendi).Partfilenum0 = Mid$(New String(CharsRead), 92, 5)
                ' Characters 92 to 96 give the index into part0. A blank field gives Val 0, so
                ' part0(0) is compared.
                J = Val(PartBuild0(tegnendi).Partfilenum0)
                ' The original record position is kept because entries are packed. For example,
                ' with records 1 and 3 kept and record 2 blank, entries 1 and 2 carry "00001" and
                ' "00003".
                PartBuild0(tegnendi).recBnum0 = Trim(Format(I, "00000"))
                PartBuild0(tegnendi).partnum0 = Mid$(New String(CharsRead), 6, 15)
                PartBuild0(tegnendi).catalogNum0 = Mid$(New String(CharsRead), 21, 20)
                PartBuild0(tegnendi).partname0 = Mid$(New String(CharsRead), 41, 45)
                PartBuild0(tegnendi).PartQty0 = Mid$(New String(CharsRead), 86, 6)
                ' If part0 at that index now holds a different part number (compared ignoring
                ' case), the user is warned and the name is prefixed with "*". If it matches, the
                ' number, catalog number and name are refreshed from part0.
                If (Not UCase(Trim(PartBuild0(tegnendi).partnum0)) = UCase(Trim(part0(J).partnum0))) Then
                    MsgBox(Trim(PartBuild0(tegnendi).partnum0) & " has been changed or deleled in the main file" & vbCr & "See Build items shown in red.", MsgBoxStyle.Exclamation, " BUILD ITEM MISSING ")
                    PartBuild0(tegnendi).partname0 = "*" & PartBuild0(tegnendi).partname0
                Else
                    PartBuild0(tegnendi).partnum0 = part0(J).partnum0
                    PartBuild0(tegnendi).catalogNum0 = part0(J).catalogNum0
                    PartBuild0(tegnendi).partname0 = part0(J).partname0
                End If

            End If
        Next I
        SR = Nothing
        ' endi is the count of kept entries, not the number of records in the file.
        endi = tegnendi
        FS.Close()

        Exit Sub
Errhand:
        ' filelock resume
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            NoRetries = NoRetries + 1
            If NoRetries = 6 Then
                Dim reply As Integer
                reply = MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked")
                If reply = MsgBoxResult.Retry Then
                    NoRetries = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        SR = Nothing
        If Not FS Is Nothing Then FS.Close()
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub
End Module
End Namespace
