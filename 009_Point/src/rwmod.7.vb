' Loads fixed-width sales archive files for one period and till into shared module arrays and
' running totals. Each period has a header file ending "_top.arc" (one record per invoice, length
' postopln) and a line file ending "_bot.arc" (one record per sold item, length ln). Columns
' 152-158 of each line record hold its header's record number. Line records are copied into parch0
' when their header is flagged in ivtaged, or matched by part number to pull headers into
' toparay0; headers can also be loaded directly with filters. LOADArchArayListFile zeroes the
' shared totals before summing, while findPartArchive adds onto whatever they already hold.
Imports System.IO
Imports System.IO.File
Imports System.IO.FileStream
Imports System.IO.Path
Imports System.Data.DataTable
Imports C1.C1Preview
Imports C1.Win.C1Spell
Imports C1.Win.C1List
Imports C1.Win.C1TrueDBGrid
Imports System.Data.OleDb
Imports RareFind.DigitalDocumentCreation
Imports RareFind.Base
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Namespace Point
Partial Module rwmod


    ''' <summary>
    ''' Fills parch0 with the line records of one archive whose header entry in ivtaged is flagged,
    ''' and returns the number kept in endi.
    ''' </summary>
    Public Sub saleslistArchiveload(ByVal NameDate As String, ByRef endi As Integer, _
                              ByVal Till As String, ByVal ln As Integer)

        ' The till is appended after the extension, so NameDate "0324" and Till "2" give
        ' "0324_bot.arc2".
        Dim thefile As String = NameDate & "_bot.arc" & Till
        Dim passflag As Integer = 0
        On Error GoTo OpenErr1stp
        '-open 2nd para file for get
        FileOpen(2, NetPath & thefile, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, _
        ln)
        ' Format rounds LOF/ln to a whole number, so 480 bytes with ln 160 gives 3. A file shorter
        ' than half a record also counts as 0, but it is deleted only when its length is truly
        ' zero.
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)
            If (FileLen(NetPath & thefile)) = 0 Then Kill(NetPath & thefile)
            Exit Sub
        End If
        ' The random-access handle is used only to count records, and it is closed before reading.
        ' The FileStream below opens with FileShare.ReadWrite, so other users can keep writing
        ' meanwhile.
        FileClose(2)
        endi = 1

        Dim fs As New FileStream(NetPath & thefile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        ' The count is recomputed from the stream length; assigning to Integer rounds the
        ' quotient.
        endi = Val(fs.Length) / ln

        Dim r As New StreamReader(fs)
        Dim k As Integer = 0
        ' The array has ln+1 elements but ReadBlock fills only the first ln, so every Mid offset
        ' below falls within one record.
        Dim data(ln) As Char
        Dim posInv As Integer
        Dim line As String
        Dim i As Integer
        Dim cnt As Integer = 0
        For i = 1 To endi
            r.ReadBlock(data, 0, ln)
            line = New String(data)

            ' Header record number of this line, used as the index into ivtaged.
            posInv = Val(Mid$(line, 152, 7))

            ' Only lines whose ivtaged entry starts with "1" are kept; k numbers the kept lines
            ' consecutively from 1.
            If Mid$(ivtaged(posInv), 1, 1) = "1" Then
                k = k + 1
                parch0(k).recordNum0 = Mid$(line, 1, 5)
                parch0(k).FileName0 = Mid$(line, 6, 8)
                parch0(k).Qty0 = Mid$(line, 14, 6)
                parch0(k).partnum0 = Mid$(line, 20, 15)
                parch0(k).partname0 = Mid$(line, 35, 45)
                parch0(k).Points0 = Mid$(line, 80, 1)
                parch0(k).cost0 = Mid$(line, 81, 10)
                parch0(k).tax0 = Mid$(line, 91, 4)
                parch0(k).Sell0 = Mid$(line, 95, 10)
                ' Retail comes from characters 2-9 of the ivtaged entry rather than from the line,
                ' so columns 105-114 of the line are not read.
                parch0(k).Retail0 = Mid$(ivtaged(posInv), 2, 8)
                parch0(k).Bulk0 = Mid$(line, 115, 10)
                parch0(k).Trade0 = Mid$(line, 125, 10)
                parch0(k).Wholesale0 = Mid$(line, 135, 10)
                parch0(k).TaxBeforMarkup0 = Mid$(line, 145, 1)
                ' Stores the entry's own index, padded to six digits; k = 42 gives "000042".
                parch0(k).linkQty0 = Format(k, "000000")
                parch0(k).posInvRecnum0 = Mid$(line, 152, 7)
                parch0(k).spare0 = Mid$(line, 159, 2)
            End If
            cnt = cnt + 1
            ' The label is refreshed once per 100 records read, whether or not they were kept.
            If cnt = 100 Then
                ArcForm.LoadingLabel.Text = " Loading Sales "
                ArcForm.LoadingLabel.Refresh()
                cnt = 0
            End If
            ' Loading stops after 99999 kept entries.
            If (k > 99998) Then
                Exit For
            End If
        Next i
        r = Nothing
        ' endi returns the number of entries kept, not the number of records read.
        endi = k
        fs.Close()
        Exit Sub


        '-unable to open file
OpenErr1stp:
        ' Errors 70 and 75 are file-access failures. Resume re-runs the statement that failed, so
        ' the open is retried once a second. On the sixth consecutive failure the user is asked,
        ' and Retry restarts the count.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            'if file is locked on network then pause before trying to open fie again
            passflag = passflag + 1
            If passflag = 6 Then
                If MsgBox(thefile & " is " & Err.Description & " - " & Str(Err.Number), _
                MsgBoxStyle.RetryCancel Or _
                                    MsgBoxStyle.SystemModal, _
                                        "File locked") = MsgBoxResult.Retry Then
                    passflag = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Reached on Cancel or any other error: handles are released, i shows how far reading got,
        ' and endi is reset to 0.
        r = Nothing
        If Not fs Is Nothing Then fs.Close()
        FileClose(2)

        MsgBox(thefile & Str(i) & " Record could not be loaded in findPartArchive " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Finds every line record whose part number equals findtext, loads its invoice header into
    ''' toparay0, and adds the header's amounts to the shared archive totals.
    ''' </summary>
    Public Sub findPartArchive(ByVal NameDate As String, ByRef endi As Integer, _
                              ByVal findtext As String, ByVal Till As String, ByVal ln As Integer)

        Dim thefile As String = NameDate & "_bot.arc" & Till
        Dim passflag As Integer = 0
        On Error GoTo OpenErr1stp
        '-open 2nd para file for get
        FileOpen(2, NetPath & thefile, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, _
        ln)
        ' Same rounding and empty-file rule as in saleslistArchiveload.
        endi = Format((LOF(2) / ln), "0")
        If endi = 0 Then
            FileClose(2)
            If (FileLen(NetPath & thefile)) = 0 Then Kill(NetPath & thefile)
            Exit Sub
        End If
        FileClose(2)

        ' The header file stays open and locked on handle 1 for the whole loop, because each match
        ' reads from it by record number.
        FileOpen(1, NetPath & NameDate & "_top.arc" & Till, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, _
                    postopln)
        endi = Format((LOF(1) / postopln), "0")
        ' toparay0 is sized to the header record count plus 10.
        ReDim toparay0(endi + 10)
        endi = 1

        Dim fs As New FileStream(NetPath & thefile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(fs.Length) / ln

        Dim r As New StreamReader(fs)
        Dim k As Integer = 0
        Dim data(ln) As Char
        Dim i As Integer


        For i = 1 To endi
            r.ReadBlock(data, 0, ln)

            ' The comparison trims and uppercases both sides, so " ab12 " matches "AB12" in
            ' columns 20-34.
            If UCase$(Trim$(Mid$(New String(data), 20, 15))) = UCase$(Trim$(findtext)) Then
                k = k + 1
                ' Each matching line, not each invoice, produces an entry. An invoice with two
                ' matching lines therefore appears and is summed twice.
                FileGet(1, toparay0(k), Val(Mid$(New String(data), 152, 7)))
                ' The totals are not zeroed here, so these sums add to any values left by an
                ' earlier load.
                arctot = arctot + Val(toparay0(k).total0)
                archcost = archcost + Val(toparay0(k).cost0)
                ' For status "P", total 100 with cashout 20 adds 80 to paid. Any other status with
                ' total 100 and partpaid 30 adds 30 to paid and 70 to unpaid.
                If toparay0(k).Stat0 = "P" Then
                    archpaid = archpaid + Val(toparay0(k).total0) - Val(toparay0(k).cashout0)
                Else
                    archpaid = archpaid + Val(toparay0(k).partpaid0)
                    archNPaid = archNPaid + Val(toparay0(k).total0) - Val(toparay0(k).partpaid0)
                End If

                archTax = archTax + Val(toparay0(k).tottax0)
                ' Cashout is subtracted, so archCashout grows toward negative values.
                archCashout = archCashout - Val(toparay0(k).cashout0)
                archCash = archCash + Val(toparay0(k).cash0)
                archChq = archChq + Val(toparay0(k).Cheque0)
                archEftpos = archEftpos + Val(toparay0(k).eftpos0)
                archCards = archCards + Val(toparay0(k).card10) + _
                Val(toparay0(k).card20) + _
                Val(toparay0(k).card30) + _
                Val(toparay0(k).card40) + _
                Val(toparay0(k).card50)
            End If
        Next i
        r = Nothing
        ' endi returns the number of matches.
        endi = k
        fs.Close()
        FileClose(1)
        Exit Sub


        '-unable to open file
OpenErr1stp:
        ' Same retry rule as above.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            'if file is locked on network then pause before trying to open fie again
            passflag = passflag + 1
            If passflag = 6 Then
                If MsgBox(thefile & " is " & Err.Description & " - " & Str(Err.Number), _
                MsgBoxStyle.RetryCancel Or _
                                    MsgBoxStyle.SystemModal, _
                                        "File locked") = MsgBoxResult.Retry Then
                    passflag = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Both file numbers are closed because the error may come after either one was opened.
        r = Nothing
        If Not fs Is Nothing Then fs.Close()
        FileClose(1)
        FileClose(2)

        MsgBox(thefile & Str(i) & " Record could not be loaded in findPartArchive " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Loads header records from one period's top file into toparay0, applying any nonzero filters.
    ''' It rebuilds the archive totals and the per-staff totals from the kept records, and returns
    ''' the entry count in ivcount.
    ''' </summary>
    Public Sub LOADArchArayListFile(ByVal Till As String, ByRef ivcount As Integer, _
    ByVal findtext As String, ByVal staff As Integer, ByVal paytype As Integer, ByVal dayDt As Integer, _
                                   ByVal actnum As Integer, ByVal dateMY As String)

        Dim passflag As Integer = 0
        Dim endi As Integer
        Dim tstr As String
        On Error GoTo OpenErr1stp
        ' "All" selects the till suffix "0".
        If Trim(Till) = "All" Then Till = "0"
        Dim f As New FileInfo(NetPath & dateMY & "_top.arc" & Till)
        ' A missing file leaves an array of 11 empty entries and ivcount 0.
        If f.Exists = False Then
            ReDim toparay0(endi + 10)
            ivcount = 0
            f = Nothing
            Exit Sub
        End If
        f = Nothing

        Dim fs As New FileStream(NetPath & dateMY & "_top.arc" & Till, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, postopln)
        endi = Val(fs.Length) / postopln
        ' A file with no whole record exits before toparay0, ivcount or the totals are reset, so
        ' they keep their previous values.
        If endi = 0 Then
            If Not fs Is Nothing Then fs.Close()
            Exit Sub
        End If

        Dim r As New StreamReader(fs)
        Dim data(postopln) As Char
        Dim line As String
        Dim i As Integer
        ReDim toparay0(endi + 10)

        ' CNT counts every record examined, including those rejected by filters.
        CNT = 0

        ivcount = 0
        ' Rows are staff numbers 0-50; columns hold cashout, total, cost and tax.
        ReDim usertot0(50, 3)
        arctot = 0
        archpaid = 0
        archNPaid = 0
        archTax = 0
        archcost = 0
        archCashout = 0
        archCash = 0
        archChq = 0
        archEftpos = 0
        archCards = 0
        For i = 1 To endi
            r.ReadBlock(data, 0, postopln)
            line = New String(data)
            ' At most 50000 entries are kept.
            If ivcount > 49999 Then Exit For
            CNT = CNT + 1
            ' A filter value of 0 disables that filter.
            If dayDt > 0 Then
                If Not Val(Mid$(line, 6, 2)) = dayDt Then Continue For
            End If
            If actnum > 0 Then
                If Not actnum = Val(Mid$(line, 157, 5)) Then Continue For
            End If
            ' Each pay type keeps only records whose matching amount is nonzero. Types 1-5 are
            ' card1-card5, 6 is cheque, 7 is eftpos and 8 is cash; for example, paytype 7 tests
            ' columns 282-291.
            If paytype > 0 Then
                If (paytype = 1 And Val(Mid$(line, 232, 10)) = 0) Then Continue For
                If (paytype = 2 And Val(Mid$(line, 242, 10)) = 0) Then Continue For
                If (paytype = 3 And Val(Mid$(line, 252, 10)) = 0) Then Continue For
                If (paytype = 4 And Val(Mid$(line, 262, 10)) = 0) Then Continue For
                If (paytype = 5 And Val(Mid$(line, 272, 10)) = 0) Then Continue For
                If (paytype = 6 And Val(Mid$(line, 222, 10)) = 0) Then Continue For
                If (paytype = 7 And Val(Mid$(line, 282, 10)) = 0) Then Continue For
                If (paytype = 8 And Val(Mid$(line, 212, 10)) = 0) Then Continue For
            End If
            If staff > 0 Then
                If Not staff = Val(Mid$(line, 140, 2)) Then Continue For
            End If
            ' The search is case-insensitive and covers columns 14-139 (invoice number to
            ' postcode), the phone field, and 25 characters from column 303.
            If Not Trim(findtext) = "" Then
                tstr = UCase$(Mid$(line, 14, 126) & " " & _
                                Mid$(line, 143, 14) & " " & Mid$(line, 303, 25))
                If InStr(tstr, UCase(findtext)) = 0 Then Continue For
            End If
            ivcount = ivcount + 1
            ' recordnum0 keeps the record's position in the file, not its position in the filtered
            ' list.
            toparay0(ivcount).recordnum0 = i.ToString
            toparay0(ivcount).day0 = Mid$(line, 6, 2)
            toparay0(ivcount).month0 = Mid$(line, 8, 2)
            toparay0(ivcount).year0 = Mid$(line, 10, 4)
            toparay0(ivcount).invoiceNo0 = Mid$(line, 14, 8)
            toparay0(ivcount).Name0 = Mid$(line, 22, 40)
            toparay0(ivcount).add0 = Mid$(line, 62, 40)
            toparay0(ivcount).city0 = Mid$(line, 102, 30)
            toparay0(ivcount).post0 = Mid$(line, 132, 8)
            toparay0(ivcount).Staff0 = Mid$(line, 140, 2)
            toparay0(ivcount).taxempt0 = Mid$(line, 142, 1)
            toparay0(ivcount).ph0 = Mid$(line, 143, 14)
            toparay0(ivcount).actnum0 = Format(Val(Mid$(line, 157, 5)), "####0")
            toparay0(ivcount).Stat0 = Mid$(line, 162, 1)
            toparay0(ivcount).tottax0 = Mid$(line, 163, 9)
            toparay0(ivcount).total0 = Mid$(line, 172, 10)
            toparay0(ivcount).cashout0 = Mid$(line, 182, 10)
            toparay0(ivcount).partpaid0 = Mid$(line, 192, 10)
            toparay0(ivcount).cost0 = Mid$(line, 202, 10)
            toparay0(ivcount).cash0 = Mid$(line, 212, 10)
            toparay0(ivcount).Cheque0 = Mid$(line, 222, 10)
            toparay0(ivcount).card10 = Mid$(line, 232, 10)
            toparay0(ivcount).card20 = Mid$(line, 242, 10)
            toparay0(ivcount).card30 = Mid$(line, 252, 10)
            toparay0(ivcount).card40 = Mid$(line, 262, 10)
            toparay0(ivcount).card50 = Mid$(line, 272, 10)
            toparay0(ivcount).eftpos0 = Mid$(line, 282, 10)
            toparay0(ivcount).tended0 = Mid$(line, 292, 10)
            toparay0(ivcount).rate0 = Mid$(line, 302, 1)
            toparay0(ivcount).orderNo0 = Mid$(line, 303, 15)
            toparay0(ivcount).chequeNo0 = Mid$(line, 318, 10)
            toparay0(ivcount).points0 = Mid$(line, 328, 10)
            toparay0(ivcount).loadedInv0 = "0"
            toparay0(ivcount).ivtime0 = Mid$(line, 339, 5)
            toparay0(ivcount).Tillnum0 = Mid$(line, 344, 2)

            arctot = arctot + Val(toparay0(ivcount).total0)
            If toparay0(ivcount).Stat0 = "P" Then
                archpaid = archpaid + Val(toparay0(ivcount).total0) - Val(toparay0(ivcount).cashout0)
            Else
                archpaid = archpaid + Val(toparay0(ivcount).partpaid0)
                archNPaid = archNPaid + Val(toparay0(ivcount).total0) - Val(toparay0(ivcount).partpaid0)
            End If

            ' Per-staff totals are indexed by the numeric value of the two-digit staff field.
            usertot0(Val(toparay0(ivcount).Staff0), 0) = usertot0(Val(toparay0(ivcount).Staff0), 0) + Val(toparay0(ivcount).cashout0)
            usertot0(Val(toparay0(ivcount).Staff0), 1) = usertot0(Val(toparay0(ivcount).Staff0), 1) + Val(toparay0(ivcount).total0)
            usertot0(Val(toparay0(ivcount).Staff0), 2) = usertot0(Val(toparay0(ivcount).Staff0), 2) + Val(toparay0(ivcount).cost0)
            usertot0(Val(toparay0(ivcount).Staff0), 3) = usertot0(Val(toparay0(ivcount).Staff0), 3) + Val(toparay0(ivcount).tottax0)
            archcost = archcost + Val(toparay0(ivcount).cost0)
            archTax = archTax + Val(toparay0(ivcount).tottax0)
            archCashout = archCashout - Val(toparay0(ivcount).cashout0)
            archCash = archCash + Val(toparay0(ivcount).cash0)
            archChq = archChq + Val(toparay0(ivcount).Cheque0)
            archEftpos = archEftpos + Val(toparay0(ivcount).eftpos0)
            archCards = archCards + Val(toparay0(ivcount).card10) + _
            Val(toparay0(ivcount).card20) + _
            Val(toparay0(ivcount).card30) + _
            Val(toparay0(ivcount).card40) + _
            Val(toparay0(ivcount).card50)
        Next i
        r = Nothing
        If Not fs Is Nothing Then fs.Close()
        Exit Sub


        '-unable to open file
OpenErr1stp:
        ' Same retry rule as above; Resume can re-run either the FileInfo check or the FileStream
        ' open.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            'if file is locked on network then pause before trying to open fie again
            passflag = passflag + 1
            If passflag = 6 Then
                If MsgBox("The Archive file is " & Err.Description & " - " & Str(Err.Number), _
                MsgBoxStyle.RetryCancel Or _
                                    MsgBoxStyle.SystemModal, _
                                        "File locked") = MsgBoxResult.Retry Then
                    passflag = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Reached on Cancel or any other error; ivcount keeps however many entries were loaded
        ' before the failure.
        r = Nothing
        If Not fs Is Nothing Then fs.Close()
        MsgBox("The Archive file record " & Str(i) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

End Module
End Namespace
