' Loads fixed-length record files from the NetPath folder into shared module state: an account's
' due and overdue invoice totals, the hotkey table, a free invoice slot, and the parts list. Each
' routine first opens the file in Random mode with LockReadWrite to get a record count from LOF
' divided by ln, then either uses FileGet/FilePut or rereads the file through a FileStream in
' ln-sized blocks, cutting fields out by fixed 1-based columns with Mid. The caller's ln must
' equal the record length, or every column offset shifts. All four routines share one error
' pattern: errors 70 and 75 are retried once a second, with a prompt after six tries.
Imports System
Imports C1.Win.C1Spell
Imports System.Data.DataTable
Imports System.Data.OleDb
Imports System.Data.DataRow
Imports System.IO
Imports System.Threading
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing.Printing
Imports DigitalDocumentCreation


Namespace Point
Partial Module rwmod
     ''' <summary>
     ''' Adds each matching invoice's balance to Due(0) or OverDue(0) and bumps Duecnt or Ovduecnt;
     ''' the totals are never reset here, so the caller must clear them before the first call.
     ''' </summary>
     Sub LOADInvDueTotals(ByVal openname As String, ByRef endi As Integer, _
   ByRef actnum As Integer, ByVal ln As Integer)
        Dim runcnt As Integer = 0
        Dim readstring As String
        Dim sngstr As String
        Dim rec As Integer
        Dim rec2 As Integer

        Dim inprec As Integer
        Dim dayjuin As Double
        Dim InvAmount As Decimal

        On Error GoTo errline
        If File.Exists(NetPath & openname) = False Then
            endi = 0
            Exit Sub
        End If
        ' The exclusive Random open only gets the record count and checks that the file can be
        ' locked; a locked file raises 70 or 75 and goes through the retry handler.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = (Format(LOF(2) / ln, "0"))
        If endi = 0 Then
            FileClose(2)
            Exit Sub
        End If
        FileClose(2)
        endi = 1

        ' The real read uses a shared-access stream, so other users can keep the file open while
        ' it is scanned.
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        Dim sr As New StreamReader(fs)
        ' Integer assignment rounds the division, so a partial trailing record still counts as a
        ' whole one.
        endi = Val(fs.Length) / ln

        Dim sngts As Char()
        ReDim sngts(ln)
        For inprec = 1 To endi

            sr.ReadBlock(sngts, 0, ln)
            readstring = New String(sngts)
            sngstr = Mid(readstring, 7, 1)

            ' Only records whose type letter in column 7 is N, L or H are totalled; all others are
            ' skipped.
            If sngstr = "N" Or sngstr = "L" Or sngstr = "H" Then    ' was C  change for method C
                rec = Val(Mid(readstring, 16, 5)) ' Salesman Rec num
                rec2 = Val(Mid(readstring, 21, 5))
                If rec = actnum Or rec2 = actnum Then ' BECAUSE USER #`S ARE RECORD #`S
                    ' Builds a day count from year, month and day with 360-day years and 30-day
                    ' months, e.g. year 2024, month 03, day 15 gives 728640 + 90 + 15 = 728745.
                    dayjuin = Val(Mid(readstring, 359, 4)) * 360 + Val(Mid(readstring, 357, 2)) * 30 + Val(Mid(readstring, 351, 2))
                    ' An "M" in column 354 adds 31 days when dateday0 is above 30 and 30 days
                    ' otherwise; any other value adds the two-digit number in columns 355-356 as
                    ' days.
                    If Mid(readstring, 354, 1) = "M" Then
                        If CInt(Val(dateday0)) > 30 Then
                            dayjuin = dayjuin + 31
                        Else
                            dayjuin = dayjuin + 30
                        End If
                    Else
                        dayjuin = dayjuin + Val(Mid(readstring, 355, 2))
                    End If

                    ' The balance is the 11-character amount at column 449 minus the 10-character
                    ' amount at 460, e.g. 150.00 - 50.00 gives 100.00.
                    InvAmount = Val(Mid(readstring, 449, 11)) - Val(Mid(readstring, 460, 10))


                    ' A zero balance always goes to the Due branch, adding nothing and leaving the
                    ' count unchanged, so settled invoices never count as overdue.
                    If todaynumber > dayjuin And InvAmount <> 0 Then
                        OverDue(0) = OverDue(0) + InvAmount   ' changed for includeing hires
                        Ovduecnt += 1
                    Else
                        Due(0) = Due(0) + InvAmount    ' changed for includeing hires
                        If InvAmount <> 0 Then
                            Duecnt += 1
                        End If
                    End If
                End If
            End If
        Next
        sr = Nothing
        fs.Close()
        Exit Sub
