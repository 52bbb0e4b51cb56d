' Moves point-of-sale sales between the shared in-memory buffers and the invoice, memo, archive
' and day-take files. A sale held in a POS header and its 80 item rows is copied into the invoice
' header record IvTopRec0 and the 80-slot line list ivlist0, with customer details from custrec0.
' loadInvoice and saveInvoice move ivlist0 to and from a 20-line bottom record and an optional
' 60-line second-page record. The archive and day-take routines write PosTop0 and posBot0 using
' the payment totals paidamt, temptot and tendedtot, which must already be set by the caller.
Namespace Point
Partial Module rwmod
    Public Sub loadPosToInvoicingREC(ByVal Top0 As postop, ByVal Bot0 As posbot, Optional ByVal log As Integer = 0)
        ' Val gives 0 for a blank or non-numeric account number, so such sales fall back to
        ' account 1.
        If Val(Top0.actnum0) = 0 Then
            MsgBox("Account number is not right!, it will be set to 1 Cash Customer")
            Top0.actnum0 = "1"
        End If
        loadone("Anamedata.bw3", 0, Val(Top0.actnum0), 10, custln)
        ' The customer's last invoice and date are updated only for a new sale on a real account
        ' (above 1), when the lastservice0 setup flag is on and log is 0.
        If Top0.loadedInv0 = "0" And CInt(Val(Top0.actnum0)) > 1 And ivCompSetup0.lastservice0 = "1" And log = 0 Then
            If ivCompSetup0.lastcontact0 = "1" Then custrec0.credact0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
            ' The invoice number drops its first character, which is the prefix, and keeps up to 8
            ' digits: "A12345" becomes "12345   ", and Val of that is 12345.
            Rub = Mid(Trim(Top0.invoiceNo0) & Space(8), 2, 8)
            InvNumber = Val(Rub)
            ' Right-aligned in 6 characters, so "A123" is stored as "  A123".
            custrec0.lastinv0 = Right(Space(6) & Trim(Top0.invoiceNo0), 6)
            custrec0.lastdate0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
            saveone("Anamedata.bw3", 0, Val(Top0.actnum0), 10, custln)
        End If
        If (Pre = Nothing) Then Pre = " "
        ' A loaded invoice reloads its existing header from the prefix file, so header fields not
        ' overwritten below keep their stored values. A new invoice builds those fields fresh
        ' instead.
        If Top0.loadedInv0 = "1" Then
            Pre = Mid(Trim(Top0.invoiceNo0) & " ", 1, 1)
            InvNumber = Val(Mid(Trim(Top0.invoiceNo0) & Space(5), 2, 5))
            loadone(Pre & "invtop.iv3", 0, InvNumber, 20, IvTopLn)
        Else
            Rub = Mid(Trim(Top0.invoiceNo0) & Space(8), 2, 8)
            InvNumber = Val(Rub)

            IvTopRec0.spare10 = Space(15)
            IvTopRec0.code0 = Space(15)
            IvTopRec0.add2tag0 = custrec0.add2Tag0
            IvTopRec0.Dadd0 = custrec0.Dadd0
            IvTopRec0.Dcity0 = custrec0.Dcity0
            IvTopRec0.Dpost0 = custrec0.Dpost0
            IvTopRec0.first0 = custrec0.first0
            IvTopRec0.contact0 = custrec0.contact0
            IvTopRec0.crdate0 = Top0.year0 & Format(Val(Top0.month0), "00") & Format(Val(Top0.day0), "00")
            IvTopRec0.doctag0 = "0"
            IvTopRec0.LabourTot0 = "0"
            IvTopRec0.Page2recnum0 = Space(5)
            ' Pre is only taken from the invoice number in the loaded branch, so here it keeps
            ' whatever value it already had. An uppercase A to Z prefix splits the number into
            ' prefix and 5-digit record number.
            If Asc(Pre) > 64 And Asc(Pre) < 91 Then
                IvTopRec0.IPre0 = Mid(Top0.invoiceNo0, 1, 1)
                IvTopRec0.recordnum0 = Mid(Trim(Top0.invoiceNo0) & Space(5), 2, 5)
            Else
                ' For numbers over 5 digits only the last five are kept, so "1234567" gives
                ' "34567". Shorter numbers are zero-padded, so "42" gives "00042".
                If Val(Top0.invoiceNo0) > 99999 Then
                    Rub = Right(Space(6) & Trim(Top0.invoiceNo0), 8)
                    IvTopRec0.IPre0 = " "
                    IvTopRec0.recordnum0 = Format(Val(Right(Rub, 5)), "00000")
                Else
                    IvTopRec0.IPre0 = " "
                    IvTopRec0.recordnum0 = Format(Val(Right(Space(5) & Trim(Top0.invoiceNo0), 5)), "00000")
                End If
            End If
        End If
        IvTopRec0.invTotal0 = Top0.total0
        IvTopRec0.invtaxtot0 = Top0.tottax0
        IvTopRec0.PartPaid0 = Top0.partpaid0 '-----only for layby?------
        IvTopRec0.time0 = Top0.ivtime0
        IvTopRec0.Staff0 = Top0.Staff0
        If Len(Trim(IvTopRec0.job0)) < 1 Then IvTopRec0.job0 = "Till " & computer
        IvTopRec0.order0 = Top0.orderNo0 & " "
        IvTopRec0.Stat0 = Top0.Stat0
        IvTopRec0.printStat0 = "0"

        IvTopRec0.Actnum0 = Top0.actnum0
        IvTopRec0.name0 = Top0.Name0
        IvTopRec0.add0 = Top0.add0
        IvTopRec0.city0 = Top0.city0
        IvTopRec0.post0 = Top0.post0
        IvTopRec0.sentEmail0 = "0"
        IvTopRec0.ph0 = Top0.ph0
        ' The empty Then leaves a loaded cash-sale header alone. For accounts above 1, the contact
        ' and address fields from the customer record replace those typed on the sale.
        If (Val(Top0.loadedInv0) = 1 And CInt(Val(Top0.actnum0)) = 1) Then
        Else
            If (CInt(Val(Top0.actnum0)) > 1) Then
                IvTopRec0.LinkedActnum0 = custrec0.LINK0 & " "
                IvTopRec0.fax0 = custrec0.fax0
                IvTopRec0.MOB0 = custrec0.MOB0
                IvTopRec0.taxnum0 = custrec0.taxnum0
                IvTopRec0.term0 = Format(Val(custrec0.term0), "00")
                IvTopRec0.md0 = custrec0.md0
                IvTopRec0.emailIv0 = custrec0.email0
                IvTopRec0.add0 = custrec0.add0
                IvTopRec0.city0 = custrec0.city0
                IvTopRec0.post0 = custrec0.post0
            End If
        End If
        IvTopRec0.rate0 = Top0.rate0
        IvTopRec0.IDay0 = Top0.day0
        IvTopRec0.IMonth0 = Top0.month0
        IvTopRec0.IYear0 = Top0.year0
        ' Profit excludes cost and tax, so a total of 110 with cost 60 and tax 10 gives "40.00".
        IvTopRec0.ProfitXTaxTot0 = Format(Val(Top0.total0) - Val(Top0.cost0) - Val(Top0.tottax0), "0.00")
        IvTopRec0.pointBAL0 = Top0.points0
        IvTopRec0.PaymentType0 = Top0.chequeNo0
        IvTopRec0.locktag0 = "0"
        IvTopRec0.ServiceMan0 = Top0.Staff0
        IvTopRec0.JobStat0 = "0"
        IvTopRec0.Jobclass0 = Space(1)
        IvTopRec0.JobHours0 = Space(4)

        ' POS rows 0 to 79 map to ivlist0 slots 1 to 80. Every slot is cleared first, so empty
        ' rows leave blank lines. PageLen0 ends as the position of the last used row, counting
        ' gaps, so rows 0 and 4 filled gives "5".
        For Row = 0 To 79
            cleanInvline(ivlist0(Row + 1))
            If (Trim(Bot0.posItem0(Row).partnum0) <> "" Or Trim(Bot0.posItem0(Row).partname0) <> "" Or Val(Bot0.posItem0(Row).Sell0) <> 0) Then
                ivlist0(Row + 1).linkQty0 = Trim(Bot0.posItem0(Row).linkQty0).PadRight(5)
                ivlist0(Row + 1).bin0 = Space(6)
                ivlist0(Row + 1).recordNum0 = Trim(Bot0.posItem0(Row).recordNum0).PadRight(5)
                ivlist0(Row + 1).FileName0 = Trim(Bot0.posItem0(Row).FileName0).PadRight(8)
                ivlist0(Row + 1).Qty0 = Trim(Bot0.posItem0(Row).Qty0).PadRight(6)
                If (Trim(Bot0.posItem0(Row).partnum0) = "- CASH OUT -") Then
                    ivlist0(Row + 1).partnum0 = " "
                Else
                    ivlist0(Row + 1).partnum0 = Trim(Bot0.posItem0(Row).partnum0).PadRight(15)
                End If

                ivlist0(Row + 1).partname0 = Trim(Bot0.posItem0(Row).partname0).PadRight(45)
                ivlist0(Row + 1).Points0 = Trim(Bot0.posItem0(Row).Points0).PadRight(1)
                ivlist0(Row + 1).cost0 = Trim(Bot0.posItem0(Row).cost0).PadRight(10)
                ivlist0(Row + 1).tax0 = Trim(Bot0.posItem0(Row).tax0).PadRight(4)
                ivlist0(Row + 1).Sell0 = Trim(Bot0.posItem0(Row).Sell0).PadRight(10)
                ivlist0(Row + 1).Retail0 = Trim(Bot0.posItem0(Row).Retail0).PadRight(10)
                ivlist0(Row + 1).TaxBeforMarkup0 = Trim(Bot0.posItem0(Row).TaxBeforMarkup0)
                IvTopRec0.PageLen0 = (Row + 1).ToString
            End If
        Next
    End Sub
    Public Sub loadInvoice(ByVal Prefix As String, ByVal rcnum As Integer)
        loadone(Prefix & "invtop.iv3", 0, rcnum, 20, IvTopLn)
        loadone(Prefix & "invbot.iv4", 0, rcnum, 21, IvbotLn)
        ' Slots 1 to 20 always come from the first bottom record.
        For I = 0 To 19
            ivlist0(I + 1) = IvBot10.line0(I)
        Next
        ' Slots 21 to 80 are read from the second-page file only when the header says the invoice
        ' is longer than 20 lines and has a page-2 record. Otherwise they are cleared so lines
        ' from a previously loaded invoice do not remain.
        If (Val(IvTopRec0.PageLen0) > 20 And Val(IvTopRec0.Page2recnum0) > 0) Then
            loadone(Prefix & "invbot2.iv4", 0, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            For I = 0 To 59
                ivlist0(I + 21) = IvBot20.line0(I)
            Next
        Else
            For I = 0 To 59
                cleanInvline(ivlist0(I + 21))
            Next
        End If

        ' Keeps a copy of all 80 lines as they were loaded.
        For I = 1 To 80
            IvListOrig0(I) = ivlist0(I)
        Next
        loadone("Anamedata.bw3", 0, Val(IvTopRec0.Actnum0), 10, custln)
        ' Resizes the contact lines to five entries (0 to 4) before the contact record is read.
        ReDim contactaray0.cLine0(4)
        loadone("ANamecont.bw1", 0, Val(IvTopRec0.Actnum0), 13, 750)
    End Sub
    Public Sub saveInvoice(ByVal Prefix As String, ByVal rcnum As Integer)
        For I = 0 To 19
            IvBot10.line0(I) = ivlist0(I + 1)
        Next
        saveone(Prefix & "invbot.iv4", 0, rcnum, 21, IvbotLn)
        ' The second page is only written when the invoice is longer than 20 lines. An existing
        ' page-2 record number is reused.
        If (Val(IvTopRec0.PageLen0) > 20) Then
            For I = 0 To 59
                IvBot20.line0(I) = ivlist0(I + 21)
            Next
            If (Val(IvTopRec0.Page2recnum0) > 0) Then
                saveone(Prefix & "invbot2.iv4", 0, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            Else
                saveone(Prefix & "invbot2.iv4", 0, J, 23, Ivbot2Ln)
                IvTopRec0.Page2recnum0 = J.ToString
            End If
        End If
        ' The header is stamped with its own record number and prefix and saved last, after any
        ' page-2 record number has been set on it.
        IvTopRec0.recordnum0 = rcnum.ToString
        IvTopRec0.IPre0 = Prefix
        IvTopRec0.locktag0 = "0"
        saveone(Prefix & "invtop.iv3", 0, rcnum, 20, IvTopLn)
    End Sub
    Public Sub FindEmptyMemoRecAndSave(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim bo As Integer = 0
        Dim fs As System.IO.FileStream = Nothing
        Dim f As System.IO.StreamReader = Nothing
tryagain:
        On Error GoTo errr
        endi = 1
        Dim x As System.IO.FileInfo
        Dim Row As Integer
        ' A missing file gives record 1 with endi 1.
        x = New System.IO.FileInfo(NetPath & openname)
        If (Not x.Exists) Then
            rcnum = 1
        Else 'load if exists
            fs = New System.IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
            ' Counts fixed-length records, so a 3000-byte file with ln 500 gives endi 6.
            endi = CInt(Val(fs.Length) / ln)
            f = New System.IO.StreamReader(fs)
            Dim c(ln) As Char
            rcnum = 0
            ' The first record whose characters 21 and 22 read as zero counts as free. If none is
            ' free, a new record is appended after the last one.
            For Row = 1 To endi
                f.ReadBlock(c, 0, ln)
                If (Val(Mid(New String(c), 21, 2)) = 0) Then
                    rcnum = Row
                    Exit For
                End If
            Next
            If rcnum = 0 Then
                endi = endi + 1
                rcnum = endi
            End If
            If (endi > 450) Then MsgBox("Memo list will be full soon please delete old Memos to make more room!", MsgBoxStyle.Critical)
            f = Nothing
            fs.Close()
        End If
        ' The chosen record is re-read under an exclusive lock and written only if its From0 is
        ' still empty. If another station filled it in the meantime, the whole search restarts.
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        FileGet(1, mtemprec0, rcnum)
        If Val(mtemprec0.From0) = 0 Then
            memorec0.Recnum0 = rcnum.ToString
            FilePut(1, memorec0, rcnum)
            ' Record 1 carries the memotag0 flag, which is set to "1" each time a memo is saved.
            FileGet(1, mtemprec0, 1)
            mtemprec0.memotag0 = "1"
            FilePut(1, mtemprec0, 1)
            FileClose(1)
        Else
            FileClose(1)
            GoTo tryagain
        End If
        Exit Sub
errr:
        ' Visual Basic errors 70 and 75 (access denied) are retried once a second. After six tries
        ' the user is asked, and Retry starts another six.
        If Err.Number = 70 Or Err.Number = 75 Then
            Threading.Thread.Sleep(1000)
            bo = bo + 1
            If (bo = 6) Then
                If MsgBox(NetPath & openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then bo = 0 : Resume
            Else : Resume
            End If
        End If
        ' Any other error closes both handles, reports the failure and returns endi 0.
        f = Nothing
        If fs IsNot Nothing Then fs.Close()
        FileClose(1)
        MsgBox(NetPath & openname & Str(Row) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub
    Public Sub saveArchive(ByVal namefil As String, ByVal newday As String) ' used also to save back orders
        Dim SecondCheck, SecondArcCount As Integer, computarch As String
        ' With AllDaytake0 at 0 each computer has its own archive file. Otherwise all share the
        ' suffix "0".
        If Val(AllSetup0.AllDaytake0) = 0 Then computarch = computer Else computarch = "0"
        PosTopArch0 = PosTop0
        ' A loaded invoice archives only the amount paid now. When that is less than the amount
        ' due, the tax is recomputed by GettaxonsubF.
        If PosTopArch0.loadedInv0 = "1" Then
            PosTopArch0.total0 = paidamt.ToString
            If paidamt < temptot Then PosTopArch0.tottax0 = GettaxonsubF(paidamt, temptot + ivPartPaid - paidamt, Val(PosTop0.tottax0)) ' we recalculate the tax 
        Else
            PosTopArch0.total0 = temptot.ToString
        End If
        PosTopArch0.day0 = newday
        PosTopArch0.partpaid0 = tendedtot.ToString '--------- save the amount they gave us in liue of parted paided,this is to use the drawer value--!!!!!!
        ' The salesperson number is the combo position plus one, so the first entry is staff 1.
        PosTopArch0.Staff0 = (pointForm.salesCombo.SelectedIndex + 1).ToString
        ' Asc throws on an empty or Nothing Pre. The Try lets the archive continue with loadedInv0
        ' unchanged.
        Try
            If Asc(Pre) > 64 And Asc(Pre) < 91 Then
                PosTopArch0.loadedInv0 = "1"
            End If
        Catch ex As Exception
        End Try
        saveone(namefil & "_top.arc" & computarch, 0, SecondCheck, 30, postopln)
        loadone(namefil & "_bot.arc" & computarch, SecondArcCount, 0, 0, poslineLn)
        ' Only rows with a name or a non-zero sell price are archived. Each one takes the next
        ' number after SecondArcCount and is stamped with SecondCheck as its header link.
        For Row As Integer = 0 To 79
            If (Trim(posBot0.posItem0(Row).partname0) <> "" Or Val(posBot0.posItem0(Row).Sell0) <> 0) Then ' only save lines that have actual data
                SecondArcCount = SecondArcCount + 1
                ' This changes posBot0 itself, so cash-out rows keep a blank part number after
                ' archiving.
                If (Trim(posBot0.posItem0(Row).partnum0) = "- CASH OUT -") Then
                    posBot0.posItem0(Row).partnum0 = " "
                Else
                    posBot0.posItem0(Row).partnum0 = Trim(posBot0.posItem0(Row).partnum0).PadRight(15)
                End If
                posBot0.posItem0(Row).posInvRecnum0 = SecondCheck.ToString
                ' The row is placed in lastposline0 just before the saveone call for its record
                ' number.
                lastposline0 = posBot0.posItem0(Row)
                saveone(namefil & "_bot.arc" & computarch, 0, SecondArcCount, 14, poslineLn)
            End If
        Next
    End Sub
    Public Sub saveDayTake(ByVal dinvtype As String)

        ' The day-take file is named by takdate in dd-MM-yyyy form. Its suffix is the computer
        ' name, or "0" when one shared day take is kept.
        Dim Daytakefile As String = "DayTake_" & Format(takdate, "dd-MM-yyyy")
        If Val(AllSetup0.AllDaytake0) = 0 Then Daytakefile = Daytakefile & ".til" & computer Else Daytakefile = Daytakefile & ".til" & "0" 'use 0 for accmanagers daytake

        DaysTake0.day0 = PosTop0.day0
        DaysTake0.Name0 = PosTop0.Name0 & " "
        DaysTake0.Stat0 = dinvtype
        ' A loaded invoice is marked with " # " and records only the amount paid now. Its tax is
        ' recomputed for part payments, and cost0 is set to total less tax, so 55 paid with 5 tax
        ' gives "50 ".
        If (PosTop0.loadedInv0 = "1") Then
            DaysTake0.invoiceNo0 = Trim(PosTop0.invoiceNo0) & " # "
            If paidamt < temptot Or Val(PosTop0.partpaid0) > 0 Then
                DaysTake0.tottax0 = GettaxonsubF(paidamt, Val(PosTop0.total0), Val(PosTop0.tottax0)).ToString ' we recalculate the tax 
            Else
                DaysTake0.tottax0 = PosTop0.tottax0 & " "
            End If
            DaysTake0.total0 = paidamt.ToString
            DaysTake0.cost0 = (Val(DaysTake0.total0) - Val(DaysTake0.tottax0)).ToString & " " ' We have to recalculate the job profit
        Else
            DaysTake0.invoiceNo0 = PosTop0.invoiceNo0 & " "
            DaysTake0.tottax0 = PosTop0.tottax0 & " "
            DaysTake0.total0 = PosTop0.total0 & " "
            DaysTake0.cost0 = PosTop0.cost0 & " "
        End If
        DaysTake0.cashout0 = PosTop0.cashout0 & " "
        DaysTake0.cash0 = PosTop0.cash0 & " "

        DaysTake0.Cheque0 = PosTop0.Cheque0 & " "
        DaysTake0.card10 = PosTop0.card10 & " "
        DaysTake0.card20 = PosTop0.card20 & " "
        DaysTake0.card30 = PosTop0.card30 & " "
        DaysTake0.card40 = PosTop0.card40 & " "
        DaysTake0.card50 = PosTop0.card50 & " "
        DaysTake0.eftpos0 = PosTop0.eftpos0 & " "

        ' Paid ("P") sales and loaded invoices owe nothing. Otherwise the balance owed is total
        ' less part paid, so 100 with 30 paid gives "70 ".
        If (PosTop0.Stat0 = "P" Or PosTop0.loadedInv0 = "1") Then
            DaysTake0.onAccount0 = "0"
        Else
            DaysTake0.onAccount0 = (Val(PosTop0.total0) - Val(PosTop0.partpaid0)).ToString & " " 'amount they owe us including tax
        End If
        DaysTake0.chequeNo0 = PosTop0.chequeNo0 & " "
        DaysTake0.ivtime0 = PosTop0.ivtime0 & " "
        DaysTake0.Tillnum0 = PosTop0.Tillnum0 & " "
        saveone(Daytakefile, DayTaketop, 0, 19, DayTakeLn)

    End Sub

End Module
End Namespace
