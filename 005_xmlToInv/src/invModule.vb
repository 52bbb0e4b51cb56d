Namespace xmlToInv
''' <summary>
''' The globals of xmlToInv: the record layouts of the suite's files (as 009_Point's PointModule
''' holds them) and the values the forms, rwmod and the print routines share.
''' </summary>
Module invModule
    ''' <summary>
    ''' Field order and each VBFixedString width decide where every value sits when a structure is
    ''' stored as a fixed-length record with FileGet or FilePut. Widening, narrowing or reordering
    ''' one field shifts every field after it and breaks records already on disk. Here the ten
    ''' Bname/Bpath pairs come in two runs of five, split by memoCompanyNum0 and CompanyNum0.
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
        ''' <summary>
        ''' These two fields sit between pair 5 and pair 6, so counted from the record start Bname60
        ''' begins after 20 + 5 × 125 + 4 = 649 characters, not straight after Bpath50.
        ''' </summary>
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
    ''' Every field, numbers included, is text. sizenum0 holds two characters and toppos0 and
    ''' leftpos0 six, so callers convert them before use. As a fixed-length field a shorter value is
    ''' padded with spaces and a longer one cut to the width, and values read back carry that
    ''' padding, so wide fields need Trim before comparing.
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
    ''' The widths add up to 640, the value of IvTopLn. A new field has to take its characters from
    ''' spare10, spare20 or spare0 for the record to keep that length and for every later field to
    ''' stay in place.
    ''' </summary>
    Public Structure InvTop                                                                                '640'
        ''' <summary>
        ''' Five characters of text, so the largest unsigned number it can hold is 99999. Actnum0,
        ''' LinkedActnum0 and Page2recnum0 have the same limit.
        ''' </summary>
        <VBFixedString(5)> Dim recordnum0 As String
        <VBFixedString(1)> Dim IPre0 As String
        <VBFixedString(1)> Dim Stat0 As String
        <VBFixedString(1)> Dim printStat0 As String                    ' = 0 not printed, 1 is printed
        <VBFixedString(2)> Dim PageLen0 As String
        <VBFixedString(5)> Dim Page2recnum0 As String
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
        ''' <summary>
        ''' Money fields are text of 10 or 11 characters, sign and decimal point included, so
        ''' amounts are parsed before arithmetic and a figure longer than the width is cut when
        ''' stored.
        ''' </summary>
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
    End Structure
    ''' <summary>
    ''' The widths total 128 characters. partnum0 (15), partname0 (45), cost0 (10), tax0 (4),
    ''' Retail0 (10) and bin0 (6) have the same widths as the Partrec fields of the same names, so a
    ''' part's values fit a line without being cut.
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
    End Structure
    ''' <summary>
    ''' Most fields are one-character flags. A one-character field read back holds exactly one
    ''' character, so it compares directly with a string such as "1", while wider fields such as the
    ''' ten 60-character notes come back padded with spaces.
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
        ''' <summary>
        ''' incat0 (3) and inbank0 (2) have the same widths as the card, cheque, eftpos and cash cat
        ''' and bank fields of AllSetup.
        ''' </summary>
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
        ''' <summary>
        ''' Eight characters, the same width as InvLine.FileName0 and xmlUtilfil.xmlstockfile0.
        ''' </summary>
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
        ''' <summary>
        ''' IDocketPort0 (4) and IDocketBaud0 (6), like IDrawPort0 and IDrawBaud0 below, have the
        ''' widths of pinSetup's PhComPort0 and PhBaudRate0.
        ''' </summary>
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
        ''' <summary>
        ''' Same 26-character width as ivprelist0 above.
        ''' </summary>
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
        <VBFixedString(1)> Dim conditionsF20 As String
        <VBFixedString(1)> Dim WeightCalc0 As String
        <VBFixedString(1)> Dim Proforma0 As String
        <VBFixedString(20)> Dim PrintFont0 As String
        <VBFixedString(1)> Dim noEmailPr0 As String
        <VBFixedString(1)> Dim QtyAdjust0 As String
        <VBFixedString(1)> Dim findother0 As String
        <VBFixedString(1)> Dim findnote0 As String
        ''' <summary>
        ''' spare0 closes the record. A field added before it has to shrink spare0 by its own width,
        ''' or every later byte moves and the record grows.
        ''' </summary>
        <VBFixedString(1135)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' The widths add up to 1536, the value of SUln.
    ''' </summary>
    Public Structure AllSetup
        <VBFixedString(6)> Dim notUSED0 As String
        <VBFixedString(12)> Dim spare10 As String
        <VBFixedString(4)> Dim taxdefault0 As String
        ''' <summary>
        ''' The same one-character field also appears in InvLine and Partrec.
        ''' </summary>
        <VBFixedString(1)> Dim TaxBeforMarkup0 As String
        <VBFixedString(1)> Dim gstaccrual0 As String
        ''' <summary>
        ''' Two characters, read by TaxYearSet through Val.
        ''' </summary>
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
        ''' <summary>
        ''' Five cards, then cheque, eftpos and cash, are stored as runs of like fields (five
        ''' 8-character names, eight 3-character cats, eight 2-character banks) rather than one
        ''' group per slot, so slot n's fields sit in three separate runs. TaxCatNum0 and
        ''' TaxBankNum0 below keep the same 3 and 2 widths.
        ''' </summary>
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
        <VBFixedString(50)> Dim superuser0 As String
        <VBFixedString(20)> Dim superPass0 As String
        <VBFixedString(292)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' Many fields share names and widths with InvTop: name0 (40), first0 (15), contact0 (30), add0
    ''' (50), city0 (40), post0 (8), the 14-character phone fields, Dadd0, Dcity0, Dpost0, pointBAL0
    ''' (14), taxnum0 (14) and the 48-character email0 against emailIv0. A value copied from one to
    ''' the other therefore fits without being cut.
    ''' </summary>
    Public Structure cust
        ''' <summary>
        ''' Five characters, the same width as InvTop's Actnum0, so up to 99999 unsigned.
        ''' </summary>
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
        ''' <summary>
        ''' A six-character text amount, parsed before it is compared with any total.
        ''' </summary>
        <VBFixedString(6)> Dim CredLimit0 As String
        <VBFixedString(16)> Dim spare20 As String
        <VBFixedString(1)> Dim SMSF0 As String
        <VBFixedString(45)> Dim SupWAdd0 As String
        <VBFixedString(1)> Dim free0 As String
    End Structure
    ''' <summary>
    ''' Each price level is stored twice, as buy0 to Retail0 and again as buy20 to Retail20, every
    ''' one 10 characters of text. Quantities such as Stock0 (8), OnOrder0 (6) and PerPack0 (6) are
    ''' text as well and need converting before any arithmetic.
    ''' </summary>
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
        ''' <summary>
        ''' Five characters, the width of cust.custnum0.
        ''' </summary>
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
        <VBFixedString(50)> Dim partnote0 As String
        <VBFixedString(4)> Dim Height0 As String
        <VBFixedString(4)> Dim Width0 As String
        <VBFixedString(4)> Dim Thick0 As String
        <VBFixedString(8)> Dim Weight0 As String
        <VBFixedString(1)> Dim tagopen0 As String
        <VBFixedString(11)> Dim Spare0 As String
    End Structure
    Public Structure salefile
        ''' <summary>
        ''' Thirteen salerec entries of 48 bytes each.
        ''' </summary>
        <VBFixedString(624)> Dim salesmonth0() As salerec
    End Structure
    Public Structure salerec
        <VBFixedString(12)> Dim partcost0 As String
        <VBFixedString(12)> Dim partSoldEx0 As String
        <VBFixedString(12)> Dim partsold0 As String
        <VBFixedString(12)> Dim partsoldQut0 As String
    End Structure
    ''' <summary>
    ''' The widths add up to 500, the value of pinsetupln. The nineteen 4-character pin fields take
    ''' the first 76, and spare0 closes the record.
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
    ''' 2560 characters at 128 per InvLine gives room for 20 lines, the width also held in IvbotLn.
    ''' </summary>
    Public Structure ivbot1
        <VBFixedString(2560)> Dim line0() As InvLine
    End Structure
    ''' <summary>
    ''' 7680 / 128 = 60 lines, the width also held in Ivbot2Ln. Together with ivbot1 that makes 80
    ''' lines.
    ''' </summary>
    Public Structure ivbot2
        <VBFixedString(7680)> Dim line0() As InvLine
    End Structure
    ''' <summary>
    ''' Record 1 of xmlUtilfil.fil, read and written with utln (1275) bytes.
    ''' </summary>
    Public Structure xmlUtilfil
        <VBFixedString(1)> Dim Invtyp0 As String
        <VBFixedString(1)> Dim Jobtyp0 As String
        <VBFixedString(1)> Dim Qottyp0 As String
        <VBFixedString(1)> Dim printord0 As String
        <VBFixedString(1)> Dim killord0 As String
        <VBFixedString(1)> Dim devdock0 As String
        <VBFixedString(1)> Dim xmlPrefix0 As String
        <VBFixedString(8)> Dim xmlstockfile0 As String
        <VBFixedString(200)> Dim Infile0 As String
        ''' <summary>
        ''' 7 + 8 + 200 + 1060 = 1275, so a new field keeps the record at utln only if spare0
        ''' shrinks by the same width.
        ''' </summary>
        <VBFixedString(1060)> Dim spare0 As String
    End Structure

    ''' <summary>
    ''' Public members of a Module are reachable from every form and routine in the project without
    ''' an instance. A value set by one caller stays until another overwrites it, so a reader sees
    ''' whatever was last written.
    ''' </summary>
    Public Utilfile0 As Utilfil
    Public xmlUtilfil0 As xmlUtilfil
    ''' <summary>
    ''' Upper bound 18 gives 19 elements, indices 0 to 18.
    ''' </summary>
    Public HEAD0(18) As head
    Public LogoImage As Bitmap
    Public IvTopRec0 As InvTop
    Public CompSetup0 As ivCompSetup
    Public AllSetup0 As AllSetup
    Public pinSetup0 As pinSetup
    ''' <summary>
    ''' Declared without a size, so it is Nothing until ReDim gives it elements, and indexing it
    ''' before then throws.
    ''' </summary>
    Public custaray0() As cust
    Public custendi As Integer
    Public custrec0 As cust
    Public CHECKcust0 As cust
    ''' <summary>
    ''' Upper bound 80 gives 81 elements, indices 0 to 80.
    ''' </summary>
    Public ivlist0(80) As InvLine
    Public IvBot10 As ivbot1
    Public IvBot20 As ivbot2
    ''' <summary>
    ''' Like custaray0, it has no elements until ReDim sizes it.
    ''' </summary>
    Public part0() As Partrec
    Public partrec0 As Partrec
    Public partarayENDI As Integer
    ''' <summary>
    ''' In a new structure the salesmonth0 array field starts as Nothing, so it must be allocated
    ''' before any entry is touched.
    ''' </summary>
    Public salefileRec0 As salefile
    Public NetPath As String
    Public memoPath As String
    Public bizName As String
    Public computer As String
    Public tagCompany As Integer
    ''' <summary>
    ''' Held as text with no leading space and set by TaxYearSet.
    ''' </summary>
    Public taxyear As String
    ''' <summary>
    ''' Both are set by TaxYearSet. taxYearF writes lastmonth again each time it runs.
    ''' </summary>
    Public firstmonth As Integer
    Public lastmonth As Integer
    Public pageNum As Integer = 1
    Public viewtype As Integer
    Public P As Integer
    Public J As Integer
    Public Q As Integer
    Public Rub As String
    Public CNT As Integer
    Public H As Integer
    Public subfind As Integer
    ''' <summary>
    ''' Decimal keeps amounts such as 0.10 exact when summed, where Double can drift in the last
    ''' digits.
    ''' </summary>
    Public temptot As Decimal
    Public tot As Decimal
    Public subtot As Decimal
    Public Gtot As Decimal
    Public exportboxs As Integer
    Public emailType As Integer
    ''' <summary>
    ''' loaddate fills these four strings. Until it runs they are Nothing.
    ''' </summary>
    Public dateday0 As String
    Public datemonth0 As String
    Public dateyear0 As String
    Public datedash0 As String
    Public FILENAME As String
    Public Pre As String
    Public InvNumber As Integer
    Public textstr As String
    Public xmlName As String
    ''' <summary>
    ''' Record lengths in characters. They are Integer variables rather than constants, so any code
    ''' can change them. utln, 1275, equals the xmlUtilfil widths.
    ''' </summary>
    Public utln As Integer = 1275
    ''' <summary>
    ''' 1536 equals the sum of the AllSetup widths.
    ''' </summary>
    Public SUln As Integer = 1536
    Public custln As Integer = 576
    ''' <summary>
    ''' 500 equals the sum of the pinSetup widths.
    ''' </summary>
    Public pinsetupln As Integer = 500
    Public compsetupln As Integer = 2048
    ''' <summary>
    ''' 624 is thirteen salerec entries of 48 characters each.
    ''' </summary>
    Public saleLn As Integer = 624
    ''' <summary>
    ''' 640 equals the sum of the InvTop widths.
    ''' </summary>
    Public IvTopLn As Integer = 640
    Public IvbotLn As Integer = 2560
    Public Ivbot2Ln As Integer = 7680

    ''' <summary>
    ''' Sets the shared date strings from the system clock, then works out the tax year.
    ''' </summary>
    Public Sub loaddate()
        ' Str puts a leading space before a positive number and LTrim removes it. Right of "0"
        ' plus the digits then pads to two characters: day 5 gives "05", and day 17 gives "017"
        ' then "17".
        dateday0 = Right("0" & LTrim(Str(DateAndTime.Day(Now))), 2)
        ' The same padding gives month 3 as "03".
        datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        ' Str of a four-digit year starts with a space, so Mid from position 2 for 4 characters
        ' takes just the digits.
        dateyear0 = Mid(Str(Year(Now)), 2, 4)
        ' Runs last because TaxYearSet reads datemonth0 and dateyear0, which the lines above have
        ' just set.
        TaxYearSet()
    End Sub

    ''' <summary>
    ''' Sets firstmonth, lastmonth and taxyear from AllSetup0's start month (7 when blank).
    ''' </summary>
    Public Sub TaxYearSet()
        ' Val gives 0 for blank or non-numeric text. The next line turns that into 7, along with
        ' any negative value or any value above 12.
        firstmonth = CInt(Val(AllSetup0.startmonth0))
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        ' lastmonth is the month before firstmonth, with 0 wrapping to 12: a start of 7 gives 6,
        ' and a start of 1 gives 12.
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        ' A current month past lastmonth belongs to the tax year that ends in the next calendar
        ' year. With a start of 7, month 8 of year Y gives Y + 1 and month 6 gives Y. With a start
        ' of 1, lastmonth is 12, no month exceeds it, and taxyear always equals the calendar year.
        If Val(datemonth0) > lastmonth Then
            ' Trim removes the leading space Str puts on a positive number, so taxyear holds only
            ' the four digits.
            taxyear = Trim(Str(Val(dateyear0) + 1))
        Else
            taxyear = Trim(dateyear0)
        End If
    End Sub

    ''' <summary>
    ''' Applies TaxYearSet's rule to any month and year. With firstmonth 7, taxYearF(9, Y) returns Y
    ''' + 1 and taxYearF(3, Y) returns Y. It reads the shared firstmonth, so TaxYearSet must have
    ''' run first, and it overwrites the shared lastmonth as a side effect.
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
    ''' nogst 0 treats FullPrice as tax-inclusive and pulls the tax out of it; any other nogst adds
    ''' tax on top of costPrice.
    ''' </summary>
    Public Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal
        ' With nogst 1 and costPrice 0 nothing is assigned, so the function returns Decimal's
        ' default, 0.
        If costPrice = 0 And nogst = 1 Then
        ElseIf nogst = 0 Then
            ' Example: FullPrice 110 at TaxPer 10 gives 110 / 110 × 10 = 10, the tax contained in
            ' the price. costPrice is ignored on this path.
            GetTaxF = FullPrice / (100 + TaxPer) * TaxPer
        Else
            ' Example: costPrice 100 at TaxPer 10 gives 10, the tax to add on top. Any nogst other
            ' than 0, such as 2, ends up here and ignores FullPrice.
            GetTaxF = costPrice * (TaxPer / 100)
        End If
    End Function

    ''' <summary>
    ''' Upper-cases the first character and every character that follows a space, a full stop or a
    ''' comma.
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String) As String
        ' Trim is used only for the length test. A string that is empty, one character long, or
        ' one character with surrounding spaces comes back untouched, padding included.
        If Trim(textdata).Length < 2 Then
            Return textdata
        Else
            ' The Mid statement replaces characters in the local copy. textdata is ByVal, so the
            ' caller's variable is not changed.
            Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
            Dim pos As Integer
            For pos = 2 To Len(textdata)
                ' Case is only ever raised, never lowered: "john smith,jr" becomes "John Smith,Jr"
                ' and "mcDONALD" becomes "McDONALD". Leading spaces still lead to the first letter
                ' being capitalised, since each space is followed by the next character, so "  ab"
                ' gives "  Ab".
                If Mid(textdata, pos - 1, 1) = " " Or Mid(textdata, pos - 1, 1) = "." Or Mid(textdata, pos - 1, 1) = "," Then Mid(textdata, pos, 1) = UCase(Mid(textdata, pos, 1))
            Next
            Return textdata
        End If
    End Function
End Module
End Namespace