errline:
        ' Errors 70 and 75 are sharing or access failures: each retry waits one second, and the
        ' sixth failure shows a Retry/Cancel prompt, since the summed style flags make that box.
        ' Retry resets the counter; any other answer falls through to cleanup.
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            runcnt = runcnt + 1
            If runcnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), vbSystemModal + vbYesNo + vbOKCancel, "File locked") = vbRetry Then
                    runcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        ' The error may come before the stream is created, so fs is checked before closing.
        If Not fs Is Nothing Then
            fs.Close()
        End If

        FileClose(2)

        ' The message includes the record index reached, and endi is set to 0 so the caller sees
        ' no records.
        MsgBox(openname & Str(inprec) & " Record could not be loaded " & Err.Description & " LOADInvDueTotals", MsgBoxStyle.OkOnly)
        endi = 0
    End Sub

    ''' <summary>
    ''' endi is passed ByVal, so the count computed here never reaches the caller; the table always
    ''' holds records 1 to 164 in hotkey0.
    ''' </summary>
    Sub Loadhotkeys(ByVal openname As String, ByVal endi As Integer, ByVal ln As Integer)
        Dim runcnt As Integer = 0
        On Error GoTo errline
        ReDim hotkey0(165)
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = (Format(LOF(2) / ln, "0"))
        ' An empty file is seeded with defaults and written back, so the next load reads real
        ' records.
        If endi = 0 Then
            For I = 1 To 164
                hotkey0(I).AskQut0 = "0"
                hotkey0(I).AskPrice0 = "0"
                hotkey0(I).AskDis0 = "0"
                hotkey0(I).findpartnum0 = "1"
                hotkey0(I).findpartdes0 = "1"
                hotkey0(I).findpartcatalog0 = "1"
                hotkey0(I).findpartgroup0 = "1"
                hotkey0(I).findpartnote0 = "1"
                hotkey0(I).finddata0 = " "
                ' Keys 1 to 160 take their number as caption; 161 to 164 become "Menu 1" to "Menu
                ' 4".
                If I > 160 Then
                    hotkey0(I).caption0 = "Menu " & (I - 160).ToString
                Else
                    hotkey0(I).caption0 = I.ToString()
                End If
                hotkey0(I).color0 = "1"
                hotkey0(I).hotmode0 = "1"
                hotkey0(I).fullList0 = "0"
                hotkey0(I).exstend0 = "0"
                hotkey0(I).Precode0 = "0"
                hotkey0(I).discount0 = "0"
                FilePut(2, hotkey0(I), I)
            Next
            FileClose(2)
            Exit Sub
        End If
        ' A non-empty file is read as exactly 164 records, whatever its length.
        For I = 1 To 164
            FileGet(2, hotkey0(I), I)
        Next
        FileClose(2)
        Exit Sub
