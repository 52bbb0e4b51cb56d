''' <summary>
''' The globals of the price book: the record layouts of the suite's files (as 009_Point's
''' PointModule holds them) and the values priceform, listForm and barcodeForm share.
''' </summary>
Module StockModule
    ''' <summary>
    ''' Each field carries a VBFixedString length, which fixes how many characters the string takes
    ''' in a record written or read by Visual Basic's file functions. The record holds ten name/path
    ''' pairs of 25 and 100 characters, in two groups of five separated by the two 2-character
    ''' company fields.
    ''' </summary>
    Public Structure Utilfil
        ''' <summary>
        ''' Every value in these layouts is kept as text, even flags and numbers, so code reads them
        ''' with Val and compares flags with strings such as "1".
        ''' </summary>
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
    ''' HEAD0 holds these records. Header and LabelsPage print HEAD0(1).textdata0 as the business
    ''' line. The positions and sizes are text of 6 and 3 characters, not numbers.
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
    ''' Its field lengths add up to 1536, which is SUln. listForm reads only chDatePrice0 and
    ''' chDateQTY0. A "1" in either turns off the month stamp that SavePart writes for price or
    ''' quantity changes.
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
        ''' <summary>
        ''' The 167-character gap holds nothing the shown code reads, and it keeps the fields after
        ''' it at their places in the record.
        ''' </summary>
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
        ''' <summary>
        ''' At 400 characters this is the widest single field of the record.
        ''' </summary>
        <VBFixedString(400)> Dim bankdate0 As String
        <VBFixedString(50)> Dim superuser0 As String
        <VBFixedString(20)> Dim superPass0 As String
        <VBFixedString(292)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' The same layout serves the supplier file Snamedata.bw3, which catbut loads to build the
    ''' supplier pick list.
    ''' </summary>
    Public Structure cust
        ''' <summary>
        ''' Five characters of number text. The pick list shows it through Val, so leading zeros and
        ''' spaces drop out, and Matches compares it with a part's SuppAct0 the same way.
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
        <VBFixedString(6)> Dim CredLimit0 As String
        <VBFixedString(16)> Dim spare20 As String
        <VBFixedString(1)> Dim SMSF0 As String
        <VBFixedString(45)> Dim SupWAdd0 As String
        <VBFixedString(1)> Dim free0 As String
    End Structure
    ''' <summary>
    ''' Its lengths add up to partln, 448: 126 characters from recordNum0 to LinkPartrecnum0, eight
    ''' 1-character flags, then the prices, quantities and notes, ending with the 11-character
    ''' Spare0 at 448.
    ''' </summary>
    Public Structure Partrec
        ''' <summary>
        ''' The part's record number in FILENAME.Pbr. SavePart and CopyToFile write the part back to
        ''' that record, and SavePart also uses it as the part's index in part0.
        ''' </summary>
        <VBFixedString(5)> Dim recordNum0 As String
        <VBFixedString(15)> Dim groupNam0 As String
        ''' <summary>
        ''' Parts are matched by this number, trimmed: CopyToFile uses it to find the same part in
        ''' the target file. A blank value, or one starting with a NUL, keeps the record out of the
        ''' list.
        ''' </summary>
        <VBFixedString(15)> Dim partnum0 As String
        <VBFixedString(45)> Dim partname0 As String
        ''' <summary>
        ''' When rwmod.SortIndex is 2, this field leads the sort key in ToString.
        ''' </summary>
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
        ''' <summary>
        ''' The prices are decimal text of 10 characters. The list shows Retail0 with two decimals,
        ''' and the reports pass Val of them to GetMarkupF.
        ''' </summary>
        <VBFixedString(10)> Dim buy0 As String
        <VBFixedString(10)> Dim cost0 As String
        ''' <summary>
        ''' Tax is four characters of text. Together with cost0, Retail0 and TaxBeforMarkup0 it goes
        ''' to GetTaxF and GetMarkupF.
        ''' </summary>
        <VBFixedString(4)> Dim tax0 As String
        <VBFixedString(10)> Dim wholeSale0 As String
        <VBFixedString(10)> Dim Bulk0 As String
        <VBFixedString(10)> Dim Trade0 As String
        <VBFixedString(10)> Dim Retail0 As String
        <VBFixedString(3)> Dim RollBackCode0 As String                 ' not used at the moment
        <VBFixedString(1)> Dim RBPoints0 As String
        ''' <summary>
        ''' A second set of the six price fields, which the shown code never reads.
        ''' </summary>
        <VBFixedString(10)> Dim buy20 As String
        <VBFixedString(10)> Dim cost20 As String
        <VBFixedString(10)> Dim wholeSale20 As String
        <VBFixedString(10)> Dim bulk20 As String
        <VBFixedString(10)> Dim Trade20 As String
        <VBFixedString(10)> Dim Retail20 As String
        <VBFixedString(6)> Dim PerPack0 As String                      '  = Number of items per box'
        <VBFixedString(6)> Dim NormHeld0 As String                     '  = Number of normal Held items when in stock'
        <VBFixedString(6)> Dim ReOrderAt0 As String                    '  = Number of items reorder level'
        ''' <summary>
        ''' Stock is eight characters of quantity text. Receiving adds to it with Val and ToString:
        ''' "5" plus 3 received gives "8".
        ''' </summary>
        <VBFixedString(8)> Dim Stock0 As String
        <VBFixedString(6)> Dim OnOrder0 As String                      '  = Number of items on order, not yet arived'
        ''' <summary>
        ''' SavePart writes the month as two digits, a dash and the last two digits of the year,
        ''' which fills these five characters exactly.
        ''' </summary>
        <VBFixedString(5)> Dim PartDate0 As String
        ''' <summary>
        ''' A supplier number as text. The supplier filter, the supplier sales report and report
        ''' 18's totals compare or group parts by it.
        ''' </summary>
        <VBFixedString(5)> Dim SuppAct0 As String
        <VBFixedString(1)> Dim AddValInStock0 As String
        <VBFixedString(1)> Dim TaxBeforMarkup0 As String
        ''' <summary>
        ''' Report 21 adds a part's sales into salearay0 at this number, so only categories 0 to 150
        ''' count there.
        ''' </summary>
        <VBFixedString(3)> Dim categoryNum0 As String                  '  = number of category file for this part in the category file'
        <VBFixedString(1)> Dim TempTag0 As String
        <VBFixedString(1)> Dim NoPrint0 As String                      '  = 1 if part is not to be printed on invoice'
        <VBFixedString(1)> Dim Documents0 As String
        ''' <summary>
        ''' The picture is looked up as NetPath followed by this name.
        ''' </summary>
        <VBFixedString(35)> Dim partpict0 As String                    '  = name of association bitmap file'
        <VBFixedString(6)> Dim bin0 As String                          '  = bin number where part is on pick list'
        <VBFixedString(1)> Dim Hire0 As String
        <VBFixedString(6)> Dim backord0 As String
        ''' <summary>
        ''' The Stock Difference report prints this field, Stock0, and the stock less this value.
        ''' </summary>
        <VBFixedString(6)> Dim oldStock0 As String
        ''' <summary>
        ''' Fifty characters. ExportData's note0 is 52, enough for this note plus CR LF.
        ''' </summary>
        <VBFixedString(50)> Dim partnote0 As String
        <VBFixedString(4)> Dim Height0 As String
        <VBFixedString(4)> Dim Width0 As String
        <VBFixedString(4)> Dim Thick0 As String
        <VBFixedString(8)> Dim Weight0 As String
        <VBFixedString(1)> Dim tagopen0 As String
        ''' <summary>
        ''' Pads the record to the 448 of partln.
        ''' </summary>
        <VBFixedString(11)> Dim Spare0 As String
        ''' <summary>
        ''' The sort key of ArraySort: rwmod.SortIndex 2 sorts by catalogue number, any other by
        ''' part number.
        ''' </summary>
        Public Overrides Function ToString() As String
            ' Catalogue number first, so parts that share a catalogue number then follow
            ' part-number order. The other way round applies for every other SortIndex.
            If rwmod.SortIndex = 2 Then Return catalogNum0 & partnum0
            Return partnum0 & catalogNum0
        End Function
    End Structure
    ''' <summary>
    ''' The thirteen entries are months 0 to 12. The reports take month 0 when the year tick is on
    ''' or no month is chosen, and 1 to 12 otherwise.
    ''' </summary>
    Public Structure salefile
        ''' <summary>
        ''' Thirteen salerec entries of 48 bytes each.
        ''' </summary>
        <VBFixedString(624)> Dim salesmonth0() As salerec
    End Structure
    ''' <summary>
    ''' Four fields of 12 characters make 48, and 13 of these give the 624 of saleLn. The reports
    ''' take GP as Val of partSoldEx0 less Val of partcost0.
    ''' </summary>
    Public Structure salerec
        <VBFixedString(12)> Dim partcost0 As String
        <VBFixedString(12)> Dim partSoldEx0 As String
        <VBFixedString(12)> Dim partsold0 As String
        <VBFixedString(12)> Dim partsoldQut0 As String
    End Structure
    ''' <summary>
    ''' Nineteen 4-character pins fill the first 76 characters. Everything up to spare0 adds up to
    ''' 376, and spare0 pads the record to 500, which is pinsetupln.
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
        ''' <summary>
        ''' LOADHEAD sets this to "1" when it creates the letterhead file for this computer.
        ''' </summary>
        <VBFixedString(1)> Dim letterheadnum0 As String
        <VBFixedString(1)> Dim autohideoff0 As String
        <VBFixedString(100)> Dim cloudDrive0 As String
        <VBFixedString(1)> Dim bulkdepCk0 As String
        <VBFixedString(20)> Dim smtpPassword0 As String
        <VBFixedString(124)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' Seventy characters in all. User0(51) gives 52 entries, index 0 to 51.
    ''' </summary>
    Public Structure User
        <VBFixedString(2)> Dim userNum0 As String
        <VBFixedString(14)> Dim username0 As String
        <VBFixedString(50)> Dim userEmail0 As String
        <VBFixedString(4)> Dim userpin0 As String
    End Structure
    ''' <summary>
    ''' The lengths add up to 80, which is hotkeyln. listForm reads finddata0, caption0 and the
    ''' first four find flags. Records 1 to 160 are the keys, four pages of 40, and 161 to 164 hold
    ''' the page captions.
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
    ''' The stock program's own settings, StkSetup(computer).fil (compsetupln bytes): alignment,
    ''' list options, the barcode label layout of barcodeForm and the find ticks of listForm.
    ''' </summary>
    Public Structure CompSetup
        ''' <summary>
        ''' The sizes add up to 2048, which is compsetupln. The label geometry is kept as text of 6
        ''' or 4 characters.
        ''' </summary>
        <VBFixedString(6)> Dim TOPaline0 As String
        <VBFixedString(6)> Dim LEFTaline0 As String
        <VBFixedString(1)> Dim barcodechk0 As String
        <VBFixedString(1)> Dim soundoff0 As String
        <VBFixedString(1)> Dim NoAskQuantity0 As String
        <VBFixedString(1)> Dim showHkey0 As String
        <VBFixedString(100)> Dim docketName0 As String
        <VBFixedString(200)> Dim PDAdataPath0 As String
        <VBFixedString(2)> Dim barcodeType0 As String
        <VBFixedString(6)> Dim BarWidth0 As String
        <VBFixedString(6)> Dim Barcodeheight0 As String
        <VBFixedString(1)> Dim Addchecksum0 As String
        <VBFixedString(1)> Dim AddBin0 As String
        <VBFixedString(6)> Dim LeftMargin0 As String
        <VBFixedString(6)> Dim RightMargin0 As String
        <VBFixedString(6)> Dim PageLenAdj0 As String
        <VBFixedString(6)> Dim pagetop0 As String
        <VBFixedString(6)> Dim pageleft0 As String
        <VBFixedString(3)> Dim colAcross0 As String
        <VBFixedString(6)> Dim stkWidth0 As String
        <VBFixedString(6)> Dim Vgap0 As String
        <VBFixedString(6)> Dim TopBarcode0 As String
        <VBFixedString(6)> Dim TopBusName0 As String
        <VBFixedString(6)> Dim TopBNote0 As String
        <VBFixedString(6)> Dim TopDescription0 As String
        <VBFixedString(6)> Dim TopPrice0 As String
        <VBFixedString(4)> Dim fontBNote0 As String
        <VBFixedString(4)> Dim fontBusName0 As String
        <VBFixedString(4)> Dim fontDescription0 As String
        <VBFixedString(4)> Dim fontPrice0 As String
        <VBFixedString(1)> Dim ShowBusName0 As String
        <VBFixedString(1)> Dim showDescription0 As String
        <VBFixedString(1)> Dim showPrice0 As String
        <VBFixedString(1)> Dim priceRightJust0 As String
        <VBFixedString(1)> Dim priceextax0 As String
        <VBFixedString(1)> Dim NoteOnBarcode0 As String
        <VBFixedString(1)> Dim catOnBarcode0 As String
        <VBFixedString(1)> Dim hidenote0 As String
        <VBFixedString(1)> Dim lcfmod0 As String
        ''' <summary>
        ''' The ten find flags, in the same order as listForm's FindTicks, hold "0" or "1" once
        ''' savebut has written them. listForm_Load takes a "0" or "1" in findpartnum0 as the sign
        ''' that they were saved.
        ''' </summary>
        <VBFixedString(1)> Dim findpartnum0 As String
        <VBFixedString(1)> Dim finddescrip0 As String
        <VBFixedString(1)> Dim findcatalog0 As String
        <VBFixedString(1)> Dim findgroup0 As String
        <VBFixedString(1)> Dim findbackord0 As String
        <VBFixedString(1)> Dim findbuild0 As String
        <VBFixedString(1)> Dim findlink0 As String
        <VBFixedString(1)> Dim findreord0 As String
        <VBFixedString(1)> Dim findcat0 As String
        <VBFixedString(1)> Dim findsupp0 As String
        ''' <summary>
        ''' Pads the record to 2048.
        ''' </summary>
        <VBFixedString(1606)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' One 40-character note per record.
    ''' </summary>
    Public Structure fileNote
        <VBFixedString(40)> Dim Note0 As String
    End Structure
    ''' <summary>
    ''' One month of a sales total: cost and sales ex tax.
    ''' </summary>
    Public Structure saleamt
        ''' <summary>
        ''' These are plain Decimals with no fixed length, so this structure lives only in memory,
        ''' as sums built from the text of salerec.
        ''' </summary>
        Dim cost As Decimal
        Dim SoldEx As Decimal
    End Structure
    Public Structure salearay
        ''' <summary>
        ''' ReportBut_Click sizes this to 13 months, 0 to 12, for each of the 151 slots of
        ''' salearay0.
        ''' </summary>
        Dim salemonth0() As saleamt
    End Structure
    ''' <summary>
    ''' An import layout of Importform (<name>.phi, importLN bytes): the source file, its
    ''' delimiter and the column number (Rec) or default (Df) of each part field.
    ''' </summary>
    Public Structure importsetup
        ''' <summary>
        ''' Every field except spare0 adds up to 359 characters, and spare0 pads the record to 1024,
        ''' which is importLN. The three-character Rec fields hold column numbers as text.
        ''' </summary>
        <VBFixedString(3)> Dim fields0 As String
        <VBFixedString(250)> Dim csvFile0 As String
        <VBFixedString(1)> Dim comma0 As String
        <VBFixedString(3)> Dim partnumRec0 As String
        <VBFixedString(3)> Dim descRec0 As String
        <VBFixedString(3)> Dim descRec20 As String
        <VBFixedString(3)> Dim catalogRec0 As String
        <VBFixedString(3)> Dim buyRec0 As String
        <VBFixedString(3)> Dim costRec0 As String
        <VBFixedString(3)> Dim wholeRec0 As String
        <VBFixedString(3)> Dim bulkRec0 As String
        <VBFixedString(3)> Dim tradeRec0 As String
        <VBFixedString(3)> Dim retailRec0 As String
        <VBFixedString(3)> Dim stockRec0 As String
        <VBFixedString(3)> Dim groupRec0 As String
        <VBFixedString(15)> Dim groupDf0 As String
        <VBFixedString(3)> Dim taxRec0 As String
        <VBFixedString(4)> Dim taxDf0 As String
        <VBFixedString(3)> Dim packRec0 As String
        <VBFixedString(6)> Dim packDf0 As String
        <VBFixedString(3)> Dim heldRec0 As String
        <VBFixedString(6)> Dim heldDf0 As String
        <VBFixedString(3)> Dim reorderRec0 As String
        <VBFixedString(3)> Dim suppRec0 As String
        <VBFixedString(5)> Dim suppDf0 As String
        <VBFixedString(3)> Dim catRec0 As String
        <VBFixedString(3)> Dim catDf0 As String
        <VBFixedString(3)> Dim binRec0 As String
        <VBFixedString(3)> Dim pictRec0 As String
        <VBFixedString(3)> Dim NoteRec10 As String
        <VBFixedString(3)> Dim NoteRec20 As String
        <VBFixedString(665)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' One label queued for printing by barcodeForm.
    ''' </summary>
    Public Structure barcodeRec
        ''' <summary>
        ''' Plain strings with no fixed length: labels are queued only in memory and never stored
        ''' through this layout.
        ''' </summary>
        Dim Bpartnum0 As String
        Dim Bpartname0 As String
        Dim BRetail0 As String
        Dim Bwhole0 As String
        Dim Bbulk0 As String
        Dim Btrade0 As String
        Dim Bnote0 As String
    End Structure
    ''' <summary>
    ''' One exported line: each field with its one-character delimiter, the note with CR LF;
    ''' ExportLN (347) characters in all.
    ''' </summary>
    Public Structure ExportData
        ''' <summary>
        ''' Each field is one character wider than its part field (partnum0 15 + 1 = 16, partname0
        ''' 45 + 1 = 46), and the sizes add up to 347.
        ''' </summary>
        <VBFixedString(16)> Dim partnum0 As String
        <VBFixedString(21)> Dim catalog0 As String
        <VBFixedString(16)> Dim group0 As String
        <VBFixedString(46)> Dim des0 As String
        <VBFixedString(11)> Dim buy0 As String
        <VBFixedString(11)> Dim cost0 As String
        <VBFixedString(5)> Dim tax0 As String
        <VBFixedString(4)> Dim gst0 As String
        <VBFixedString(11)> Dim Wsale0 As String
        <VBFixedString(11)> Dim bulk0 As String
        <VBFixedString(11)> Dim trade0 As String
        <VBFixedString(11)> Dim retail0 As String
        <VBFixedString(7)> Dim points0 As String
        <VBFixedString(9)> Dim stock0 As String
        <VBFixedString(7)> Dim order0 As String
        <VBFixedString(7)> Dim pack0 As String
        <VBFixedString(7)> Dim held0 As String
        <VBFixedString(7)> Dim reOrd0 As String
        <VBFixedString(7)> Dim bin0 As String
        <VBFixedString(6)> Dim supp0 As String
        <VBFixedString(4)> Dim cat0 As String
        <VBFixedString(9)> Dim weight0 As String
        <VBFixedString(5)> Dim Height0 As String
        <VBFixedString(5)> Dim Width0 As String
        <VBFixedString(5)> Dim depth0 As String
        <VBFixedString(36)> Dim picture0 As String
        <VBFixedString(52)> Dim note0 As String
    End Structure

    Public Utilfile0 As Utilfil
    ''' <summary>
    ''' Nineteen entries, 0 to 18. Header tests HEAD0(1).textdata0 against Nothing before printing
    ''' it, so an entry that was never loaded is simply skipped.
    ''' </summary>
    Public HEAD0(18) As head
    Public LogoImage As Bitmap
    Public AllSetup0 As AllSetup
    Public pinSetup0 As pinSetup
    Public CompSetup0 As CompSetup
    Public User0(51) As User
    Public UH As Integer
    ''' <summary>
    ''' Loadcust fills entries 1 to custendi. catbut's supplier list walks that range and skips
    ''' blank names.
    ''' </summary>
    Public custaray0() As cust
    Public custendi As Integer
    ''' <summary>
    ''' Needs entries up to 164, because FillHotKeys reads records 1 to 160 for the keys and 161 to
    ''' 164 for the captions.
    ''' </summary>
    Public hotkey0() As hotkey
    ''' <summary>
    ''' The parts of FILENAME.Pbr, 1 to partarayENDI. SavePart and CopyToFile use a part's
    ''' recordNum0 as its index here.
    ''' </summary>
    Public part0() As Partrec
    ''' <summary>
    ''' The parts that listForm shows, 1 to temparayENDI, with index 0 unused. List row i is entry i
    ''' + 1. FillFromPart0 and each find replace it with a new array.
    ''' </summary>
    Public parttemp0() As Partrec
    ''' <summary>
    ''' The parts of the copy target TOFILENAME, 1 to copyarayENDI. CopyToFile appends new parts
    ''' here with their record number set to their index.
    ''' </summary>
    Public partcopy0() As Partrec
    ''' <summary>
    ''' The one part record that the form sets just before each saveone of a .Pbr record.
    ''' </summary>
    Public partrec0 As Partrec
    Public partarayENDI As Integer
    Public temparayENDI As Integer
    Public copyarayENDI As Integer
    Public partrecnum As Integer
    ''' <summary>
    ''' One part's year of sales. LoadSales and CopyToFile resize it to 13 months, then fill it with
    ''' loadone.
    ''' </summary>
    Public salefileRec0 As salefile
    ''' <summary>
    ''' Slots 0 to 150 of monthly sums for the graphs: the year back (0 to 2) for doctype 20, or the
    ''' category number for 21.
    ''' </summary>
    Public salearay0() As salearay
    ''' <summary>
    ''' Entries 1 to stickercount are the labels to print. LabelsPage resumes from pageRow across
    ''' pages.
    ''' </summary>
    Public barcode0(1000) As barcodeRec
    Public ExportData0 As ExportData
    Public fileNote0 As fileNote
    ''' <summary>
    ''' Rows of an imported PDA file: data(row, 0) part number, data(row, 1) count.
    ''' </summary>
    Public data(,) As String
    Public dataendi As Integer
    ''' <summary>
    ''' The stock file name without extension. Parts are kept in FILENAME.Pbr and hot keys in
    ''' FILENAME.Pbh, and each year's sales in FILENAME, the tax year and ".Pbs".
    ''' </summary>
    Public FILENAME As String = ""
    ''' <summary>
    ''' The file that CopyToFile copies into, using the same extensions as FILENAME.
    ''' </summary>
    Public TOFILENAME As String = ""
    ''' <summary>
    ''' Put directly in front of catnames.fil and picture names with no separator added, so it has
    ''' to end with one.
    ''' </summary>
    Public NetPath As String = ""
    Public memoPath As String = ""
    Public bizName As String = ""
    ''' <summary>
    ''' Part of this computer's settings file name: "StkSetup" &amp; computer &amp; ".fil".
    ''' </summary>
    Public computer As String = ""
    Public tagCompany As Integer
    ''' <summary>
    ''' Numeric text. Val(taxyear) - 1 and - 2 name the two earlier sales years.
    ''' </summary>
    Public taxyear As String
    Public firstmonth As Integer
    Public lastmonth As Integer
    Public dateday0 As String
    Public datemonth0 As String
    Public dateyear0 As String
    Public datedash0 As String
    ''' <summary>
    ''' The number of labels queued in barcode0, starting at 1.
    ''' </summary>
    Public stickercount As Integer
    ''' <summary>
    ''' The 1-based place in parttemp0 of the highlighted row, or 0 before any row is highlighted.
    ''' </summary>
    Public listnum As Integer
    ''' <summary>
    ''' The job that Enter does in listForm, 0 to 4. The title clamps values outside that range.
    ''' </summary>
    Public selectOpt As Integer
    Public listtype As Integer
    ''' <summary>
    ''' The page type of listForm's printout: 8 and 9 file totals, 15 labels, 20 and 21 graphs,
    ''' anything else a list report.
    ''' </summary>
    Public doctype As Integer
    ''' <summary>
    ''' True prints landscape. printtype passes it to the page settings and to PrinterSetup.
    ''' </summary>
    Public landPort As Boolean
    Public stockall As Integer
    ''' <summary>
    ''' How many files fname and the total arrays hold, from 1, for doctypes 8 and 9.
    ''' </summary>
    Public selec As Integer
    Public fname() As String
    ''' <summary>
    ''' Per-file totals, indexed like fname, that FileTotalsPage prints as columns.
    ''' </summary>
    Public stk(), Held(), retal(), whole() As Decimal
    Public cost(), cost2(), cost3(), exsold(), exsold2(), exsold3() As Decimal
    Public costtot, costtot2, costtot3, exsoldtot, exsoldtot2, exsoldtot3 As Decimal
    Public tot, subtot, negtot, postot, Gtot, wtot, wgtot, stktot, heldTot, retot, temptot As Decimal
    ''' <summary>
    ''' When this is 6, CopyToFile offers the whole stock of the part as the quantity to copy. Any
    ''' other value offers 1.
    ''' </summary>
    Public presetcopy As Integer
    ''' <summary>
    ''' When this is 6, CopyToFile copies three years of sales. Otherwise only a new part gets
    ''' zeroed sales records.
    ''' </summary>
    Public presetsales As Integer
    ''' <summary>
    ''' When this is 6, a source part left with no stock after a copy is blanked in FILENAME.Pbr.
    ''' </summary>
    Public delpart As Integer
    ''' <summary>
    ''' A percentage that is shown in the list title and passed to UpBuyPart for one-by-one buy
    ''' price updates.
    ''' </summary>
    Public PartUpPer As Decimal
    Public TwoDesPoints As Integer
    Public rollBack As String = ""
    ''' <summary>
    ''' The sticker geometry in display units, which LabelsPage sets as the page unit.
    ''' </summary>
    Public stkHeight, stkWidth, stkPageTop, stkPageLeft, stkPageLenAdj As Integer
    Public LeftMargin, rightMargin, NumColumns As Integer
    Public notetop, BusNameTop, BarcodeTop, PriceTop, DescriptionTop, PriceLeft As Integer
    ''' <summary>
    ''' The 1-based row of the first sheet where labels begin, so a part-used sheet can be reused.
    ''' LabelsPage sets it back to 1 after the first page.
    ''' </summary>
    Public startrow As Integer = 1
    Public settingsLoaded As Integer
    ''' <summary>
    ''' The currency sign.
    ''' </summary>
    Public cy As String = "$"
    ''' <summary>
    ''' Two fixed decimals: 3 formats as "3.00".
    ''' </summary>
    Public Const C2 As String = "0.00"
    ''' <summary>
    ''' Two to four decimals: 1.5 gives "1.50" and 1.23456 gives "1.2346".
    ''' </summary>
    Public Const C4 As String = "0.00##"
    Public password As Integer
    Public CNT As Integer
    Public A As String
    Public H As Integer
    Public I As Integer
    Public J As Integer
    Public Rub As String
    ''' <summary>
    ''' The size of a Partrec record, which saveone is given for each part.
    ''' </summary>
    Public Const partln As Integer = 448
    Public utln As Integer = 1275
    ''' <summary>
    ''' These record sizes match their layouts: AllSetup 1536, pinSetup 500, CompSetup 2048,
    ''' salefile 624, hotkey 80, importsetup 1024.
    ''' </summary>
    Public SUln As Integer = 1536
    Public custln As Integer = 576
    Public pinsetupln As Integer = 500
    Public compsetupln As Integer = 2048
    Public saleLn As Integer = 624
    Public hotkeyln As Integer = 80
    Public importLN As Integer = 1024
    Public importsetup0 As importsetup
    Public importnum As Integer
    Public fieldlist() As String
    Public fielddata() As String
    ''' <summary>
    ''' The size of an ExportData line, the total of its fields.
    ''' </summary>
    Public ExportLN As Integer = 347
End Module
