Imports System.IO
Imports System.IO.Ports

''' <summary>
''' The phone book's globals: the record layouts it shares with the rest of the suite, its own
''' settings (CompSetup, importsetup), and the routines its forms call.
''' </summary>
Module PhModule
    ''' <summary>
    ''' One customer record. Each VBFixedString width is the number of characters the field takes
    ''' when the structure goes through FilePut or FileGet. The widths and their order therefore fix
    ''' where every field sits in a stored record, and widening or moving one field shifts all later
    ''' fields in a file written with the old layout.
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
        ''' <summary>
        ''' The points balance is kept as text, and sort index 6 turns it into a number with Val, so
        ''' a blank reads as 0.
        ''' </summary>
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
        ''' <summary>
        ''' Sort index 10 reads this field as a number with Val. ClearcustRecord fills it with 13
        ''' spaces, which Val reads as 0, so a cleared record gets the key "20000" and sorts after
        ''' any record with a positive value here.
        ''' </summary>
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
        ''' <summary>
        ''' Builds the text key that customer lists are ordered by. The key is picked by the shared
        ''' rwmod.SortIndex, so the same record returns a different key whenever that index changes.
        ''' Joined keys such as name0 &amp; first0 only use the second field to break ties when the
        ''' first field holds its full width of characters.
        ''' </summary>
        Public Overrides Function ToString() As String

            ' Sort indexes 0, 7 and 12, and any index not listed, all sort by customer number.
            If rwmod.SortIndex = 0 Then
                Return custnum0
            ElseIf rwmod.SortIndex = 1 Then
                ' With name0 at its full 40 characters, customers who share a name0 fall in
                ' first-name order. A shorter name0 would let the letters of first0 compete with
                ' the name itself.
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
                ' Formatting to 13 digits makes text order match number order for balances that
                ' are not negative: 250 gives "0000000000250" and 1200 gives "0000000001200". The
                ' format has no decimals, so 12.6 becomes "0000000000013".
                Return Format(Val(pointBAL0), "0000000000000")
            ElseIf rwmod.SortIndex = 7 Then
                Return custnum0
            ElseIf rwmod.SortIndex = 10 Then
                ' Subtracting from 20000 reverses the order, so larger spare0 values sort
                ' first: 150 gives "19850" and 300 gives "19700". Values from 0 to 19999 keep
                ' the key at five digits.
                Return Format(20000 - Val(spare0), "00000")
            ElseIf rwmod.SortIndex = 11 Then
                Return serday0
            ElseIf rwmod.SortIndex = 12 Then
                Return custnum0
            ElseIf rwmod.SortIndex = 13 Then
                ' Index 13 gives the same key as index 1.
                Return name0 & first0
            ElseIf rwmod.SortIndex = 14 Then
                ' Phone and mobile numbers sort as stored text, so the same number typed with
                ' different spacing can land in different places.
                Return ph0
            ElseIf rwmod.SortIndex = 15 Then
                Return MOB0
            ElseIf rwmod.SortIndex = 16 Then
                ' lastdate0 holds the day at characters 1-2, the month at 4-5 and the year at
                ' 7-10. Reordering them as year, month, day makes text order match date order.
                Return Mid(lastdate0, 7, 4) & Mid(lastdate0, 4, 2) & Mid(lastdate0, 1, 2)
            ElseIf rwmod.SortIndex = 17 Then
                ' credact0 is read with the same day, month and year positions as lastdate0.
                Return Mid(credact0, 7, 4) & Mid(credact0, 4, 2) & Mid(credact0, 1, 2)
            ElseIf rwmod.SortIndex = 18 Then
                ' Unlike index 2, no name0 follows, so equal contacts give equal keys.
                Return contact0
            ElseIf rwmod.SortIndex = 19 Then
                ' Unlike index 3, no name0 follows, so equal addresses give equal keys.
                Return add0
            Else
                Return custnum0
            End If

        End Function
    End Structure
    ''' <summary>
    ''' One contact of a customer, with field widths that add to 150 characters.
    ''' </summary>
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
    ''' 750 characters is five 150-character contactline entries. cLine0 is an array with no size
    ''' set here, so it has to be given elements before any entry is indexed.
    ''' </summary>
    Public Structure caray
        <VBFixedString(750)> Dim cLine0() As contactline
    End Structure
    Public Structure memo
        <VBFixedString(256)> Dim TextMemo0 As String
    End Structure
    Public Structure notes
        <VBFixedString(2000)> Dim TextNotes0 As String
    End Structure
    ''' <summary>
    ''' One memo entry, with widths that add to 1120, the value of memoLn. Its date is held as
    ''' separate day, month and year text parts.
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
    ''' Utility settings layout: ten name-and-path pairs of 25 and 100 characters. Five pairs come
    ''' before memoCompanyNum0 and CompanyNum0 and five come after them.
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
    ''' The field widths add to 1536, the value of SUln, and spare0's 292 characters are the part of
    ''' that length no named field uses.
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
    ''' Invoice settings. Its find flags repeat the first eleven of CompSetup's, in the same order.
    ''' </summary>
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
    ''' Pins, mail settings, the phone port and screen flags: nineteen four-character pins come
    ''' first, and the widths add to 500, the value of pinsetupln. DialComPort expects a port name
    ''' starting with "COM" and a baud rate that Val can read, both as text like PhComPort0 and
    ''' PhBaudRate0.
    ''' </summary>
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
    ''' <summary>
    ''' LOADHEAD passes 192 as the record length for each of the 18 letterhead records it loads.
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
    ''' A category record of 64 characters, the value of catln. cat0 holds 156 of these, at indexes
    ''' 0 to 155.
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
            If rwmod.SortIndex = 0 Then
                ' The category number is padded to three digits, so "7" becomes "007" and the
                ' numbers sort by value. Any other index sorts by name.
                ToString = Right("000" & Trim(catrec0), 3)
            Else
                ToString = catnam0
            End If

        End Function

    End Structure
    ''' <summary>
    ''' A user record, with widths that add to 70, the value of Userln. User0 holds indexes 0 to 50,
    ''' and sort index 14 of InvTop reads username0 from it.
    ''' </summary>
    Public Structure User
        <VBFixedString(2)> Dim userNum0 As String
        <VBFixedString(14)> Dim username0 As String
        <VBFixedString(50)> Dim userEmail0 As String
        <VBFixedString(4)> Dim userpin0 As String
    End Structure
    Public Structure recentcust
        <VBFixedString(35)> Dim recentcust0 As String
    End Structure
    ''' <summary>
    ''' An invoice header. The invoice date is kept as three text parts, IDay0, IMonth0 and IYear0,
    ''' which sort indexes 5 and 7 join year first so that text order follows date order.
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

            ' Keys 1 to 4 and 6 to 8 end with ArayRecNum0, which separates invoices that tie on
            ' the leading fields. Keys 9 to 14 end at their own field, so ties give equal keys.
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 15 Then
                If rwmod.SortIndex = 1 Then
                    ' The prefix comes first, so all invoices with one prefix group together,
                    ' ordered within the prefix by array record number.
                    ToString = IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 2 Then
                    ToString = Actnum0 & IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 3 Then
                    ' name0 is 40 characters wide, so the prefix and record number only break ties
                    ' among equal names when name0 holds its full width.
                    ToString = name0 & IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 4 Then
                    ' Stat0 is one character, so invoices group by status, each group in prefix
                    ' and record order.
                    ToString = Stat0 & IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 5 Then
                    ' Orders by invoice date, then by terms type and length. No record number
                    ' is appended, so equal dates and terms give equal keys.
                    ToString = IYear0 & IMonth0 & IDay0 & md0 & term0
                ElseIf rwmod.SortIndex = 6 Then
                    ' Creation date, then time, then prefix and array record number give
                    ' creation order.
                    ToString = crdate0 & time0 & IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 7 Then
                    ' This uses the same date parts as index 5 but ends with ArayRecNum0 instead
                    ' of the terms, so invoices on the same date fall in array record order.
                    ToString = IYear0 & IMonth0 & IDay0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 8 Then
                    ' printStat0 plus sentEmail0 gives 0, 1 or 2, so invoices that were
                    ' neither printed nor emailed come first.
                    ToString = (Val(printStat0) + Val(sentEmail0)).ToString & ArayRecNum0
                ElseIf rwmod.SortIndex = 9 Then
                    ' Zero-padded text keeps totals in number order: 45.5 gives "0000045.50" and
                    ' 120 gives "0000120.00".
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
                    ' Staff0 indexes User0 directly. Its value must be 0 to 50, and a blank
                    ' reads as 0.
                    ToString = User0(Val(Staff0)).username0
                Else
                End If
            Else
                ' Any index outside 1 to 14 sorts by the array record number alone.
                ToString = ArayRecNum0
            End If

        End Function
    End Structure
    ''' <summary>
    ''' One invoice line, with widths that add to 128 characters. That makes the 2560 characters of
    ''' ivbot1 hold 20 lines and the 7680 characters of ivbot2 hold 60.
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

            ' Indexes 1 to 7 each choose a key. Index 0, indexes of 8 and above and any negative
            ' index fall to the joined spare0, linkQty0 and bin0 key, which index 6 also returns.
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 8 Then
                If rwmod.SortIndex = 1 Then
                    ToString = partnum0
                ElseIf rwmod.SortIndex = 2 Then
                    ToString = partname0
                ElseIf rwmod.SortIndex = 3 Then
                    ' Sell price as zero-padded text: 9.95 gives "0000009.95", which sorts before
                    ' 12 as "0000012.00".
                    ToString = Format(Val(Sell0), "0000000.00")
                ElseIf rwmod.SortIndex = 4 Then
                    ' Quantity keeps two decimals, so 2.5 gives "00002.50".
                    ToString = Format(Val(Qty0), "00000.00")
                ElseIf rwmod.SortIndex = 5 Then
                    ' The line value is Sell0 times Qty0, worked out when the key is built: 12.5
                    ' by 4 gives "0000050.00". A blank in either field reads as 0 and gives
                    ' "0000000.00".
                    ToString = Format(Val(Sell0) * Val(Qty0), "0000000.00")
                ElseIf rwmod.SortIndex = 6 Then
                    ToString = spare0 & linkQty0 & bin0
                ElseIf rwmod.SortIndex = 7 Then
                    ToString = Trim(Retail0) & bin0
                Else
                End If
            Else
                ' The default key is spare0, linkQty0 and bin0 joined together.
                ToString = spare0 & linkQty0 & bin0
            End If

        End Function
    End Structure
    ''' <summary>
    ''' 2560 characters is 20 InvLine records of 128. IvBot10 is created with 20 lines to match, at
    ''' indexes 0 to 19.
    ''' </summary>
    Public Structure ivbot1
        <VBFixedString(2560)> Dim line0() As InvLine

    End Structure
    ''' <summary>
    ''' 7680 characters is 60 InvLine records of 128. IvBot20 is created with 60 lines, at indexes 0
    ''' to 59.
    ''' </summary>
    Public Structure ivbot2
        <VBFixedString(7680)> Dim line0() As InvLine

    End Structure
    ''' <summary>
    ''' Bank details, with widths of 25, 28, 28, 30, 16 and 1 that add to the 128 noted below.
    ''' </summary>
    Public Structure cbank
        <VBFixedString(25)> Dim CustBankName0 As String
        <VBFixedString(28)> Dim CustBankBranch0 As String
        <VBFixedString(28)> Dim CustBankActName0 As String
        <VBFixedString(30)> Dim description0 As String
        <VBFixedString(16)> Dim BsbAcct0 As String
        <VBFixedString(1)> Dim useAba0 As String
        '128
    End Structure
    Public Structure recentsupp
        <VBFixedString(35)> Dim recentsupp0 As String
    End Structure
    ''' <summary>
    ''' PhSetup<n>.fil: the find ticks, the letter layout and the points message. 2048 bytes.
    ''' </summary>
    Public Structure CompSetup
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
        <VBFixedString(1)> Dim findnote0 As String
        <VBFixedString(1)> Dim findother0 As String
        <VBFixedString(30)> Dim fontLettName0 As String
        <VBFixedString(3)> Dim lettfontsize0 As String
        <VBFixedString(1)> Dim lettfontBold0 As String
        <VBFixedString(1)> Dim lettfontItalic0 As String
        <VBFixedString(1)> Dim LettLandscape0 As String
        <VBFixedString(4)> Dim letTOPaline0 As String
        <VBFixedString(4)> Dim letLEFTaline0 As String
        <VBFixedString(1)> Dim showGreet0 As String
        <VBFixedString(20)> Dim greetWord0 As String
        <VBFixedString(30)> Dim greetName0 As String
        <VBFixedString(1)> Dim showPoints0 As String
        <VBFixedString(8)> Dim StartPoints0 As String
        <VBFixedString(8)> Dim PointsPerDoll0 As String
        <VBFixedString(100)> Dim Pointsmessage0 As String
        ''' <summary>
        ''' The spare width brings the fields to 2048, the value of compsetupln.
        ''' </summary>
        <VBFixedString(1823)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' An import layout (<name>.phi): the source file, its delimiter and the column number (Rec)
    ''' or default (Df) of each field. 1024 bytes.
    ''' </summary>
    Public Structure importsetup
        <VBFixedString(3)> Dim fields0 As String
        <VBFixedString(250)> Dim csvFile0 As String
        <VBFixedString(1)> Dim comma0 As String
        <VBFixedString(1)> Dim CustomerCk0 As String
        <VBFixedString(3)> Dim nameRec0 As String
        <VBFixedString(3)> Dim firstRec0 As String
        <VBFixedString(3)> Dim contactRec0 As String
        <VBFixedString(3)> Dim Add1Rec0 As String
        <VBFixedString(3)> Dim City1Rec0 As String
        <VBFixedString(3)> Dim city1Rec20 As String
        <VBFixedString(3)> Dim Post1Rec0 As String
        <VBFixedString(1)> Dim post1Ck0 As String
        <VBFixedString(1)> Dim ADDTAG0 As String
        <VBFixedString(3)> Dim Add2Rec0 As String
        <VBFixedString(3)> Dim City2Rec0 As String
        <VBFixedString(3)> Dim city2Rec20 As String
        <VBFixedString(3)> Dim Post2Rec0 As String
        <VBFixedString(1)> Dim post2Ck0 As String
        <VBFixedString(3)> Dim PhRec0 As String
        <VBFixedString(3)> Dim FaxRec0 As String
        <VBFixedString(3)> Dim MobRec0 As String
        <VBFixedString(3)> Dim EmailRec0 As String
        <VBFixedString(3)> Dim AbnRec0 As String
        <VBFixedString(3)> Dim LastInvRec0 As String
        <VBFixedString(3)> Dim LinkActRec0 As String
        <VBFixedString(3)> Dim KeepPointsRec0 As String
        <VBFixedString(1)> Dim KeepPointsDf0 As String
        <VBFixedString(3)> Dim TermsRec0 As String
        <VBFixedString(2)> Dim TermsDf0 As String
        <VBFixedString(3)> Dim AgeRec0 As String
        <VBFixedString(1)> Dim AgeDf0 As String
        <VBFixedString(3)> Dim RateRec0 As String
        <VBFixedString(1)> Dim RateDf0 As String
        <VBFixedString(3)> Dim ServiceRec0 As String
        <VBFixedString(3)> Dim ServiceDf0 As String
        <VBFixedString(3)> Dim CodeRec0 As String
        <VBFixedString(16)> Dim CodeDf0 As String
        <VBFixedString(3)> Dim SpareRec0 As String
        <VBFixedString(16)> Dim SpareDf0 As String
        <VBFixedString(3)> Dim NoteRec10 As String
        <VBFixedString(3)> Dim NoteRec20 As String
        <VBFixedString(3)> Dim NoteRec30 As String
        <VBFixedString(3)> Dim NoteRec40 As String
        <VBFixedString(3)> Dim memoRec0 As String
        <VBFixedString(256)> Dim memoDf0 As String
        ''' <summary>
        ''' The spare width brings the layout to 1024, the value of importLN.
        ''' </summary>
        <VBFixedString(380)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' One sticker's text, filled by Stickerform and printed by custForm.stickerprint.
    ''' </summary>
    Public Structure Sticker
        ''' <summary>
        ''' Unlike the layouts above, these fields carry no VBFixedString width, so their strings
        ''' keep whatever length is assigned to them.
        ''' </summary>
        Dim name0 As String
        Dim first0 As String
        Dim contact0 As String
        Dim add0 As String
        Dim city0 As String
        Dim post0 As String
        Dim Note0 As String
        Dim spare10 As String
    End Structure

    ''' <summary>
    ''' NetPath is joined straight to file names, as LOADHEAD does, so it has to end with a path
    ''' separator.
    ''' </summary>
    Public NetPath As String
    Public memoPath As String
    Public bizName As String
    ''' <summary>
    ''' Forms part of this computer's letterhead file name, lhead-&lt;computer&gt;.fil.
    ''' </summary>
    Public computer As String
    Public tagCompany As Integer
    ''' <summary>
    ''' Scratch text shared across the module. loadhelp, loadprogram and loadprogramNoDir leave it
    ''' holding the path they tried to start.
    ''' </summary>
    Public Rub As String
    Public A As String
    Public D As String
    Public H As Integer
    Public I As Integer
    Public J As Integer
    Public K As Integer
    Public P As Integer
    Public CNT As Integer
    Public CNTend As Integer
    Public FILENAME As String
    Public password As Integer
    Public pinUnlocked As Integer
    Public mailSent As Boolean = False
    Public redone As Integer
    Public DocManType As Integer
    Public importnum As Integer
    ''' <summary>
    ''' A day count set by loaddate, with every month taken as 30 days and every year as 360.
    ''' </summary>
    Public todaynumber As Double
    ''' <summary>
    ''' Holds the month and year only, as "MM-YYYY", and is set by loaddate.
    ''' </summary>
    Public todayDate As String
    Public datemonth0 As String
    Public datedash0 As String
    Public dateyear0 As String
    Public dateday0 As String
    Public Due() As Decimal
    Public overDue() As Decimal
    Public Duecnt As Decimal
    Public Ovduecnt As Decimal
    'cust file'
    Public CUSTNEW As Integer
    Public CUSTfindList As Integer
    Public FindText As String
    Public findLett As String
    Public subfind As Integer
    Public csort As Integer = 1
    Public credORcust As Integer
    Public custlisttype As Integer
    Public custlistnum As Integer
    Public custlistindex As Integer
    Public custrecnum As Integer
    Public custaray0() As cust
    Public custtemparay0() As cust
    Public findaray0() As cust
    Public custendi As Integer
    Public custtempendi As Integer
    Public custrec0 As cust
    Public CHECKcust0 As cust
    Public tagcust() As Integer
    Public contactaray0 As caray
    Public memo0 As memo
    Public notes0 As notes
    Public memorec0 As MemoRec
    Public mtemprec0 As MemoRec
    Public custbank0 As cbank
    Public rcb0 As recentcust
    Public rsb0 As recentsupp
    'settings'
    Public Utilfile0 As Utilfil
    Public AllSetup0 As AllSetup
    Public CompSetup0 As CompSetup
    Public ivCompSetup0 As ivCompSetup
    Public pinSetup0 As pinSetup
    Public importsetup0 As importsetup
    ''' <summary>
    ''' HEAD0 has 19 entries, at indexes 0 to 18, while LOADHEAD's loop covers records 1 to 18 of
    ''' the letterhead file.
    ''' </summary>
    Public HEAD0(18) As head
    Public cat0(155) As catarray
    Public CATREC0 As catarray
    Public User0(50) As User
    'invoices'
    Public IvTopRec0 As InvTop
    ''' <summary>
    ''' The With clause sets line0 to 20 empty lines as IvBot10 is created, so its lines can be
    ''' indexed at once. 20 lines of 128 characters fill the 2560 of IvbotLn.
    ''' </summary>
    Public IvBot10 As New ivbot1 With {.line0 = New InvLine(19) {}}
    ''' <summary>
    ''' In the same way, IvBot20 gets 60 lines, filling the 7680 of Ivbot2Ln.
    ''' </summary>
    Public IvBot20 As New ivbot2 With {.line0 = New InvLine(59) {}}
    ''' <summary>
    ''' Each list has 81 lines, at indexes 0 to 80.
    ''' </summary>
    Public ivlist0(80) As InvLine
    Public IvListOrig0(80) As InvLine
    'import'
    Public fieldlist() As String
    Public fielddata() As String
    'stickers'
    Public Sticker0() As Sticker
    Public stickercount As Integer
    Public stkPageTop As Integer
    Public stkPageLeft As Integer
    Public stkWidth As Integer
    Public stkHeight As Integer
    Public LeftMargin As Integer
    Public rightMargin As Integer
    Public PcodeTop As Integer
    Public BusNameTop As Integer
    Public AddressTop As Integer
    Public NoteTop As Integer
    Public NumColumns As Integer
    Public pagelenth As Integer
    Public startrow As Integer
    Public pageNum As Integer = 1
    'record lengths'
    Public custln As Integer = 576
    Public SUln As Integer = 1536
    Public utln As Integer = 1275
    Public catln As Integer = 64
    Public Userln As Integer = 70
    Public pinsetupln As Integer = 500
    Public compsetupln As Integer = 2048
    Public ivcompsetupln As Integer = 2048
    Public importLN As Integer = 1024
    Public memoLn As Integer = 1120
    Public conpos As Integer
    Public IvTopLn As Integer = 640
    Public IvbotLn As Integer = 2560
    Public Ivbot2Ln As Integer = 7680


    ''' <summary>
    ''' Loads this computer's letterhead. Under On Error Resume Next any failure, such as a missing
    ''' lhead1.fil or a failed copy, is passed over and the next statement runs, so the sub never
    ''' raises an error to its caller.
    ''' </summary>
    Public Sub LOADHEAD()
        ' The letterhead of this computer, copied from the master lhead1.fil on first use.
        On Error Resume Next
        ' The copy happens only when the per-computer file is absent. Later edits to that file
        ' therefore survive restarts, and later changes to lhead1.fil do not reach a computer that
        ' already has its copy.
        If Not File.Exists(NetPath & "lhead-" & computer & ".fil") Then FileCopy(NetPath & "lhead1.fil", NetPath & "lhead-" & computer & ".fil")
        For I = 1 To 18
            loadone("lhead-" & computer & ".fil", 18, I, 5, 192)
        Next
    End Sub

    ''' <summary>
    ''' Sets the shared date texts and todaynumber from the clock. With every month counted as 30
    ''' days, day 31 of month m and day 1 of month m+1 give the same todaynumber, because 30m + 31
    ''' equals 30(m+1) + 1.
    ''' </summary>
    Public Sub loaddate()
        ' Str gives positive numbers a leading space, so Str of month 3 is " 3". LTrim strips that
        ' space, "0" is prefixed and the last two characters are kept, giving "03"; month 12 gives
        ' "012" and then "12".
        todayDate = Right("0" & LTrim(Str(Month(Now))), 2) & "-" & Mid(Str(Year(Now)), 2, 4)
        dateday0 = Right("0" & LTrim(Str(Microsoft.VisualBasic.Day(Now))), 2)
        datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        ' Str of the year also has a leading space, so Mid from character 2 takes the four digits.
        dateyear0 = Mid(Str(Year(Now)), 2, 4)
        ' Months count as 30 days and years as 360, as the invoice due dates are read.
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)
    End Sub

    ''' <summary>
    ''' Resets custrec0 to an empty customer. Text fields become one or two spaces and flags become
    ''' "0", with a few defaults: term0 "5" with md0 "D", rate0 "R" and contactNum0 "1". custnum0 is
    ''' left as it was, so the caller keeps or sets the record number.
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
    End Sub

    ''' <summary>
    ''' Blanks an invoice line in place through ByRef, setting most text fields to spaces of their
    ''' full width. Points0 and TaxBeforMarkup0 are taken from AllSetup0, so they reflect whatever
    ''' AllSetup0 holds when this runs.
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
        ' Retail0 starts as "0" followed by nine spaces, which is 10 characters in all.
        invLineClean0.Retail0 = ("0" & Space(9))
        ' Val followed by ToString turns a blank or non-numeric setting into "0", while "1" stays
        ' "1".
        invLineClean0.TaxBeforMarkup0 = Val(AllSetup0.TaxBeforMarkup0).ToString
        invLineClean0.bin0 = Space(6)
        invLineClean0.linkQty0 = Space(6)
        invLineClean0.spare0 = " "
    End Sub

    ''' <summary>
    ''' Inserts char after the first pos characters of boxText, keeps at most len characters of the
    ''' original and advances pos by one through ByRef. With "abcd", "X", pos 2 and len 4 the result
    ''' is "abXcd" and pos becomes 3. Pos 0 puts char in front and pos equal to len appends it.
    ''' Characters of boxText past len are dropped, so "abcdef" with len 4 and pos 2 also gives
    ''' "abXcd".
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
    ''' A Color, where Visual Basic's own RGB returns an Integer.
    ''' </summary>
    Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As Color
        ' CByte raises an OverflowException for any part outside 0 to 255, so 256 fails instead of
        ' wrapping round. The colour returned is fully opaque.
        Return Color.FromArgb(CByte(redn), CByte(greenn), CByte(bluen))
    End Function

    ''' <summary>
    ''' Capitalises the first character and any after a space, full stop or comma; lcaseAll 1
    ''' lower-cases the rest first, so "JOHN SMITH" becomes "John Smith".
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String, Optional ByVal lcaseAll As Integer = 0) As String
        Dim J As Integer
        If lcaseAll = 1 Then textdata = LCase(textdata)
        ' Text shorter than two characters once trimmed is returned as it is, lower-cased if
        ' lcaseAll was 1, so "a" stays "a".
        If Trim(textdata).Length < 2 Then Return textdata
        Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
        For J = 2 To Len(textdata)
            ' Only a space, full stop or comma before a character capitalises it, so "x-ray,
            ' o'clock" becomes "X-ray, O'clock". Mid used as a statement replaces that one
            ' character in place. Capitals already in the text stay unless lcaseAll is 1.
            If Mid(textdata, J - 1, 1) = " " Or Mid(textdata, J - 1, 1) = "." Or Mid(textdata, J - 1, 1) = "," Then Mid(textdata, J, 1) = UCase(Mid(textdata, J, 1))
        Next
        Return textdata
    End Function

    ''' <summary>
    ''' Dials a voice call through a modem on the port named in the phone setup.
    ''' </summary>
    Public Sub DialComPort(ByVal Portnum As String, ByVal BaudRate As String, ByVal number As String)
        ' The handler at L0 is also reached by falling through after a successful call. There
        ' Err.Number is 0, so only the port is closed and no message shows.
        On Error GoTo L0
        ' Val reads digits from the start and skips spaces, so "0412 345" reads as 412345 and
        ' passes. A number that starts with "(" or a letter reads as 0 and is rejected.
        If Val(number) = 0 Then
            MsgBox("No Phone Number was found", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Portnum must start with "COM", as "COM3" does, and BaudRate must read as a non-zero
        ' number, as "9600" does.
        If Mid(Portnum, 1, 3) <> "COM" Or Val(BaudRate) = 0 Then
            MsgBox("No Phone Dialing Setups found" & vbCr & "Check Setups in Phone Book", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The port uses eight data bits, no parity and one stop bit. CInt(Val(...)) turns the text
        ' baud rate into a number, so "9600 " with a trailing space still gives 9600.
        Dim dialPort As New SerialPort(Portnum, CInt(Val(BaudRate)), Parity.None, 8, StopBits.One)
        dialPort.NewLine = Environment.NewLine
        dialPort.DiscardNull = False
        dialPort.Handshake = Handshake.XOnXOff
        dialPort.Open()
        ' An AT command: D dials and T asks for tone dialling. The trailing semicolon keeps the
        ' modem in command mode after dialling, so the call continues as a voice call and ATH can
        ' follow. WriteLine adds NewLine after the text's own vbCrLf, so two line ends go out.
        dialPort.WriteLine("AT&C1&D2Dt " & number & ";" & vbCrLf)
        ' The message box blocks until OK is clicked, so the modem holds the line for as long as
        ' the box is open and the user picks up the handset before clicking.
        MsgBox("Dialing " & number & " Please Pick Up Hand set and click Ok" & vbCr & "OR Press OK to Hang Up", MsgBoxStyle.Information)
        ' ATH hangs up the modem's side of the call once the box has been closed.
        dialPort.WriteLine("ATH" & vbCrLf)
L0:
        If Err.Number <> 0 Then MsgBox("Phone Dialing Failed" & vbCr & Err.Description, MsgBoxStyle.Critical)
        ' Close is reached on both the success path and the error path.
        dialPort.Close()
    End Sub

    ''' <summary>
    ''' Starts the named help file from the help folder under the current directory. CurDir follows
    ''' the process's working directory, which is not necessarily the program's folder. Dispose
    ''' releases only the Process object, and the viewer that was started keeps running.
    ''' </summary>
    Public Sub loadhelp(ByVal helpfile As String)
        Rub = CurDir() & "/help/" & helpfile
        On Error GoTo L0
        Dim helpProcess As New Process
        helpProcess.StartInfo.FileName = Rub
        helpProcess.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        helpProcess.Start()
        helpProcess.Dispose()
        Exit Sub
L0:
        On Error Resume Next
        ' On Error Resume Next above keeps a failing message box from raising a second error.
        MsgBox("HELP FILES COULD NOT LOAD " & Rub, MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' Follows the same steps as loadhelp for a program in the current directory, but opens it in a
    ''' normal window instead of a maximised one.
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

    ''' <summary>
    ''' Opens a document or web address through the desktop's own handler.
    ''' </summary>
    Public Sub loadprogramNoDir(ByVal program As String)
        ' The name is used exactly as given, with no directory added, so it can be a full path or
        ' a web address.
        Rub = program
        On Error GoTo L0
        Dim aProcess As New Process()
        aProcess.StartInfo.FileName = Rub
        aProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        aProcess.Start()
        aProcess.Dispose()
        Exit Sub
L0:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Program")
    End Sub
End Module
