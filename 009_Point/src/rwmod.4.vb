' Loads a fixed-width day-takings file into the shared array DayTakeAy0 and posts a single invoice
' payment to a ledger file. Loaddaytake reads the first record into TillDrawCnt0 and the later
' records into slots 2 and up. As it reads, it keeps running totals in slot 0 for every record and
' in slot 1 for records with status "T". It also splits tax by payment type into taxontype and
' taxontypeTill through GettaxonsubF. saveinvToLedger reads the invoice header in PosTop0, so
' PosTop0 must be filled first; it fills the module-level LEDrec0 before calling newLedRec.
Imports RareFind.DigitalDocumentCreation

Imports System.Math
Imports System.Data.OleDb
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports C1.Win.C1Spell
Imports System.IO

Namespace Point
    Partial Module rwmod
        ''' <summary>
        ''' Reads records of length ln from NetPath &amp; openname and returns the record count
        ''' through endi, which is set to 0 when loading fails.
        ''' </summary>
        Sub Loaddaytake(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
            Dim nax As Integer = 0

            ' Runtime errors go to err00, which retries lock and access errors before it gives up.
            On Error GoTo err00

            ' The file is opened in Random mode only to measure it; Format(...,"0") rounds the
            ' byte length over ln, so 2050 bytes at ln 205 gives 10 records.
            FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
            endi = Format(LOF(2) / ln, "0")
            ' A count of 0 means no usable record. The file is deleted only when it is truly zero
            ' bytes, and DayTakeAy0 is still sized to 101 slots so callers can index it.
            If endi = 0 Then
                FileClose(2)
                If FileLen(NetPath & openname) = 0 Then
                    Kill(NetPath & openname)
                End If
                ReDim DayTakeAy0(endi + 100)
                Exit Sub
            End If
            ' The Random handle is closed before the FileStream opens the same file, because the
            ' first open locks reads and writes.
            FileClose(2)
            endi = 1
            Dim fs1 As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            ' The count is recomputed from the stream length, and assigning the Double quotient to
            ' an Integer rounds it.
            endi = Val(fs1.Length) / ln
            Dim sr1 As New StreamReader(fs1)

            ' Slots 0 and 1 hold totals and invoices start at slot 2, so endi records need at most
            ' endi + 1 slots; the extra 10 give headroom.
            ReDim DayTakeAy0(endi + 10)
            ' Both tax arrays are recreated on each load (indices 0 to 8), so tax figures from the
            ' last file do not carry over.
            ReDim taxontype(8)
            ReDim taxontypeTill(8)
            Dim r As Integer = 1
            Dim J As Integer
            Dim Buffer(ln) As Char

            ' The first record is the till drawer count: 12 ten-character fields in columns 1 to
            ' 120.
            sr1.ReadBlock(Buffer, 0, ln)
            With TillDrawCnt0
                .note100 = Mid$(Buffer, 1, 10)
                .note50 = Mid$(Buffer, 11, 10)
                .note20 = Mid$(Buffer, 21, 10)
                .note10 = Mid$(Buffer, 31, 10)
                .note5_0 = Mid$(Buffer, 41, 10)
                .coin200 = Mid$(Buffer, 51, 10)
                .coin50 = Mid$(Buffer, 61, 10)
                .coin20 = Mid$(Buffer, 71, 10)
                .coin100 = Mid$(Buffer, 81, 10)
                .coin10 = Mid$(Buffer, 91, 10)
                .coin5_0 = Mid$(Buffer, 101, 10)
                .Float0 = Mid$(Buffer, 111, 10)
            End With
            ' Records 2 to endi are read in order; each ReadBlock moves on by ln characters.
            For J = 2 To endi
                sr1.ReadBlock(Buffer, 0, ln)
                ' A record whose two-character day field is blank or zero is skipped and takes no
                ' slot, so r can end below endi.
                If Val(Mid$(Buffer, 1, 2)) = 0 Then
                    Continue For
                End If
                ' r starts at 1, so the first kept invoice goes to slot 2.
                r = r + 1
                With DayTakeAy0(r)
                    .day0 = Mid$(Buffer, 1, 2)
                    .invoiceNo0 = Mid$(Buffer, 3, 8)
                    .Name0 = Mid$(Buffer, 11, 40)
                    .Stat0 = Mid$(Buffer, 51, 1)
                    .tottax0 = Mid$(Buffer, 52, 9)
                    ' Totals are kept as strings and rebuilt with Val and ToString each time: a
                    ' slot 0 value of "12.5" plus a row value of "7.5" is stored as "20".
                    DayTakeAy0(0).tottax0 = (Val(DayTakeAy0(0).tottax0) + Val(DayTakeAy0(r).tottax0)).ToString
                    ' Status "T" records are also added to the till totals in slot 1.
                    If DayTakeAy0(r).Stat0 = "T" Then
                        DayTakeAy0(1).tottax0 = (Val(DayTakeAy0(1).tottax0) + Val(DayTakeAy0(r).tottax0)).ToString
                    End If
                    .total0 = Mid$(Buffer, 61, 10)
                    DayTakeAy0(0).total0 = (Val(DayTakeAy0(0).total0) + Val(DayTakeAy0(r).total0)).ToString
                    If DayTakeAy0(r).Stat0 = "T" Then
                        DayTakeAy0(1).total0 = (Val(DayTakeAy0(1).total0) + Val(DayTakeAy0(r).total0)).ToString
                    End If
                    .cashout0 = Mid$(Buffer, 71, 10)
                    DayTakeAy0(0).cashout0 = (Val(DayTakeAy0(0).cashout0) + Val(DayTakeAy0(r).cashout0)).ToString
                    If DayTakeAy0(r).Stat0 = "T" Then
                        DayTakeAy0(1).cashout0 = (Val(DayTakeAy0(1).cashout0) + Val(DayTakeAy0(r).cashout0)).ToString
                    End If
                    ' For invoice numbers that contain "#", total minus cashout is summed into
                    ' slot 0's Name0, which holds a number and not a name.
                    If InStr(DayTakeAy0(r).invoiceNo0, "#") > 0 Then
                        DayTakeAy0(0).Name0 = (Val(DayTakeAy0(0).Name0) + (Val(DayTakeAy0(r).total0) - Val(DayTakeAy0(r).cashout0))).ToString
                    End If

                    .cash0 = Mid$(Buffer, 81, 10)
                    DayTakeAy0(0).cash0 = (Val(DayTakeAy0(0).cash0) + Val(DayTakeAy0(r).cash0)).ToString
                    ' Cash goes to slot 1 and taxontypeTill(8) only when it is nonzero and the
                    ' status is "T". taxontype(8) on the next line is updated for every record
                    ' with no such check.
                    If Val(DayTakeAy0(r).cash0) <> 0 And DayTakeAy0(r).Stat0 = "T" Then
                        DayTakeAy0(1).cash0 = (Val(DayTakeAy0(1).cash0) + Val(DayTakeAy0(r).cash0)).ToString
                        taxontypeTill(8) += GettaxonsubF(CDec(Val(DayTakeAy0(r).cash0)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                    End If
                    taxontype(8) += GettaxonsubF(CDec(Val(DayTakeAy0(r).cash0)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                    ' Each payment type has its own tax index: card1 to card5 use 1 to 5, cheque
                    ' 6, eftpos 7 and cash 8, the same in both tax arrays.
                    .Cheque0 = Mid$(Buffer, 91, 10)
                    If Val(DayTakeAy0(r).Cheque0) <> 0 Then
                        DayTakeAy0(0).Cheque0 = (Val(DayTakeAy0(0).Cheque0) + Val(DayTakeAy0(r).Cheque0)).ToString
                        If DayTakeAy0(r).Stat0 = "T" Then
                            DayTakeAy0(1).Cheque0 = (Val(DayTakeAy0(1).Cheque0) + Val(DayTakeAy0(r).Cheque0)).ToString
                            taxontypeTill(6) += GettaxonsubF(CDec(Val(DayTakeAy0(r).Cheque0)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                        End If
                    End If
                    taxontype(6) += GettaxonsubF(CDec(Val(DayTakeAy0(r).Cheque0)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                    .card10 = Mid$(Buffer, 101, 10)
                    If Val(DayTakeAy0(r).card10) <> 0 Then
                        DayTakeAy0(0).card10 = (Val(DayTakeAy0(0).card10) + Val(DayTakeAy0(r).card10)).ToString
                        If DayTakeAy0(r).Stat0 = "T" Then
                            DayTakeAy0(1).card10 = (Val(DayTakeAy0(1).card10) + Val(DayTakeAy0(r).card10)).ToString
                            taxontypeTill(1) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card10)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                        End If
                    End If
                    taxontype(1) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card10)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                    .card20 = Mid$(Buffer, 111, 10)
                    If Val(DayTakeAy0(r).card20) <> 0 Then
                        DayTakeAy0(0).card20 = (Val(DayTakeAy0(0).card20) + Val(DayTakeAy0(r).card20)).ToString
                        If DayTakeAy0(r).Stat0 = "T" Then
                            DayTakeAy0(1).card20 = (Val(DayTakeAy0(1).card20) + Val(DayTakeAy0(r).card20)).ToString
                            taxontypeTill(2) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card20)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                        End If
                    End If
                    taxontype(2) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card20)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                    .card30 = Mid$(Buffer, 121, 10)
                    If Val(DayTakeAy0(r).card30) <> 0 Then
                        DayTakeAy0(0).card30 = (Val(DayTakeAy0(0).card30) + Val(DayTakeAy0(r).card30)).ToString
                        If DayTakeAy0(r).Stat0 = "T" Then
                            DayTakeAy0(1).card30 = (Val(DayTakeAy0(1).card30) + Val(DayTakeAy0(r).card30)).ToString
                            taxontypeTill(3) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card30)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                        End If
                    End If
                    taxontype(3) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card30)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                    .card40 = Mid$(Buffer, 131, 10)
                    If Val(DayTakeAy0(r).card40) <> 0 Then
                        DayTakeAy0(0).card40 = (Val(DayTakeAy0(0).card40) + Val(DayTakeAy0(r).card40)).ToString
                        If DayTakeAy0(r).Stat0 = "T" Then
                            DayTakeAy0(1).card40 = (Val(DayTakeAy0(1).card40) + Val(DayTakeAy0(r).card40)).ToString
                            taxontypeTill(4) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card40)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                        End If
                    End If
                    taxontype(4) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card40)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                    .card50 = Mid$(Buffer, 141, 10)
                    If Val(DayTakeAy0(r).card50) <> 0 Then
                        DayTakeAy0(0).card50 = (Val(DayTakeAy0(0).card50) + Val(DayTakeAy0(r).card50)).ToString
                        If DayTakeAy0(r).Stat0 = "T" Then
                            DayTakeAy0(1).card50 = (Val(DayTakeAy0(1).card50) + Val(DayTakeAy0(r).card50)).ToString
                            taxontypeTill(5) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card50)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                        End If
                    End If
                    taxontype(5) += GettaxonsubF(CDec(Val(DayTakeAy0(r).card50)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                    .eftpos0 = Mid$(Buffer, 151, 10)
                    If Val(DayTakeAy0(r).eftpos0) <> 0 Then
                        DayTakeAy0(0).eftpos0 = (Val(DayTakeAy0(0).eftpos0) + Val(DayTakeAy0(r).eftpos0)).ToString
                        If DayTakeAy0(r).Stat0 = "T" Then
                            DayTakeAy0(1).eftpos0 = (Val(DayTakeAy0(1).eftpos0) + Val(DayTakeAy0(r).eftpos0)).ToString
                            taxontypeTill(7) += GettaxonsubF(CDec(Val(DayTakeAy0(r).eftpos0)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                        End If
                    End If
                    taxontype(7) += GettaxonsubF(CDec(Val(DayTakeAy0(r).eftpos0)), CDec(Val(DayTakeAy0(r).total0)), CDec(Val(DayTakeAy0(r).tottax0)))
                    ' Cost and on-account amounts are summed with no nonzero check, the same way
                    ' as tax, total and cashout.
                    .cost0 = Mid$(Buffer, 161, 10)
                    DayTakeAy0(0).cost0 = (Val(DayTakeAy0(0).cost0) + Val(DayTakeAy0(r).cost0)).ToString
                    If DayTakeAy0(r).Stat0 = "T" Then
                        DayTakeAy0(1).cost0 = (Val(DayTakeAy0(1).cost0) + Val(DayTakeAy0(r).cost0)).ToString
                    End If
                    .onAccount0 = Mid$(Buffer, 171, 10)
                    DayTakeAy0(0).onAccount0 = (Val(DayTakeAy0(0).onAccount0) + Val(DayTakeAy0(r).onAccount0)).ToString
                    If DayTakeAy0(r).Stat0 = "T" Then
                        DayTakeAy0(1).onAccount0 = (Val(DayTakeAy0(1).onAccount0) + Val(DayTakeAy0(r).onAccount0)).ToString
                    End If
                    ' Columns 191 to 195 are not read; the invoice time starts at column 196 and
                    ' the till number at 201.
                    .chequeNo0 = Mid$(Buffer, 181, 10)
                    .ivtime0 = Mid$(Buffer, 196, 5)
                    .Tillnum0 = Mid$(Buffer, 201, 2)
                End With
            Next J

            sr1 = Nothing
            fs1.Close()
            ' r is above 1 only if at least one invoice was kept. Only then is the on-screen cash
            ' figure set, to total cash minus total cashout, such as 500 - 120 = "380.00".
            If r > 1 Then
                setupform.TextBox15.Text = Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "0.00")
            End If
            Exit Sub
err00:

            ' Error 70 (permission denied) and error 75 (path/file access) are retried once a
            ' second. After the sixth failure the user chooses: Retry resets the counter and runs
            ' the failing statement again; Cancel falls through to cleanup.
            If Err().Number = 70 Or Err().Number = 75 Then
                Thread.Sleep(1000)
                nax = nax + 1
                If nax = 6 Then
                    If MsgBox(openname & " is " & Err().Description & " - " & Str(Err().Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                        nax = 0
                        Resume
                    End If
                Else
                    Resume
                End If
            End If
            ' Other errors, or a cancelled retry, close both file handles; the message shows J,
            ' the record number reached.
            sr1 = Nothing
            If Not fs1 Is Nothing Then
                fs1.Close()
            End If
            FileClose(2)
            MsgBox(openname & Str(J) & " Record could not be loaded in Loaddaytake " & Err.Description)
            endi = 0
        End Sub

        ''' <summary>
        ''' Builds one ledger record for a payment of amount against the current invoice in PosTop0.
        ''' The tax part is GettaxonsubF's share of the invoice tax for that amount.
        ''' </summary>
        Public Sub saveinvToLedger(ByVal filedate0 As String, ByVal cat As String, ByVal bank As String, ByVal amount As String, ByVal type As String)
            Dim tottax As Decimal = GettaxonsubF(CDec(Val(amount)), CDec(Val(PosTop0.total0)), CDec(Val(PosTop0.tottax0)))
            custrecnum = Val(PosTop0.actnum0)

            ' A category outside 101 to 150 is replaced by 101, so the "000" format always gives
            ' three digits.
            If Val(cat) > 150 Or Val(cat) < 101 Then
                cat = "101"
            End If


            LEDrec0.cat0 = Trim(Format(Val(cat), "000"))
            LEDrec0.mon0 = Left(filedate0, 2)
            LEDrec0.inv0 = PosTop0.invoiceNo0 & " "
            LEDrec0.order0 = Trim(PosTop0.orderNo0) & " "
            LEDrec0.dis0 = type & " INV Till " & computer
            LEDrec0.nam0 = BCaseF(LCase(Trim(PosTop0.Name0))) & " "
            LEDrec0.day0 = dateday0
            ' A bank number outside 1 to 40 becomes 1 and is zero-padded, so "7" becomes "07".
            If Val(bank) < 1 Or Val(bank) > 40 Then
                bank = "1"
            End If
            LEDrec0.BANK0 = Trim(Format(Val(bank), "00"))
            ' The cheque number is padded with spaces and cut to exactly 10 characters.
            LEDrec0.chk0 = Mid$(PosTop0.chequeNo0 & Space(10), 1, 10)
            ' "#00000000.00" forces at least eight integer digits and two decimals, so 12.5
            ' becomes "00000012.50".
            LEDrec0.RecTot0 = Trim(Format(Val(amount), "#00000000.00"))
            LEDrec0.RecPer0 = Trim(Format(0, "#00000000.00"))
            LEDrec0.tax0 = Trim(Format(tottax, "#000000.00"))
            LEDrec0.remit0 = "  "
            LEDrec0.deposit0 = "  "
            LEDrec0.bkrec0 = "0"
            LEDrec0.crdate0 = PosTop0.year0 & PosTop0.month0
            LEDrec0.year0 = Right(filedate0, 4)
            ' The unused text fields are filled with spaces to their full widths, so the record
            ' keeps its fixed layout.
            LEDrec0.bankname0 = " " & Space(24)
            LEDrec0.branchdep0 = " " & Space(27)
            LEDrec0.accountdep0 = " " & Space(27)
            LEDrec0.locktag0 = "0"
            LEDrec0.araynum0 = " "
            LEDrec0.reconDate0 = Space(10)
            ' The customer number from PosTop0.actnum0 is zero-padded to five digits, so 42
            ' becomes "00042".
            LEDrec0.AcctSuppNum0 = Format(custrecnum, "00000")
            LEDrec0.ivDaydate0 = "1"
            LEDrec0.bulkdep0 = Trim(Format(0, "#00000000.00"))
            LEDrec0.pay1tag0 = " "
            LEDrec0.colltotrecnum0 = "     "
            LEDrec0.spare10 = " "
            ' The ledger file for the date gets the extension ".LG3". LEDrec0 is not passed as an
            ' argument, so every field must be set before newLedRec is called.
            Dim filename3 As String = filedate0 & ".LG3"
            Dim filecount As Integer = 0
            newLedRec(filename3, filecount, ledrecnum, RCln)

        End Sub
    End Module
End Namespace
