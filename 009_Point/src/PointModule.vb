' Defines the fixed-width record layouts for sales, invoices, customers, parts, ledger, setup and
' related data, along with the module-wide variables that hold the records in use and helpers that
' reset, price and date them. Each record structure's VBFixedString widths add up to a length
' value declared further down, such as 160 for POSLine and 640 for InvTop. The ToString overrides
' build a text key whose shape depends on rwmod.SortIndex, with numbers zero-padded so that text
' order follows numeric order. State is shared: loaddate fills the date strings that cleanInvTop
' copies and then calls TaxYearSet, which reads AllSetup0, so the setup record should be in place
' before loaddate, and loaddate should run before cleanInvTop. The tax, markup and sell functions
' are plain Decimal arithmetic, except GettaxonsubF, which also overwrites the module field tax.
Imports System.IO.Ports

Namespace Point
    ''' <summary>
    ''' Every member of a Module is shared and reachable without qualification. Each record
    ''' variable, counter and length below therefore exists exactly once for the whole program, and
    ''' any routine may change it between two calls of another.
    ''' </summary>
    Module PointModule
        ''' <summary>
        ''' One sale line. Its widths add up as 5+8+6+15+45+1+10+4+10+10+10+10+10+1+6+7+2 = 160,
        ''' which is poslineLn. Eighty of these fill the 12800 characters of posbot.
        ''' </summary>
        Public Structure POSLine                                                  '160 bytes'
            <VBFixedString(5)> Dim recordNum0 As String
            <VBFixedString(8)> Dim FileName0 As String
            <VBFixedString(6)> Dim Qty0 As String
            <VBFixedString(15)> Dim partnum0 As String
            <VBFixedString(45)> Dim partname0 As String
            <VBFixedString(1)> Dim Points0 As String
            <VBFixedString(10)> Dim cost0 As String
            <VBFixedString(4)> Dim tax0 As String
            <VBFixedString(10)> Dim Sell0 As String
            <VBFixedString(10)> Dim Retail0 As String
            <VBFixedString(10)> Dim Bulk0 As String
            <VBFixedString(10)> Dim Trade0 As String
            <VBFixedString(10)> Dim Wholesale0 As String
            <VBFixedString(1)> Dim TaxBeforMarkup0 As String
            <VBFixedString(6)> Dim linkQty0 As String
            <VBFixedString(7)> Dim posInvRecnum0 As String
            <VBFixedString(2)> Dim spare0 As String
            '
            Public Overrides Function ToString() As String

                ' For indexes 1 to 7 the key is one field, or a field plus record number. Numeric
                ' fields go through Val and a fixed zero-padded format, so a Sell0 of "  12.5"
                ' becomes "0000012.50" and text order puts it before "0000100.00". Every other
                ' index, including 0, falls through to the invoice-then-line key below.
                If rwmod.SortIndex > 0 And rwmod.SortIndex < 8 Then
                    If rwmod.SortIndex = 1 Then
                        ToString = partnum0
                    ElseIf rwmod.SortIndex = 2 Then
                        ToString = partname0
                    ElseIf rwmod.SortIndex = 3 Then
                        ToString = Format(Val(Sell0), "0000000.00")
                    ElseIf rwmod.SortIndex = 4 Then
                        ToString = Format(Val(Qty0), "00000.00")
                    ElseIf rwmod.SortIndex = 5 Then
                        ' Line value key: Sell0 times Qty0, formatted like a price. For example, a
                        ' sell of 2.50 and a quantity of 4 give "0000010.00".
                        ToString = Format(Val(Sell0) * Val(Qty0), "0000000.00")
                    ElseIf rwmod.SortIndex = 6 Then
                        ToString = Format(Val(posInvRecnum0), "0000000") & Format(Val(recordNum0), "0000000")
                    ElseIf rwmod.SortIndex = 7 Then
                        ' Retail0 is only trimmed, not padded, so this part compares as text
                        ' rather than as a number. The seven-digit record number appended after it
                        ' keeps equal retail values apart.
                        ToString = Trim(Retail0) & Format(Val(recordNum0), "0000000")
                    Else
                    End If
                Else
                    ' Same key as index 6; this is the order used when rwmod.SortIndex is 0,
                    ' negative or above 7.
                    ToString = Format(Val(posInvRecnum0), "0000000") & Format(Val(recordNum0), "0000000")
                End If

            End Function
        End Structure


        ''' <summary>
        ''' One sale header with customer details, totals and each payment method. The widths add up
        ''' to 350, which is postopln. cleanpostop resets the shared copy PosTop0 to a cash-sale
        ''' default.
        ''' </summary>
        Public Structure postop
            <VBFixedString(5)> Dim recordnum0 As String
            <VBFixedString(2)> Dim day0 As String
            <VBFixedString(2)> Dim month0 As String
            <VBFixedString(4)> Dim year0 As String
            <VBFixedString(8)> Dim invoiceNo0 As String
            <VBFixedString(40)> Dim Name0 As String
            <VBFixedString(40)> Dim add0 As String
            <VBFixedString(30)> Dim city0 As String
            <VBFixedString(8)> Dim post0 As String
            <VBFixedString(2)> Dim Staff0 As String
            <VBFixedString(1)> Dim taxempt0 As String                       ' 0 = no consider tax, 1 = not checked, 2 = checked'
            <VBFixedString(14)> Dim ph0 As String
            <VBFixedString(5)> Dim actnum0 As String
            <VBFixedString(1)> Dim Stat0 As String
            <VBFixedString(9)> Dim tottax0 As String
            <VBFixedString(10)> Dim total0 As String
            <VBFixedString(10)> Dim cashout0 As String
            <VBFixedString(10)> Dim partpaid0 As String
            <VBFixedString(10)> Dim cost0 As String
            'payment amounts'
            <VBFixedString(10)> Dim cash0 As String
            <VBFixedString(10)> Dim Cheque0 As String
            <VBFixedString(10)> Dim card10 As String
            <VBFixedString(10)> Dim card20 As String
            <VBFixedString(10)> Dim card30 As String
            <VBFixedString(10)> Dim card40 As String
            <VBFixedString(10)> Dim card50 As String
            <VBFixedString(10)> Dim eftpos0 As String
            <VBFixedString(10)> Dim tended0 As String
            <VBFixedString(1)> Dim rate0 As String
            <VBFixedString(15)> Dim orderNo0 As String
            <VBFixedString(10)> Dim chequeNo0 As String
            <VBFixedString(10)> Dim points0 As String
            <VBFixedString(1)> Dim loadedInv0 As String                     ' not used
            <VBFixedString(5)> Dim ivtime0 As String
            <VBFixedString(2)> Dim Tillnum0 As String
            <VBFixedString(5)> Dim spare70 As String
            '
            Public Overrides Function ToString() As String

                ' Indexes 1 to 19 each choose a key. Most append the five-digit record number so
                ' that equal leading values still give distinct keys. Any other index uses day0
                ' plus record number.
                If rwmod.SortIndex > 0 And rwmod.SortIndex < 20 Then
                    If rwmod.SortIndex = 1 Then
                        ToString = ivtime0 & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 2 Then
                        ' Till number padded to two digits, then day, then time. Sales therefore
                        ' group by till, then by day of month, then by time of day.
                        ToString = Format(Val(Tillnum0), "00") & day0 & ivtime0
                    ElseIf rwmod.SortIndex = 3 Then
                        ToString = invoiceNo0
                    ElseIf rwmod.SortIndex = 4 Then
                        ToString = actnum0 & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 5 Then
                        ToString = Name0 & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 6 Then
                        ToString = Stat0 & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 7 Then
                        ' Amounts are padded to ten digits, so a cash-out of 25 gives "0000000025"
                        ' before the record number.
                        ToString = Format(Val(cashout0), "0000000000") & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 8 Then
                        ' Amount paid so far: partpaid0 unless the status is "P", in which case
                        ' the whole total counts as paid. For a total of 100 with 40 part-paid and
                        ' status "N", the key starts "0000000040". With status "P" it starts
                        ' "0000000100". This writes the module field temprub.
                        If Stat0 <> "P" Then
                            temprub = Val(partpaid0)
                        Else
                            temprub = Val(total0)
                        End If
                        ToString = Format(temprub, "0000000000") & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 9 Then
                        ' Amount still owing: total less part paid, or zero when the status is
                        ' "P". The same 100 total with 40 part-paid gives "0000000060". Like index
                        ' 8, this overwrites temprub.
                        If Stat0 <> "P" Then
                            temprub = Val(total0) - Val(partpaid0)
                        Else
                            temprub = 0
                        End If
                        ToString = Format(temprub, "0000000000") & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 10 Then
                        ToString = Format(Val(total0), "0000000000") & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 11 Then
                        ' Indexes 11 to 13 pass recordnum0 to Format as a string, not through Val
                        ' as the other indexes do. Their tie-breaking suffix may therefore differ
                        ' from the zero-padded number the other keys get.
                        ToString = chequeNo0 & Format(recordnum0, "00000")
                    ElseIf rwmod.SortIndex = 12 Then
                        ToString = orderNo0 & Format(recordnum0, "00000")
                    ElseIf rwmod.SortIndex = 13 Then
                        ToString = Format(Val(Staff0), "00") & Format(recordnum0, "00000")
                    ElseIf rwmod.SortIndex = 14 Then
                        ToString = Format(Val(tottax0), "00000000") & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 15 Then
                        ToString = rate0 & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 16 Then
                        ToString = Format(Val(points0), "0000000000") & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 17 Then
                        ' Year, then month, then day, each kept at its stored width. Text order is
                        ' then calendar order, as long as the day and month fields hold two
                        ' digits.
                        ToString = year0 & month0 & day0 & Format(Val(recordnum0), "00000")
                    ElseIf rwmod.SortIndex = 18 Then
                        ' Phone text alone with no record-number suffix, so two sales with the
                        ' same phone give equal keys.
                        ToString = ph0
                    ElseIf rwmod.SortIndex = 19 Then
                        ToString = Format(Val(tended0), "0000000000") & Format(Val(recordnum0), "00000")
                    Else
                    End If
                Else
                    ' Default key when rwmod.SortIndex is outside 1 to 19: day of month plus
                    ' record number.
                    ToString = day0 & Format(Val(recordnum0), "00000")
                End If
            End Function
        End Structure


        ''' <summary>
        ''' One invoice header. The widths add up to 640, which is IvTopLn. Several single-character
        ''' fields are flags: printStat0 and sentEmail0 feed the index-8 key, and md0 says whether
        ''' term0 counts days or months.
        ''' </summary>
        Public Structure InvTop                                                                                '640'
            <VBFixedString(5)> Dim recordnum0 As String
            <VBFixedString(1)> Dim IPre0 As String
            <VBFixedString(1)> Dim Stat0 As String
            <VBFixedString(1)> Dim printStat0 As String                    ' = 0 not printed, 1 is printed
            <VBFixedString(2)> Dim PageLen0 As String
            <VBFixedString(5)> Dim Page2recnum0 As String
            '
            <VBFixedString(5)> Dim Actnum0 As String
            <VBFixedString(5)> Dim LinkedActnum0 As String                 ' used to hold account number of file for linked files
            <VBFixedString(40)> Dim name0 As String
            <VBFixedString(15)> Dim first0 As String
            <VBFixedString(30)> Dim contact0 As String
            <VBFixedString(50)> Dim add0 As String
            <VBFixedString(40)> Dim city0 As String
            <VBFixedString(8)> Dim post0 As String
            <VBFixedString(50)> Dim Dadd0 As String
            <VBFixedString(40)> Dim Dcity0 As String
            <VBFixedString(8)> Dim Dpost0 As String
            <VBFixedString(1)> Dim add2tag0 As String
            <VBFixedString(1)> Dim sentEmail0 As String
            <VBFixedString(14)> Dim ph0 As String
            <VBFixedString(14)> Dim fax0 As String
            <VBFixedString(14)> Dim MOB0 As String
            <VBFixedString(2)> Dim term0 As String
            <VBFixedString(1)> Dim rate0 As String
            <VBFixedString(1)> Dim md0 As String                           '  = D or M for days or month for term
            <VBFixedString(2)> Dim IDay0 As String                         '  = Day as text
            <VBFixedString(2)> Dim IMonth0 As String                       '  = month as number text
            <VBFixedString(4)> Dim IYear0 As String                        '  = year as text
            <VBFixedString(16)> Dim order0 As String
            <VBFixedString(16)> Dim spare10 As String                      '  not used at the moment
            <VBFixedString(16)> Dim code0 As String
            <VBFixedString(16)> Dim job0 As String
            <VBFixedString(14)> Dim taxnum0 As String                      '  = Tax number'
            <VBFixedString(8)> Dim crdate0 As String
            <VBFixedString(11)> Dim invTotal0 As String
            <VBFixedString(10)> Dim PartPaid0 As String
            <VBFixedString(10)> Dim LabourTot0 As String
            <VBFixedString(10)> Dim invtaxtot0 As String
            <VBFixedString(10)> Dim ProfitXTaxTot0 As String
            <VBFixedString(14)> Dim pointBAL0 As String
            <VBFixedString(2)> Dim Staff0 As String
            <VBFixedString(1)> Dim contactnum0 As String
            <VBFixedString(10)> Dim PaymentType0 As String
            <VBFixedString(1)> Dim locktag0 As String
            <VBFixedString(1)> Dim doctag0 As String
            <VBFixedString(1)> Dim hiretag0 As String
            <VBFixedString(5)> Dim ArayRecNum0 As String                   '  = Record Number from AccountAray'
            <VBFixedString(5)> Dim time0 As String                         '  = IvTime'
            <VBFixedString(5)> Dim pda0 As String                          '  = used for holding pda number from pda file'
            <VBFixedString(2)> Dim ServiceMan0 As String
            <VBFixedString(1)> Dim JobStat0 As String
            <VBFixedString(1)> Dim Jobclass0 As String
            <VBFixedString(4)> Dim JobHours0 As String
            <VBFixedString(48)> Dim emailIv0 As String
            <VBFixedString(10)> Dim spare20 As String
            <VBFixedString(30)> Dim spare0 As String
            '
            '
            Public Overrides Function ToString() As String

                ' Most keys end with IPre0 and ArayRecNum0, so invoices with equal leading fields
                ' stay in prefix-then-record order. Indexes outside 1 to 14 fall back to
                ' ArayRecNum0 alone.
                If rwmod.SortIndex > 0 And rwmod.SortIndex < 15 Then
                    If rwmod.SortIndex = 1 Then
                        ToString = IPre0 & ArayRecNum0
                    ElseIf rwmod.SortIndex = 2 Then
                        ToString = Actnum0 & IPre0 & ArayRecNum0
                    ElseIf rwmod.SortIndex = 3 Then
                        ToString = name0 & IPre0 & ArayRecNum0
                    ElseIf rwmod.SortIndex = 4 Then
                        ToString = Stat0 & IPre0 & ArayRecNum0
                    ElseIf rwmod.SortIndex = 5 Then
                        ' Invoice date as year, month, day, then the term unit and length. There
                        ' is no record suffix, so invoices with the same date and term give equal
                        ' keys.
                        ToString = IYear0 & IMonth0 & IDay0 & md0 & term0
                    ElseIf rwmod.SortIndex = 6 Then
                        ToString = crdate0 & time0 & IPre0 & ArayRecNum0
                    ElseIf rwmod.SortIndex = 7 Then
                        ToString = IYear0 & IMonth0 & IDay0 & ArayRecNum0
                    ElseIf rwmod.SortIndex = 8 Then
                        ' Adds the two flag values: 0 when neither printed nor emailed, 1 when one
                        ' of them is set, 2 when both are. Invoices still waiting for either come
                        ' first, and the record number follows.
                        ToString = (Val(printStat0) + Val(sentEmail0)).ToString & ArayRecNum0
                    ElseIf rwmod.SortIndex = 9 Then
                        ' Invoice total zero-padded as "0000000.00", so 85.5 becomes "0000085.50".
                        ToString = Format(Val(invTotal0), "0000000.00")
                    ElseIf rwmod.SortIndex = 10 Then
                        ToString = job0
                    ElseIf rwmod.SortIndex = 11 Then
                        ToString = order0
                    ElseIf rwmod.SortIndex = 12 Then
                        ToString = contact0
                    ElseIf rwmod.SortIndex = 13 Then
                        ToString = PaymentType0
                    ElseIf rwmod.SortIndex = 14 Then
                        ' Looks up the staff member's name in User0 by the number held in Staff0.
                        ' A blank Staff0 reads as 0 and picks User0(0). A value above 50 is past
                        ' the end of the 51-entry array.
                        ToString = User0(Val(Staff0)).username0
                    Else
                    End If
                Else
                    ' Default key: the account-array record number only.
                    ToString = ArayRecNum0
                End If

            End Function
        End Structure

        ''' <summary>
        ''' One invoice line. The widths add up to 128, so the 2560 characters of ivbot1 hold 20
        ''' lines and the 7680 of ivbot2 hold 60.
        ''' </summary>
        Public Structure InvLine
            <VBFixedString(5)> Dim recordNum0 As String
            <VBFixedString(8)> Dim FileName0 As String
            <VBFixedString(6)> Dim Qty0 As String
            <VBFixedString(15)> Dim partnum0 As String
            <VBFixedString(45)> Dim partname0 As String
            <VBFixedString(1)> Dim Points0 As String
            <VBFixedString(10)> Dim cost0 As String
            <VBFixedString(4)> Dim tax0 As String
            <VBFixedString(10)> Dim Sell0 As String
            <VBFixedString(10)> Dim Retail0 As String
            <VBFixedString(1)> Dim TaxBeforMarkup0 As String
            <VBFixedString(6)> Dim bin0 As String
            <VBFixedString(6)> Dim linkQty0 As String                      ' used for holding qty used by linked parts to main part
            <VBFixedString(1)> Dim spare0 As String
            '
            Public Overrides Function ToString() As String

                ' Indexes 1 to 5 mirror POSLine's keys on the same field names. Index 6 and every
                ' index outside 1 to 7 use spare0, linkQty0 and bin0 as raw text with no padding.
                If rwmod.SortIndex > 0 And rwmod.SortIndex < 8 Then
                    If rwmod.SortIndex = 1 Then
                        ToString = partnum0
                    ElseIf rwmod.SortIndex = 2 Then
                        ToString = partname0
                    ElseIf rwmod.SortIndex = 3 Then
                        ToString = Format(Val(Sell0), "0000000.00")
                    ElseIf rwmod.SortIndex = 4 Then
                        ToString = Format(Val(Qty0), "00000.00")
                    ElseIf rwmod.SortIndex = 5 Then
                        ToString = Format(Val(Sell0) * Val(Qty0), "0000000.00")
                    ElseIf rwmod.SortIndex = 6 Then
                        ToString = spare0 & linkQty0 & bin0
                    ElseIf rwmod.SortIndex = 7 Then
                        ' Trimmed retail text followed by bin0. Like POSLine's index 7, the
                        ' leading part compares as text, not as a number.
                        ToString = Trim(Retail0) & bin0
                    Else
                    End If
                Else
                    ToString = spare0 & linkQty0 & bin0
                End If

            End Function
        End Structure
        ''' <summary>
        ''' One customer record. Its key in ToString covers more indexes than the other structures,
        ''' and index 0 is included. The custnum0 key is returned for 0, 7, 12 and every index
        ''' without its own branch.
        ''' </summary>
        Public Structure cust
            <VBFixedString(5)> Dim custnum0 As String
            <VBFixedString(40)> Dim name0 As String
            <VBFixedString(15)> Dim first0 As String
            <VBFixedString(30)> Dim contact0 As String
            <VBFixedString(50)> Dim add0 As String
            <VBFixedString(40)> Dim city0 As String
            <VBFixedString(8)> Dim post0 As String
            <VBFixedString(14)> Dim ph0 As String
            <VBFixedString(14)> Dim fax0 As String
            <VBFixedString(14)> Dim MOB0 As String
            <VBFixedString(2)> Dim term0 As String
            <VBFixedString(16)> Dim spare10 As String
            <VBFixedString(16)> Dim code0 As String
            <VBFixedString(1)> Dim pointYN0 As String
            <VBFixedString(14)> Dim pointBAL0 As String
            <VBFixedString(6)> Dim lastinv0 As String
            <VBFixedString(10)> Dim lastdate0 As String
            <VBFixedString(1)> Dim rate0 As String
            <VBFixedString(1)> Dim md0 As String
            <VBFixedString(15)> Dim credact0 As String
            <VBFixedString(14)> Dim taxnum0 As String
            <VBFixedString(3)> Dim serday0 As String
            <VBFixedString(48)> Dim email0 As String
            <VBFixedString(5)> Dim LINK0 As String
            <VBFixedString(1)> Dim add2Tag0 As String
            <VBFixedString(50)> Dim Dadd0 As String
            <VBFixedString(40)> Dim Dcity0 As String
            <VBFixedString(8)> Dim Dpost0 As String
            <VBFixedString(1)> Dim locktag0 As String
            <VBFixedString(1)> Dim doc0 As String
            <VBFixedString(3)> Dim ccat0 As String
            <VBFixedString(1)> Dim ActToPay0 As String
            <VBFixedString(1)> Dim ActType0 As String
            <VBFixedString(13)> Dim spare0 As String
            <VBFixedString(1)> Dim employtag0 As String
            <VBFixedString(1)> Dim contactNum0 As String
            <VBFixedString(1)> Dim chTag0 As String
            <VBFixedString(1)> Dim nogstTag0 As String
            <VBFixedString(1)> Dim deActive0 As String
            <VBFixedString(6)> Dim CredLimit0 As String
            <VBFixedString(16)> Dim spare20 As String
            <VBFixedString(1)> Dim SMSF0 As String
            <VBFixedString(45)> Dim SupWAdd0 As String
            <VBFixedString(1)> Dim free0 As String
            Public Overrides Function ToString() As String

                If rwmod.SortIndex = 0 Then
                    Return custnum0
                ElseIf rwmod.SortIndex = 1 Then
                    ' Surname then first name, at their full stored widths, so all names line up
                    ' column by column before they are compared.
                    Return name0 & first0
                ElseIf rwmod.SortIndex = 2 Then
                    Return contact0 & name0
                ElseIf rwmod.SortIndex = 3 Then
                    Return add0 & name0
                ElseIf rwmod.SortIndex = 4 Then
                    Return Dadd0 & name0
                ElseIf rwmod.SortIndex = 5 Then
                    Return email0
                ElseIf rwmod.SortIndex = 6 Then
                    ' Points balance padded to thirteen digits, so a balance of 1200 becomes
                    ' "0000000001200".
                    Return Format(Val(pointBAL0), "0000000000000")
                ElseIf rwmod.SortIndex = 7 Then
                    Return custnum0
                ElseIf rwmod.SortIndex = 10 Then
                    ' Subtracting from 20000 reverses the order: a spare0 of 150 gives "19850" and
                    ' 300 gives "19700". Ascending keys therefore put larger spare0 values first.
                    Return Format(20000 - Val(spare0), "00000")
                ElseIf rwmod.SortIndex = 11 Then
                    Return serday0
                ElseIf rwmod.SortIndex = 12 Then
                    Return custnum0
                ElseIf rwmod.SortIndex = 13 Then
                    Return name0 & first0
                ElseIf rwmod.SortIndex = 14 Then
                    Return ph0
                ElseIf rwmod.SortIndex = 15 Then
                    Return MOB0
                ElseIf rwmod.SortIndex = 16 Then
                    ' Takes characters 7 to 10, then 4 to 5, then 1 to 2. Text laid out as
                    ' two-digit day, separator, two-digit month, separator, four-digit year
                    ' becomes year-month-day, so text order matches calendar order.
                    Return Mid(lastdate0, 7, 4) & Mid(lastdate0, 4, 2) & Mid(lastdate0, 1, 2)
                ElseIf rwmod.SortIndex = 17 Then
                    ' Same reordering as index 16, applied to credact0.
                    Return Mid(credact0, 7, 4) & Mid(credact0, 4, 2) & Mid(credact0, 1, 2)
                ElseIf rwmod.SortIndex = 18 Then
                    Return contact0
                ElseIf rwmod.SortIndex = 19 Then
                    Return add0
                Else
                    Return custnum0
                End If

            End Function
        End Structure
        '
        Public Structure Partrec
            <VBFixedString(5)> Dim recordNum0 As String
            <VBFixedString(15)> Dim groupNam0 As String
            <VBFixedString(15)> Dim partnum0 As String
            <VBFixedString(45)> Dim partname0 As String
            <VBFixedString(20)> Dim catalogNum0 As String
            <VBFixedString(15)> Dim LinkPartNum0 As String
            <VBFixedString(6)> Dim LinkPartQut0 As String
            <VBFixedString(5)> Dim LinkPartrecnum0 As String
            <VBFixedString(1)> Dim minstk0 As String
            <VBFixedString(1)> Dim Points0 As String
            <VBFixedString(1)> Dim Musthave0 As String
            <VBFixedString(1)> Dim Build0 As String
            <VBFixedString(1)> Dim AskQut0 As String                       '   = 1 if Ask at order is needed'
            <VBFixedString(1)> Dim AskPrice0 As String                     '   = 1 if Ask at order is needed'
            <VBFixedString(1)> Dim AskDiscount0 As String
            <VBFixedString(1)> Dim AskCostAt0 As String
            <VBFixedString(10)> Dim buy0 As String
            <VBFixedString(10)> Dim cost0 As String
            <VBFixedString(4)> Dim tax0 As String
            <VBFixedString(10)> Dim wholeSale0 As String
            <VBFixedString(10)> Dim Bulk0 As String
            <VBFixedString(10)> Dim Trade0 As String
            <VBFixedString(10)> Dim Retail0 As String
            <VBFixedString(3)> Dim RollBackCode0 As String                 ' not used at the moment
            <VBFixedString(1)> Dim RBPoints0 As String
            <VBFixedString(10)> Dim buy20 As String
            <VBFixedString(10)> Dim cost20 As String
            <VBFixedString(10)> Dim wholeSale20 As String
            <VBFixedString(10)> Dim bulk20 As String
            <VBFixedString(10)> Dim Trade20 As String
            <VBFixedString(10)> Dim Retail20 As String
            <VBFixedString(6)> Dim PerPack0 As String                      '  = Number of items per box'
            <VBFixedString(6)> Dim NormHeld0 As String                     '  = Number of normal Held items when in stock'
            <VBFixedString(6)> Dim ReOrderAt0 As String                    '  = Number of items reorder level'
            <VBFixedString(8)> Dim Stock0 As String
            <VBFixedString(6)> Dim OnOrder0 As String                      '  = Number of items on order, not yet arived'

            <VBFixedString(5)> Dim PartDate0 As String
            <VBFixedString(5)> Dim SuppAct0 As String
            <VBFixedString(1)> Dim AddValInStock0 As String
            <VBFixedString(1)> Dim TaxBeforMarkup0 As String
            <VBFixedString(3)> Dim categoryNum0 As String                  '  = number of category file for this part in the category file'
            <VBFixedString(1)> Dim TempTag0 As String
            <VBFixedString(1)> Dim NoPrint0 As String                      '  = 1 if part is not to be printed on invoice'
            <VBFixedString(1)> Dim Documents0 As String
            <VBFixedString(35)> Dim partpict0 As String                    '  = name of association bitmap file'
            <VBFixedString(6)> Dim bin0 As String                          '  = bin number where part is on pick list'
            <VBFixedString(1)> Dim Hire0 As String
            <VBFixedString(6)> Dim backord0 As String
            <VBFixedString(6)> Dim oldStock0 As String
            '
            <VBFixedString(50)> Dim partnote0 As String
            <VBFixedString(4)> Dim Height0 As String
            <VBFixedString(4)> Dim Width0 As String
            <VBFixedString(4)> Dim Thick0 As String
            <VBFixedString(8)> Dim Weight0 As String
            <VBFixedString(1)> Dim tagopen0 As String
            <VBFixedString(11)> Dim Spare0 As String
            Public Overrides Function ToString() As String

                ' Keys for indexes 0 to 10. Index 0 is the five-digit record number. Indexes 1 to
                ' 3 pair part number and catalog number, or name and part number, in different
                ' orders. Indexes 5 to 10 have no branch and leave ToString as Nothing.
                If rwmod.SortIndex >= 0 And rwmod.SortIndex < 11 Then
                    If rwmod.SortIndex = 0 Then
                        ToString = Format(Val(recordNum0), "00000")
                    ElseIf rwmod.SortIndex = 1 Then
                        ToString = partnum0 & catalogNum0
                    ElseIf rwmod.SortIndex = 2 Then
                        ToString = partname0 & partnum0
                    ElseIf rwmod.SortIndex = 3 Then
                        ToString = catalogNum0 & partnum0
                    ElseIf rwmod.SortIndex = 4 Then
                        ' The price column comes from the first checked box among WholeCk, bulkCk,
                        ' TradeCk and RetailCk on pointForm, padded to "00000000.00" and followed
                        ' by the part number. If none is checked, no key is set and ToString
                        ' returns Nothing.
                        If pointForm.WholeCk.Checked = True Then
                            ToString = Format(Val(wholeSale0), "00000000.00") & partnum0
                        ElseIf pointForm.bulkCk.Checked = True Then
                            ToString = Format(Val(Bulk0), "00000000.00") & partnum0
                        ElseIf pointForm.TradeCk.Checked = True Then
                            ToString = Format(Val(Trade0), "00000000.00") & partnum0
                        ElseIf pointForm.RetailCk.Checked = True Then
                            ToString = Format(Val(Retail0), "00000000.00") & partnum0
                        Else
                        End If
                    Else
                    End If
                Else
                    ' Indexes below 0 or above 10 use part number plus catalog number, the same
                    ' key as index 1.
                    ToString = partnum0 & catalogNum0
                End If

            End Function

        End Structure
        ''' <summary>
        ''' One category entry. The widths add up to 3+25+3+1+16+1+2+1+1+11 = 64, which is catln.
        ''' cat0(155) holds 156 of them, indexed 0 to 155.
        ''' </summary>
        Public Structure catarray
            <VBFixedString(3)> Dim catrec0 As String
            <VBFixedString(25)> Dim catnam0 As String
            <VBFixedString(3)> Dim catper0 As String
            <VBFixedString(1)> Dim catgroup0 As String
            <VBFixedString(4)> Dim Field10 As String
            <VBFixedString(4)> Dim Field20 As String
            <VBFixedString(4)> Dim Field30 As String
            <VBFixedString(4)> Dim Field40 As String
            <VBFixedString(1)> Dim tag0 As String
            <VBFixedString(2)> Dim defBank0 As String
            <VBFixedString(1)> Dim asktax0 As String
            <VBFixedString(1)> Dim askPersonal0 As String
            <VBFixedString(11)> Dim sparecat0 As String
            '
            Public Overrides Function ToString() As String
                ' Index 0 right-aligns the category number with leading zeros: " 7" trims to "7"
                ' and becomes "007". Any other index keys on the name.
                If rwmod.SortIndex = 0 Then
                    ToString = Right("000" & Trim(catrec0), 3)
                Else
                    ToString = catnam0
                End If

            End Function

        End Structure
        ''' <summary>
        ''' The single setup record held in AllSetup0. In this module TaxYearSet reads startmonth0,
        ''' and cleanInvline copies PointsPerDoll0 and TaxBeforMarkup0 into each fresh invoice line.
        ''' </summary>
        Public Structure AllSetup
            <VBFixedString(6)> Dim notUSED0 As String
            <VBFixedString(12)> Dim spare10 As String
            <VBFixedString(4)> Dim taxdefault0 As String
            <VBFixedString(1)> Dim TaxBeforMarkup0 As String
            <VBFixedString(1)> Dim gstaccrual0 As String
            <VBFixedString(2)> Dim startmonth0 As String
            <VBFixedString(1)> Dim DeposCashCk0 As String
            <VBFixedString(1)> Dim DeposChqCk0 As String
            <VBFixedString(1)> Dim DeposOtherCk0 As String
            <VBFixedString(3)> Dim remitNumber0 As String
            <VBFixedString(15)> Dim noNum0 As String
            <VBFixedString(15)> Dim InvCodeName0 As String
            <VBFixedString(15)> Dim InvSpareName0 As String
            <VBFixedString(15)> Dim InvOrderName0 As String
            <VBFixedString(15)> Dim InvjobName0 As String
            <VBFixedString(4)> Dim InvPerBook0 As String
            <VBFixedString(1)> Dim PointsPerDoll0 As String
            <VBFixedString(15)> Dim OrdCodeName0 As String
            <VBFixedString(15)> Dim OrdSpareName0 As String
            <VBFixedString(4)> Dim OrdPerBook0 As String
            <VBFixedString(14)> Dim MySTaxNum0 As String
            <VBFixedString(3)> Dim deletedays0 As String
            <VBFixedString(2)> Dim interval0 As String
            <VBFixedString(1)> Dim soundAlarm0 As String
            <VBFixedString(8)> Dim card1name0 As String
            <VBFixedString(8)> Dim card2name0 As String
            <VBFixedString(8)> Dim card3name0 As String
            <VBFixedString(8)> Dim card4name0 As String
            <VBFixedString(8)> Dim card5name0 As String
            <VBFixedString(3)> Dim card1cat0 As String
            <VBFixedString(3)> Dim card2cat0 As String
            <VBFixedString(3)> Dim card3cat0 As String
            <VBFixedString(3)> Dim card4cat0 As String
            <VBFixedString(3)> Dim card5cat0 As String
            <VBFixedString(3)> Dim chequecat0 As String
            <VBFixedString(3)> Dim eftposcat0 As String
            <VBFixedString(3)> Dim cashcat0 As String
            <VBFixedString(2)> Dim card1bank0 As String
            <VBFixedString(2)> Dim card2bank0 As String
            <VBFixedString(2)> Dim card3bank0 As String
            <VBFixedString(2)> Dim card4bank0 As String
            <VBFixedString(2)> Dim card5bank0 As String
            <VBFixedString(2)> Dim chequebank0 As String
            <VBFixedString(2)> Dim eftposbank0 As String
            <VBFixedString(2)> Dim cashbank0 As String
            <VBFixedString(5)> Dim custCardPre0 As String
            <VBFixedString(1)> Dim notheldList0 As String
            <VBFixedString(1)> Dim nonStockList0 As String
            <VBFixedString(1)> Dim checkA4Page0 As String
            <VBFixedString(1)> Dim payday0 As String
            <VBFixedString(10)> Dim PayRunDate0 As String
            <VBFixedString(5)> Dim SuperCon0 As String
            <VBFixedString(5)> Dim TaxCredAct0 As String
            <VBFixedString(3)> Dim TaxCatNum0 As String
            <VBFixedString(2)> Dim TaxBankNum0 As String
            <VBFixedString(18)> Dim TaxPayRef0 As String
            <VBFixedString(12)> Dim leaveAccrual0 As String
            <VBFixedString(76)> Dim BizName0 As String
            <VBFixedString(76)> Dim BizAdd0 As String
            <VBFixedString(26)> Dim Bizcity0 As String
            <VBFixedString(3)> Dim BizState0 As String
            <VBFixedString(4)> Dim BizPcode0 As String
            <VBFixedString(23)> Dim Bizcontact0 As String
            <VBFixedString(12)> Dim BizPh0 As String
            <VBFixedString(11)> Dim abnWage0 As String
            <VBFixedString(3)> Dim abnWageBranch0 As String
            <VBFixedString(6)> Dim FBTGrossup0 As String
            <VBFixedString(6)> Dim FBTfreeMin0 As String
            <VBFixedString(1)> Dim recchk0 As String
            <VBFixedString(2)> Dim BKimpDays0 As String
            '
            <VBFixedString(10)> Dim takdate0 As String
            <VBFixedString(10)> Dim clientid0 As String
            <VBFixedString(10)> Dim PaidonDate0 As String
            <VBFixedString(167)> Dim notused20 As String
            <VBFixedString(5)> Dim LeaveLoadingThreshold0 As String
            <VBFixedString(1)> Dim chDatePrice0 As String
            <VBFixedString(1)> Dim chDateQTY0 As String
            <VBFixedString(1)> Dim NoStock0 As String
            <VBFixedString(1)> Dim SendWageTax0 As String
            <VBFixedString(1)> Dim SendWageNet0 As String
            <VBFixedString(1)> Dim SendWageSuper0 As String
            <VBFixedString(1)> Dim SendWageAdj0 As String
            <VBFixedString(4)> Dim sparew0 As String
            <VBFixedString(1)> Dim backupFold0 As String
            <VBFixedString(1)> Dim AllDaytake0 As String
            <VBFixedString(400)> Dim bankdate0 As String
            <VBFixedString(50)> Dim superuser0 As String
            <VBFixedString(20)> Dim superPass0 As String
            <VBFixedString(292)> Dim spare0 As String
        End Structure

        ''' <summary>
        ''' One ledger entry. The widths add up to 320, the same as RCln and the one field of
        ''' SAVESTRUCT.
        ''' </summary>
        Public Structure LedReccord                                          '320 bytes'
            <VBFixedString(5)> Dim recnum0 As String
            <VBFixedString(3)> Dim cat0 As String
            <VBFixedString(2)> Dim mon0 As String
            <VBFixedString(4)> Dim year0 As String
            <VBFixedString(2)> Dim day0 As String
            <VBFixedString(30)> Dim nam0 As String
            <VBFixedString(30)> Dim dis0 As String
            <VBFixedString(12)> Dim inv0 As String
            <VBFixedString(10)> Dim chk0 As String
            <VBFixedString(2)> Dim BANK0 As String
            <VBFixedString(1)> Dim bkrec0 As String
            <VBFixedString(12)> Dim RecTot0 As String
            <VBFixedString(12)> Dim RecPer0 As String
            <VBFixedString(12)> Dim order0 As String
            <VBFixedString(8)> Dim remit0 As String                       ' remittance number'
            <VBFixedString(8)> Dim deposit0 As String                     ' deposit number'
            <VBFixedString(10)> Dim tax0 As String                        ' amount of tax if any'
            <VBFixedString(6)> Dim crdate0 As String
            <VBFixedString(25)> Dim bankname0 As String
            <VBFixedString(28)> Dim branchdep0 As String
            <VBFixedString(28)> Dim accountdep0 As String
            <VBFixedString(1)> Dim locktag0 As String                     ' = 1 if locked 0 if not'
            <VBFixedString(5)> Dim araynum0 As String
            <VBFixedString(10)> Dim reconDate0 As String
            <VBFixedString(5)> Dim AcctSuppNum0 As String
            <VBFixedString(2)> Dim ivDaydate0 As String
            <VBFixedString(12)> Dim bulkdep0 As String
            <VBFixedString(1)> Dim pay1tag0 As String
            <VBFixedString(5)> Dim colltotrecnum0 As String
            <VBFixedString(29)> Dim spare10 As String
            '
        End Structure
        ''' <summary>
        ''' One memo. The widths add up to 1+4+2+2+2+4+5+2+1+1+5+1000+48+43 = 1120, which is memoLn.
        ''' </summary>
        Public Structure MemoRec
            <VBFixedString(1)> Dim memotag0 As String
            <VBFixedString(4)> Dim Recnum0 As String
            <VBFixedString(2)> Dim read0 As String
            <VBFixedString(2)> Dim day0 As String
            <VBFixedString(2)> Dim Month0 As String
            <VBFixedString(4)> Dim year0 As String
            <VBFixedString(5)> Dim time0 As String
            <VBFixedString(2)> Dim From0 As String
            <VBFixedString(1)> Dim memotype0 As String
            <VBFixedString(1)> Dim urgent0 As String
            <VBFixedString(5)> Dim Account0 As String
            <VBFixedString(1000)> Dim description0 As String
            <VBFixedString(48)> Dim email0 As String
            <VBFixedString(43)> Dim spare0 As String
        End Structure

        ''' <summary>
        ''' One component of a built part. The widths add up to 5+15+20+45+6+5 = 96, which is
        ''' buildln.
        ''' </summary>
        Public Structure PartBuild
            <VBFixedString(5)> Dim recBnum0 As String
            <VBFixedString(15)> Dim partnum0 As String
            <VBFixedString(20)> Dim catalogNum0 As String
            <VBFixedString(45)> Dim partname0 As String
            <VBFixedString(6)> Dim PartQty0 As String
            <VBFixedString(5)> Dim Partfilenum0 As String
        End Structure

        ''' <summary>
        ''' A single 320-character field, the same width as a LedReccord, so a ledger record's text
        ''' fits it exactly.
        ''' </summary>
        Public Structure SAVESTRUCT
            <VBFixedString(320)> Dim lrec0 As String
        End Structure
        ''' <summary>
        ''' Till drawer count: thirteen 10-character amounts plus a 78-character spare, 208
        ''' characters in all.
        ''' </summary>
        Public Structure TillDrawCnt
            <VBFixedString(10)> Dim note100 As String
            <VBFixedString(10)> Dim note50 As String
            <VBFixedString(10)> Dim note20 As String
            <VBFixedString(10)> Dim note10 As String
            <VBFixedString(10)> Dim note5_0 As String
            <VBFixedString(10)> Dim coin200 As String
            <VBFixedString(10)> Dim coin50 As String
            <VBFixedString(10)> Dim coin20 As String
            <VBFixedString(10)> Dim coin100 As String
            <VBFixedString(10)> Dim coin10 As String
            <VBFixedString(10)> Dim coin5_0 As String
            <VBFixedString(10)> Dim Float0 As String
            <VBFixedString(10)> Dim Tot0 As String
            <VBFixedString(78)> Dim Spare0 As String
        End Structure
        ''' <summary>
        ''' One staff user. The widths add up to 70, which is Userln. InvTop.ToString index 14 reads
        ''' username0 from User0.
        ''' </summary>
        Public Structure User
            <VBFixedString(2)> Dim userNum0 As String
            <VBFixedString(14)> Dim username0 As String
            <VBFixedString(50)> Dim userEmail0 As String
            <VBFixedString(4)> Dim userpin0 As String
        End Structure
        ''' <summary>
        ''' Machine settings followed by ten name-and-path pairs. Each pair takes 25 characters for
        ''' the name and 100 for the path.
        ''' </summary>
        Public Structure Utilfil
            <VBFixedString(1)> Dim EmgNum0 As String
            <VBFixedString(15)> Dim serialNum0 As String
            <VBFixedString(2)> Dim ComputerNum0 As String
            <VBFixedString(1)> Dim OLDCompanyNum0 As String
            <VBFixedString(1)> Dim windowsXP0 As String
            <VBFixedString(25)> Dim Bname10 As String
            <VBFixedString(100)> Dim Bpath10 As String
            <VBFixedString(25)> Dim Bname20 As String
            <VBFixedString(100)> Dim Bpath20 As String
            <VBFixedString(25)> Dim Bname30 As String
            <VBFixedString(100)> Dim Bpath30 As String
            <VBFixedString(25)> Dim Bname40 As String
            <VBFixedString(100)> Dim Bpath40 As String
            <VBFixedString(25)> Dim Bname50 As String
            <VBFixedString(100)> Dim Bpath50 As String
            <VBFixedString(2)> Dim memoCompanyNum0 As String
            <VBFixedString(2)> Dim CompanyNum0 As String
            <VBFixedString(25)> Dim Bname60 As String
            <VBFixedString(100)> Dim Bpath60 As String
            <VBFixedString(25)> Dim Bname70 As String
            <VBFixedString(100)> Dim Bpath70 As String
            <VBFixedString(25)> Dim Bname80 As String
            <VBFixedString(100)> Dim Bpath80 As String
            <VBFixedString(25)> Dim Bname90 As String
            <VBFixedString(100)> Dim Bpath90 As String
            <VBFixedString(25)> Dim Bname100 As String
            <VBFixedString(100)> Dim Bpath100 As String

        End Structure

        ''' <summary>
        ''' One bank entry. The widths add up to 96, which is bkln, and bank0(40) holds 41 of them.
        ''' </summary>
        Public Structure bank                                         '96 bytes '
            <VBFixedString(20)> Dim bankname0 As String
            <VBFixedString(10)> Dim banklastchq0 As String
            <VBFixedString(16)> Dim bankactnum0 As String
            <VBFixedString(3)> Dim bankcode0 As String
            <VBFixedString(1)> Dim reconlock0 As String
            <VBFixedString(5)> Dim Expiry0 As String
            <VBFixedString(26)> Dim cardname0 As String
            <VBFixedString(6)> Dim bankuserNo0 As String
            <VBFixedString(2)> Dim bankreelNo0 As String
            <VBFixedString(7)> Dim bankBSB0 As String
        End Structure
        ''' <summary>
        ''' The 750-character width equals five contactline records of 150 characters each
        ''' (30+25+14+14+14+48+1+1+3).
        ''' </summary>
        Public Structure caray
            <VBFixedString(750)> Dim cLine0() As contactline
        End Structure
        Public Structure contactline
            <VBFixedString(30)> Dim contactname0 As String
            <VBFixedString(25)> Dim cposition0 As String
            <VBFixedString(14)> Dim cph0 As String
            <VBFixedString(14)> Dim cfax0 As String
            <VBFixedString(14)> Dim cMOB0 As String
            <VBFixedString(48)> Dim cemail0 As String
            <VBFixedString(1)> Dim ctag0 As String
            <VBFixedString(1)> Dim ctype0 As String
            <VBFixedString(3)> Dim cemaillink0 As String
        End Structure
        ''' <summary>
        ''' Day-takings summary of one sale. It repeats the postop payment fields and adds
        ''' onAccount0. The widths add up to 208, which is DayTakeLn.
        ''' </summary>
        Public Structure daysTake
            <VBFixedString(2)> Dim day0 As String
            <VBFixedString(8)> Dim invoiceNo0 As String
            <VBFixedString(40)> Dim Name0 As String
            <VBFixedString(1)> Dim Stat0 As String
            <VBFixedString(9)> Dim tottax0 As String
            <VBFixedString(10)> Dim total0 As String
            <VBFixedString(10)> Dim cashout0 As String
            <VBFixedString(10)> Dim cash0 As String
            <VBFixedString(10)> Dim Cheque0 As String
            <VBFixedString(10)> Dim card10 As String
            <VBFixedString(10)> Dim card20 As String
            <VBFixedString(10)> Dim card30 As String
            <VBFixedString(10)> Dim card40 As String
            <VBFixedString(10)> Dim card50 As String
            <VBFixedString(10)> Dim eftpos0 As String
            <VBFixedString(10)> Dim cost0 As String
            <VBFixedString(10)> Dim onAccount0 As String
            <VBFixedString(10)> Dim chequeNo0 As String
            <VBFixedString(5)> Dim recordnum0 As String
            <VBFixedString(5)> Dim ivtime0 As String
            <VBFixedString(2)> Dim Tillnum0 As String
            <VBFixedString(6)> Dim spare80 As String
        End Structure

        ''' <summary>
        ''' One deposit. The widths add up to 8+10+12+2 = 32, which is depln, and deposit0(500)
        ''' holds 501 of them.
        ''' </summary>
        Public Structure depositnumfile                         ' 32 bytes'
            <VBFixedString(8)> Dim deposnum0 As String
            <VBFixedString(10)> Dim deposdate0 As String
            <VBFixedString(12)> Dim totaldep0 As String
            <VBFixedString(2)> Dim sparedep0 As String
        End Structure


        ''' <summary>
        ''' One heading element with text, font and position. The widths add up to 192, and
        ''' HEAD0(18) holds 19 of them.
        ''' </summary>
        Public Structure head                                     ' 192 bytes'
            <VBFixedString(100)> Dim textdata0 As String
            <VBFixedString(40)> Dim fontname0 As String
            <VBFixedString(20)> Dim colorname0 As String
            <VBFixedString(2)> Dim sizenum0 As String
            <VBFixedString(1)> Dim boldtype0 As String
            <VBFixedString(1)> Dim ittype0 As String
            <VBFixedString(1)> Dim underline0 As String
            <VBFixedString(6)> Dim toppos0 As String
            <VBFixedString(6)> Dim leftpos0 As String
            <VBFixedString(3)> Dim width0 As String
            <VBFixedString(3)> Dim height0 As String
            <VBFixedString(9)> Dim spare0 As String
        End Structure

        ''' <summary>
        ''' One hot-key button. The widths add up to 80, which is hotln.
        ''' </summary>
        Public Structure hotkey
            <VBFixedString(1)> Dim AskQut0 As String
            <VBFixedString(1)> Dim AskPrice0 As String
            <VBFixedString(1)> Dim AskDis0 As String
            <VBFixedString(1)> Dim findpartnum0 As String
            <VBFixedString(1)> Dim findpartdes0 As String
            <VBFixedString(1)> Dim findpartcatalog0 As String
            <VBFixedString(1)> Dim findpartgroup0 As String
            <VBFixedString(1)> Dim findpartnote0 As String
            <VBFixedString(30)> Dim finddata0 As String
            <VBFixedString(30)> Dim caption0 As String
            <VBFixedString(1)> Dim color0 As String
            <VBFixedString(1)> Dim hotmode0 As String
            <VBFixedString(1)> Dim fullList0 As String
            <VBFixedString(1)> Dim exstend0 As String
            <VBFixedString(1)> Dim Precode0 As String
            <VBFixedString(1)> Dim discount0 As String
            <VBFixedString(6)> Dim hSpare0 As String
        End Structure

        ''' <summary>
        ''' A statement entry: prefix, five-character invoice number and one age character, 7
        ''' characters in all.
        ''' </summary>
        Public Structure invStatementAray
            <VBFixedString(1)> Dim SPre0 As String
            <VBFixedString(5)> Dim SIvNum0 As String
            <VBFixedString(1)> Dim SIvAge0 As String
        End Structure
        Public Structure ivCompSetup
            <VBFixedString(3)> Dim TOPaline0 As String
            <VBFixedString(3)> Dim LEFTaline0 As String
            <VBFixedString(1)> Dim findName0 As String
            <VBFixedString(1)> Dim findFirstName0 As String
            <VBFixedString(1)> Dim findAddress0 As String
            <VBFixedString(1)> Dim findCity0 As String
            <VBFixedString(1)> Dim findPostCode0 As String
            <VBFixedString(1)> Dim findPhone0 As String
            <VBFixedString(1)> Dim findContact0 As String
            <VBFixedString(1)> Dim findSpare0 As String
            <VBFixedString(1)> Dim findCode0 As String
            <VBFixedString(1)> Dim findmob0 As String
            <VBFixedString(1)> Dim findemail0 As String
            <VBFixedString(1)> Dim ivprefix0 As String
            <VBFixedString(26)> Dim ivprelist0 As String
            <VBFixedString(1)> Dim lastcontact0 As String
            <VBFixedString(1)> Dim lastservice0 As String
            <VBFixedString(1)> Dim ShowDueTotals0 As String
            <VBFixedString(1)> Dim GST0 As String
            <VBFixedString(1)> Dim autotax0 As String
            <VBFixedString(1)> Dim round0 As String
            <VBFixedString(1)> Dim Calc4Dec0 As String
            <VBFixedString(1)> Dim ShowPrintedOnly0 As String
            <VBFixedString(1)> Dim showpaid0 As String
            <VBFixedString(2)> Dim PaidOnStateDays0 As String
            <VBFixedString(1)> Dim PrintSpare0 As String
            <VBFixedString(1)> Dim PrintCode0 As String
            <VBFixedString(60)> Dim invnote10 As String
            <VBFixedString(60)> Dim invnote20 As String
            <VBFixedString(60)> Dim notPaidNote0 As String
            <VBFixedString(60)> Dim LaybuyNote0 As String
            <VBFixedString(60)> Dim HireNote0 As String
            <VBFixedString(60)> Dim paidNote0 As String
            <VBFixedString(60)> Dim overDueNote0 As String
            <VBFixedString(60)> Dim StateNote0 As String
            <VBFixedString(60)> Dim QuoteNote0 As String
            <VBFixedString(60)> Dim EstNote0 As String
            <VBFixedString(3)> Dim incat0 As String
            <VBFixedString(2)> Dim inbank0 As String
            <VBFixedString(1)> Dim printLhead0 As String
            <VBFixedString(1)> Dim printBox0 As String
            <VBFixedString(1)> Dim blueBox0 As String
            <VBFixedString(1)> Dim ItemizeState0 As String
            <VBFixedString(1)> Dim Printretail0 As String
            <VBFixedString(1)> Dim printExTax0 As String
            <VBFixedString(1)> Dim printNoPart0 As String
            <VBFixedString(1)> Dim ColumnPart0 As String
            <VBFixedString(1)> Dim AskAmounts0 As String
            <VBFixedString(1)> Dim InvStatement0 As String
            <VBFixedString(1)> Dim HideLines0 As String
            <VBFixedString(1)> Dim InvLayout0 As String
            <VBFixedString(1)> Dim JobLayout0 As String
            <VBFixedString(1)> Dim QutLayout0 As String
            <VBFixedString(1)> Dim stateLayout0 As String
            <VBFixedString(1)> Dim DelLayout0 As String
            <VBFixedString(1)> Dim IxTwo0 As String
            <VBFixedString(1)> Dim JxTwo0 As String
            <VBFixedString(1)> Dim QxTwo0 As String
            <VBFixedString(1)> Dim SxTwo0 As String
            <VBFixedString(1)> Dim DxTwo0 As String
            <VBFixedString(8)> Dim PartFileName0 As String
            <VBFixedString(1)> Dim Isoundoff0 As String
            <VBFixedString(1)> Dim IAskQut0 As String
            <VBFixedString(1)> Dim IAskPrice0 As String
            <VBFixedString(1)> Dim IAskDis0 As String
            <VBFixedString(1)> Dim findpartnum0 As String
            <VBFixedString(1)> Dim findpartdes0 As String
            <VBFixedString(1)> Dim findpartcatalog0 As String
            <VBFixedString(1)> Dim findpartgroup0 As String
            <VBFixedString(1)> Dim findpartnote0 As String
            <VBFixedString(1)> Dim printSlip0 As String
            <VBFixedString(1)> Dim ServContDate0 As String
            <VBFixedString(1)> Dim wordRAP0 As String
            <VBFixedString(1)> Dim depositYN0 As String
            <VBFixedString(6)> Dim LastEditIvNum0 As String
            <VBFixedString(30)> Dim condition0 As String
            <VBFixedString(1)> Dim condPrn0 As String
            <VBFixedString(1)> Dim PrintTaxPrice0 As String
            <VBFixedString(1)> Dim labouramt0 As String
            <VBFixedString(1)> Dim IstockListFull0 As String
            <VBFixedString(1)> Dim Ihotkeyshow0 As String
            <VBFixedString(1)> Dim ReselectScan0 As String
            <VBFixedString(1)> Dim AskPdaSend0 As String
            <VBFixedString(1)> Dim IDockPrint0 As String
            <VBFixedString(1)> Dim IDocketBrand0 As String
            <VBFixedString(4)> Dim IDocketPort0 As String
            <VBFixedString(6)> Dim IDocketBaud0 As String
            <VBFixedString(1)> Dim IDCuter0 As String
            <VBFixedString(1)> Dim IDrawPrint0 As String
            <VBFixedString(4)> Dim IDrawPort0 As String
            <VBFixedString(6)> Dim IDrawBaud0 As String
            <VBFixedString(1)> Dim IusePrinterOpt0 As String
            <VBFixedString(2)> Dim docLines0 As String
            <VBFixedString(40)> Dim docketName0 As String
            <VBFixedString(4)> Dim IDPictSize0 As String
            <VBFixedString(1)> Dim ExportShow0 As String
            <VBFixedString(1)> Dim ExportView0 As String
            <VBFixedString(1)> Dim DontCollate0 As String
            <VBFixedString(2)> Dim DocketWD0 As String
            <VBFixedString(1)> Dim listbooktype0 As String
            <VBFixedString(1)> Dim PayOptOnQuote0 As String
            <VBFixedString(1)> Dim noPrintQty0 As String
            <VBFixedString(1)> Dim StatementTaxInv0 As String
            <VBFixedString(1)> Dim printunitwithTax0 As String
            <VBFixedString(1)> Dim mailReadReceipt0 As String
            <VBFixedString(1)> Dim useXML20 As String
            <VBFixedString(1)> Dim buildAskQty0 As String
            <VBFixedString(26)> Dim Jobprefixlist0 As String
            <VBFixedString(2)> Dim JobDays10 As String
            <VBFixedString(2)> Dim JobDays20 As String
            <VBFixedString(2)> Dim JobDays30 As String
            <VBFixedString(2)> Dim JobDays40 As String
            <VBFixedString(1)> Dim listQuotes0 As String
            <VBFixedString(1)> Dim TaxxQut0 As String

            <VBFixedString(1)> Dim RepNoPrt0 As String
            <VBFixedString(1)> Dim vlineJobPrint0 As String
            <VBFixedString(1)> Dim PrintBin0 As String
            <VBFixedString(1)> Dim AutoPicShow0 As String
            <VBFixedString(1)> Dim TwoAddress0 As String
            <VBFixedString(1)> Dim copyemail0 As String
            <VBFixedString(1)> Dim allacttotals0 As String
            <VBFixedString(1)> Dim Sign40 As String
            <VBFixedString(1)> Dim ScrNo0 As String
            <VBFixedString(1)> Dim LStkXtax0 As String
            <VBFixedString(1)> Dim servPrt0 As String
            <VBFixedString(1)> Dim PrtCatNum0 As String
            <VBFixedString(1)> Dim Prtdiscount0 As String
            <VBFixedString(1)> Dim condPaid0 As String
            '
            <VBFixedString(1)> Dim conditionsF20 As String
            <VBFixedString(1)> Dim WeightCalc0 As String
            <VBFixedString(1)> Dim Proforma0 As String
            <VBFixedString(20)> Dim PrintFont0 As String
            <VBFixedString(1)> Dim noEmailPr0 As String
            <VBFixedString(1)> Dim QtyAdjust0 As String
            '
            <VBFixedString(1)> Dim findother0 As String
            <VBFixedString(1)> Dim findnote0 As String
            '
            <VBFixedString(1135)> Dim spare0 As String
        End Structure
        ''' <summary>
        ''' The 2560-character width is twenty 128-character InvLine records. strivbot1 has the same
        ''' width as one string.
        ''' </summary>
        Public Structure ivbot1
            <VBFixedString(2560)> Dim line0() As InvLine

        End Structure
        ''' <summary>
        ''' The 7680-character width is sixty 128-character InvLine records. strivbot2 has the same
        ''' width as one string.
        ''' </summary>
        Public Structure ivbot2
            <VBFixedString(7680)> Dim line0() As InvLine

        End Structure

        ''lastinvato__________________________________________________
        Public Structure lastinvNo
            <VBFixedString(10)> Dim Number0 As String
        End Structure

        Public Structure memo
            <VBFixedString(256)> Dim TextMemo0 As String
        End Structure
        Public Structure notes
            <VBFixedString(2000)> Dim TextNotes0 As String
        End Structure

        Public Structure pinSetup
            <VBFixedString(4)> Dim pinMaster0 As String
            <VBFixedString(4)> Dim pinBackup0 As String
            <VBFixedString(4)> Dim pinUNins0 As String
            <VBFixedString(4)> Dim pinPhone0 As String
            <VBFixedString(4)> Dim pinDiary0 As String
            <VBFixedString(4)> Dim pinPrice0 As String
            <VBFixedString(4)> Dim pinOrder0 As String
            <VBFixedString(4)> Dim pinCredit0 As String
            <VBFixedString(4)> Dim pinPoint0 As String
            <VBFixedString(4)> Dim pinLedger0 As String
            <VBFixedString(4)> Dim pinInvoice0 As String
            <VBFixedString(4)> Dim pinChangeiv0 As String
            <VBFixedString(4)> Dim pincredlimit0 As String
            <VBFixedString(4)> Dim pinChangeOrd0 As String
            <VBFixedString(4)> Dim pinChangePos0 As String
            <VBFixedString(4)> Dim pinChangeSk0 As String
            <VBFixedString(4)> Dim pinArchive0 As String
            <VBFixedString(4)> Dim pinPosSetup0 As String
            <VBFixedString(4)> Dim pinwages0 As String
            <VBFixedString(1)> Dim SSL0 As String
            <VBFixedString(3)> Dim port0 As String
            <VBFixedString(12)> Dim notused0 As String
            <VBFixedString(40)> Dim EmailAdd0 As String
            <VBFixedString(1)> Dim useOutlook0 As String
            <VBFixedString(2)> Dim user0 As String
            <VBFixedString(1)> Dim catsort0 As String
            <VBFixedString(4)> Dim PhComPort0 As String
            <VBFixedString(6)> Dim PhBaudRate0 As String
            <VBFixedString(40)> Dim smtpUser0 As String
            <VBFixedString(1)> Dim GetContacts0 As String
            <VBFixedString(50)> Dim EmailSMTP0 As String
            <VBFixedString(1)> Dim AcctCk0 As String
            <VBFixedString(1)> Dim NameCk0 As String
            <VBFixedString(1)> Dim InvoiceCk0 As String
            <VBFixedString(1)> Dim chekCk0 As String
            <VBFixedString(1)> Dim DesCk0 As String
            <VBFixedString(1)> Dim OrderCk0 As String
            <VBFixedString(1)> Dim RemitCk0 As String
            <VBFixedString(1)> Dim DepositCk0 As String
            <VBFixedString(1)> Dim bknamCk0 As String
            <VBFixedString(1)> Dim AccNamCk0 As String
            <VBFixedString(1)> Dim BranchCk0 As String
            <VBFixedString(1)> Dim MaxList0 As String
            <VBFixedString(1)> Dim Maxheight0 As String
            <VBFixedString(1)> Dim scrollbut0 As String
            <VBFixedString(1)> Dim autoKeys0 As String
            <VBFixedString(1)> Dim keysOn0 As String
            <VBFixedString(1)> Dim letterheadnum0 As String
            <VBFixedString(1)> Dim autohideoff0 As String
            <VBFixedString(100)> Dim cloudDrive0 As String
            <VBFixedString(1)> Dim bulkdepCk0 As String
            <VBFixedString(20)> Dim smtpPassword0 As String

            <VBFixedString(124)> Dim spare0 As String
        End Structure

        Public Structure posCompSetup
            <VBFixedString(3)> Dim TOPaline0 As String
            <VBFixedString(3)> Dim LEFTaline0 As String
            <VBFixedString(1)> Dim findName0 As String
            <VBFixedString(1)> Dim findFirstName0 As String
            <VBFixedString(1)> Dim findAddress0 As String
            <VBFixedString(1)> Dim findCity0 As String
            <VBFixedString(1)> Dim findPostCode0 As String
            <VBFixedString(1)> Dim findPhone0 As String
            <VBFixedString(1)> Dim findContact0 As String
            <VBFixedString(1)> Dim findSpare0 As String
            <VBFixedString(1)> Dim findCode0 As String
            <VBFixedString(1)> Dim findmob0 As String
            <VBFixedString(1)> Dim findemail0 As String
            <VBFixedString(1)> Dim GST0 As String
            <VBFixedString(1)> Dim autotax0 As String
            <VBFixedString(1)> Dim round0 As String
            <VBFixedString(1)> Dim Calc4Dec0 As String
            <VBFixedString(60)> Dim invnote10 As String
            <VBFixedString(60)> Dim invnote20 As String
            <VBFixedString(60)> Dim notPaidNote0 As String
            <VBFixedString(60)> Dim LaybuyNote0 As String
            <VBFixedString(60)> Dim HireNote0 As String
            <VBFixedString(60)> Dim paidNote0 As String
            <VBFixedString(3)> Dim incat0 As String
            <VBFixedString(2)> Dim inbank0 As String
            <VBFixedString(1)> Dim printLhead0 As String
            <VBFixedString(1)> Dim printBox0 As String
            <VBFixedString(1)> Dim blueBox0 As String
            <VBFixedString(1)> Dim Printretail0 As String
            <VBFixedString(1)> Dim printExTax0 As String
            <VBFixedString(1)> Dim printNoPart0 As String
            <VBFixedString(1)> Dim ColumnPart0 As String
            <VBFixedString(1)> Dim AskAmounts0 As String
            <VBFixedString(1)> Dim InvStatement0 As String
            <VBFixedString(1)> Dim InvLayout0 As String
            <VBFixedString(1)> Dim IxTwo0 As String
            <VBFixedString(8)> Dim PartFileName0 As String
            <VBFixedString(1)> Dim Isoundoff0 As String
            <VBFixedString(1)> Dim IAskQut0 As String
            <VBFixedString(1)> Dim IAskPrice0 As String
            <VBFixedString(1)> Dim IAskDis0 As String
            <VBFixedString(1)> Dim DontCollate0 As String
            <VBFixedString(1)> Dim findreturn0 As String
            <VBFixedString(1)> Dim findpartnum0 As String
            <VBFixedString(1)> Dim findpartdes0 As String
            <VBFixedString(1)> Dim findpartcatalog0 As String
            <VBFixedString(1)> Dim findpartgroup0 As String
            <VBFixedString(1)> Dim findpartnote0 As String
            <VBFixedString(30)> Dim condition0 As String
            <VBFixedString(1)> Dim condPrn0 As String
            <VBFixedString(1)> Dim PrintTaxPrice0 As String
            <VBFixedString(1)> Dim Alwaysprint0 As String
            <VBFixedString(1)> Dim Ihotkeyshow0 As String
            <VBFixedString(1)> Dim AskOrderNo0 As String
            <VBFixedString(1)> Dim IDockPrint0 As String
            <VBFixedString(1)> Dim IDocketBrand0 As String
            <VBFixedString(4)> Dim IDocketPort0 As String
            <VBFixedString(6)> Dim IDocketBaud0 As String
            <VBFixedString(1)> Dim IDCuter0 As String
            <VBFixedString(1)> Dim IDrawPrint0 As String
            <VBFixedString(4)> Dim IDrawPort0 As String
            <VBFixedString(6)> Dim IDrawBaud0 As String
            <VBFixedString(1)> Dim IusePrinterOpt0 As String
            <VBFixedString(2)> Dim docLines0 As String
            <VBFixedString(40)> Dim docketName0 As String
            <VBFixedString(4)> Dim IDPictSize0 As String
            <VBFixedString(2)> Dim DocketWD0 As String
            <VBFixedString(1)> Dim poleOn0 As String
            <VBFixedString(4)> Dim polePort0 As String
            <VBFixedString(6)> Dim poleBaud0 As String
            <VBFixedString(1)> Dim StopDrawCards0 As String
            <VBFixedString(1)> Dim itemsOnPole0 As String
            <VBFixedString(1)> Dim poleType0 As String
            <VBFixedString(52)> Dim poleMess0 As String
            <VBFixedString(1)> Dim StaffLocked0 As String
            <VBFixedString(1)> Dim StaffAsk0 As String
            <VBFixedString(1)> Dim CustomerAsk0 As String
            <VBFixedString(1)> Dim ivprefix0 As String
            <VBFixedString(1)> Dim logByInv0 As String
            <VBFixedString(1)> Dim KeepDaysTakings0 As String
            <VBFixedString(1)> Dim KeepArchives0 As String
            <VBFixedString(1)> Dim AskchequeNo0 As String
            <VBFixedString(1)> Dim AllToInvoicing0 As String
            <VBFixedString(1)> Dim MustHave8days0 As String
            <VBFixedString(1)> Dim Printlaybyx20 As String
            <VBFixedString(1)> Dim listbooktype0 As String
            <VBFixedString(1)> Dim Customerlistshow0 As String
            <VBFixedString(1)> Dim showcost0 As String
            <VBFixedString(1)> Dim ArchPinLock0 As String
            <VBFixedString(1)> Dim smallreceipt0 As String
            <VBFixedString(1)> Dim OrderOnlyUnpaid0 As String
            <VBFixedString(1)> Dim listunpaidCk0 As String
            <VBFixedString(1)> Dim QCashCk0 As String
            <VBFixedString(1)> Dim CashOutCk0 As String
            <VBFixedString(1)> Dim AddAndPhSet0 As String
            <VBFixedString(1)> Dim hidelayby0 As String
            <VBFixedString(10)> Dim defaultTillFloat0 As String
            <VBFixedString(10)> Dim spare10_0 As String
            <VBFixedString(1)> Dim dontShowOutStanding0 As String
            <VBFixedString(1)> Dim printunitwithTax0 As String
            <VBFixedString(1)> Dim pricePinLock0 As String
            <VBFixedString(1)> Dim dissPinLock0 As String
            <VBFixedString(1)> Dim editPinLock0 As String
            <VBFixedString(1)> Dim hotPinLock0 As String
            <VBFixedString(1)> Dim totPinLock0 As String
            <VBFixedString(1)> Dim LineDiscountShow0 As String
            <VBFixedString(4)> Dim spare4_0 As String
            <VBFixedString(1)> Dim buildAskQty0 As String

            <VBFixedString(1)> Dim PrintAccountx20 As String
            <VBFixedString(1)> Dim AlwaysPrintAccount0 As String
            <VBFixedString(1)> Dim chkbutOpt0 As String
            <VBFixedString(1)> Dim usertypeIn0 As String

            <VBFixedString(1)> Dim Sign40 As String
            <VBFixedString(1)> Dim ScrNo0 As String

            <VBFixedString(3)> Dim SBPrefix0 As String
            <VBFixedString(2)> Dim SBPartStart0 As String
            <VBFixedString(2)> Dim SBPartEnd0 As String
            <VBFixedString(2)> Dim SBPriceStart0 As String
            <VBFixedString(2)> Dim SBPriceEnd0 As String

            <VBFixedString(1)> Dim mailReadReceipt0 As String
            <VBFixedString(1)> Dim copyemail0 As String
            <VBFixedString(45)> Dim EmailDefault0 As String
            <VBFixedString(1)> Dim jobcardbut0 As String
            '
            <VBFixedString(1)> Dim Prtdiscount0 As String
            <VBFixedString(1)> Dim condPaid0 As String
            <VBFixedString(10)> Dim takdate0 As String
            <VBFixedString(1)> Dim allto5cent0 As String

            <VBFixedString(20)> Dim Printfont0 As String
            <VBFixedString(1)> Dim findother0 As String
            <VBFixedString(1)> Dim findnote0 As String
            <VBFixedString(1303)> Dim spare0 As String
        End Structure
        ''' <summary>
        ''' The 12800-character width is eighty 160-character POSLine records, which is posbotln.
        ''' </summary>
        Public Structure posbot
            <VBFixedString(12800)> Dim posItem0() As POSLine

        End Structure
        Public Structure recentcust
            <VBFixedString(35)> Dim recentcust0 As String
        End Structure
        ''' <summary>
        ''' The 624-character width is thirteen salerec entries of 48 characters (four 12-character
        ''' amounts), which is saleLn.
        ''' </summary>
        Public Structure salefile
            <VBFixedString(624)> Dim salesmonth0() As salerec
        End Structure
        Public Structure salerec
            <VBFixedString(12)> Dim partcost0 As String
            <VBFixedString(12)> Dim partSoldEx0 As String
            <VBFixedString(12)> Dim partsold0 As String
            <VBFixedString(12)> Dim partsoldQut0 As String
        End Structure
        Public Structure strivbot1                                                ' array structure to scan with'
            <VBFixedString(2560)> Dim str0 As String
        End Structure
        Public Structure strivbot2                                                ' array structure to scan with'
            <VBFixedString(7680)> Dim str20 As String
        End Structure
        ''
        Public Eboxtext As TextBox
        Public bizName As String
        Public caseShowMsg As Integer
        Public tagCompany As Integer
        Public cashoutTag As Integer
        Public SkipPayWizzTag As Integer
        Public jobtag As Integer
        Public Rub As String
        Public A As String
        Public B As String
        Public C As String
        Public D As String
        Public F As String
        Public sel As String
        Public I As Integer
        Public J As Integer
        Public CNT As Integer
        Public K As Integer
        Public P As Integer
        Public copys As Integer
        Public H As Integer
        Public nogst As Integer
        Public cost As Decimal
        Public subtot As Decimal
        Public tot1 As Decimal
        Public tot As Decimal
        Public Gtot As Decimal
        Public temptot As Decimal
        Public taxtot As Decimal
        ''' <summary>
        ''' Working amount that postop.ToString writes for keys 8 and 9. Building those keys changes
        ''' this shared value as a side effect.
        ''' </summary>
        Public temprub As Decimal
        ''' <summary>
        ''' Also written by GettaxonsubF as the price-to-tax ratio, so any value kept here is lost
        ''' after that call.
        ''' </summary>
        Public tax As Decimal
        Public sell As Decimal
        Public qty As Decimal
        Public cashout As Decimal
        Public PointsTot As Decimal
        Public tendedtot As Decimal
        Public TaxPer As Decimal
        Public costTot As Decimal
        Public ivTotAmt As Decimal
        Public ivTotTax As Decimal
        Public ivPointsTot As Decimal
        Public ivPartPaid As Decimal
        Public ivcashout As Decimal
        Public keysfind As String
        Public scrollbut As Integer
        Public keyrept As Integer
        Public Row As Integer
        Public lastrow As Integer
        Public paidamt As Decimal
        Public changeamount As String
        Public lastrecin As String
        Public catnum As Integer
        Public catexit As Integer
        Public NetPath As String
        Public computer As String
        Public pin As String
        Public holdgetnameTag As Integer
        Public memoPath As String
        Public custlisttype As Integer
        Public password As Integer
        Public loadtest As Integer
        Public current() As Decimal
        Public Due() As Decimal
        Public overDue() As Decimal
        Public Ovduecnt As Decimal
        Public Duecnt As Decimal
        Public FILENAME As String
        Public emailname As String
        Public emailCleantag As Integer
        Public pinUnlocked As Integer
        Public conpos As Integer
        Public stopcredit As Integer
        Public creditBal As Decimal
        Public payoptPrn As Integer
        Public printToT As Integer
        Public TaxTotal As Decimal
        Public PointsTotal As Decimal
        Public ivlin As Integer
        Public exportboxs As Integer
        Public holdlistindex As Integer
        Public listreturn As Integer
        Public Round As Decimal
        Public negtag As Integer
        Public formname As Form
        Public toppos As Integer
        Public nextinvshow As Integer
        Public acttag As Integer
        Public message1 As String
        Public tagemailno As Integer
        Public emailType As Integer
        Public ivemailto As String
        Public redone As Integer
        Public banknum As Integer
        Public banklistindex As Integer
        Public firstmonth As Integer
        Public lastmonth As Integer
        Public taxyear As String
        ''' <summary>
        ''' Set by loaddate as year×360 + month×30 + day. It counts every month as 30 days, so it
        ''' orders dates correctly but only approximates the number of days between them.
        ''' </summary>
        Public todaynumber As Double
        Public todayDate As String
        Public datemonth0 As String
        Public datedash0 As String
        Public dateyear0 As String
        Public dateday0 As String
        Public tomorrow0 As Date
        <VBFixedString(7)> Public filedate0 As String
        Public dayFileNameDate As String
        Public finddata As String
        Public toptext As String
        Public listtot As Decimal
        Public sublisttot As Decimal
        Public listpaid As Decimal
        Public sublistpaid As Decimal
        Public listNPaid As Decimal
        Public sublistNPaid As Decimal
        Public listallnum As Integer
        Public listallindex As Integer
        Public viewtype As Integer
        Public doctype As Integer
        Public nopt As Integer
        Public takdate As Date
        Public archtype As Decimal
        Public archreturn As Integer
        Public invreturn As Integer
        Public arctot As Decimal
        Public subarctot As Decimal
        Public archpaid As Decimal
        Public subarchpaid As Decimal
        Public archNPaid As Decimal
        Public subarchNPaid As Decimal
        Public archCashout As Decimal
        Public subarchCashout As Decimal
        Public archCash As Decimal
        Public subarchCash As Decimal
        Public archChq As Decimal
        Public subarchChq As Decimal
        Public archEftpos As Decimal
        Public subarchEftpos As Decimal
        Public archCards As Decimal
        Public subarchCards As Decimal
        Public archTax As Decimal
        Public subarchTax As Decimal
        Public archcost As Decimal
        Public subarchcost As Decimal
        Public lcount As Integer
        Public findarchive As Integer
        Public archallnum As Integer
        Public archiveRecnum As Integer
        Public archallindex As Integer
        Public aDay As Integer
        Public aMonth As Integer
        Public aYear As Integer
        Public atill As Integer
        Public Sarctot As Decimal
        Public subSarctot As Decimal
        Public SarchProf As Decimal
        Public subSarchProf As Decimal
        Public SarchGP As Decimal
        Public subSarchGP As Decimal
        Public Sarchnum As Integer
        Public Sarchindex As Integer
        Public lastinvNo0 As lastinvNo
        Public oldInvPartPaid As Decimal
        Public Utilfile0 As Utilfil
        Public AllSetup0 As AllSetup
        Public parch0() As POSLine
        Public salesarchendi As Integer
        Public temp0() As POSLine
        Public tempENDI As Integer
        Public ivtaged() As String
        Public lastposline0 As POSLine
        ''' <summary>
        ''' The current sale's lines, up to 80 POSLine entries; PosTop0 below is its header.
        ''' </summary>
        Public posBot0 As posbot
        Public PosTop0 As postop
        Public PosTopArch0 As postop
        Public toparay0() As postop
        Public postopendi As Integer
        Public TillDrawCnt0 As TillDrawCnt
        Public DaysTake0 As daysTake
        Public DayTaketop As Integer
        Public DayTakeAy0() As daysTake
        Public taxontype() As Decimal
        Public taxontypeTill() As Decimal
        Public IvTopRec0 As InvTop
        Public IvToptemp0 As InvTop
        Public IvAray0() As InvTop
        Public IvArayEndi As Integer
        Public IvArayRecNum As Integer
        Public ivpayaray0() As InvTop
        Public Paycount As Integer
        Public InvEndi As Integer
        Public InvNumber As Integer
        Public Pre As String
        Public newinvtag As Integer
        Public statName As String
        Public archInvNum As String
        Public IvBot10 As ivbot1
        Public strivbot10 As strivbot1
        Public IvBot20 As ivbot2
        Public strivbot20 As strivbot2
        Public invStatementAray0() As invStatementAray
        Public stateEndi As Integer
        Public contactaray0 As caray
        Public memo0 As memo
        Public notes0 As notes
        'cust file'
        Public CUSTNEW As Integer
        Public CUSTfindList As Integer
        Public custlistnum As Integer
        Public custlistindex As Integer
        Public FindText As String
        Public FindLett As String
        Public subfind As Integer
        Public findaray0() As cust
        Public custrec0 As cust
        Public CHECKcust0 As cust
        Public custaray0() As cust
        Public custendi As Integer
        Public custrecnum As Integer
        Public custtemparay0() As cust
        Public custtempendi As Integer
        Public rcb0 As recentcust
        'partnum record file'
        Public partrec0 As Partrec
        Public linkpartrec0 As Partrec
        Public part0() As Partrec
        Public parttemp0() As Partrec
        Public Buildrec0 As Partrec
        Public partarayENDI As Integer
        Public temparayENDI As Integer
        ''' <summary>
        ''' Fixed length of a Partrec record.
        ''' </summary>
        Public Const partln As Integer = 448
        Public salefileRec0 As salefile
        'Ledger record file'
        Public LEDrec0 As LedReccord
        Public ledrecnum As Integer
        'Remittance record file'
        Public remitNum As String
        'Save Remit Copy record'
        Public Const RCln As Integer = 320
        Public savestruct0 As SAVESTRUCT
        Public deposENDI As Integer
        Public deposrec As Integer
        Public CATREC0 As catarray
        ''ivcompsetup______________________________________________________________________
        Public ivCompSetup0 As ivCompSetup
        ''posCOMPsetup_______________________________________________________
        Public posCompSetup0 As posCompSetup
        'pin setup file'
        Public pinSetup0 As pinSetup
        'Build file'
        Public PartBuild0() As PartBuild
        Public buildendi As Integer
        Public buildFileNum As Integer
        Public buildtag As Integer
        Public buildpart As String
        Public BUILDamt As Decimal
        Public bldfile As String
        'memo message file'
        Public memoendi As Integer
        Public memorec0 As MemoRec
        Public mtemprec0 As MemoRec
        Public memoaray0() As MemoRec
        'hotkey array'
        Public hotkey0() As hotkey
        Public hotkeynum As Integer
        Public hotmenu As Integer
        Public LogoImage As Bitmap
        Public payImage1 As Bitmap
        Public payImage2 As Bitmap
        Public payImage3 As Bitmap
        Public payImage4 As Bitmap
        Public checkstop As Integer = 0
        ''' <summary>
        ''' Currency symbol taken from the current culture's format of zero: for "$0.00" the first
        ''' "0" is at index 1, so Left keeps "$". Where the culture puts the symbol after the
        ''' number, the first "0" is at index 0 and CY is empty.
        ''' </summary>
        Public CY As String = Left(Format(0, "c"), Format(0, "c").IndexOf("0"))
        Public CF As String = "0.00"
        Public restart As Integer = 0
        Public taxL As String = "GST"
        Public mailSent As Boolean = False
        Public custeditTag As Integer = 0
        Public pageNum As Integer = 1
        Public newpage As Integer = 0
        ''' <summary>
        ''' Record lengths. Each one equals the VBFixedString widths of its structure added up, for
        ''' example 160 for POSLine, 350 for postop, 640 for InvTop, 128 per InvLine times 20 or 60
        ''' for the two invoice-line blocks, and 208 for daysTake.
        ''' </summary>
        Public utln As Integer = 1275
        Public SUln As Integer = 1536
        Public poslineLn As Integer = 160
        Public posbotln As Integer = 12800
        Public postopln As Integer = 350
        Public DayTakeLn As Integer = 208
        Public IvTopLn As Integer = 640
        Public IvbotLn As Integer = 2560
        Public Ivbot2Ln As Integer = 7680
        ''' <summary>
        ''' Declared with upper bound 80, so each array has 81 entries, indexed 0 to 80.
        ''' </summary>
        Public ivlist0(80) As InvLine
        Public IvListOrig0(80) As InvLine
        Public custln As Integer = 576
        Public csort As Integer = 1
        Public saleLn As Integer = 624
        Public depln As Integer = 32
        Public deposit0(500) As depositnumfile
        Public bkln As Integer = 96
        Public bank0(40) As bank
        Public User0(50) As User
        Public Userln As Integer = 70
        ''' <summary>
        ''' Per-user totals: 51 users by 4 columns, matching the 0-to-50 range of User0.
        ''' </summary>
        Public usertot0(50, 3) As Decimal
        Public cat0(155) As catarray
        Public catln As Integer = 64
        Public compsetupln As Integer = 2048
        Public posCompSetupln As Integer = 2048
        Public pinsetupln As Integer = 500
        Public buildln As Integer = 96
        Public memoLn As Integer = 1120
        Public hotln As Integer = 80
        Public HEAD0(18) As head


        ' records and file clean procedures
        Public Sub cleanposbot(ByRef posItem0 As POSLine)
            ' Fills each field with blanks exactly as wide as the field, so the line is blank but
            ' still full width. The structure is passed ByRef, so the caller's element is cleared
            ' in place.
            posItem0.recordNum0 = Space(5)
            posItem0.FileName0 = Space(8)
            posItem0.Qty0 = Space(6)
            posItem0.partnum0 = Space(15)
            posItem0.partname0 = Space(45)
            posItem0.Points0 = Space(1)
            posItem0.cost0 = Space(10)
            posItem0.tax0 = Space(4)
            posItem0.Sell0 = Space(10)
            posItem0.Retail0 = Space(10)
            posItem0.Bulk0 = Space(10)
            posItem0.Trade0 = Space(10)
            posItem0.Wholesale0 = Space(10)
            posItem0.TaxBeforMarkup0 = Space(1)
            posItem0.linkQty0 = Space(6)
            posItem0.posInvRecnum0 = Space(7)
            posItem0.spare0 = Space(2)
        End Sub
        ''' <summary>
        ''' Resets the shared sale header PosTop0 to a new cash sale: customer text, account "
        ''' 1", status "N", rate "R", tax flag "0", time "00:00" and till "00". Amounts and address
        ''' fields become blanks of their own widths.
        ''' </summary>
        Public Sub cleanpostop()
            'postop'
            PosTop0.recordnum0 = Space(5)
            PosTop0.day0 = Space(2)
            PosTop0.month0 = Space(2)
            PosTop0.year0 = Space(4)
            PosTop0.invoiceNo0 = Space(8)
            PosTop0.Name0 = "** Cash Sale **"
            PosTop0.add0 = Space(40)
            PosTop0.city0 = Space(30)
            PosTop0.post0 = Space(8)
            PosTop0.Staff0 = Space(2)
            PosTop0.taxempt0 = "0"
            PosTop0.ph0 = Space(14)
            ' The account number is right-aligned in its five characters, so Val reads it as 1 and
            ' padded keys compare correctly.
            PosTop0.actnum0 = "    1"
            PosTop0.Stat0 = "N"
            PosTop0.tottax0 = Space(9)
            PosTop0.total0 = Space(10)
            PosTop0.cashout0 = Space(10)
            PosTop0.partpaid0 = Space(10)
            PosTop0.cost0 = Space(10)
            'payment amounts'
            PosTop0.cash0 = Space(10)
            PosTop0.Cheque0 = Space(10)
            PosTop0.card10 = Space(10)
            PosTop0.card20 = Space(10)
            PosTop0.card30 = Space(10)
            PosTop0.card40 = Space(10)
            PosTop0.card50 = Space(10)
            PosTop0.eftpos0 = Space(10)
            PosTop0.tended0 = Space(10)
            PosTop0.rate0 = "R"
            PosTop0.orderNo0 = Space(15)
            PosTop0.chequeNo0 = Space(10)
            PosTop0.points0 = Space(10)
            PosTop0.loadedInv0 = "0"
            PosTop0.ivtime0 = "00:00"
            PosTop0.Tillnum0 = "00"
            PosTop0.spare70 = Space(7)
        End Sub
        ''' <summary>
        ''' Resets an invoice header to a new-invoice state. Flags become "0", the term becomes
        ''' seven days ("07" with "D"), and the invoice date is taken from the date strings loaddate
        ''' fills. recordnum0 is not assigned, so it keeps whatever value the header already held.
        ''' </summary>
        Public Sub cleanInvTop(ByRef invtopclean0 As InvTop)

            invtopclean0.IPre0 = Space(1)
            invtopclean0.Stat0 = Space(1)
            invtopclean0.printStat0 = "0"
            invtopclean0.PageLen0 = " 0"
            invtopclean0.Page2recnum0 = Space(5)
            invtopclean0.Actnum0 = Space(5)
            invtopclean0.LinkedActnum0 = Space(5)
            invtopclean0.name0 = Space(40)
            invtopclean0.first0 = Space(15)
            invtopclean0.contact0 = Space(30)
            invtopclean0.add0 = Space(50)
            invtopclean0.city0 = Space(40)
            invtopclean0.post0 = Space(8)
            invtopclean0.Dadd0 = Space(50)
            invtopclean0.Dcity0 = Space(40)
            invtopclean0.Dpost0 = Space(8)
            invtopclean0.add2tag0 = "0"
            invtopclean0.sentEmail0 = "0"
            invtopclean0.ph0 = Space(14)
            invtopclean0.fax0 = Space(14)
            invtopclean0.MOB0 = Space(14)
            invtopclean0.term0 = "07"
            invtopclean0.rate0 = "R"
            invtopclean0.md0 = "D"
            ' These copy dateday0, datemonth0 and dateyear0 as they stand, so loaddate must have
            ' run first or the date fields receive nothing.
            invtopclean0.IDay0 = dateday0
            invtopclean0.IMonth0 = datemonth0
            invtopclean0.IYear0 = dateyear0
            invtopclean0.order0 = Space(16)
            invtopclean0.spare10 = Space(16)
            invtopclean0.code0 = Space(16)
            invtopclean0.job0 = Space(16)
            invtopclean0.taxnum0 = Space(14)     '  = Tax number'
            ' Creation date as year, month and day, eight characters that fill crdate0 and sort in
            ' calendar order under InvTop key 6.
            invtopclean0.crdate0 = dateyear0 & datemonth0 & dateday0
            invtopclean0.invTotal0 = Space(11)
            invtopclean0.PartPaid0 = Space(10)
            invtopclean0.LabourTot0 = Space(10)
            invtopclean0.invtaxtot0 = Space(10)
            invtopclean0.ProfitXTaxTot0 = Space(10)
            invtopclean0.pointBAL0 = Space(14)
            invtopclean0.Staff0 = Space(2)
            invtopclean0.contactnum0 = "1"
            invtopclean0.PaymentType0 = Space(10)
            invtopclean0.locktag0 = "0"
            invtopclean0.doctag0 = "0"
            invtopclean0.hiretag0 = "0"
            invtopclean0.ArayRecNum0 = Space(5)    '  = Record Number from AccountAray'
            invtopclean0.time0 = Space(5)   '  = IvTime'
            invtopclean0.pda0 = Space(5)    '  = used for holding pda number from pda file'
            invtopclean0.ServiceMan0 = "00"
            invtopclean0.JobStat0 = "0"
            invtopclean0.Jobclass0 = Space(1)
            invtopclean0.JobHours0 = Space(4)
            invtopclean0.emailIv0 = Space(48)
            invtopclean0.spare0 = Space(40)
        End Sub

        ''' <summary>
        ''' Resets one invoice line. Most fields become blanks of their width, but the points flag
        ''' and the tax-before-markup flag are copied from the setup record, so a new line starts
        ''' with the shop's defaults.
        ''' </summary>
        Public Sub cleanInvline(ByRef invLineClean0 As InvLine)

            invLineClean0.recordNum0 = Space(5)
            invLineClean0.FileName0 = Space(8)
            invLineClean0.Qty0 = Space(6)
            invLineClean0.partnum0 = Space(15)
            invLineClean0.partname0 = Space(45)
            invLineClean0.Points0 = Trim(AllSetup0.PointsPerDoll0)
            invLineClean0.cost0 = Space(10)
            invLineClean0.tax0 = Space(4)
            invLineClean0.Sell0 = Space(10)
            ' Retail starts as "0" followed by nine spaces, the full ten characters, so Val reads
            ' it as zero rather than blank.
            invLineClean0.Retail0 = ("0" & Space(9))
            ' Passing the setup flag through Val and back to text means a blank or non-numeric
            ' setting is stored as "0".
            invLineClean0.TaxBeforMarkup0 = Val(AllSetup0.TaxBeforMarkup0).ToString
            invLineClean0.bin0 = Space(6)
            invLineClean0.linkQty0 = Space(6)                              ' used for holding qty used by linked parts to main part'
            invLineClean0.spare0 = " "
        End Sub


        ''' <summary>
        ''' Resets the shared customer record custrec0 for a new customer. Text fields get a single
        ''' space rather than their full width, and default flags are set: term "5" with "D", rate
        ''' "R", one contact, points off. custnum0 is not assigned, so it keeps its current value.
        ''' </summary>
        Public Sub ClearcustRecord()
            custrec0.name0 = " "
            custrec0.first0 = " "
            custrec0.contact0 = " "
            custrec0.add0 = "  "
            custrec0.city0 = " "
            custrec0.post0 = " "
            custrec0.ph0 = " "
            custrec0.fax0 = " "
            custrec0.MOB0 = " "
            custrec0.term0 = "5"
            custrec0.spare10 = " "
            custrec0.code0 = " "
            custrec0.pointYN0 = "0"
            custrec0.pointBAL0 = "0"
            custrec0.lastinv0 = " "
            custrec0.lastdate0 = " "
            custrec0.rate0 = "R"
            custrec0.md0 = "D"
            custrec0.credact0 = " "
            custrec0.taxnum0 = " "
            custrec0.serday0 = " "
            custrec0.email0 = " "
            custrec0.LINK0 = " "
            custrec0.add2Tag0 = "0"
            custrec0.Dadd0 = " "
            custrec0.Dcity0 = " "
            custrec0.Dpost0 = " "
            custrec0.locktag0 = "0"
            custrec0.doc0 = "0"
            custrec0.ccat0 = "0"
            custrec0.ActToPay0 = "0"
            custrec0.ActType0 = "0"
            custrec0.spare0 = Space(13)
            custrec0.employtag0 = " "
            custrec0.contactNum0 = "1"
            custrec0.chTag0 = " "
            custrec0.nogstTag0 = " "
            custrec0.deActive0 = " "
            custrec0.CredLimit0 = " "
            custrec0.spare20 = " "
            custrec0.SMSF0 = "0"
            custrec0.SupWAdd0 = " "
            custrec0.free0 = " "
            '
        End Sub

        ''' <summary>
        ''' Fills the shared date strings from the current clock, then derives the tax year, the
        ''' numeric day, month and year, and tomorrow's date. Other routines, such as cleanInvTop,
        ''' read these fields afterwards.
        ''' </summary>
        Public Sub loaddate()
            ' Str puts a leading space before a positive number, so LTrim or Mid from position 2
            ' removes it. Right("0" & ..., 2) pads a one-digit month, turning 3 into "03".
            ' todayDate ends up as month, dash, four-digit year.
            todayDate = Right("0" & LTrim(Str(Month(Now))), 2) & "-" & Mid(Str(Year(Now)), 2, 4)
            dateday0 = Right("0" & LTrim(Str(DateAndTime.Day(Now))), 2)
            datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
            datedash0 = "-"
            dateyear0 = Mid(Str(Year(Now)), 2, 4)
            ' Year×360 plus month×30 plus day. For month 3, day 15 of year Y this is Y×360 + 90 +
            ' 15.
            todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)
            ' Must follow the assignments above, because TaxYearSet compares datemonth0 and reads
            ' dateyear0.
            TaxYearSet()
            aMonth = CInt(Val(datemonth0))
            aYear = CInt(Val(dateyear0))
            aDay = CInt(Val(dateday0))
            tomorrow0 = Now.AddDays(1)
        End Sub

        ''' <summary>
        ''' Works out the current tax year from the setup's starting month. Months after the month
        ''' before the start belong to the next year's tax year. With start 7, the last month is 6,
        ''' so month 8 of year Y gives taxyear Y+1 and month 3 gives Y.
        ''' </summary>
        Public Sub TaxYearSet()
            firstmonth = CInt(Val(AllSetup0.startmonth0))
            ' A blank or out-of-range start month (below 1 or above 12) is replaced by 7.
            If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
            lastmonth = firstmonth - 1
            ' A start in month 1 makes the last month 12. No month is greater than 12, so taxyear
            ' is then always the calendar year.
            If lastmonth = 0 Then lastmonth = 12
            If Val(datemonth0) > lastmonth Then
                taxyear = Trim(Str(Val(dateyear0) + 1))
            Else
                taxyear = Trim(dateyear0)
            End If
        End Sub

        ''' <summary>
        ''' Tax contained in a part price, scaled from a full price and the full tax amount. The
        ''' ratio FullPrice/fullTaxamt is rounded to four places, stored in the module field tax,
        ''' and divided into subPrice. With 110 and 10 the ratio is 11.0000, so a subPrice of 55
        ''' gives 5.0000. A zero subPrice or zero tax gives 0.
        ''' </summary>
        Public Function GettaxonsubF(ByVal subPrice As Decimal, ByVal FullPrice As Decimal, ByVal fullTaxamt As Decimal) As Decimal
            If subPrice = 0 Or fullTaxamt = 0 Then
                GettaxonsubF = 0
            Else
                ' If FullPrice is 0 while fullTaxamt is not, the ratio here is 0, and the Decimal
                ' division on the next line has a zero divisor.
                tax = Val(Format(FullPrice / fullTaxamt, "0.0000"))
                GettaxonsubF = Val(Format(subPrice / tax, "0.0000"))
            End If
        End Function

        ''' <summary>
        ''' When nogst is 0 the price already includes tax, and the tax share is taken out: 110 at
        ''' 10% gives 110/110×10 = 10. Otherwise tax is a percentage of cost: a cost of 50 at 10%
        ''' gives 5.
        ''' </summary>
        Public Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal
            ' Zero cost with nogst 1 assigns nothing, so the function returns Decimal's default of
            ' 0.
            If costPrice = 0 And nogst = 1 Then
            ElseIf nogst = 0 Then
                GetTaxF = FullPrice / (100 + TaxPer) * TaxPer
            Else
                GetTaxF = costPrice * (TaxPer / 100)
            End If
        End Function

        ''' <summary>
        ''' Markup percentage on cost after tax is removed from the full price. With nogst 0, a full
        ''' price of 110 at 10% and a cost of 50 gives tax 10 and (110-10-50)/50×100 = 100. With
        ''' nogst 1, tax is 5 and the result is 110. A cost of 0 returns 0 rather than dividing by
        ''' zero.
        ''' </summary>
        Public Function GetMarkupF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
            If costPrice = 0 Then
            Else
                Dim taxAmount As Decimal
                If nogst = 0 Then
                    taxAmount = FullPrice / (100 + Taxper) * Taxper
                    GetMarkupF = (FullPrice - taxAmount - costPrice) / costPrice * 100
                Else
                    taxAmount = costPrice * (Taxper / 100)
                    GetMarkupF = (FullPrice - taxAmount - costPrice) / costPrice * 100
                End If
            End If
        End Function

        ''' <summary>
        ''' Inverse of GetMarkupF. With nogst 0, a cost of 50 with 100% markup becomes 100, and 10%
        ''' tax on that gives 110. Otherwise tax is added on the cost (50+5) and markup on the cost
        ''' (50), giving 105. Fed back into GetMarkupF with nogst 1, that returns 100.
        ''' </summary>
        Public Function GetSellF(ByVal costPrice As Decimal, ByVal markup As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
            Dim sellPrice As Decimal
            If nogst = 0 Then
                sellPrice = costPrice + costPrice * (markup / 100)
                sellPrice = sellPrice + sellPrice * Taxper / 100
                Return sellPrice
            Else
                sellPrice = costPrice + costPrice * (Taxper / 100)
                sellPrice = sellPrice + costPrice * (markup / 100)
                Return sellPrice
            End If
        End Function

        ''' <summary>
        ''' Tax year of a given month and calendar year, using the firstmonth value TaxYearSet left.
        ''' If TaxYearSet has not run, firstmonth is 0 and lastmonth becomes -1, so every month is
        ''' counted into the next year. This also rewrites the shared lastmonth.
        ''' </summary>
        Public Function taxYearF(ByVal monthin As Integer, ByVal yearin As Integer) As Integer
            lastmonth = firstmonth - 1
            If lastmonth = 0 Then lastmonth = 12
            If monthin > lastmonth Then
                Return yearin + 1
            Else
                Return yearin
            End If
        End Function

        ''' <summary>
        ''' Calendar year of a month within a tax year, the reverse of taxYearF. With start 7 and
        ''' tax year Y, month 8 gives Y-1 and month 3 gives Y. Like taxYearF, it depends on
        ''' firstmonth and rewrites lastmonth.
        ''' </summary>
        Public Function YearF(ByVal monthin As Integer, ByVal taxyearin As Integer) As Integer
            lastmonth = firstmonth - 1
            If lastmonth = 0 Then lastmonth = 12
            ' A tax year of 0 means the current one, taken from the taxyear string that TaxYearSet
            ' set.
            If taxyearin = 0 Then taxyearin = CInt(Val(taxyear))
            If monthin > lastmonth Then
                Return taxyearin - 1
            Else
                Return taxyearin
            End If
        End Function

        ''' <summary>
        ''' Inserts a character after the first pos characters of the first len characters of
        ''' boxText, then advances the caller's pos by one. For "ABCD", "X", pos 2, len 4 the result
        ''' is "ABXCD" with pos 3. A pos of 0 puts the character first, and a pos of len or more
        ''' puts it after the kept text.
        ''' </summary>
        Public Function edittext(ByVal boxText As String, ByVal [char] As String, ByRef pos As Integer, ByVal len As Integer) As String
            Dim before As String = ""
            Dim after As String = ""
            If pos > 0 Then before = Mid(boxText, 1, pos)
            If pos < len Then after = Mid(boxText, pos + 1, len - pos)
            edittext = before & [char] & after
            pos = pos + 1
        End Function

        ''' <summary>
        ''' CByte raises an overflow error for any part below 0 or above 255, so out-of-range values
        ''' fail here rather than being clipped.
        ''' </summary>
        Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As Color
            Return Color.FromArgb(CByte(redn), CByte(greenn), CByte(bluen))
        End Function

        ''' <summary>
        ''' Reads the current Caps Lock state through My.Computer.Keyboard.
        ''' </summary>
        Public Function CapsLock() As Boolean
            CapsLock = My.Computer.Keyboard.CapsLock
        End Function

        ''' <summary>
        ''' Capitalises the first character and every character that follows a space, full stop or
        ''' comma, so "john smith,jr" becomes "John Smith,Jr". Text that trims to fewer than two
        ''' characters is returned as given. textdata is passed ByVal, so the caller's string is
        ''' left unchanged.
        ''' </summary>
        Public Function BCaseF(ByVal textdata As String) As String
            If Trim(textdata).Length < 2 Then
                UCase(textdata & " ")
                Return textdata
            Else
                ' The Mid statement replaces characters in place inside the local copy, keeping
                ' the length and every other character.
                Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
                Dim pos As Integer
                For pos = 2 To Len(textdata)
                    If Mid(textdata, pos - 1, 1) = " " Or Mid(textdata, pos - 1, 1) = "." Or Mid(textdata, pos - 1, 1) = "," Then Mid(textdata, pos, 1) = UCase(Mid(textdata, pos, 1))
                Next
                Return textdata
            End If
        End Function

        ''' <summary>
        ''' Draws a one-pixel border in the given colour around a control's display area. sender is
        ''' late-bound, so it must be a control that has DisplayRectangle.
        ''' </summary>
        Public Sub panborder(ByVal sender As Object, ByVal e As PaintEventArgs, ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
            Dim borderPen As New Pen(RGB(redn, Greenn, Bluen))
            Dim borderRect As Rectangle = sender.DisplayRectangle
            ' DrawRectangle draws the right and bottom edges at x+width and y+height. Shrinking
            ' both by 1 keeps those edges inside the visible area.
            borderRect.Height = borderRect.Height - 1
            borderRect.Width = borderRect.Width - 1
            e.Graphics.DrawRectangle(borderPen, borderRect)
        End Sub

        ''' <summary>
        ''' Sends a key to a list and repeats it while keyrept stays non-zero. The caller's timer is
        ''' paused during the repeat and resumed at the end. Other event code has to set keyrept to
        ''' 0 to end the repeat; without that the loop never ends.
        ''' </summary>
        Public Sub keyRepeat(ByVal keystr As String, ByRef list As ListView, ByRef timer1 As Timer)
            If timer1 IsNot Nothing Then timer1.Enabled = False
            keyrept = 1
            list.Focus()
            My.Computer.Keyboard.SendKeys(keystr, True)
            Dim count As Integer
            Dim watch As New Stopwatch
            watch.Start()
            ' Elapsed.Milliseconds is only the milliseconds part of the elapsed time (0 to 999),
            ' which is enough for this half-second wait. DoEvents lets the event that clears
            ' keyrept run.
            Do While watch.Elapsed.Milliseconds < 500
                Application.DoEvents()
                ' If keyrept is cleared during the first half second, the key is sent only once and
                ' the timer is turned on again below.
                If keyrept = 0 Then Exit Do
            Loop
            watch.Reset()
            Application.DoEvents()
            ' After the first half second the key is resent on each pass. The counting loop below
            ' adds a delay between sends, and DoEvents plus Focus keep the list receiving keys and
            ' other events while the loop runs.
            Do While keyrept <> 0
                My.Computer.Keyboard.SendKeys(keystr, True)
                count = 1
                ' The empty count to 20,000,000 only uses up time, so the repeat rate depends on
                ' processor speed.
                Do
                    count = count + 1
                Loop While count <= 20000000
                Application.DoEvents()
                list.Focus()
            Loop
            If timer1 IsNot Nothing Then timer1.Enabled = True
        End Sub

        ''' <summary>
        ''' Dials a phone number through a modem on a serial port, waits while the user picks up the
        ''' handset, then hangs up. Validation failures show a message and return before any port is
        ''' opened.
        ''' </summary>
        Public Sub DialComPort(ByVal Portnum As String, ByVal BaudRate As String, ByVal number As String)
            On Error GoTo L0
            ' Val reads leading digits, so a number that is blank or starts with a non-digit gives
            ' 0 and is refused.
            If Val(number) = 0 Then
                MsgBox("No Phone Number was found", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' The port name must begin with "COM" and the baud rate must read as non-zero. Both
            ' come from the caller's phone-dialling setup.
            If Mid(Portnum, 1, 3) <> "COM" Or Val(BaudRate) = 0 Then
                MsgBox("No Phone Dialing Setups found" & vbCr & "Check Setups in Phone Book", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' 8 data bits, no parity, one stop bit and XOn/XOff flow control.
            Dim dialPort As New SerialPort(Portnum, CInt(Val(BaudRate)), Parity.None, 8, StopBits.One)
            dialPort.NewLine = Environment.NewLine
            dialPort.DiscardNull = False
            dialPort.Handshake = Handshake.XOnXOff
            dialPort.Open()
            ' An AT dial command. The trailing ";" returns the modem to command mode after
            ' dialling, so the voice call stays up while the message box below waits. WriteLine
            ' adds NewLine after the vbCrLf already in the text.
            dialPort.WriteLine("AT&C1&D2Dt " & number & ";" & vbCrLf)
            MsgBox("Dialing " & number & " Please Pick Up Hand set and click Ok" & vbCr & "OR Press OK to Hang Up", MsgBoxStyle.Information)
            ' Runs only after the user closes the message box, so the call lasts until OK is
            ' pressed; then ATH hangs up.
            dialPort.WriteLine("ATH" & vbCrLf)
' Any error from opening or writing to the port lands here, where it is shown and the port closed.
L0:
            If Err.Number <> 0 Then MsgBox("Phone Dialing Failed" & vbCr & Err.Description, MsgBoxStyle.Critical)
            ' dialPort is Nothing if the error happened before it was created, so the check
            ' prevents a second failure while cleaning up.
            If dialPort IsNot Nothing Then dialPort.Close()
        End Sub

        ''' <summary>
        ''' Builds the path of a help file under the "help" folder of the current directory in the
        ''' shared Rub string, and starts it maximised with Process. On failure the message shows
        ''' that path.
        ''' </summary>
        Public Sub loadhelp(ByVal helpfile As String)
            Rub = CurDir() & "/help/" & helpfile
            On Error GoTo L0
            Dim helpProcess As New Process
            helpProcess.StartInfo.FileName = Rub
            helpProcess.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            helpProcess.Start()
            ' Dispose releases only this Process object; the help window that was started keeps
            ' running.
            helpProcess.Dispose()
            Exit Sub
L0:
            ' Resume Next keeps a failure inside the message box from raising a further error.
            On Error Resume Next
            MsgBox("HELP FILES COULD NOT LOAD " & Rub, MsgBoxStyle.OkOnly)
        End Sub

        ''' <summary>
        ''' Same as loadhelp, but starts a file directly in the current directory with a normal
        ''' window. It also overwrites Rub, so a path held there by an earlier call is lost.
        ''' </summary>
        Public Sub loadprogram(ByVal program As String)
            Rub = CurDir() & "/" & program
            On Error GoTo L0
            Dim programProcess As New Process
            programProcess.StartInfo.FileName = Rub
            programProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            programProcess.Start()
            programProcess.Dispose()
            Exit Sub
L0:
            On Error Resume Next
            MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub, MsgBoxStyle.OkOnly)
        End Sub
    End Module
End Namespace
