' Loads fixed-width invoice header records for one book prefix into the shared IvAray0 list,
' filtering them by account, payment status, staff, invoice type, printed state and search text.
' It also gathers the archived line items of one invoice into posBot0. Both routines read their
' data files as streams of fixed-length text records and take fields by 1-based column with Mid.
' LOADInvListFile holds random-access files 1 and 2 open for the whole scan, and
' getArchiveBotLines also uses file number 2, so neither may run while the other has it open. On
' file-access errors each routine waits a second and resumes the failing statement, asking the
' user to retry or cancel after six failures.
Imports System.IO

Namespace Point
Partial Module rwmod

    ''' <summary>
    ''' Appends matches to IvAray0 from index ivcount+1 and returns the new count through ivcount.
    ''' listtot, listpaid and listNPaid are only added to, never reset here, so calling it once per
    ''' prefix builds running totals across books. A zero or blank filter argument turns that filter
    ''' off.
    ''' </summary>
    Public Sub LOADInvListFile(ByVal prefix As String, ByRef ivcount As Integer,
                               ByVal findtext As String, ByVal staff As Integer, ByVal paytype As Integer,
                               ByVal invType As String, ByVal actnum As Integer, ByVal bot1 As Integer, ByVal bot2 As Integer, ByVal printed As Integer, ByVal firstlineshow As Integer)
        Dim ctr As Integer

        Dim datenum As Double
        ' Every error jumps to datafileErr, which retries lock-type errors by resuming the
        ' statement that failed.
        On Error GoTo datafileErr

        Dim IvCount1 As Integer

        ' A book with no header file adds nothing, and ivcount is left unchanged.
        If Not File.Exists(NetPath & prefix & "invtop.iv3") Then
            IvCount1 = 0
            Exit Sub
        End If

        Dim datafile As New FileStream(NetPath & prefix & "invtop.iv3", FileMode.Open, FileAccess.Read,
                                                    FileShare.ReadWrite, IvTopLn)
        ' Record count is file length divided by the fixed record size, e.g. 6,400 bytes of
        ' 640-byte records gives 10.
        IvCount1 = Val(datafile.Length) / IvTopLn

        If IvCount1 = 0 Then
            datafile.Close()
            Exit Sub
        End If
        Dim CurFileName As String
        CurFileName = prefix & "invbot2.iv4"
        Call saveone(CurFileName, 0, 0, 100, Ivbot2Ln)

        ' File 1 holds one bottom record per header, at the header's record number. File 2 holds
        ' extended-line records, addressed by the page-2 number in header columns 11-15.
        FileOpen(1, NetPath & prefix & "invbot.iv4", OpenMode.Random, , OpenShare.LockReadWrite, IvbotLn)
        FileOpen(2, NetPath & prefix & "invbot2.iv4", OpenMode.Random, , OpenShare.LockReadWrite, Ivbot2Ln)

        Dim tmpstr As String
        Dim tmpstrtop As String
        Dim tmpstrbot As String
        Dim tmpstrin As String
        Dim recnum As Integer
        Dim srbot As New StreamReader(datafile)
        Dim arrtop(IvTopLn) As Char
        CNT = 0

        ' recnum is both the loop counter and the record number used to read files 1 and 2 for the
        ' same invoice.
        For recnum = 1 To IvCount1
            tmpstrbot = Space(IvbotLn)

            srbot.ReadBlock(arrtop, 0, IvTopLn)

            tmpstrtop = New String(arrtop)
            ' The limit is checked before the filters and the increment, so the highest index ever
            ' written is 50000.
            If ivcount > 49999 Then
                Exit For
            End If

            If actnum > 0 Then
                ' An account filter matches either the main account (columns 16-20) or the linked
                ' account (columns 21-25).
                If Not actnum = CInt(Val(Mid(tmpstrtop, 16, 5))) And Not actnum = CInt(Val(Mid(tmpstrtop, 21, 5))) Then Continue For
            End If

            If paytype > 0 Then
                ' Column 7 holds the status. paytype 1 keeps everything except paid ("P")
                ' invoices, and paytype 2 keeps only paid ones.
                If paytype = 1 And Mid(tmpstrtop, 7, 1) = "P" Then Continue For
                If paytype = 2 And Not Mid(tmpstrtop, 7, 1) = "P" Then Continue For
            End If


            If staff > 0 Then
                If Not staff = CInt(Val(Mid(tmpstrtop, 514, 2))) Then Continue For
            End If


            If paytype < 2 Then
                If Not Trim(invType) = "" Then
                    ' The status must be one of the characters in invType. For example, invType
                    ' "NL" gives "-NL", so status N is kept and P is skipped. This filter is
                    ' ignored when paytype is 2.
                    If InStr("-" & invType, Mid(tmpstrtop, 7, 1)) = 0 Then
                        Continue For
                    End If
                End If
            End If

            If printed = 1 Then
                ' With printed = 1, records are left out when both the print flag (column 8) and
                ' the email flag (column 308) read as zero.
                If Val(Mid(tmpstrtop, 8, 1)) = 0 And Val(Mid(tmpstrtop, 308, 1)) = 0 Then Continue For
            End If
            'end of paytype check!

            If Not Trim(findtext) = "" Then
                ' findtext is matched against upper-cased record text but is not upper-cased
                ' itself, so the caller must pass it in capitals for letters to match.
                tmpstrin = UCase(Mid(tmpstrtop, 26, 325) & " " & Mid(tmpstrtop, 363, 78))
                If InStr(tmpstrin, findtext) > 0 Then
                Else
                    ' Without bot1 or bot2 the search stops at the header. Either flag lets it go
                    ' on to the bottom record in file 1.
                    If bot1 = 0 And bot2 = 0 Then
                        Continue For
                    Else
                        FileGet(1, strivbot10, recnum)
                        tmpstrbot = strivbot10.str0
                        If InStr(UCase(tmpstrbot), findtext) > 0 Then
                            'exit if find text found
                        Else
                            ' The extended-line record is read only when bot2 is 1 and the header
                            ' holds a page-2 number above zero. Otherwise a failed bottom-record
                            ' search skips the invoice.
                            K = Val(Mid(tmpstrtop, 11, 5))
                            If bot2 = 1 And K > 0 Then
                                FileGet(2, strivbot20, K)
                                tmpstr = strivbot20.str20
                                'after all get line(s) must check record
                                If InStr(UCase(tmpstr), findtext) > 0 Then
                                Else
                                    Continue For
                                End If

                            Else    'if no extended lines
                                Continue For
                            End If
                        End If

                        'Do no more top line checks
                    End If
                End If
            End If

            'find actual invoice total for possible saving
            ivcount = ivcount + 1
            ' From here every field is copied by fixed column from the header record, so any
            ' change to the record layout must be mirrored here.
            IvAray0(ivcount).recordnum0 = CStr(recnum)
            IvAray0(ivcount).IPre0 = prefix
            IvAray0(ivcount).Stat0 = Mid(tmpstrtop, 7, 1)
            IvAray0(ivcount).printStat0 = Mid(tmpstrtop, 8, 1)
            IvAray0(ivcount).PageLen0 = Mid(tmpstrtop, 9, 2)
            IvAray0(ivcount).Page2recnum0 = Mid(tmpstrtop, 11, 5)
            IvAray0(ivcount).Actnum0 = Format(Val(Mid(tmpstrtop, 16, 5)), "00000")
            IvAray0(ivcount).LinkedActnum0 = Mid(tmpstrtop, 21, 5)
            'get name from details line

            If actnum > 1 And UCase(Trim(custaray0(actnum).name0)) = UCase(Trim(Mid(tmpstrtop, 26, 40))) And firstlineshow = 1 Then
                ' When listing one customer's invoices and the header name equals that customer's
                ' name (trimmed, case-insensitive), name0 shows the first detail line's part
                ' number and name instead.
                FileGet(1, IvBot10.line0, recnum)
                tmpstrbot = IvBot10.line0(1).partname0
                IvAray0(ivcount).name0 = Trim(IvBot10.line0(0).partnum0) & " " & IvBot10.line0(0).partname0
            Else
                IvAray0(ivcount).name0 = Mid(tmpstrtop, 26, 40)
            End If

            IvAray0(ivcount).first0 = Mid(tmpstrtop, 66, 15)
            IvAray0(ivcount).contact0 = Mid(tmpstrtop, 81, 30)
            IvAray0(ivcount).add0 = Mid(tmpstrtop, 111, 50)
            IvAray0(ivcount).city0 = Mid(tmpstrtop, 161, 40)
            IvAray0(ivcount).post0 = Mid(tmpstrtop, 201, 8)
            IvAray0(ivcount).Dadd0 = Mid(tmpstrtop, 209, 50)
            IvAray0(ivcount).Dcity0 = Mid(tmpstrtop, 259, 40)
            IvAray0(ivcount).Dpost0 = Mid(tmpstrtop, 299, 8)
            IvAray0(ivcount).add2tag0 = Mid(tmpstrtop, 307, 1)
            IvAray0(ivcount).sentEmail0 = Mid(tmpstrtop, 308, 1)
            ' An email flag of 1 is listed as 2.
            If IvAray0(ivcount).sentEmail0 = "1" Then IvAray0(ivcount).sentEmail0 = "2"
            IvAray0(ivcount).ph0 = Mid(tmpstrtop, 309, 14)
            IvAray0(ivcount).fax0 = Mid(tmpstrtop, 323, 14)
            IvAray0(ivcount).MOB0 = Mid(tmpstrtop, 337, 14)
            IvAray0(ivcount).term0 = Format(Val(Mid(tmpstrtop, 351, 2)), "00")
            IvAray0(ivcount).rate0 = Mid(tmpstrtop, 353, 1)
            IvAray0(ivcount).md0 = Mid(tmpstrtop, 354, 1)
            IvAray0(ivcount).IDay0 = Mid(tmpstrtop, 355, 2)
            IvAray0(ivcount).IMonth0 = Mid(tmpstrtop, 357, 2)
            IvAray0(ivcount).IYear0 = Mid(tmpstrtop, 359, 4)
            IvAray0(ivcount).order0 = Mid(tmpstrtop, 363, 16)
            IvAray0(ivcount).spare10 = Mid(tmpstrtop, 379, 16)
            IvAray0(ivcount).code0 = Mid(tmpstrtop, 395, 16)
            IvAray0(ivcount).job0 = Mid(tmpstrtop, 411, 16)
            IvAray0(ivcount).taxnum0 = Mid(tmpstrtop, 427, 14)
            IvAray0(ivcount).crdate0 = Mid(tmpstrtop, 441, 8)
            IvAray0(ivcount).invTotal0 = Mid(tmpstrtop, 449, 11)
            IvAray0(ivcount).PartPaid0 = Mid(tmpstrtop, 460, 10)
            IvAray0(ivcount).LabourTot0 = Mid(tmpstrtop, 470, 10)
            IvAray0(ivcount).invtaxtot0 = Mid(tmpstrtop, 480, 10)
            IvAray0(ivcount).ProfitXTaxTot0 = Mid(tmpstrtop, 490, 10)
            IvAray0(ivcount).pointBAL0 = Mid(tmpstrtop, 500, 14)
            IvAray0(ivcount).Staff0 = Mid(tmpstrtop, 514, 2)
            IvAray0(ivcount).contactnum0 = Mid(tmpstrtop, 516, 1)
            IvAray0(ivcount).PaymentType0 = Mid(tmpstrtop, 517, 10)
            IvAray0(ivcount).locktag0 = Mid(tmpstrtop, 527, 1)
            IvAray0(ivcount).doctag0 = Mid(tmpstrtop, 528, 1)
            IvAray0(ivcount).hiretag0 = Mid(tmpstrtop, 529, 1)
            ' Holds the entry's own list index, e.g. 00042.
            IvAray0(ivcount).ArayRecNum0 = Format(ivcount, "00000")
            IvAray0(ivcount).time0 = Mid(tmpstrtop, 535, 5)
            IvAray0(ivcount).pda0 = Mid(tmpstrtop, 540, 5)
            ' A blank pda field is shown as "None".
            If IvAray0(ivcount).pda0.Trim = "" Then IvAray0(ivcount).pda0 = "None"
            IvAray0(ivcount).ServiceMan0 = Mid(tmpstrtop, 545, 2)
            IvAray0(ivcount).JobStat0 = Mid(tmpstrtop, 547, 1)
            IvAray0(ivcount).Jobclass0 = Mid(tmpstrtop, 548, 1)
            IvAray0(ivcount).JobHours0 = Mid(tmpstrtop, 549, 4)

            IvAray0(ivcount).emailIv0 = Mid(tmpstrtop, 553, 48)
            IvAray0(ivcount).spare20 = Mid(tmpstrtop, 601, 10)
            IvAray0(ivcount).spare0 = Mid(tmpstrtop, 611, 30)
            ' Paid invoices count their whole total as paid. Others count the part-paid amount as
            ' paid and the rest as unpaid. For example, a total of 100.00 with 40.00 part paid
            ' adds 40 to listpaid and 60 to listNPaid.
            listtot = listtot + CDec(Val(IvAray0(ivcount).invTotal0))

            If IvAray0(ivcount).Stat0 = "P" Then
                listpaid = listpaid + CDec(Val(IvAray0(ivcount).invTotal0))
            Else
                listpaid = listpaid + CDec(Val(IvAray0(ivcount).PartPaid0))
                listNPaid = listNPaid + CDec(Val(IvAray0(ivcount).invTotal0) - Val(IvAray0(ivcount).PartPaid0))
            End If

            If IvAray0(ivcount).Stat0 = "N" Or
                IvAray0(ivcount).Stat0 = "L" Or IvAray0(ivcount).Stat0 = "H" Then
                ' Due date as a day number on a 360-day year of 30-day months: year*360 + month*30
                ' + term days, plus the invoice day. For md "M", it adds 30 or 31 instead,
                ' depending on dateday0. E.g. 10/03/2024 with term 14 gives 728640 + 90 + 14 + 10
                ' = 728754.
                datenum = 360 * Val(IvAray0(ivcount).IYear0) + 30 * Val(IvAray0(ivcount).IMonth0) +
                    Val(IvAray0(ivcount).term0)
                If IvAray0(ivcount).md0 = "M" Then
                    If CInt(Val(dateday0)) > 30 Then
                        datenum = datenum + 31
                    Else
                        datenum = datenum + 30
                    End If
                Else
                    datenum = datenum + Val(IvAray0(ivcount).IDay0)
                End If   'm=d

                ' Statuses N, L and H whose day number has passed are tagged O. Otherwise the hire
                ' tag read from column 529 is replaced by a blank.
                If todaynumber > datenum Then
                    IvAray0(ivcount).hiretag0 = "O"
                Else
                    IvAray0(ivcount).hiretag0 = " "
                End If
            End If       'if STAT = N
        Next recnum
        srbot = Nothing
        FileClose(1)
        FileClose(2)
        If datafile IsNot Nothing Then datafile.Close()
        Exit Sub
