Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing.Bitmap
Imports System.Drawing
Imports System.Drawing.Color
Imports Microsoft.Office.Interop
Imports System.Collections.Generic
Imports System.Net.Mail

Module creditorModule
    ''' <summary>
    ''' One creditor entry, whose fixed-width fields sum to 256 characters, the value of RCln that
    ''' autopay passes when saving it to credrec.led. Dates are split into year0, mon0 and day0 text
    ''' fields, and amounts and the aging value are also held as text, so any comparison on them is
    ''' a comparison of strings.
    ''' </summary>
    Public Structure reccord
        <VBFixedString(5)> Dim recnum0 As String 'link to record
        <VBFixedString(3)> Dim cat0 As String 'category
        <VBFixedString(2)> Dim mon0 As String
        <VBFixedString(4)> Dim year0 As String
        <VBFixedString(2)> Dim day0 As String
        <VBFixedString(30)> Dim nam0 As String 'name of supplier 
        <VBFixedString(30)> Dim dis0 As String 'Description
        <VBFixedString(12)> Dim inv0 As String 'iv number ref number
        <VBFixedString(10)> Dim chk0 As String 'cash type
        <VBFixedString(2)> Dim BANK0 As String
        <VBFixedString(1)> Dim SupPay0 As String
        <VBFixedString(12)> Dim RecTot0 As String 'total
        <VBFixedString(12)> Dim RecPer0 As String
        <VBFixedString(12)> Dim order0 As String
        <VBFixedString(8)> Dim remit0 As String
        <VBFixedString(8)> Dim deposit0 As String
        <VBFixedString(10)> Dim tax0 As String
        <VBFixedString(6)> Dim crdate0 As String 'date entered
        <VBFixedString(1)> Dim locktag0 As String
        <VBFixedString(3)> Dim repeat0 As String  'repeat days
        ''' <summary>
        ''' Supplier number, used by AgeRecord as the index into custaray0 to find that supplier's
        ''' terms and due-date basis.
        ''' </summary>
        <VBFixedString(5)> Dim supplier0 As String
        <VBFixedString(5)> Dim supplink0 As String
        ''' <summary>
        ''' "1" marks an automatic deduction; AgeRecord queues such entries once they are due, and
        ''' ClearcredRecord starts every entry at "0".
        ''' </summary>
        <VBFixedString(1)> Dim AutoDDuct0 As String
        ''' <summary>
        ''' Days until due as written by AgeRecord, or the repeat period after autopay has posted
        ''' the entry.
        ''' </summary>
        <VBFixedString(10)> Dim Age0 As String
        <VBFixedString(6)> Dim ArayRecNum0 As String
        <VBFixedString(18)> Dim PayReferance0 As String
        ''' <summary>
        ''' Terms in days for this entry alone; 0 or blank makes AgeRecord use the supplier's term0
        ''' instead.
        ''' </summary>
        <VBFixedString(3)> Dim terms0 As String
        <VBFixedString(35)> Dim spare0 As String
        ''' <summary>
        ''' Builds the ordering key picked by SortIndex, each value from 1 to 12 having its own
        ''' branch, and gives ArayRecNum0 alone for any other value, including 0. With the fields at
        ''' their full fixed widths, as read from file, comparing two keys compares the first field
        ''' before the next, so key 1 orders by year, month and day, then name; ArayRecNum0 at the
        ''' end separates entries whose other parts are equal.
        ''' </summary>
        Public Overrides Function ToString() As String
            Const toplimit As Integer = 13
            Const bottomlimit As Integer = 0
            If SortIndex > bottomlimit And SortIndex < toplimit Then
                If SortIndex = 1 Then
                    Return (year0 & mon0 & day0 & nam0 & cat0 & inv0 & ArayRecNum0)
                ElseIf SortIndex = 2 Then
                    Return (cat0 & year0 & mon0 & nam0 & inv0 & ArayRecNum0)
                ElseIf SortIndex = 3 Then
                    Return (nam0 & year0 & mon0 & day0 & inv0 & ArayRecNum0)
                ElseIf SortIndex = 4 Then
                    Return (inv0 & year0 & mon0 & day0 & ArayRecNum0)
                ElseIf SortIndex = 5 Then
                    Return (order0 & year0 & mon0 & day0)
                ElseIf SortIndex = 6 Then
                    Return (Age0)
                ElseIf SortIndex = 7 Then
                    Return (tax0 & year0 & mon0 & day0)
                ElseIf SortIndex = 8 Then
                    Return (RecTot0)
                ElseIf SortIndex = 9 Then
                    Return (dis0)
                ElseIf SortIndex = 10 Then
                    Return (RecPer0 & year0 & mon0 & day0)
                ElseIf SortIndex = 11 Then
                    Return (supplier0 & year0 & mon0 & nam0 & inv0 & ArayRecNum0)
                ElseIf SortIndex = 12 Then
                    Return (crdate0 & nam0 & inv0 & ArayRecNum0)
                Else

                End If
            Else
                Return ArayRecNum0

            End If

        End Function
    End Structure
    ''' <summary>
    ''' One supplier record; its fields add up to 576 characters, the value of custln. term0 and md0
    ''' are read by AgeRecord as the default terms in days and the due-date basis, and contactNum0
    ''' gives the default invoice contact in getInvoiceContactF.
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
        <VBFixedString(1)> Dim actType0 As String
        <VBFixedString(13)> Dim spare0 As String
        <VBFixedString(1)> Dim employtag0 As String
        <VBFixedString(1)> Dim contactNum0 As String
        <VBFixedString(1)> Dim chTag0 As String 'different invoice contact
        <VBFixedString(1)> Dim nogstTag0 As String
        <VBFixedString(1)> Dim deActive0 As String
        <VBFixedString(6)> Dim CredLimit0 As String
        <VBFixedString(10)> Dim spare20 As String
        <VBFixedString(54)> Dim free0 As String
        ''' <summary>
        ''' Same scheme for suppliers: SortIndex 1 to 8 each pick a key, such as 1 for name0 then
        ''' first0 or 2 for employtag0 then name0, and any other value, including 0, falls back to
        ''' custnum0.
        ''' </summary>
        Public Overrides Function ToString() As String
            Const toplimit As Integer = 9
            Const bottomlimit As Integer = 0
            If SortIndex > bottomlimit And SortIndex < toplimit Then
                If SortIndex = 1 Then 'by name
                    Return (name0 & first0)
                ElseIf SortIndex = 2 Then
                    Return (employtag0 & name0)
                ElseIf SortIndex = 3 Then
                    Return (contact0 & name0)
                ElseIf SortIndex = 4 Then
                    Return (add0 & name0)
                ElseIf SortIndex = 5 Then
                    Return (Dadd0 & name0)
                ElseIf SortIndex = 6 Then
                    Return (email0)
                ElseIf SortIndex = 7 Then
                    Return (pointBAL0)
                ElseIf SortIndex = 8 Then
                    Return (custnum0)
                Else

                End If
            Else
                Return custnum0
            End If
        End Function
    End Structure
    ''' <summary>
    ''' Holds an account name and number with eight Decimal totals; ToString returns only the name,
    ''' so a list of these shows and compares by name.
    ''' </summary>
    Public Structure agearray
        <VBFixedString(30)> Dim actnam0 As String
        <VBFixedString(5)> Dim actrecnum0 As String
        Dim a0 As Decimal
        Dim a1 As Decimal
        Dim a2 As Decimal
        Dim a3 As Decimal
        Dim a4 As Decimal
        Dim a5 As Decimal
        Dim a6 As Decimal
        Dim a7 As Decimal

        Public Overrides Function ToString() As String
            Return (actnam0)
        End Function
    End Structure
    ''' <summary>
    ''' One category record whose fields sum to 64 characters, matching catln; cat0 holds 156 of
    ''' them, indices 0 to 155.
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
        <VBFixedString(1)> Dim tag0 As String 'N OR S tax reduction or card no
        <VBFixedString(2)> Dim defBank0 As String
        <VBFixedString(1)> Dim asktax0 As String
        <VBFixedString(1)> Dim askPersonal0 As String
        <VBFixedString(11)> Dim sparecat0 As String


        Public Overrides Function ToString() As String
            ' With SortIndex 0 the category number is trimmed and left-padded with zeros to three
            ' characters, so "7" becomes "007" and text order of these keys matches numeric order
            ' for numbers up to 999; any other SortIndex keys by name.
            If SortIndex = 0 Then
                Return (Right("000" & Trim(catrec0), 3))
            Else
                Return (catnam0)
            End If
            '64
        End Function
    End Structure
    ''' <summary>
    ''' The business-wide setup record, read and written as one block of SUln characters; TaxYearSet
    ''' reads startmonth0 from it to set the first month of the tax year.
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
        <VBFixedString(362)> Dim spare0 As String
        '1536
    End Structure
    ''' <summary>
    ''' Print and remittance options and the field flags for supplier searches, held in CompSetup0
    ''' and stored as one record of compsetupln characters.
    ''' </summary>
    Public Structure CompSetup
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
        <VBFixedString(1)> Dim remitprint0 As String
        <VBFixedString(1)> Dim RemitEmail0 As String
        <VBFixedString(1)> Dim remitcheque0 As String
        <VBFixedString(1)> Dim remitCopys0 As String
        <VBFixedString(60)> Dim crednote10 As String
        <VBFixedString(60)> Dim crednote20 As String
        <VBFixedString(1)> Dim useOutlook0 As String
        <VBFixedString(1)> Dim printLheadcred0 As String
        <VBFixedString(1)> Dim printboxcred0 As String
        <VBFixedString(1)> Dim Blueboxcred0 As String
        <VBFixedString(1)> Dim RemitType0 As String
        <VBFixedString(1)> Dim mailReadReceipt0 As String
        <VBFixedString(1)> Dim ABAFileOn0 As String
        <VBFixedString(1)> Dim CCardDetailsPrint0 As String
        <VBFixedString(1)> Dim PrintDescription0 As String
        <VBFixedString(1)> Dim copyemail0 As String
        <VBFixedString(1)> Dim PayTotWageAsOne0 As String
        <VBFixedString(1)> Dim ABAfileType0 As String
        <VBFixedString(20)> Dim PrintFont0 As String
        <VBFixedString(498)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' One bank or card account whose fields sum to 96 characters, matching bkln; bank0 holds
    ''' indices 0 to 40, and new creditor entries default to bank "1" in ClearcredRecord.
    ''' </summary>
    Public Structure bank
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
        '96
    End Structure
    ''' <summary>
    ''' The contact lines of one supplier: 750 characters is five 150-character contactline entries,
    ''' and getInvoiceContactF scans exactly indices 0 to 4.
    ''' </summary>
    Public Structure caray
        <VBFixedString(750)> Dim cLine0() As contactline
    End Structure
    Public Structure cbank
        <VBFixedString(25)> Dim CustBankName0 As String
        <VBFixedString(28)> Dim CustBankBranch0 As String
        <VBFixedString(28)> Dim CustBankActName0 As String
        <VBFixedString(30)> Dim description0 As String
        <VBFixedString(16)> Dim BsbAcct0 As String
        <VBFixedString(1)> Dim useAba0 As String
        '128
    End Structure
    ''' <summary>
    ''' ctype0 set to "1" marks the line that getInvoiceContactF picks as the invoice contact,
    ''' taking precedence over the supplier's default.
    ''' </summary>
    Public Structure contactline
        <VBFixedString(30)> Dim contactname0 As String
        <VBFixedString(25)> Dim cposition0 As String
        <VBFixedString(14)> Dim cph0 As String
        <VBFixedString(14)> Dim cfax0 As String
        <VBFixedString(14)> Dim cMOB0 As String
        <VBFixedString(48)> Dim cemail0 As String
        <VBFixedString(1)> Dim ctag0 As String 'null or * deleted
        <VBFixedString(1)> Dim ctype0 As String 'type of invoice contact 1 = yes  0 = no
        <VBFixedString(3)> Dim cemaillink0 As String
        '150
    End Structure

    ''' <summary>
    ''' One letterhead element of 192 characters, the record size LOADHEAD passes when reading.
    ''' GetFontFromRecordf reads fontname0 and the three style flags but always uses size 18, so
    ''' sizenum0 does not affect the font it builds.
    ''' </summary>
    Public Structure head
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
        '192
    End Structure
    Public Structure memo
        <VBFixedString(256)> Dim TextMemo0 As String
        '256
    End Structure
    Public Structure notes
        <VBFixedString(2000)> Dim TextNotes0 As String
    End Structure
    ''' <summary>
    ''' Per-computer options, loaded from and saved to a file whose name carries the computer value;
    ''' LOADHEAD sets letterheadnum0 here when it creates that computer's letterhead copy.
    ''' </summary>
    Public Structure pinSetup
        '500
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
        <VBFixedString(4)> Dim pinRemote0 As String
        <VBFixedString(4)> Dim pinChangeOrd0 As String
        <VBFixedString(4)> Dim pinChangePos0 As String
        <VBFixedString(4)> Dim pinChangeSk0 As String
        <VBFixedString(4)> Dim pinArchive0 As String
        <VBFixedString(4)> Dim pinPosSetup0 As String
        <VBFixedString(4)> Dim pinwages0 As String
        <VBFixedString(1)> Dim SSL0 As String
        <VBFixedString(3)> Dim port0 As String
        <VBFixedString(12)> Dim notused0 As String
        <VBFixedString(40)> Dim EmailAdd0 As String 'your email address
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
    Public Structure User
        <VBFixedString(2)> Dim userNum0 As String
        <VBFixedString(14)> Dim username0 As String
        <VBFixedString(50)> Dim userEmail0 As String
        <VBFixedString(4)> Dim userpin0 As String
        '70
    End Structure
    Public Structure recentcust
        <VBFixedString(35)> Dim recentcust0 As String
    End Structure
    ''' <summary>
    ''' Program-wide values plus ten name and path pairs of 25 and 100 characters each.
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
    ''' The fields total 1120 characters, the value of memoLn.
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
    ''' A single raw string of lgln (320) characters, the same width as LedReccord, so the full
    ''' width of one ledger record fits in it as undivided text.
    ''' </summary>
    Public Structure SAVESTRUCT
        <VBFixedString(lgln)> Dim lrec0 As String
    End Structure
    ''' <summary>
    ''' A ledger entry whose fields sum to 320 characters; it repeats the creditor fields up to
    ''' crdate0 and adds deposit bank details, a reconciliation date and bulk-deposit fields.
    ''' </summary>
    Public Structure LedReccord
        '320
        <VBFixedString(5)> Dim recnum0 As String 'link to record
        <VBFixedString(3)> Dim cat0 As String 'category
        <VBFixedString(2)> Dim mon0 As String
        <VBFixedString(4)> Dim year0 As String
        <VBFixedString(2)> Dim day0 As String
        <VBFixedString(30)> Dim nam0 As String 'name of supplier 
        <VBFixedString(30)> Dim dis0 As String 'Description
        <VBFixedString(12)> Dim inv0 As String 'iv number ref number
        <VBFixedString(10)> Dim chk0 As String 'cash type
        <VBFixedString(2)> Dim BANK0 As String
        <VBFixedString(1)> Dim bkrec0 As String
        <VBFixedString(12)> Dim RecTot0 As String 'total
        <VBFixedString(12)> Dim RecPer0 As String
        <VBFixedString(12)> Dim order0 As String
        <VBFixedString(8)> Dim remit0 As String
        <VBFixedString(8)> Dim deposit0 As String
        <VBFixedString(10)> Dim tax0 As String
        <VBFixedString(6)> Dim crdate0 As String 'date entered
        <VBFixedString(25)> Dim bankname0 As String
        <VBFixedString(28)> Dim branchdep0 As String
        <VBFixedString(28)> Dim accountdep0 As String
        <VBFixedString(1)> Dim locktag0 As String
        <VBFixedString(5)> Dim araynum0 As String
        <VBFixedString(10)> Dim reconDate0 As String
        <VBFixedString(5)> Dim AcctSuppNum0 As String
        <VBFixedString(2)> Dim ivDaydate0 As String
        <VBFixedString(12)> Dim bulkdep0 As String
        <VBFixedString(1)> Dim pay1tag0 As String
        <VBFixedString(5)> Dim colltotrecnum0 As String
        <VBFixedString(29)> Dim spare10 As String
    End Structure
    Public utln As Integer = 1275
    Public newABA(40) As Integer
    Public Utilfile0 As Utilfil
    Public LEDrec0 As LedReccord
    ''' <summary>
    ''' lgln is a Const, unlike the other record widths, because SAVESTRUCT uses it inside a
    ''' VBFixedString attribute, and attribute arguments must be constant.
    ''' </summary>
    Public Const lgln As Integer = 320
    Public ledrecnum As Integer

    Public bkln As Integer = 96
    Public bank0(40) As bank
    Public CredNew As Integer = 0

    ''' <summary>
    ''' Record widths for the data files: custln 576, catln 64, bkln 96, memoLn 1120, Userln 70,
    ''' pinsetupln 500 and RCln 256 each equal the summed field widths of the matching layout.
    ''' </summary>
    Public custln As Integer = 576
    Public custrec0 As cust
    Public csort As Integer = 1
    Public SUln As Integer = 1536
    Public AllSetup0 As AllSetup
    Public newpage As Integer = 0
    Public memoLn As Integer = 1120
    Public savestruct0 As SAVESTRUCT
    Public memoendi As Integer
    ''' <summary>
    ''' Scratch single entries; autopay copies each posted entry into temprec0 before its lock tag
    ''' is cleared.
    ''' </summary>
    Public temprec0, UNDELETE0, CHECK0 As reccord
    Public CHECKcust0, custDEL0 As cust
    Public custdelnum As Integer
    ''' <summary>
    ''' Suppliers indexed by supplier number: AgeRecord reads custaray0(Val(supplier0)), so the
    ''' array must reach the number stored in each creditor entry.
    ''' </summary>
    Public custaray0() As cust
    Public custendi As Integer
    Public custrecnum As Integer
    Public custlinknum As Integer
    Public returncustnum As Integer
    Public custtemparay0() As cust
    Public custtempendi As Integer
    Public age0() As agearray
    Public agetemp0() As agearray
    Public ageEndi As Integer
    Public agelistnum As Integer
    Public agelistindex As Integer
    Public tagCompany As Integer
    Public caseShowMsg As Integer
    Public memoPath As String
    Public nopt As Integer

    ''' <summary>
    ''' All creditor entries indexed by record number; ClearcredRecord, AgeRecord and autopay all
    ''' address entries by that index.
    ''' </summary>
    Public rec0() As reccord
    Public temp0() As reccord
    Public recENDI As Integer
    Public tempENDI As Integer
    ''' <summary>
    ''' Queue of record numbers due for automatic deduction, filled by AgeRecord from index 1 up to
    ''' payendi and emptied by autopay; it must be allocated before the first AgeRecord call, since
    ''' UBound is read on it.
    ''' </summary>
    Public paynum() As Integer
    Public payendi As Integer
    Public BSBnum As String
    Public AbaChk As Integer
    Public cardChk As Integer
    Public chequetype As String
    Public recnum As Integer
    Public delnum As Integer
    Public chknum As String
    Public checkautodd As Integer = 0
    Public abafile As String
    Public I, UH As Integer
    Public NetPath As String
    Public A, B, C, D As String
    Public CT As Integer = 0

    Public rcb0 As recentcust
    Public CATREC0 As catarray
    Public cat0(155) As catarray
    Public contactaray0 As caray
    Public H, J, K, P, Q, cat As Integer
    Public catln As Integer = 64
    Public memo0 As memo
    Public custbank0 As cbank
    Public notes0 As notes

    Public CUSTNEW As Integer
    Public CUSTfindList As Integer
    Public FindText As String
    Public FindLett As String
    Public subfind As Integer
    Public findaray0() As cust
    Public Rub As String
    Public keysfind As String


    Public pageNum As Integer = 1

    Public custlistnum, custlistindex As Integer
    '*********************
    'VARIABLE FOR COMPANY REPORT SETUP NEEDS
    '
    Public CompSetup0 As CompSetup 'variables for prints
    Public compsetupln As Integer = 2048
    Public pinsetupln As Integer = 500
    Public pinSetup0 As pinSetup 'variables for pin numbers and the phone utility number
    Public group0(5) As String
    '____________________________________________________
    Public LogoImage As Bitmap

    Public memorec0, mtemprec0 As MemoRec
    Public memoaray0() As MemoRec
    Public User0(50) As User
    Public Userln As Integer = 70

    'contact code 
    Public remitNum As String
    Public numAray() As String
    Public contact, conpos As Integer
    ''' <summary>
    ''' Letterhead elements 0 to 18; LOADHEAD fills 1 to 18, taking 1 as the business name line and
    ''' 17 as the logo file name.
    ''' </summary>
    Public HEAD0(18) As head
    Public emailCleantag As Integer
    Public mailSent As Boolean
    Public exportboxs As Integer
    Public emailType As Integer
    Public multiOnly As Integer
    Public taxxper, temprub, tax As Decimal
    Public temptot, subtot, negtot, postot, tot As Decimal
    Public contactnum As Integer
    Public banknum, banklistindex As Integer
    Public firstmonth, lastmonth As Integer
    Public taxyear As String
    ''' <summary>
    ''' Today as year * 360 + month * 30 + day, set by loaddate; AgeRecord subtracts it from each
    ''' entry's own serial of the same form.
    ''' </summary>
    Public todaynumber As Double
    Public reportyear As String
    Public datemonth0 As String
    Public datedash0 As String
    Public dateyear0 As String
    Public dateday0 As String
    <VBFixedString(7)> Public filedate0 As String
    Public listtype As Decimal
    Public listreturn As Integer
    Public finddata As String
    Public listtot As Decimal
    Public sublisttot As Decimal
    Public listper As Decimal
    Public sublistper As Decimal
    Public listtax As Decimal
    Public sublisttax As Decimal
    Public listallnum As Integer
    Public listallindex As Integer
    Public viewtype As Integer
    Public doctype As Integer
    Public Gtot As Decimal
    Public nopaid As Integer = 0
    Public lastrecin As String
    Public catnum As Integer
    Public catexit As Integer
    Public copys As Integer
    Public computer As String
    Public keyrept As Integer
    Public pin As String
    Public password As Integer
    Public CNT As Integer
    Public bizName As String
    ''' <summary>
    ''' 0 until the user answers the automatic-deduction question in AgeRecord, then 6 for Yes or 7
    ''' for No, the MsgBox result values; the question is asked only while it is 0.
    ''' </summary>
    Public AutoPayYN As Integer
    Public partpay As Integer
    Public RCln As Integer = 256

    ''' <summary>
    ''' Resets the shared custrec0 to the defaults for a new supplier: seven-day terms in term0, "D"
    ''' in md0 so AgeRecord counts terms from the invoice day, "1" in contactNum0 so the first
    ''' contact line is the default invoice contact, and "N" in pointYN0. custnum0 is not touched,
    ''' so the supplier number survives the reset.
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
        custrec0.term0 = "7"
        custrec0.spare10 = " "
        custrec0.code0 = " "
        custrec0.pointYN0 = "N"
        custrec0.pointBAL0 = " "
        custrec0.lastinv0 = " "
        custrec0.lastdate0 = " "
        custrec0.rate0 = "C"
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
        custrec0.actType0 = "1"
        custrec0.spare0 = Space(13)
        custrec0.employtag0 = " "
        custrec0.contactNum0 = "1"
        custrec0.chTag0 = " "
        custrec0.nogstTag0 = " "
        custrec0.deActive0 = " "
        custrec0.CredLimit0 = " "
        custrec0.spare20 = " "
        custrec0.free0 = " "
    End Sub
    ''' <summary>
    ''' Builds the font for letterhead element rcnum: a blank font name is replaced with a default
    ''' and written back into HEAD0, the size is always 18, and bold, italic and underline are each
    ''' added when their flag is "1". Each style step makes a new Font from the previous one and ORs
    ''' in its style, so the flags combine; bold and italic together give FontStyle.Bold Or
    ''' FontStyle.Italic.
    ''' </summary>
    Private Function GetFontFromRecordf(ByVal rcnum As Integer) As Font
        If Trim(HEAD0(rcnum).fontname0).Equals("") Then
            HEAD0(rcnum).fontname0 = Trim("Times New Roman")
        End If
        GetFontFromRecordf = New Font(Trim(HEAD0(rcnum).fontname0), 18, FontStyle.Regular)
        If HEAD0(rcnum).boldtype0.Equals("1") Then
            GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Bold)
        End If
        If HEAD0(rcnum).ittype0.Equals("1") Then
            GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Italic)
        End If
        If HEAD0(rcnum).underline0.Equals("1") Then
            GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Underline)
        End If
    End Function
    ''' <summary>
    ''' Loads this computer's letterhead elements into HEAD0 and applies them: element 1 sets the
    ''' font and text of the business name label on credform, and element 17 names a logo file under
    ''' NetPath that becomes LogoImage. Each computer has its own letterhead file, named with the
    ''' computer value, created from the shared lhead1.fil on first use.
    ''' </summary>
    Public Sub LOADHEAD()
        ' With errors resumed, a failed step, such as copying a template picture that does not
        ' exist, is skipped and the remaining steps still run.
        On Error Resume Next
        Dim localfileinfo As New FileInfo(NetPath + "lhead-" & computer & ".fil")
        ' First use on this computer: load its pinSetup record, set letterheadnum0 to "1", copy
        ' the shared letterhead file and both logo pictures to names carrying the computer value,
        ' then save the pinSetup record back.
        If Not localfileinfo.Exists() Then
            rwmod.loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
            pinSetup0.letterheadnum0 = "1"
            FileCopy(NetPath & "lhead1.fil", NetPath + "lhead-" & computer & ".fil")
            FileCopy(NetPath & "lheadpic.bmp", NetPath + "lheadpic-" & computer & ".bmp")
            FileCopy(NetPath & "lheadpic.jpg", NetPath + "lheadpic-" & computer & ".jpg")
            localfileinfo = Nothing
            rwmod.saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        End If
        For I = 1 To 18
            rwmod.loadone("lhead-" & computer & ".fil", 18, I, 5, 192)
        Next
        On Error Resume Next
        credform.biznamelabel.Font = GetFontFromRecordf(1)
        credform.biznamelabel.Text = Trim(HEAD0(1).textdata0)
        'CHECK FOR LOGO PICTURE

        If System.IO.File.Exists(NetPath & Trim(HEAD0(17).textdata0)) Then
            LogoImage = New Bitmap(NetPath & Trim(HEAD0(17).textdata0))
        Else
            ' When the named logo file does not exist, the name is cleared and a white picture
            ' from the program's resources takes its place as LogoImage.
            HEAD0(17).textdata0 = ""
            LogoImage = New Bitmap(My.Resources.white)
        End If
    End Sub
    ''' <summary>
    ''' Fills the shared date parts from the clock: two-digit day and month, a dash separator and
    ''' the four-digit year. todaynumber counts 360 days per year and 30 per month so AgeRecord can
    ''' subtract dates; 15/03/2024 gives 2024 * 360 + 3 * 30 + 15 = 728745. TaxYearSet runs last
    ''' because it reads the month and year just set.
    ''' </summary>
    Public Sub loaddate()
        ' LTrim drops the space Str puts before a positive number, then "0" is prefixed and the
        ' last two characters kept, so day 5 becomes "05" and day 15 stays "15".
        dateday0 = Right("0" & LTrim(Str(DateAndTime.Day(Now))), 2)
        datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        ' Str's leading space is the first character, so reading four characters from the second
        ' gives the year digits alone.
        dateyear0 = Mid(Str(Year(Now)), 2, 4)
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)
        TaxYearSet()
    End Sub
    ''' <summary>
    ''' Resets entry rec of rec0 to a blank entry: no date, bank "1", not an automatic deduction,
    ''' and terms "0", which makes AgeRecord use the supplier's terms. rec0 must already have an
    ''' element at index rec; recnum0 takes Str(rec), which starts with a space, e.g. " 12".
    ''' </summary>
    Public Sub ClearcredRecord(ByVal rec As Integer)
        rec0(rec).recnum0 = Str(rec)
        rec0(rec).cat0 = "0 "
        rec0(rec).mon0 = " "
        rec0(rec).year0 = " "
        rec0(rec).day0 = "  "
        rec0(rec).nam0 = " "
        rec0(rec).dis0 = " "
        rec0(rec).inv0 = "        "
        rec0(rec).chk0 = "  "
        rec0(rec).BANK0 = "1"
        rec0(rec).SupPay0 = "0"
        rec0(rec).RecTot0 = "0  "
        rec0(rec).RecPer0 = "0  "
        rec0(rec).order0 = " "
        rec0(rec).remit0 = " "
        rec0(rec).deposit0 = " "
        rec0(rec).tax0 = "0  "
        rec0(rec).crdate0 = " "
        rec0(rec).locktag0 = " "
        rec0(rec).repeat0 = " "
        rec0(rec).supplier0 = " "
        rec0(rec).supplink0 = " "
        rec0(rec).AutoDDuct0 = "0"
        rec0(rec).Age0 = " "
        rec0(rec).ArayRecNum0 = " "
        rec0(rec).PayReferance0 = " "
        rec0(rec).terms0 = "0"
        rec0(rec).spare0 = " "
    End Sub
    ''' <summary>
    ''' Sets firstmonth from the setup record's start month, using 7 for anything outside 1 to 12,
    ''' including a blank field, and lastmonth as the month before it, with 1 wrapping to 12. The
    ''' tax year is the calendar year while today's month is at or before lastmonth and the next
    ''' year after it: with firstmonth 7, August 2024 gives 2025 and March 2024 gives 2024, and with
    ''' firstmonth 1 the tax year always equals the calendar year.
    ''' </summary>
    Public Sub TaxYearSet()
        firstmonth = Val(AllSetup0.startmonth0)
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then
            lastmonth = 12
        End If
        If Val(datemonth0) > lastmonth Then
            taxyear = Trim(Str(Val(dateyear0) + 1))
        Else : taxyear = Trim(dateyear0)
        End If
    End Sub
    ''' <summary>
    ''' Works out the days left until a creditor entry falls due and stores them, zero-padded, in
    ''' Age0; negative means overdue. Dates become serials of 360-day years and 30-day months to
    ''' match todaynumber. Example with today 15/03/2024 (728745), an entry dated 01/03/2024, terms
    ''' 30 and md0 "D": 728731 - 728745 = -14, plus 30 gives 16, stored as "00000016". A result
    ''' below 1 on an automatic deduction queues the entry in paynum for autopay.
    ''' </summary>
    Public Sub AgeRecord(ByVal rcnum As Integer)
        Dim age, amont1, amont0, Amont As Double
        ' terms0 of 0 or blank means the entry has no terms of its own, so the supplier's term0 is
        ' used, found in custaray0 through the number in supplier0.
        If Val(rec0(rcnum).terms0) = 0 Then
            Amont = Val(custaray0(Val(rec0(rcnum).supplier0)).term0)
        Else : Amont = Val(rec0(rcnum).terms0)
        End If
        amont0 = Val(rec0(rcnum).year0) * 360
        amont1 = Val(rec0(rcnum).mon0) * 30
        ' md0 of "D" counts terms from the entry's own day; any other value counts from day 30 of
        ' its month, so all entries of one month fall due together. The example above with md0
        ' "M": 728640 + 90 + 30 - 728745 = 15, plus 30 gives 45.
        If custaray0(Val(rec0(rcnum).supplier0)).md0 = "D" Then
            age = amont0 + amont1 + Val(rec0(rcnum).day0)
            age -= todaynumber
        Else
            age = amont0 + amont1 + 30
            age -= todaynumber
        End If
        age += Amont
        ' Format keeps the minus sign of a negative age and a space is put in front, so -14 is
        ' stored as " -00000014".
        If age < 0 Then
            rec0(rcnum).Age0 = " " & Format(age, "#00000000")
        Else
            rec0(rcnum).Age0 = Format(age, "#00000000")

        End If
        ' Only entries at 0 days or fewer and flagged "1" in AutoDDuct0 take part. The question is
        ' asked only while AutoPayYN is 0, so one answer covers every later entry; 36 is a
        ' question icon with Yes and No buttons, and 6 is the Yes result.
        If age < 1 And rec0(rcnum).AutoDDuct0 = "1" Then
            If AutoPayYN = 0 Then
                Dim msg As Integer
                msg = MsgBox("You have Automatically deducted amounts ready to process" & Chr(13) & "Would you like to send them to the Ledger ?", 36)
                If msg = 6 Then
                    AutoPayYN = 6
                Else
                    AutoPayYN = 7
                End If
            End If
            If AutoPayYN = 6 Then
                payendi = payendi + 1
                ' The queue starts at index 1 and, when full, grows to 100 slots past the current
                ' count, so it is not resized on every entry.
                If payendi > UBound(paynum) Then ReDim Preserve paynum(payendi + 100)
                paynum(payendi) = rcnum
            End If
        End If
    End Sub
    ''' <summary>
    ''' Processes every entry AgeRecord queued in paynum(1 to payendi). An entry whose repeat period
    ''' is over six days has its date moved forward by that period, is posted through
    ''' inputform.paytoledger under the new date with "Auto Deducted", and gets Age0 reset to the
    ''' repeat days. Every queued entry then has crdate0 set from year and month, its lock cleared,
    ''' and is written back to credrec.led. The queue is emptied at the end, so a second call does
    ''' nothing until AgeRecord fills it again.
    ''' </summary>
    Public Sub autopay()
        For Q = 1 To payendi

            remitNum = "Auto"
            If Val(rec0(paynum(Q)).repeat0) > 6 Then
                ' Periods of 7 to 29 days are added to the day, carrying into the next month by
                ' fixed month lengths, February always 28. Example: day 25 of month 12 plus 14
                ' gives 39, over 31, so month 13 and day 8, which the year wrap below turns into
                ' month 1 of the next year. Periods of 30 days or more leave the day unchanged.
                If Val(rec0(paynum(Q)).repeat0) < 30 Then ' add a day or so if less than a month
                    rec0(paynum(Q)).day0 = Val(rec0(paynum(Q)).day0) + Val(rec0(paynum(Q)).repeat0)
                    I = 31
                    If Val(rec0(paynum(Q)).mon0) = 9 Then I = 30
                    If Val(rec0(paynum(Q)).mon0) = 4 Then I = 30
                    If Val(rec0(paynum(Q)).mon0) = 6 Then I = 30
                    If Val(rec0(paynum(Q)).mon0) = 11 Then I = 30
                    If Val(rec0(paynum(Q)).mon0) = 2 Then I = 28
                    If CInt(Val(rec0(paynum(Q)).day0)) > I Then
                        rec0(paynum(Q)).mon0 = Val(rec0(paynum(Q)).mon0) + 1
                        rec0(paynum(Q)).day0 = Val(rec0(paynum(Q)).day0) - I
                    End If
                End If
                ' Whole 30-day blocks become months, less full years: 90 days adds 3 months, so
                ' month 11 becomes 14 and wraps to month 2 of the next year; 365 days gives 12
                ' blocks, 12 Mod 12 = 0 months here and one year on the next step.
                rec0(paynum(Q)).mon0 = Val(rec0(paynum(Q)).mon0) + (Int(Val(rec0(paynum(Q)).repeat0) / 30) Mod 12)
                If Val(rec0(paynum(Q)).mon0) > 12 Then
                    rec0(paynum(Q)).year0 = Val(rec0(paynum(Q)).year0) + 1
                    rec0(paynum(Q)).mon0 = Val(rec0(paynum(Q)).mon0) - 12
                End If
                ' One year per 12 blocks of 30 days; Int on both divisions keeps 359 days at 0
                ' years and gives 1 year from 360.
                rec0(paynum(Q)).year0 = Val(rec0(paynum(Q)).year0) + Int(Int(Val(rec0(paynum(Q)).repeat0) / 30) / 12)
                ' The arithmetic above left the parts as unpadded numbers turned into text, so
                ' they are rewritten zero-padded: two digits for day and month, four for the year.
                rec0(paynum(Q)).day0 = Format(Val(rec0(paynum(Q)).day0), "#00")
                rec0(paynum(Q)).mon0 = Format(Val(rec0(paynum(Q)).mon0), "#00")
                rec0(paynum(Q)).year0 = Format(Val(rec0(paynum(Q)).year0), "#0000")

                ' paytoledger receives the advanced day, month and year, so the ledger entry
                ' carries the new date, not the one the entry had when queued.
                inputform.paytoledger(paynum(Q), Val(rec0(paynum(Q)).day0), Val(rec0(paynum(Q)).mon0), Val(rec0(paynum(Q)).year0), "Auto Deducted")
                ' Until the next aging pass, the entry shows its full repeat period as the days
                ' remaining.
                rec0(paynum(Q)).Age0 = rec0(paynum(Q)).repeat0
            End If
            ' + between two strings joins them, so crdate0 becomes the year followed by the month,
            ' e.g. "2024" and "04" give "202404".
            rec0(paynum(Q)).crdate0 = rec0(paynum(Q)).year0 + rec0(paynum(Q)).mon0
            ' The copy in temprec0 keeps the locktag0 value the entry had before the next step
            ' clears it.
            temprec0 = rec0(paynum(Q))
            rec0(paynum(Q)).locktag0 = "0"
            ' Writes this entry back at its own record number in credrec.led, with RCln (256) as
            ' the record width.
            rwmod.saveone("credrec.led", 0, paynum(Q), 1, RCln)
        Next
        ' Resetting to a one-slot array rather than Nothing keeps the UBound call in AgeRecord
        ' working on the next aging pass.
        ReDim paynum(0)
        payendi = 0
    End Sub
    ''' <summary>
    ''' Gives the tax year a calendar month and year fall in, using firstmonth as set by TaxYearSet:
    ''' months after lastmonth belong to the tax year named by the next calendar year. With
    ''' firstmonth 7, month 8 of 2024 gives 2025 and month 5 of 2024 gives 2024. It also overwrites
    ''' the shared lastmonth.
    ''' </summary>
    Public Function taxYearF(ByVal monthin As Integer, ByVal yearin As Integer) As Integer
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then
            lastmonth = 12
        End If
        If monthin > lastmonth Then
            taxYearF = yearin + 1
        Else : taxYearF = yearin
        End If
    End Function
    ''' <summary>
    ''' The reverse of taxYearF: from a month and a tax year it returns the calendar year that month
    ''' falls in. With firstmonth 7, month 9 of tax year 2025 is in 2024 and month 3 is in 2025.
    ''' </summary>
    Public Function YearF(ByVal monthin As Integer, ByVal taxyearin As Integer) As Integer
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then
            lastmonth = 12
        End If
        ' A tax year of 0 stands for the current one, held in taxyear by TaxYearSet.
        If taxyearin = 0 Then taxyearin = Val(taxyear)
        If monthin > lastmonth Then
            YearF = taxyearin - 1
        Else : YearF = taxyearin
        End If
    End Function
    ''' <summary>
    ''' Finds which of the supplier's five contact lines receives invoices and returns it, counted
    ''' from 1, through the ByRef contactnum, which hides the module's own contactnum. The starting
    ''' choice is def when not 0, otherwise custrec0.contactNum0; the first line in contactaray0
    ''' with ctype0 "1" then overrides it. Example: def 0, contactNum0 "2" and index 2 marked gives
    ''' contactnum 3. The Boolean result is left at its default, so callers read the answer from
    ''' contactnum.
    ''' </summary>
    Public Function getInvoiceContactF(ByVal def As Integer, ByRef contactnum As Integer) As Boolean
        Dim index, cnt As Integer
        getInvoiceContactF = Nothing
        ' A blank or zero contactNum0 is replaced in custrec0 itself with "1", making the starting
        ' index 0, the first line.
        If Val(custrec0.contactNum0) = 0 Then custrec0.contactNum0 = "1"
        If def = 0 Then
            index = Val(custrec0.contactNum0) - 1 'get selected contact number to convert to array begining 0
        Else
            index = def - 1
        End If

        ' Stops at the first marked line among indices 0 to 4; with none marked, the starting
        ' choice stands.
        For cnt = 0 To 4
            If contactaray0.cLine0(cnt).ctype0 = "1" Then
                index = cnt
                Exit For
            End If

        Next
        contactnum = index + 1 'put back to 1 based
    End Function
    ''' <summary>
    ''' Same name as the Visual Basic RGB function but returns a System.Drawing.Color; each part is
    ''' converted to Byte, so a value outside 0 to 255 raises an overflow error rather than being
    ''' clipped.
    ''' </summary>
    Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As Color
        Return Color.FromArgb(CType(redn, Byte), CType(greenn, Byte), CType(bluen, Byte))
    End Function
    Public Function CapsLock() As Boolean
        CapsLock = My.Computer.Keyboard.CapsLock
    End Function
    ''' <summary>
    ''' Capitalises the first character and each character following a space, full stop or comma,
    ''' leaving every other letter as it was, and adds one trailing space. Example: "john smith,jr"
    ''' becomes "John Smith,Jr ". The Mid statement replaces characters in place.
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String) As String
        Dim index As Integer
        ' Text with fewer than two characters once trimmed is upper-cased whole after the space is
        ' added, so "" comes back as " " and "a" as "A ".
        If Trim(textdata).Length < 2 Then
            textdata = UCase(textdata & " ")
            Return textdata
        End If
        Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
        For index = 2 To Len(textdata)
            If Mid(textdata, index - 1, 1) = " " Or Mid(textdata, index - 1, 1) = "." Or Mid(textdata, index - 1, 1) = "," Then
                Mid(textdata, index, 1) = UCase(Mid(textdata, index, 1))
            End If

        Next
        Return textdata & " "
    End Function
    ''' <summary>
    ''' Draws a one-pixel border in the given colour around a control from its Paint event; sender
    ''' is used late-bound for DisplayRectangle, which Option Strict Off allows, so any control with
    ''' that property works.
    ''' </summary>
    Public Sub panborder(ByVal sender As Object, ByVal e As PaintEventArgs, ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
        Dim myPen As New Pen(RGB(redn, Greenn, Bluen))
        Dim panelRect As Rectangle = sender.DisplayRectangle
        ' A one-pixel pen on DrawRectangle covers width + 1 by height + 1 pixels, so without
        ' shrinking by one the right and bottom edges would fall outside the control and not show.
        panelRect.Height -= 1
        panelRect.Width -= 1
        e.Graphics.DrawRectangle(myPen, panelRect)
        myPen.Dispose()
    End Sub
    ''' <summary>
    ''' Imitates a held key on a ListView: passes keystr once to SendListKey, waits up to half a
    ''' second, then keeps passing it until keyrept returns to 0. keyrept can only change while
    ''' Application.DoEvents lets other event handlers run, so those calls are what end both loops.
    ''' timer1, when given, is disabled for the whole repeat and enabled again afterwards.
    ''' </summary>
    Public Sub keyRepeat(ByVal keystr As String, ByRef list As ListView, ByRef timer1 As Timer)
        If Not timer1 Is Nothing Then timer1.Enabled = False
        Dim index As Integer
        Dim sw As New Stopwatch
        keyrept = 1
        list.Focus()
        SendListKey(keystr, list)
        sw.Start()
        ' Elapsed.Milliseconds is only the milliseconds part of the time, 0 to 999, which covers a
        ' 500 ms wait; leaving early when keyrept clears gives a single key for a short press.
        Do While sw.Elapsed.Milliseconds < 500
            Application.DoEvents()
            If keyrept = 0 Then Exit Do
        Loop
        sw.Reset()
        Application.DoEvents()
        Do While keyrept <> 0
            SendListKey(keystr, list)
            ' Counting to twenty million is the pause between repeats, so its length depends on
            ' processor speed rather than a set time.
            For index = 1 To 20000000

            Next
            Application.DoEvents()
            list.Focus()
        Loop
        If Not timer1 Is Nothing Then timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Dials number through a modem on the serial port named in Portnum at BaudRate, waits while a
    ''' message box is open, then hangs up. Nothing is sent when Val of the number is 0, as for an
    ''' empty one, or when the port does not start with "COM" or the baud rate is 0 or blank. modem
    ''' is late-bound as Object so the same WriteLine and Close calls work on a serial port or on
    ''' the file writer used under Unix.
    ''' </summary>
    Public Sub DialComPort(ByVal Portnum As String, ByVal BaudRate As String, ByVal number As String)
        ' Any error jumps to Sum, which reports it and closes the port; Sum is also reached
        ' normally after hanging up, and Err.Number tells the two paths apart.
        On Error GoTo Sum
        If Val(number) = 0 Then
            MsgBox("No Phone Number was found", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Phone Dialing")
            Exit Sub
        End If
        If Not Mid(Portnum, 1, 3) = "COM" Or Val(BaudRate) = 0 Then
            MsgBox("No Phone Dialing Setups found" & Chr(13) & "Check Setups in Phone Book", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Phone Dialing")
            Exit Sub
        End If
        Dim modem As Object
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' No modem on Linux: the commands go to a file named by the port setting, in the
            ' working folder.
            modem = New IO.StreamWriter(Portnum, True) With {.AutoFlush = True}
        Else
            ' 8 data bits, no parity and XOn/XOff flow control; Open is what claims the port, and
            ' it raises an error when another program already holds it.
            modem = New IO.Ports.SerialPort(Portnum, CInt(Val(BaudRate)), IO.Ports.Parity.None, 8)
            modem.NewLine = Environment.NewLine
            modem.DiscardNull = False
            modem.Handshake = IO.Ports.Handshake.XOnXOff
            modem.Open()
        End If
        'telephone number to Dial 
        modem.WriteLine("AT&C1&D2Dt " & number & ";" & vbCrLf)

        ' The dial command ends with a semicolon, which in the AT command set keeps the modem in
        ' command mode after dialing, so the ATH sent after this box can hang up; the modal box
        ' holds the call open until the user clicks OK.
        MsgBox("Dialing " + number + " Please Pick Up Hand set and click Ok" & Chr(13) & "OR Press OK to Hang Up", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Phone Dialing")
        'Send the ATH command to hang up the modem
        modem.WriteLine("ATH" & vbCrLf)
        'Release the serial port
Sum:
        If Err.Number <> 0 Then MsgBox("Phone Dialing could not use " & Portnum & Chr(13) & Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Phone Dialing")
        ' Closes the port or file on both paths, including after an error; modem is Nothing only
        ' when the error came before it was created.
        If Not modem Is Nothing Then modem.Close()

    End Sub
    ''' <summary>
    ''' Opens a file from the help folder under the current directory in a maximised window by
    ''' starting a Process with it as the file name. Rub is set before the error handler is armed,
    ''' so the message can show the path that failed.
    ''' </summary>
    Public Sub loadhelp(ByVal helpfile As String)
        Rub = CurDir() & "/help/" & helpfile
        On Error GoTo MyErrorHandler   ' Go here when error.
        Dim aProcess As New Process()
        aProcess.StartInfo.FileName = Rub
        aProcess.StartInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Maximized
        aProcess.Start()
        ' Dispose releases only this Process object; the program it started keeps running.
        aProcess.Dispose()
        Exit Sub

MyErrorHandler:   ' Error-handling routine.
        On Error Resume Next

        MsgBox("HELP FILES COULD NOT LOAD " & Rub, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Help")
    End Sub
    ''' <summary>
    ''' Starts program from the current directory in a normal window, showing the path tried from
    ''' Rub on failure; the path follows CurDir, so it changes if anything alters the current
    ''' directory.
    ''' </summary>
    Public Sub loadprogram(ByVal program As String)
        Rub = CurDir() & "/" & program
        On Error GoTo MyErrorHandler   ' Go here when error.
        Dim aProcess As New Process()
        aProcess.StartInfo.FileName = Rub
        aProcess.StartInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Normal
        aProcess.Start()
        aProcess.Dispose()
        Exit Sub

MyErrorHandler:   ' Error-handling routine.
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Program")

    End Sub
    ''' <summary>
    ''' Same as loadprogram but uses program as given, so it takes a full path or a name the system
    ''' can resolve by itself.
    ''' </summary>
    Public Sub loadprogramNoDir(ByVal program As String)
        Rub = program
        On Error GoTo MyErrorHandler   ' Go here when error.
        Dim aProcess As New Process()
        aProcess.StartInfo.FileName = Rub
        aProcess.StartInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Normal
        aProcess.Start()
        aProcess.Dispose()
        Exit Sub

MyErrorHandler:   ' Error-handling routine.
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Program")


    End Sub
End Module