errline:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            runcnt = runcnt + 1
            If runcnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), vbSystemModal + vbYesNo + vbOKCancel, "File locked") = vbRetry Then
                    runcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        FileClose(2)
        MsgBox(openname & " = " & Str(I) & " Record could not be loaded " & Err.Description & " LOAD hot keys", MsgBoxStyle.OkOnly)
        endi = 0
    End Sub

    ''' <summary>
    ''' Reserves an invoice record by writing IvTopRec0 with locktag0 "1" into it while the file is
    ''' held exclusively, and returns its number in rcnum; 0 means the book is full.
    ''' </summary>
    Sub FindEmptyInvoice(ByVal openname As String, ByVal endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim runcnt As Integer = 0
        Dim intorec As InvTop
        Dim Invn As Integer
        On Error GoTo errline
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = (Format(LOF(1) / ln, "0"))
        IvTopRec0.name0 = PosTop0.Name0 & " "
        If endi = 0 Then
            rcnum = 1
            IvTopRec0.recordnum0 = "0001"
            IvTopRec0.locktag0 = "1"
            FilePut(1, IvTopRec0, rcnum)
            FileClose(1)
            Exit Sub
        End If
        ' Only the last 21 records are searched for reuse, e.g. endi 50 scans 30 to 50 and endi 10
        ' scans 1 to 10.
        If endi - 20 < 1 Then
            J = 1
        Else
            J = endi - 20
        End If
        For Invn = J To endi
            FileGet(1, intorec, Invn)
            ' A slot is reusable only when named "* DELETED *" and not locked by another user.
            If UCase(Trim(intorec.name0)) = "* DELETED *" And intorec.locktag0 = "0" Then ' Workaround Change for Deleted Customers
                rcnum = Invn
                ' The record number is stored zero-padded, e.g. 7 becomes "0007".
                IvTopRec0.recordnum0 = Format(rcnum, "0000")
                IvTopRec0.locktag0 = "1"
                FilePut(1, IvTopRec0, rcnum)
                FileClose(1)
                Exit Sub
            End If
        Next
        ' With no reusable slot, the file may grow only while its record count is below
        ' InvPerBook0.
        If endi >= Val(AllSetup0.InvPerBook0) Then
            rcnum = 0
            FileClose(1)
            Exit Sub
        End If
        rcnum = endi + 1
        IvTopRec0.recordnum0 = Format(rcnum, "0000")
        IvTopRec0.locktag0 = "1"
        FilePut(1, IvTopRec0, rcnum)
        FileClose(1)
        Exit Sub
errline:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            runcnt = runcnt + 1
            If runcnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), vbSystemModal + vbYesNo + vbOKCancel, "File locked") = vbRetry Then
                    runcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Any other error ends the whole program after the message, so a half-written invoice slot
        ' is not used.
        endi = 0
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description & " FindEmptyInvoice" & vbCr & "Program will end for Safety", MsgBoxStyle.OkOnly)
        End
    End Sub

    ''' <summary>
    ''' Fills part0 from the parts file and sizes part0 and parttemp0 to the record count plus 500
    ''' spare entries, so parts can be added without resizing; endi returns the number of records
    ''' loaded.
    ''' </summary>
    Sub LOADpartFile(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim runcnt As Integer = 0
        On Error GoTo errline
        ' A missing file still leaves both arrays at 500 entries, so callers can index them safely
        ' with endi 0.
        If File.Exists(NetPath & openname) = False Then
            endi = 0
            ReDim part0(500)
            ReDim parttemp0(500)
            Exit Sub
        End If
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = (Format(LOF(2) / ln, "0"))
        If endi = 0 Then
            FileClose(2)
            ' A zero-length file is deleted, so it does not remain as an empty book.
            If FileLen(NetPath & openname) = 0 Then
                Kill(NetPath & openname)
            End If

            ReDim part0(500)
            ReDim parttemp0(500)
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        Dim sr As New StreamReader(fs)
        Dim fsx As Integer = Val(fs.Length) / ln
        ReDim part0(fsx + 500)
        ReDim parttemp0(fsx + 500)
        Dim sngts As Char()
        ReDim sngts(ln)
        Dim indx As Integer
        Dim sngstr As String
        For indx = 1 To fsx
            sr.ReadBlock(sngts, 0, ln)
            sngstr = New String(sngts)
            ' recordNum0 holds the array index as unpadded text, e.g. 7 gives "7", tying each
            ' entry to its record position.
            part0(indx).recordNum0 = Trim(Format(indx, "####0"))
            part0(indx).groupNam0 = Mid(sngstr, 6, 15)
            part0(indx).partnum0 = Mid(sngstr, 21, 15)
            part0(indx).partname0 = Mid(sngstr, 36, 45)
            part0(indx).catalogNum0 = Mid(sngstr, 81, 20)
            part0(indx).LinkPartNum0 = Mid(sngstr, 101, 15)
            part0(indx).LinkPartQut0 = Mid(sngstr, 116, 6)
            part0(indx).LinkPartrecnum0 = Mid(sngstr, 122, 5)
            part0(indx).minstk0 = Mid(sngstr, 127, 1)
            part0(indx).Points0 = Mid(sngstr, 128, 1)
            part0(indx).Musthave0 = Mid(sngstr, 129, 1)
            part0(indx).Build0 = Mid(sngstr, 130, 1)
            part0(indx).AskQut0 = Mid(sngstr, 131, 1)
            part0(indx).AskPrice0 = Mid(sngstr, 132, 1)
            part0(indx).AskDiscount0 = Mid(sngstr, 133, 1)
            part0(indx).AskCostAt0 = Mid(sngstr, 134, 1)
            part0(indx).buy0 = Mid(sngstr, 135, 10)
            part0(indx).cost0 = Mid(sngstr, 145, 10)
            part0(indx).tax0 = Mid(sngstr, 155, 4)
            part0(indx).wholeSale0 = Mid(sngstr, 159, 10)
            part0(indx).Bulk0 = Mid(sngstr, 169, 10)
            part0(indx).Trade0 = Mid(sngstr, 179, 10)
            ' Retail is normalised to five integer digits and at least two decimals, e.g. "12.5"
            ' becomes "00012.50".
            part0(indx).Retail0 = Format(Val(Mid(sngstr, 189, 10)), "00000.00##")
            part0(indx).RollBackCode0 = Mid(sngstr, 199, 3)
            part0(indx).RBPoints0 = Mid(sngstr, 202, 1)
            part0(indx).buy20 = Mid(sngstr, 203, 10)
            part0(indx).cost20 = Mid(sngstr, 213, 10)
            part0(indx).wholeSale20 = Mid(sngstr, 223, 10)
            part0(indx).bulk20 = Mid(sngstr, 233, 10)
            part0(indx).Trade20 = Mid(sngstr, 243, 10)
            part0(indx).Retail20 = Mid(sngstr, 253, 10)
            part0(indx).PerPack0 = Mid(sngstr, 263, 6)
            part0(indx).NormHeld0 = Mid(sngstr, 269, 6)
            part0(indx).ReOrderAt0 = Mid(sngstr, 275, 6)
            part0(indx).Stock0 = Mid(sngstr, 281, 8)
            part0(indx).OnOrder0 = Mid(sngstr, 289, 6)
            part0(indx).PartDate0 = Mid(sngstr, 295, 5)
            part0(indx).SuppAct0 = Mid(sngstr, 300, 5)
            part0(indx).AddValInStock0 = Mid(sngstr, 305, 1)
            part0(indx).TaxBeforMarkup0 = Mid(sngstr, 306, 1)
            part0(indx).categoryNum0 = Mid(sngstr, 307, 3)
            part0(indx).TempTag0 = Mid(sngstr, 310, 1)
            part0(indx).NoPrint0 = Mid(sngstr, 311, 1)
            part0(indx).Documents0 = Mid(sngstr, 312, 1)
            part0(indx).partpict0 = Mid(sngstr, 313, 35)
            part0(indx).bin0 = Mid(sngstr, 348, 6)
            part0(indx).Hire0 = Mid(sngstr, 354, 1)
            part0(indx).backord0 = Mid(sngstr, 355, 6)
            part0(indx).oldStock0 = Mid(sngstr, 361, 6)
            part0(indx).partnote0 = Mid(sngstr, 367, 50)
            part0(indx).Height0 = Mid(sngstr, 417, 4)
            part0(indx).Width0 = Mid(sngstr, 421, 4)
            part0(indx).Thick0 = Mid(sngstr, 425, 4)
            part0(indx).Weight0 = Mid(sngstr, 429, 8)
            part0(indx).tagopen0 = Mid(sngstr, 437, 1)
            part0(indx).Spare0 = Mid(sngstr, 438, 11)
        Next
        sr = Nothing
        fs.Close()
        ' endi is set only after every record is parsed; the error path returns 0 instead.
        endi = fsx
        Exit Sub
errline:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            runcnt = runcnt + 1
            If runcnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), vbSystemModal + vbYesNo + vbOKCancel, "File locked") = vbRetry Then
                    runcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        sr = Nothing
        If Not fs Is Nothing Then
            fs.Close()
        End If
        FileClose(2)
        ' The message names the record index reached, which is 0 if the failure came before the
        ' loop started.
        MsgBox("A Stock book has not been Selected " & openname & Str(indx) & "OR a Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

End Module
End Namespace