datafileErr:
        ' Errors 70, 75 and 57 are retried after a one-second pause. ctr is reset only when the
        ' user picks Retry, so it counts failures over the whole call rather than failures in a
        ' row.
        If Err.Number = 70 Or Err.Number = 75 Or Err.Number = 57 Then
            System.Threading.Thread.Sleep(1000)
            ctr = ctr + 1
            If ctr = 6 Then
                If MsgBox("book " & prefix & Str(recnum) & " is " & Err.Description & " - " & Str(Err.Number),
                    MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "saveone error") = MsgBoxResult.Retry Then
                    ctr = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        ' Any other error, or Cancel, closes the files and reports the record reached. Entries
        ' already added to IvAray0 and the totals are kept.
        srbot = Nothing
        If datafile IsNot Nothing Then datafile.Close()
        FileClose(1)
        FileClose(2)
        MsgBox("book " & prefix & Str(recnum) & " Record could not be loaded " & Err.Number & "<" & Err.Description & " LOADInvListFile")
        IvCount1 = 0
    End Sub

    ''' <summary>
    ''' Fills posBot0.posItem0, from index 1, with each archive line whose invoice record number
    ''' (columns 152-158) equals recnum. ln is the archive's record length.
    ''' </summary>
    Public Sub getArchiveBotLines(ByVal NameDate As String, ByVal recnum As Integer, ByVal Till As String, ByVal ln As Integer)
        Dim CurFileName As String
        CurFileName = NameDate & "_bot.arc" & Till
        Dim tmpstr As String
        Dim ctr As Integer
        Dim i As Integer
        Dim posItemcount As Integer 'the line/item count for INVOICE - not DATES
        posItemcount = 0

        On Error GoTo FileLock
        ' Random mode creates the file if it is absent. Here it is opened only to count records,
        ' and a zero-length file is then deleted again.
        FileOpen(2, NetPath & CurFileName, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        Dim tmprec As Integer
        ' Format with "0" rounds the record count to a whole number.
        tmprec = Format(LOF(2) / ln, "0")
        If tmprec = 0 Then

            FileClose(2)
            If FileLen(NetPath & CurFileName) = 0 Then
                Kill(NetPath & CurFileName)
            End If
            Exit Sub
        Else
            FileClose(2)
        End If

        tmprec = 1

        ' The archive is then read in order as text, ln characters per record.
        Dim datafile As New FileStream(NetPath & CurFileName, FileMode.Open, FileAccess.Read, _
                 FileShare.ReadWrite, ln)
        tmprec = Val(datafile.Length) / ln

        Dim sr As New StreamReader(datafile)
        Dim arr(ln) As Char


        For i = 1 To tmprec
            sr.ReadBlock(arr, 0, ln)
            tmpstr = New String(arr)
            If Val(Mid(tmpstr, 152, 7)) = recnum Then
                posItemcount = posItemcount + 1
                ' Fields are copied by fixed column, in the same order as the archive line layout.
                posBot0.posItem0(posItemcount).recordNum0 = Mid(tmpstr, 1, 5)
                posBot0.posItem0(posItemcount).FileName0 = Mid(tmpstr, 6, 8)
                posBot0.posItem0(posItemcount).Qty0 = Mid(tmpstr, 14, 6)
                posBot0.posItem0(posItemcount).partnum0 = Mid(tmpstr, 20, 15)
                posBot0.posItem0(posItemcount).partname0 = Mid(tmpstr, 35, 45)
                posBot0.posItem0(posItemcount).Points0 = Mid(tmpstr, 80, 1)
                posBot0.posItem0(posItemcount).cost0 = Mid(tmpstr, 81, 10)
                posBot0.posItem0(posItemcount).tax0 = Mid(tmpstr, 91, 4)
                posBot0.posItem0(posItemcount).Sell0 = Mid(tmpstr, 95, 10)
                posBot0.posItem0(posItemcount).Retail0 = Mid(tmpstr, 105, 10)
                posBot0.posItem0(posItemcount).Bulk0 = Mid(tmpstr, 115, 10)
                posBot0.posItem0(posItemcount).Trade0 = Mid(tmpstr, 125, 10)
                posBot0.posItem0(posItemcount).Wholesale0 = Mid(tmpstr, 135, 10)
                posBot0.posItem0(posItemcount).TaxBeforMarkup0 = Mid(tmpstr, 145, 1)
                posBot0.posItem0(posItemcount).linkQty0 = Mid(tmpstr, 146, 6)
                posBot0.posItem0(posItemcount).posInvRecnum0 = Mid(tmpstr, 152, 7)
                posBot0.posItem0(posItemcount).spare0 = Mid(tmpstr, 159, 2)
            End If
            ' Lines are taken to be sorted by invoice record number, so the scan stops at the
            ' first higher number.
            If Val(Mid(tmpstr, 152, 7)) > recnum Then Exit For
        Next

        sr = Nothing
        tmprec = posItemcount
        datafile.Close()
        Exit Sub

FileLock:
        ' Only errors 70 and 75 are retried here; six failures prompt the user as in
        ' LOADInvListFile.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            ctr = ctr + 1
            If ctr = 6 Then
                If MsgBox(CurFileName & " is " & Err.Description & " - " & Str(Err.Number),
                    MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    ctr = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Other errors, or Cancel, close both the stream and file 2 before the message, so a later
        ' call can reopen them.
        sr = Nothing

        If datafile IsNot Nothing Then
            datafile.Close()
        End If
        FileClose(2)

        MsgBox(CurFileName & Str(i) & " Record could not be loaded in findPartArchive " & Err.Description)
        tmprec = 0
    End Sub


End Module
End Namespace
