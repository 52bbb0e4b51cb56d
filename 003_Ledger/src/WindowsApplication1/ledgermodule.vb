' Holds the ledger's shared state: the module-level totals, fixed-width record layouts and helper
' routines that the main form reads and writes directly. Dates come first: loaddate fills the date
' strings and then calls TaxYearSet, which derives firstmonth, lastmonth and taxyear from the
' setup record that YearF, taxYearF, setdates and loadYearFile rely on. loadYearFile counts, sizes
' and then fills rec0 one month at a time in tax-year order. From rec0, loadMonthYearRec and
' loadtemp0 copy matching records into temp0 while adding into the list totals and the
' category-by-month grids, and getbankrecbal sums per-bank balances. Every structure uses
' VBFixedString fields so that each record has a constant byte length matching the length
' constants declared here.
Namespace WindowsApplication1
Module ledgermodule
    Public tagCompany As Integer
    Public A As String
    Public B As String
    Public C As String
    Public D As String
    Public I As Integer
    Public H As Integer
    Public J As Integer
    Public K As Integer
    Public P As Integer
    Public cat As Integer
    Public Rub As String
    Public CNT As Integer
    Public copys As Integer
    Public temprub As Decimal
    Public tax As Decimal
    Public taxxper As Decimal
    Public temptot As Decimal
    Public subtot As Decimal
    Public negtot As Decimal
    Public postot As Decimal
    Public tot As Decimal
    Public Gtot As Decimal
    Public keysfind As String
    Public newrec As Integer
    Public lastrecin As String
    Public catnum As Integer
    Public NetPath As String
    Public computer As String
    Public pin As String
    Public bizName As String
    Public password As Integer
    Public stop_net_path As Integer
    Public banknum As Integer
    Public banklistindex As Integer
    Public firstmonth As Integer
    Public lastmonth As Integer
    Public taxyear As String
    Public loadedyear As Integer
    Public todaynumber As Double
    Public datemonth0 As String
    Public datedash0 As String
    Public dateyear0 As String
    Public dateday0 As String
    <VBFixedString(7)> Public filedate0 As String
    <VBFixedString(7)> Public todayDate0 As String
    <VBFixedString(4)> Public todaytaxyear0 As String
    Public MonYearselect As Integer
    Public listtype As Decimal
    Public listreturn As Integer
    Public finddata As String
    Public listtot As Decimal
    Public sublisttot As Decimal
    Public listper As Decimal
    Public sublistper As Decimal
    Public listtax As Decimal
    Public sublisttax As Decimal
    Public listTotLessPerTax As Decimal
    Public sublistTotLessPerTax As Decimal
    Public listallnum As Integer
    Public listallindex As Integer
    Public deposcashtot As Decimal
    Public deposchqtot As Decimal
    Public deposOthertot As Decimal
    Public Depostotal As Decimal
    Public viewtype As Integer
    Public doctype As Integer
    Public nopt As Integer
    Public beforestart As Double
    Public beforeend As Double
    Public StartDateNum As Double
    Public EndDateNum As Double
    Public debcredYes As Integer
    Public captPerYes As Integer
    Public bigest As Decimal
    Public grafstyle As Integer
    Public showincexp As Integer
    Public G1 As Decimal
    Public G2 As Decimal
    Public G3 As Decimal
    Public G4 As Decimal
    Public G7 As Decimal
    Public G10 As Decimal
    Public G11 As Decimal
    Public G13 As Decimal
    Public G14 As Decimal
    Public G15 As Decimal
    Public G18 As Decimal
    Public G21 As Decimal
    Public D7 As Decimal
    Public W1 As Decimal
    Public W2 As Decimal
    Public W3 As Decimal
    Public W4 As Decimal
    Public W5 As Decimal
    Public T1 As Decimal
    Public T2 As Decimal
    Public T7 As Decimal
    Public F1 As Decimal
    Public a1C As Decimal
    Public a1D As Decimal
    Public a1E As Decimal
    Public a1F As Decimal
    Public temprec0 As reccord
    Public UNDELETE0 As reccord
    Public CHECK0 As reccord
    Public rec0() As reccord
    Public temp0() As reccord
    Public temp20() As reccord
    Public recENDI As Integer
    Public tempENDI As Integer
    Public temp2ENDI As Integer
    Public recnum As Integer
    Public delnum As Integer
    Public FILErecnum As Integer
    Public chknum As String
    Public araycount As Integer
    Public deposENDI As Integer
    Public deposrec As Integer
    Public endmonth As Integer
    Public AllSetup0 As AllSetup
    Public CATREC0 As catarray
    Public nameXinput0 As xsupp
    Public credtot As Decimal
    Public credXtot As Decimal
    Public credtottax As Decimal
    Public credPer As Decimal
    Public credXGENAL As Decimal
    Public credXSALES As Decimal
    Public credXCAPAL As Decimal
    Public credXMISCS As Decimal
    Public credXTAXES As Decimal
    Public credrec0 As credrecord
    Public invtop0 As InvTop
    Public invendi As Integer
    <VBFixedString(1)> Public pre0 As String
    Public prestr As String
    Public debtot As Decimal
    Public debXtot As Decimal
    Public debtottax As Decimal
    Public debPer As Decimal
    Public debXGENAL As Decimal
    Public debXSALES As Decimal
    Public debXCAPAL As Decimal
    Public debXMISCS As Decimal
    Public debXTAXES As Decimal
    Public totalinv As Decimal
    Public totalinvtax As Decimal
    Public CompSetup0 As CompSetup
    Public Utilfile0 As Utilfil
    Public pinSetup0 As pinSetup
    Public stockYes As Integer
    Public LoadedBeforeYear As Integer
    Public totstock As Decimal
    Public FILENAME As String
    Public filenam As String
    Public partrec0 As Partrec
    ''' <summary>
    ''' Part record length; the widths declared in Partrec add up to exactly 416.
    ''' </summary>
    Public Const partln As Integer = 416
    ''' <summary>
    ''' Category-by-month grid: rows 1-150 are category numbers, row 151 collects categories 1-100
    ''' and row 152 collects categories 101-150, columns 1-12 are the calendar month taken from mon0
    ''' and column 13 is the running total across all months. loadtemp0 only adds to these, so they
    ''' must be zeroed before a new pass.
    ''' </summary>
    Public cattot(153, 13) As Decimal
    Public catper(153, 13) As Decimal
    Public catTax(153, 13) As Decimal
    Public catXtot(153, 13) As Decimal
    Public catXtax(153, 13) As Decimal
    ''' <summary>
    ''' Same 154 by 14 shape as the grids above; nothing in this module writes to the yy grids.
    ''' </summary>
    Public yycattot(153, 13) As Decimal
    Public yycatper(153, 13) As Decimal
    Public yycatTax(153, 13) As Decimal
    Public yycatXtot(153, 13) As Decimal
    Public yycatXtax(153, 13) As Decimal
    Public pageNum As Integer = 1
    Public newpage As Integer = 0
    Public myr(16) As String
    Public group0(5) As String
    ''' <summary>
    ''' Ledger record length; the widths declared in reccord add up to exactly 256.
    ''' </summary>
    Public RCln As Integer = 256
    Public banktot(20) As Decimal
    Public bankrectot(20) As Decimal
    Public bankrecexptot(20) As Decimal
    Public bankrecinctot(20) As Decimal
    Public bankunrecexptot(20) As Decimal
    Public bankunrecinctot(20) As Decimal
    ''' <summary>
    ''' Upper bound 21 and width 15 match the 21 and 15 that TaxYearSet passes when it loads the
    ''' year's start file, and entry 21 is what TaxYearSet copies into the stock total box.
    ''' </summary>
    <VBFixedString(15)> Public start0(21) As String
    ''' <summary>
    ''' Bank record length; the widths in the bank structure add up to 96.
    ''' </summary>
    Public bkln As Integer = 96
    Public bank0(20) As bank
    ''' <summary>
    ''' Deposit record length; the widths in depositnumfile add up to 32.
    ''' </summary>
    Public depln As Integer = 32
    Public deposit0(500) As depositnumfile
    Public basln As Integer = 48
    Public basSetup0(12) As basSetup
    ''' <summary>
    ''' Setup record length; the AllSetup widths, counting each name in a shared declaration once,
    ''' add up to 1024.
    ''' </summary>
    Public SUln As Integer = 1024
    Public lcat0(155) As catarray
    Public cat0(155) As catarray
    ''' <summary>
    ''' Category record length; the catarray widths add up to 64, with the four shared Field names
    ''' counting 4 bytes each.
    ''' </summary>
    Public catln As Integer = 64
    ''' <summary>
    ''' Name record length, equal to the single 60-character field of xsupp.
    ''' </summary>
    Public xnLN As Integer = 60
    Public Xnameendi As Integer = 0
    ''' <summary>
    ''' Credit record length; the credrecord widths add up to 256.
    ''' </summary>
    Public credln As Integer = 256
    ''' <summary>
    ''' Invoice header length; the InvTop widths add up to 512.
    ''' </summary>
    Public invln As Integer = 512
    Public compsetupln As Integer = 2048
    Public utln As Integer = 704
    ''' <summary>
    ''' PIN setup length; the pinSetup widths add up to 250.
    ''' </summary>
    Public pinsetupln As Integer = 250

    ''' <summary>
    ''' One ledger transaction as stored on disk: every field is a fixed-width string, amounts
    ''' included, so numbers are read back with Val and the record stays 256 characters long.
    ''' </summary>
    Structure reccord
        'modifed did rec 1-358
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
        <VBFixedString(8)> Dim remit0 As String
        <VBFixedString(8)> Dim deposit0 As String
        <VBFixedString(10)> Dim tax0 As String
        <VBFixedString(6)> Dim crdate0 As String
        <VBFixedString(25)> Dim bankname0 As String
        <VBFixedString(28)> Dim branchdep0 As String
        <VBFixedString(28)> Dim accountdep0 As String
        <VBFixedString(1)> Dim locktag0 As String
        <VBFixedString(5)> Dim araynum0 As String

        ''' <summary>
        ''' Builds the sort key for this record from the module-wide sortindex; because the fields
        ''' are fixed width, joining them gives a key that orders first by the leading field and
        ''' then by the date fields after it. Any sortindex outside 1-17 falls back to araynum0.
        ''' </summary>
        Public Overrides Function tostring() As String
            If sortindex > 0 And sortindex < 18 Then
                If sortindex = 1 Then tostring = year0 + mon0 + day0 + araynum0
                If sortindex = 2 Then tostring = cat0 + year0 + mon0 + nam0 + araynum0
                If sortindex = 3 Then tostring = nam0 + year0 + mon0 + chk0 + araynum0
                If sortindex = 4 Then tostring = crdate0 & nam0 & chk0
                If sortindex = 5 Then
                    ' For categories above 100 whose inv0 does not start with a digit, the letter
                    ' prefix is kept and the rest is zero-padded to four digits so that prefix "I"
                    ' with 9 gives "I0009", which sorts before "I0010".
                    If Val(cat0) > 100 And Val(Mid(inv0, 1, 1)) = 0 Then
                        tostring = Mid(inv0, 1, 1) & Format(Val(Mid(inv0 + Space(12), 2, 11)), "0000")
                    Else
                        tostring = inv0 + chk0 + year0 + mon0 + day0
                    End If
                End If
                If sortindex = 6 Then
                    ' A numeric chk0 is formatted to a fixed width so ordering is by value: 25
                    ' becomes "0000025.00" and sorts before "0000100.00"; non-numeric chk0 values
                    ' sort as raw text.
                    If Val(chk0) <> 0 Then
                        tostring = Format(Val(chk0), "0000000.00") & " " & Trim(nam0)
                    Else
                        tostring = chk0 + Trim(nam0) + inv0
                    End If
                End If
                If sortindex = 7 Then tostring = deposit0 + remit0 + year0 + mon0 + day0
                If sortindex = 8 Then tostring = BANK0 + year0 + mon0 + deposit0 + nam0
                If sortindex = 9 Then tostring = RecPer0 & year0 & mon0 & day0
                If sortindex = 10 Then tostring = tax0 & year0 & mon0 & day0
                If sortindex = 11 Then tostring = RecTot0 & year0 & mon0 & day0
                If sortindex = 12 Then tostring = order0
                If sortindex = 13 Then tostring = dis0 & year0 & mon0 & day0
                If sortindex = 14 Then tostring = bankname0 + year0 + mon0 + nam0
                If sortindex = 15 Then tostring = branchdep0 + nam0 + year0 + mon0 + day0 & chk0
                If sortindex = 16 Then tostring = accountdep0 + year0 + mon0 + day0
                ' Same prefix-plus-four-digit key as case 5, but applied to every record and using
                ' only characters 2 to 5 of inv0.
                If sortindex = 17 Then tostring = Mid(inv0, 1, 1) & Format(Val(Mid(inv0 + Space(12), 2, 4)), "0000")
            Else
                tostring = araynum0
            End If 'end if 1
        End Function
    End Structure
    ''' <summary>
    ''' Category record, 64 characters long, with a three-character category number and its name.
    ''' </summary>
    Structure catarray
        <VBFixedString(3)> Dim catrec0 As String
        <VBFixedString(25)> Dim catnam0 As String
        <VBFixedString(3)> Dim catper0 As String
        <VBFixedString(1)> Dim catgroup0 As String
        <VBFixedString(4)> Dim Field10, Field20, Field30, Field40 As String
        <VBFixedString(1)> Dim tag0 As String
        <VBFixedString(15)> Dim sparecat0 As String
        ''' <summary>
        ''' With sortindex 0 the key is the category number trimmed and left-padded with zeros to
        ''' three characters, so " 7" becomes "007" and sorts before "012"; any other sortindex
        ''' sorts by name.
        ''' </summary>
        Public Overrides Function tostring() As String
            If sortindex = 0 Then
                tostring = Right("000" + Trim(catrec0), 3)
            Else
                tostring = catnam0
            End If

        End Function
    End Structure

    ''' <summary>
    ''' General setup record, 1024 characters long; startmonth0 is the field TaxYearSet reads to fix
    ''' the first month of the tax year.
    ''' </summary>
    Structure AllSetup
        <VBFixedString(6)> Dim notUSED0 As String
        <VBFixedString(12)> Dim spare10 As String
        <VBFixedString(4)> Dim taxdefault0 As String
        <VBFixedString(1)> Dim TaxBeforMarkup0, gstaccrual0 As String
        <VBFixedString(2)> Dim startmonth0 As String
        <VBFixedString(1)> Dim DeposCashCk0, DeposChqCk0, DeposOtherCk0 As String
        <VBFixedString(3)> Dim remitNumber0 As String
        <VBFixedString(15)> Dim noNum0, InvCodeName0, InvSpareName0, InvOrderName0, InvjobName0 As String
        <VBFixedString(4)> Dim InvPerBook0 As String
        <VBFixedString(1)> Dim PointsPerDoll0 As String
        <VBFixedString(15)> Dim OrdCodeName0 As String
        <VBFixedString(15)> Dim OrdSpareName0 As String
        <VBFixedString(4)> Dim OrdPerBook0 As String
        <VBFixedString(14)> Dim MySTaxNum0 As String
        <VBFixedString(3)> Dim deletedays0 As String
        <VBFixedString(2)> Dim interval0 As String
        <VBFixedString(1)> Dim soundAlarm0 As String
        <VBFixedString(8)> Dim card1name0, card2name0, card3name0, card4name0, card5name0 As String
        <VBFixedString(3)> Dim card1cat0, card2cat0, card3cat0, card4cat0, card5cat0 As String
        <VBFixedString(3)> Dim chequecat0, eftposcat0, cashcat0 As String
        <VBFixedString(2)> Dim card1bank0, card2bank0, card3bank0, card4bank0, card5bank0 As String
        <VBFixedString(2)> Dim chequebank0, eftposbank0, cashbank0 As String
        <VBFixedString(5)> Dim custCardPre0 As String
        <VBFixedString(1)> Dim notheldList0, nonStockList0 As String
        <VBFixedString(771)> Dim spare0 As String
    End Structure

    ''' <summary>
    ''' Bank account record, 96 characters long; bank0 holds up to 20 of these, indexed like BANK0
    ''' in the ledger records.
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

    End Structure
    Structure CompSetup
        <VBFixedString(3)> Dim TOPaline0 As String
        <VBFixedString(3)> Dim LEFTaline0 As String
        <VBFixedString(1)> Dim findName0, findFirstName0, findAddress0, findCity0, findPostCode0, findPhone0, findContact0 As String
        <VBFixedString(1)> Dim findSpare0, findCode0, findmob0, findemail0, ivprefix0 As String
        <VBFixedString(26)> Dim ivprelist0 As String
        <VBFixedString(1)> Dim lastcontact0, lastservice0, ShowDueTotals0, GST0, autotax0, round0, Calc4Dec0 As String
        <VBFixedString(1)> Dim ShowPrintedOnly0, showpaid0 As String
        <VBFixedString(2)> Dim PaidOnStateDays0 As String
        <VBFixedString(1)> Dim PrintSpare0, PrintCode0 As String
        <VBFixedString(60)> Dim invnote10, invnote20, notPaidNote0, LaybuyNote0, HireNote0, paidNote0, overDueNote0 As String
        <VBFixedString(60)> Dim StateNote0, QuoteNote0, EstNote0 As String
        <VBFixedString(3)> Dim incat0 As String
        <VBFixedString(2)> Dim inbank0 As String
        <VBFixedString(1)> Dim printLhead0, printBox0, blueBox0, ItemizeState0, Printretail0, printExTax0, printNoPart0 As String
        <VBFixedString(1)> Dim ColumnPart0, AskAmounts0, InvStatement0, HideLines0, InvLayout0 As String
        <VBFixedString(1)> Dim JobLayout0, QutLayout0, stateLayout0, DelLayout0, IxTwo0, JxTwo0, QxTwo0, SxTwo0, DxTwo0 As String
        <VBFixedString(8)> Dim PartFileName0 As String
        <VBFixedString(1)> Dim Isoundoff0, IAskQut0, IAskPrice0, IAskDis0, findpartnum0, findpartdes0 As String
        <VBFixedString(1)> Dim findpartcatalog0, findpartgroup0, findpartnote0, printSlip0, ServContDate0 As String
        <VBFixedString(1)> Dim wordRAP0, depositYN0 As String
        <VBFixedString(6)> Dim LastEditIvNum0 As String
        <VBFixedString(30)> Dim condition0 As String
        <VBFixedString(1)> Dim condPrn0, PrintTaxPrice0, labouramt0, IstockListFull0, Ihotkeyshow0, ReselectScan0 As String
        <VBFixedString(1)> Dim AskPdaSend0, IDockPrint0, IDocketBrand0 As String
        <VBFixedString(4)> Dim IDocketPort0 As String
        <VBFixedString(6)> Dim IDocketBaud0 As String
        <VBFixedString(1)> Dim IDCuter0, IDrawPrint0 As String
        <VBFixedString(4)> Dim IDrawPort0 As String
        <VBFixedString(6)> Dim IDrawBaud0 As String
        <VBFixedString(1)> Dim IusePrinterOpt0 As String
        <VBFixedString(2)> Dim docLines0 As String
        <VBFixedString(40)> Dim docketName0 As String
        <VBFixedString(4)> Dim IDPictSize0 As String
        <VBFixedString(1)> Dim ExportShow0, ExportView0, DontCollate0 As String
        <VBFixedString(2)> Dim DocketWD0 As String
        <VBFixedString(1)> Dim listbooktype0 As String
        <VBFixedString(1)> Dim PayOptOnQuote0, noPrintQty0 As String
        <VBFixedString(1)> Dim StatementTaxInv0 As String
        <VBFixedString(516)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' Credit transaction record, 256 characters long, laid out like reccord for its first 169
    ''' characters and followed by credit-only fields.
    ''' </summary>
    Public Structure credrecord
        'credit rec  rec1-256
        <VBFixedString(5)> Dim credrecnum0 As String 'num of rec
        <VBFixedString(3)> Dim credcatnum0 As String
        <VBFixedString(2)> Dim credmonth0 As String
        <VBFixedString(4)> Dim credyear0 As String
        <VBFixedString(2)> Dim credday0 As String
        <VBFixedString(30)> Dim crednam0 As String
        <VBFixedString(30)> Dim creddis0 As String
        <VBFixedString(12)> Dim credINV0 As String
        <VBFixedString(10)> Dim credchk0 As String
        <VBFixedString(2)> Dim credBANK0 As String ' rec when bank page recld
        <VBFixedString(1)> Dim credbkrec0 As String
        <VBFixedString(12)> Dim credprice0 As String
        <VBFixedString(12)> Dim credpricePA0 As String
        <VBFixedString(12)> Dim credord0 As String 'order no only inv
        <VBFixedString(8)> Dim credremit0 As String '(only cat 400)
        <VBFixedString(8)> Dim creddeposit0 As String
        <VBFixedString(10)> Dim credtax0 As String
        <VBFixedString(6)> Dim creddate0 As String
        <VBFixedString(1)> Dim credlocktag0 As String 'locked if trans invoiced
        <VBFixedString(3)> Dim credrepeat0 As String 'to be rep(number of time plus M,w,Y,f)
        <VBFixedString(5)> Dim credcustnum0 As String 'user to link to invoice file
        <VBFixedString(5)> Dim credsupplink0 As String  'if part bought for job or tech 
        <VBFixedString(1)> Dim credAutoDDuct0 As String ' N not done y done <0 if rep 
        <VBFixedString(10)> Dim credAge0 As String  'if not deducted age (25/7/10/9/8)
        <VBFixedString(6)> Dim credArayRecNum0 As String
        <VBFixedString(56)> Dim credspare0 As String

    End Structure


    ''' <summary>
    ''' Deposit number record of 32 characters; deposit0 holds up to 500.
    ''' </summary>
    Public Structure depositnumfile
        'deposit number rec1-500
        <VBFixedString(8)> Dim deposnum0 As String
        <VBFixedString(10)> Dim deposdate0 As String
        <VBFixedString(12)> Dim totaldep0 As String
        <VBFixedString(2)> Dim sparedep0 As String

    End Structure
    ''' <summary>
    ''' Heading text and style record; its widths add up to 192, the record length LOADHEAD passes
    ''' for these records.
    ''' </summary>
    Public Structure head
        <VBFixedString(100)> Dim textdata0 As String
        <VBFixedString(40)> Dim fontname0 As String
        <VBFixedString(20)> Dim colorname0 As String
        <VBFixedString(2)> Dim sizenum0 As String
        <VBFixedString(1)> Dim boldtype0, ittype0, underline0 As String
        <VBFixedString(6)> Dim toppos0, leftpos0 As String
        <VBFixedString(3)> Dim width0, height0 As String
        <VBFixedString(9)> Dim spare0 As String
    End Structure

    ''' <summary>
    ''' Per-period setup record; basSetup0 holds entries 0 to 12.
    ''' </summary>
    Public Structure basSetup
        <VBFixedString(6)> Dim T2rate0 As String
        <VBFixedString(11)> Dim T7amount0 As String
        <VBFixedString(11)> Dim F1amount0 As String
        <VBFixedString(11)> Dim G21amount0 As String
        <VBFixedString(1)> Dim BasTic0 As String
        <VBFixedString(1)> Dim WagesTic0 As String
        <VBFixedString(1)> Dim T1orT7Tic0 As String
        <VBFixedString(1)> Dim FBTTic0 As String
        <VBFixedString(1)> Dim spareb0 As String
    End Structure

    ''' <summary>
    ''' Invoice header record, 512 characters long.
    ''' </summary>
    Public Structure InvTop
        'invoice top rec1-512
        'top inv rec 1-256
        <VBFixedString(5)> Dim recordnum0 As String
        <VBFixedString(1)> Dim IPre0 As String '{I-invoice,S statement,Q,quote (E est0 R receipt)
        <VBFixedString(1)> Dim Stat0 As String 'P Paid U unpaid O out/Proforma L laybuy/settlement H holdfifo C Credit N Note
        <VBFixedString(1)> Dim printStat0 As String 'Y N
        <VBFixedString(2)> Dim PageLen0 As String 'page1 below next recnum spare reject page
        <VBFixedString(5)> Dim Page2recnum0 As String
        <VBFixedString(5)> Dim Actnum0 As String
        <VBFixedString(5)> Dim LinkedActnum0 As String
        <VBFixedString(40)> Dim name0 As String
        <VBFixedString(15)> Dim first0 As String
        <VBFixedString(30)> Dim contact0 As String
        <VBFixedString(40)> Dim add0 As String
        <VBFixedString(30)> Dim city0 As String
        <VBFixedString(8)> Dim post0 As String
        <VBFixedString(40)> Dim Dadd0 As String 'deliev build site
        <VBFixedString(30)> Dim Dcity0 As String
        <VBFixedString(8)> Dim Dpost0 As String
        <VBFixedString(1)> Dim add2tag0 As String 'N blank 1-3 add line for addr in IPrint2
        <VBFixedString(1)> Dim sentEmail0 As String
        <VBFixedString(14)> Dim ph0 As String ' spare duing invoice -quote
        <VBFixedString(14)> Dim fax0 As String
        <VBFixedString(14)> Dim MOB0 As String
        <VBFixedString(2)> Dim term0 As String
        <VBFixedString(1)> Dim rate0 As String
        <VBFixedString(1)> Dim md0 As String
        <VBFixedString(2)> Dim IDay0 As String
        <VBFixedString(2)> Dim IMonth0 As String
        <VBFixedString(4)> Dim IYear0 As String
        <VBFixedString(16)> Dim order0 As String
        <VBFixedString(16)> Dim spare10 As String
        <VBFixedString(16)> Dim code0 As String
        <VBFixedString(16)> Dim job0 As String
        <VBFixedString(14)> Dim taxnum0 As String
        <VBFixedString(8)> Dim crdate0 As String
        <VBFixedString(11)> Dim invTotal0 As String
        <VBFixedString(10)> Dim PartPaid0 As String
        <VBFixedString(10)> Dim LabourTot0 As String
        <VBFixedString(10)> Dim invtaxtot0 As String
        <VBFixedString(10)> Dim ProfitXTaxTot0 As String
        <VBFixedString(14)> Dim pointBAL0 As String '+previous bal lesspurchase-invoice for inv
        <VBFixedString(3)> Dim Staff0 As String  'enter quote date Paid type (cash, account, chq)
        <VBFixedString(10)> Dim PaymentType0 As String
        <VBFixedString(1)> Dim locktag0 As String
        <VBFixedString(1)> Dim doctag0 As String
        <VBFixedString(1)> Dim hiretag0 As String
        <VBFixedString(5)> Dim ArayRecNum0 As String
        <VBFixedString(5)> Dim time0 As String
        <VBFixedString(5)> Dim pda0 As String
        <VBFixedString(8)> Dim notUsed0 As String
    End Structure

    ''' <summary>
    ''' Part record, 416 characters long, matching partln.
    ''' </summary>
    Public Structure Partrec
        'parts
        <VBFixedString(5)> Dim recordNum0 As String
        <VBFixedString(15)> Dim groupNam0 As String
        <VBFixedString(15)> Dim partnum0 As String
        <VBFixedString(45)> Dim partname0 As String
        <VBFixedString(20)> Dim catalogNum0 As String  'was 15
        <VBFixedString(15)> Dim LinkPartNum0 As String  'was 20
        <VBFixedString(6)> Dim LinkPartQut0 As String ' new
        <VBFixedString(5)> Dim LinkPartrecnum0 As String  'new
        <VBFixedString(1)> Dim minstk0 As String ' stock minder to remind user to buy stock
        <VBFixedString(1)> Dim Points0 As String 'points
        <VBFixedString(1)> Dim Musthave0 As String '+ or -stock when sold or bought for invoice posting
        <VBFixedString(1)> Dim Build0 As String
        <VBFixedString(1)> Dim AskQut0 As String ' ask quautity when used invoice serv
        <VBFixedString(1)> Dim AskPrice0 As String 'ask price when sold
        <VBFixedString(1)> Dim AskDiscount0 As String 'ask Discount when sold
        <VBFixedString(1)> Dim AskCostAt0 As String 'ask cost when bought
        <VBFixedString(10)> Dim buy0 As String
        <VBFixedString(10)> Dim cost0 As String
        <VBFixedString(4)> Dim tax0 As String
        <VBFixedString(10)> Dim wholeSale0 As String
        <VBFixedString(10)> Dim Bulk0 As String
        <VBFixedString(10)> Dim Trade0 As String
        <VBFixedString(10)> Dim Retail0 As String
        <VBFixedString(3)> Dim RollBackCode0 As String
        <VBFixedString(1)> Dim RBPoints0 As String
        <VBFixedString(10)> Dim buy20 As String
        <VBFixedString(10)> Dim cost20 As String
        <VBFixedString(10)> Dim wholeSale20 As String
        <VBFixedString(10)> Dim bulk20 As String
        <VBFixedString(10)> Dim Trade20 As String
        <VBFixedString(10)> Dim Retail20 As String
        <VBFixedString(6)> Dim PerPack0 As String
        <VBFixedString(6)> Dim NormHeld0 As String
        <VBFixedString(6)> Dim ReOrderAt0 As String
        <VBFixedString(8)> Dim Stock0 As String
        <VBFixedString(6)> Dim OnOrder0 As String
        <VBFixedString(5)> Dim PartDate0 As String
        <VBFixedString(5)> Dim SuppAct0 As String
        <VBFixedString(1)> Dim AddValInStock0 As String
        <VBFixedString(1)> Dim TaxBeforMarkup0 As String
        <VBFixedString(3)> Dim categoryNum0 As String
        <VBFixedString(1)> Dim TempTag0 As String
        <VBFixedString(1)> Dim NoPrint0 As String
        <VBFixedString(1)> Dim Documents0 As String
        <VBFixedString(35)> Dim partpict0 As String
        <VBFixedString(6)> Dim bin0 As String
        <VBFixedString(1)> Dim Hire0 As String
        <VBFixedString(6)> Dim backord0 As String
        <VBFixedString(6)> Dim oldStock0 As String
        <VBFixedString(50)> Dim partnote0 As String
    End Structure

    ''' <summary>
    ''' Utility record with five name and path pairs of 25 and 100 characters.
    ''' </summary>
    Public Structure Utilfil
        'utilfile
        <VBFixedString(1)> Dim EmgNum0 As String
        <VBFixedString(15)> Dim serialNum0 As String
        <VBFixedString(2)> Dim ComputerNum0 As String
        <VBFixedString(1)> Dim CompanyNum0 As String
        <VBFixedString(1)> Dim windowsXP0 As String 'will perform different if 2000 by ommiting xp things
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

    End Structure
    ''' <summary>
    ''' Single 60-character name, matching xnLN.
    ''' </summary>
    Public Structure xsupp
        'name file  rec num = num of suppnum
        <VBFixedString(60)> Dim name0 As String

    End Structure

    ''' <summary>
    ''' PIN and mail setup record, 250 characters long, matching pinsetupln.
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
        <VBFixedString(4)> Dim pinChange0 As String
        <VBFixedString(4)> Dim pinRemote0 As String
        <VBFixedString(40)> Dim EmailSMTP0 As String
        <VBFixedString(40)> Dim EmailAdd0 As String
        <VBFixedString(1)> Dim useOutlook0 As String
        <VBFixedString(2)> Dim user0 As String
        <VBFixedString(1)> Dim catsort0 As String
        <VBFixedString(114)> Dim spare0 As String

    End Structure
    ''' <summary>
    ''' Heading records 0 to 18; LOADHEAD asks for 18 records, matching this upper bound.
    ''' </summary>
    Public HEAD0(18) As head
    ''' <summary>
    ''' Builds a Font for heading record rcnum from its name and its bold, italic and underline
    ''' flags, where "1" means on. The size is always 22 whatever sizenum0 holds. A blank font name
    ''' is replaced with Times New Roman inside HEAD0 itself, so that default also stays in the
    ''' array.
    ''' </summary>
    Private Function GetFontFromRecordf(ByVal rcnum As Integer) As Font
        If Trim(HEAD0(rcnum).fontname0).Equals("") Then HEAD0(rcnum).fontname0 = Trim("Times New Roman")
        If HEAD0(rcnum).boldtype0.Equals("1") Then   'true
            GetFontFromRecordf = New Font(Trim(HEAD0(rcnum).fontname0), 22, FontStyle.Bold)
        Else                 'false
            GetFontFromRecordf = New Font(Trim(HEAD0(rcnum).fontname0), 22, FontStyle.Regular)
        End If
        If HEAD0(rcnum).ittype0.Equals("1") Then   'true 
            ' Italic and underline are added by wrapping the previous font with its style OR'd
            ' with the new flag, so bold plus italic plus underline can all combine.
            GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Italic)
        End If
        If HEAD0(rcnum).underline0.Equals("1") Then    'true
            GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Underline)
        End If
    End Function
    ''' <summary>
    ''' Loads the heading records and then applies heading 1 to the main form's business-name label.
    ''' </summary>
    Public Sub LOADHEAD()
        Dim line As String = "lhead1.fil"
        Dim recnum As Integer = 18
        Dim filetype As Integer = 1
        ' The 192 passed here equals the summed field widths of the head structure.
        loadone(line, recnum, filetype, 5, 192)
        ' From here on any failure while setting the label is ignored, so a missing form control
        ' or bad font leaves the label unchanged rather than stopping the load.
        On Error Resume Next
        abkform.biznamelabel.Font = GetFontFromRecordf(1)
        abkform.biznamelabel.Text = Trim(HEAD0(1).textdata0)
    End Sub
    ''' <summary>
    ''' Fills the module's today-date strings and the day counter, then sets the tax year;
    ''' TaxYearSet reads datemonth0 and dateyear0, so it has to run after they are assigned.
    ''' </summary>
    Public Sub loaddate()
        ' Str puts a leading space before a positive number, so Mid from position 2 drops it, and
        ' Right("0" & ...) pads months to two digits: month 3 gives "03-" followed by the
        ' four-digit year.
        todayDate0 = Right("0" & LTrim(Str(Month(Now))), 2) + "-" + Mid(Str(Year(Now)), 2, 4)
        dateday0 = Right("0" & LTrim(Str(Day(Now))), 2)
        datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        dateyear0 = (Mid(Str(Year(Now)), 2, 4))
        ' Day counter built from a 360-day year and 30-day months, so month 3 day 15 contributes
        ' 3*30+15 = 105 on top of year*360; it orders days correctly but is not a true day count.
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)
        TaxYearSet()
        ' todaytaxyear0 keeps the tax year of today so later code can tell whether the tax year in
        ' use is the current one.
        todaytaxyear0 = taxyear
    End Sub
    ''' <summary>
    ''' Resets ledger slot rec to blank text and zero amounts with bank 1 and no reconcile or lock
    ''' flag; mon0 and year0 are left as they were.
    ''' </summary>
    Public Sub ClearABKRecord(ByVal rec As Integer)
        rec0(rec).recnum0 = Str(rec)
        rec0(rec).cat0 = "0 "
        rec0(rec).day0 = "  "
        rec0(rec).nam0 = " "
        rec0(rec).dis0 = " "
        rec0(rec).inv0 = "        "
        rec0(rec).chk0 = "  "
        rec0(rec).BANK0 = "1"
        rec0(rec).bkrec0 = "0"
        rec0(rec).RecTot0 = "0  "
        rec0(rec).RecPer0 = "0  "
        rec0(rec).order0 = " "
        rec0(rec).remit0 = " "
        rec0(rec).deposit0 = " "
        rec0(rec).tax0 = "0  "
        rec0(rec).crdate0 = " "
        rec0(rec).bankname0 = " "
        rec0(rec).branchdep0 = " "
        rec0(rec).accountdep0 = " "
        rec0(rec).locktag0 = "0"
        rec0(rec).araynum0 = " "
    End Sub
    ''' <summary>
    ''' Fills slot rec with a fixed sample transaction; the month and year come from characters 1-2
    ''' and 4-7 of Rub, so Rub must hold text shaped like "MM-YYYY", the same form as filedate0.
    ''' </summary>
    Public Sub makenewrec(ByVal rec As Integer)
        rec0(rec).recnum0 = "3000 " 'used sortindex to redo recnum 3 spaces
        rec0(rec).cat0 = "01 " : rec0(rec).mon0 = Mid(Rub, 1, 2) : rec0(rec).year0 = Mid(Rub, 4, 4) 'used in loadyear day of
        rec0(rec).day0 = "01" ' continue to add to make total sales serv etc new
        rec0(rec).nam0 = Str(rec) + "jane doe" : rec0(rec).dis0 = Str(rec) + "test part "
        rec0(rec).inv0 = Str(rec) : rec0(rec).chk0 = "111111  "
        rec0(rec).BANK0 = "1" : rec0(rec).bkrec0 = "0" : rec0(rec).RecTot0 = "100  "
        rec0(rec).RecPer0 = "10  " : rec0(rec).order0 = "2222222 "
        rec0(rec).deposit0 = "N" : rec0(rec).tax0 = "10  " : rec0(rec).crdate0 = "200611"
        rec0(rec).bankname0 = "anz " : rec0(rec).branchdep0 = "perth " : rec0(rec).accountdep0 = "zzzzzzzzz "
        rec0(rec).araynum0 = " "
    End Sub
    ''' <summary>
    ''' Returns the tax inside subPrice at the rate implied by FullPrice and fullTaxamt: with
    ''' FullPrice 110 and fullTaxamt 10 the ratio is 11, so a subPrice of 55 gives 5. A zero
    ''' subPrice or zero tax amount returns 0 before any division; the ratio is left in the
    ''' module-wide tax variable.
    ''' </summary>
    Public Function GettaxonsubF(ByVal subPrice As Decimal, ByVal FullPrice As Decimal, ByVal fullTaxamt As Decimal) As Decimal
        If subPrice = 0 Or fullTaxamt = 0 Then GettaxonsubF = 0 : Exit Function
        tax = Val(Format(FullPrice / fullTaxamt, "0.0000"))
        GettaxonsubF = Val(Format(subPrice / tax, "0.0000"))

    End Function
    ''' <summary>
    ''' Derives firstmonth and lastmonth from the setup record and picks the tax year that today
    ''' falls in; if that differs from loadedyear, the year's start file is loaded and the report
    ''' panel is refreshed.
    ''' </summary>
    Public Sub TaxYearSet()
        firstmonth = Val(AllSetup0.startmonth0)
        ' A missing or out-of-range start month falls back to 7.
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        ' Months after lastmonth belong to the next tax year: with firstmonth 7, lastmonth is 6,
        ' so month 8 of year Y gives tax year Y+1 while month 5 gives Y.
        If Val(datemonth0) > lastmonth Then taxyear = Trim(Str(Val(dateyear0) + 1)) Else taxyear = Trim(dateyear0)
        If Val(taxyear) <> loadedyear Then
            ' The file name is the tax year followed by "start.led"; 21 and 15 match the bounds of
            ' start0. loadedyear is not changed here.
            LOADFile(Trim(taxyear) + "start.led", 21, 3, 15)
            LoadedBeforeYear = 0
            If abkform.aReportPanel.Visible = True Then
                ' Stock setting is only allowed while the tax year in use is the current one.
                If Val(taxyear) <> Val(todaytaxyear0) Then abkform.setstockbut.Enabled = False Else abkform.setstockbut.Enabled = True
                abkform.stocktotBox.Text = start0(21)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps a calendar month and year to the tax year; firstmonth must already be set by
    ''' TaxYearSet, as lastmonth is recomputed from it on every call.
    ''' </summary>
    Public Function taxYearF(ByVal monthin As Integer, ByVal yearin As Integer) As Integer
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        If monthin > lastmonth Then taxYearF = yearin + 1 Else taxYearF = yearin
    End Function
    ''' <summary>
    ''' The inverse of taxYearF: gives the calendar year in which monthin falls within tax year
    ''' taxyearin, so with firstmonth 7 month 8 of tax year Y+1 is year Y and month 3 stays Y+1. A
    ''' taxyearin of 0 means the module-wide taxyear.
    ''' </summary>
    Public Function YearF(ByVal monthin As Integer, ByVal taxyearin As Integer) As Integer
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        If taxyearin = 0 Then taxyearin = taxyear
        If monthin > lastmonth Then YearF = taxyearin - 1 Else YearF = taxyearin
    End Function
    ''' <summary>
    ''' Builds an opaque color from three components; the conversion to Byte raises an
    ''' OverflowException for any value outside 0-255.
    ''' </summary>
    Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As System.Drawing.Color
        RGB = Color.FromArgb(CType(redn, Byte), _
                                    CType(greenn, Byte), CType(bluen, Byte))
    End Function
    ''' <summary>
    ''' Lower-cases the text, then capitalises the first character and every character that follows
    ''' a space, period or comma, and always appends one trailing space: "aBC def.gh" becomes "Abc
    ''' Def.Gh ".
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String) As String
        Dim i As Integer
        textdata = LCase(textdata)
        ' Text that is shorter than two characters once trimmed is returned fully upper-cased with
        ' the trailing space, keeping any leading spaces it had.
        If Trim(textdata).Length < 2 Then Return UCase(textdata & " ")
        ' The Mid statement replaces the character in place, so the string keeps its length
        ' through the loop.
        Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
        For i = 2 To Len(textdata)
            If Mid(textdata, i - 1, 1) = " " Or Mid(textdata, i - 1, 1) = "." Or Mid(textdata, i - 1, 1) = "," Then Mid(textdata, i, 1) = UCase(Mid(textdata, i, 1))
        Next i
        Return textdata & " "

    End Function
    ''' <summary>
    ''' Opens a file from the help folder under the current directory maximised, letting the shell
    ''' pick the program for it; any failure shows a message naming the full path. The path is kept
    ''' in the shared Rub variable.
    ''' </summary>
    Public Sub loadhelp(ByVal helpfile As String)
        Rub = CurDir() + "\help\" + helpfile
        On Error GoTo L0
        Dim cb As New Process
        cb.StartInfo.FileName = Rub
        cb.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        cb.Start()
        ' Dispose releases only this Process object; the program it started keeps running.
        cb.Dispose()
        Exit Sub
L0:
        On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " & Rub)
    End Sub
    ''' <summary>
    ''' Same as loadhelp but starts a file directly in the current directory in a normal window.
    ''' </summary>
    Public Sub loadprogram(ByVal program As String)
        Rub = CurDir() + "\" + program
        On Error GoTo L0
        Dim cb As New Process
        cb.StartInfo.FileName = Rub
        cb.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        cb.Start()
        cb.Dispose()
        Exit Sub
L0:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub
    ''' <summary>
    ''' Paint handler helper that outlines the control raising the event in the given color; sender
    ''' is late-bound, so it must expose DisplayRectangle.
    ''' </summary>
    Public Sub panborder(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs, ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
        Dim p As New System.Drawing.Pen(RGB(redn, Greenn, Bluen))
        Dim recPanel As Rectangle = sender.DisplayRectangle
        ' DrawRectangle covers width+1 by height+1 pixels, so shrinking by one keeps the right and
        ' bottom edges inside the control.
        recPanel.Height = recPanel.Height - 1
        recPanel.Width = recPanel.Width - 1
        e.Graphics.DrawRectangle(p, recPanel)
        p.Dispose()
    End Sub
    ''' <summary>
    ''' Rebuilds rec0 with every transaction of the tax year in use. A first pass adds up the record
    ''' count each month file reports, so the array can be sized once, and a second pass reads the
    ''' twelve month files in tax-year order. Any error resets the cursor and shows a message.
    ''' </summary>
    Public Sub loadYearFile()
        On Error GoTo L0
        abkform.Cursor = Cursors.WaitCursor
        'picks last year and adds present year month by month
        Dim month As Integer
        ' Counters are reset so the second pass starts filling rec0 from the beginning.
        delnum = 0
        recENDI = 0
        araycount = 0
        For month = 1 To 12
            ' Month file names take the form "MM-YYYY.led", with the calendar year found by YearF
            ' from the current taxyear.
            filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
            ' H holds each month file's record count as left by loadone, and is added to the
            ' running total.
            loadone(filedate0 + ".led", H, 0, 0, RCln)
            araycount = araycount + H
        Next month
        ' 99999 is the largest value a five-character record number can hold; the message is only
        ' a warning and loading carries on.
        If araycount >= 99999 Then
            MsgBox("Too many Transactions Found 99999", MsgBoxStyle.Critical)
        End If
        ' 500 spare slots are added on top of the counted records before rec0 is sized.
        araycount = araycount + 500
        ReDim rec0(araycount)
        'rec read was 250, 201, 1250
        month = firstmonth
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)
        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)
        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)

        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)

        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)

        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)

        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)

        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)

        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)

        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)

        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)

        month = month + 1
        If month > 12 Then month = 1
        filedate0 = Trim(Format(month, "#00")) + "-" + Trim(Format(YearF(month, 0), "#0000"))
        LOADrecFile(filedate0 + ".led", recENDI, RCln)
        abkform.Cursor = Cursors.Default
        Exit Sub
L0:
        abkform.Cursor = Cursors.Default
        MsgBox("error in loadYearFile")
    End Sub

    ''' <summary>
    ''' Sets StartDateNum and EndDateNum as year*100+month bounds for filtering records. With
    ''' MonYearselect 0 both are today's month; otherwise they come from the four quarter check
    ''' boxes on the main form.
    ''' </summary>
    Public Sub setdates()
        Dim cnt As Integer
        If MonYearselect = 0 Then
            ' year*100+month puts month 3 of year Y at Y*100+3, the same number loadMonthYearRec
            ' builds from a record's year0 and mon0.
            StartDateNum = Val(dateyear0) * 100 + Val(datemonth0)
            EndDateNum = Val(dateyear0) * 100 + Val(datemonth0)
            Exit Sub
        End If
        cnt = 0
        ' The start is taken from the earliest checked quarter: first checked wins, then second,
        ' third, fourth. With none checked the whole tax year starts at firstmonth. cnt is at
        ' least 1 after every branch, so the loop runs once.
        Do While cnt <= 0
            If abkform.firstQck.CheckState = CheckState.Checked Then
                cnt = firstmonth
                StartDateNum = YearF(cnt, taxyear) * 100 + cnt
                Exit Do
            End If
            If abkform.secondQck.CheckState = CheckState.Checked Then
                ' Quarters start 3, 6 and 9 months after firstmonth, wrapping past 12: with
                ' firstmonth 7 the second quarter starts at 10 and the third at 13-12 = 1.
                cnt = firstmonth + 3
                If cnt > 12 Then cnt = cnt - 12
                StartDateNum = YearF(cnt, taxyear) * 100 + cnt
                Exit Do
            End If
            If abkform.thirdQck.CheckState = CheckState.Checked Then
                cnt = firstmonth + 6
                If cnt > 12 Then cnt = cnt - 12
                StartDateNum = YearF(cnt, taxyear) * 100 + cnt
                Exit Do
            End If
            If abkform.ForthQck.CheckState = CheckState.Checked Then
                cnt = firstmonth + 9
                If cnt > 12 Then cnt = cnt - 12
                StartDateNum = YearF(cnt, taxyear) * 100 + cnt
                Exit Do
            End If
            If cnt = 0 Then
                cnt = firstmonth
                StartDateNum = YearF(cnt, taxyear) * 100 + cnt
            End If
        Loop
        cnt = 0
        ' The end is taken from the latest checked quarter, testing fourth first, so checking the
        ' second and third quarters together spans both.
        If abkform.ForthQck.CheckState = CheckState.Checked Then
            cnt = lastmonth
            EndDateNum = YearF(cnt, taxyear) * 100 + cnt
            Exit Sub
        End If
        If abkform.thirdQck.CheckState = CheckState.Checked Then
            ' Quarter ends count back from lastmonth and wrap below 1: with lastmonth 6 the third
            ' quarter ends at 3, the second at 6-6+12 = 12 and the first at 6-9+12 = 9.
            cnt = lastmonth - 3
            If cnt < 1 Then cnt = cnt + 12
            EndDateNum = YearF(cnt, taxyear) * 100 + cnt
            Exit Sub
        End If
        If abkform.secondQck.CheckState = CheckState.Checked Then
            cnt = lastmonth - 6
            If cnt < 1 Then cnt = cnt + 12
            EndDateNum = YearF(cnt, taxyear) * 100 + cnt
            Exit Sub
        End If
        If abkform.firstQck.CheckState = CheckState.Checked Then
            cnt = lastmonth - 9
            If cnt < 1 Then cnt = cnt + 12
            EndDateNum = YearF(cnt, taxyear) * 100 + cnt
            Exit Sub
        End If
        ' No quarter checked gives the tax year's last month, so the range covers the full tax
        ' year.
        If cnt = 0 Then
            cnt = lastmonth
            EndDateNum = YearF(cnt, taxyear) * 100 + cnt
        End If

    End Sub
    ''' <summary>
    ''' Passes record icnt to loadtemp0 when its year and month fall within startdate to enddate
    ''' inclusive. The key is the trimmed year followed by the trimmed month, so it only matches the
    ''' year*100+month bounds when mon0 holds two digits.
    ''' </summary>
    Public Sub loadMonthYearRec(ByVal icnt As Integer, ByVal startdate As Double, ByVal enddate As Double)
        temprub = Val(Trim(rec0(icnt).year0) + Trim(rec0(icnt).mon0))
        If temprub > startdate - 1 And temprub < enddate + 1 Then loadtemp0(icnt)

    End Sub
    ''' <summary>
    ''' Appends record icnt to temp0 and adds its amounts into the list totals and the category
    ''' grids. The caller must reset tempENDI and all totals first, because everything here only
    ''' accumulates. On any error it reports the record and resumes with the next statement, so the
    ''' bad record may be counted in part.
    ''' </summary>
    Public Sub loadtemp0(ByVal icnt As Integer)
        On Error GoTo L0
        tempENDI = tempENDI + 1
        temp0(tempENDI) = rec0(icnt)
        ' Works out the tax inside the part of the total not in RecPer0 using the record's own
        ' rate: RecTot0 110, tax0 10 and RecPer0 22 give a ratio of 11 and a tax of 88/11 = 8. A
        ' zero tax or total gives 0.
        If Val(rec0(icnt).tax0) <> 0 And Val(rec0(icnt).RecTot0) <> 0 Then tax = Format(Val(rec0(icnt).RecTot0) / Val(rec0(icnt).tax0), "0.0000") : tax = Format((Val(rec0(icnt).RecTot0) - Val(rec0(icnt).RecPer0)) / tax, "0.0000") Else tax = 0
        ' What remains after removing RecPer0 and that tax: in the example above 110-22-8 = 80.
        taxxper = Format(Val(rec0(icnt).RecTot0) - Val(rec0(icnt).RecPer0) - tax, "0.0000")
        'bottom line list option below
        If listtype > 1 Then 'only expense
            If Val(rec0(icnt).cat0) > 0 And Val(rec0(icnt).cat0) < 151 Then
                listtot = listtot + CDec(Val(rec0(icnt).RecTot0))
                listper = listper + CDec(Val(rec0(icnt).RecPer0))
                listtax = listtax + CDec(Val(rec0(icnt).tax0))
                listTotLessPerTax = listTotLessPerTax + taxxper
            End If
        Else 'both
            If Val(rec0(icnt).cat0) > 0 And Val(rec0(icnt).cat0) < 101 Then
                listtot = listtot - CDec(Val(rec0(icnt).RecTot0))
                listper = listper - CDec(Val(rec0(icnt).RecPer0))
                listtax = listtax - CDec(Val(rec0(icnt).tax0))
                listTotLessPerTax = listTotLessPerTax - taxxper
            End If
            If Val(rec0(icnt).cat0) > 100 And Val(rec0(icnt).cat0) < 151 Then
                listtot = listtot + CDec(Val(rec0(icnt).RecTot0))
                listper = listper + CDec(Val(rec0(icnt).RecPer0))
                listtax = listtax + CDec(Val(rec0(icnt).tax0))
                listTotLessPerTax = listTotLessPerTax + taxxper
            End If
        End If
        ' The grid column is the calendar month in mon0, not the position in the tax year.
        Dim monthidx As Integer = Val(rec0(icnt).mon0)
        ' Categories outside 1 to 150, including 0 for cleared records, are left out of the grids.
        If Val(rec0(icnt).cat0) > 0 And Val(rec0(icnt).cat0) < 151 Then
            cat = Val(rec0(icnt).cat0)
            cattot(cat, monthidx) = cattot(cat, monthidx) + CDec(Val(rec0(icnt).RecTot0))  'column total
            catper(cat, monthidx) = catper(cat, monthidx) + CDec(Val(rec0(icnt).RecPer0))
            catTax(cat, monthidx) = catTax(cat, monthidx) + CDec(Val(rec0(icnt).tax0))
            catXtot(cat, monthidx) = catXtot(cat, monthidx) + taxxper
            catXtax(cat, monthidx) = catXtax(cat, monthidx) + CDec(Format(tax, "0.0000"))

            cattot(cat, 13) = cattot(cat, 13) + CDec(Val(rec0(icnt).RecTot0))  'row total
            catper(cat, 13) = catper(cat, 13) + CDec(Val(rec0(icnt).RecPer0))
            catTax(cat, 13) = catTax(cat, 13) + CDec(Val(rec0(icnt).tax0))
            catXtot(cat, 13) = catXtot(cat, 13) + taxxper
            catXtax(cat, 13) = catXtax(cat, 13) + CDec(Format(tax, "0.0000"))
            ' Categories 1-100 also roll up into row 151 and categories 101-150 into row 152, for
            ' each month and for the column 13 total.
            If cat < 101 Then cattot(151, monthidx) = cattot(151, monthidx) + CDec(Val(rec0(icnt).RecTot0)) Else cattot(152, monthidx) = cattot(152, monthidx) + CDec(Val(rec0(icnt).RecTot0))
            If cat < 101 Then catper(151, monthidx) = catper(151, monthidx) + CDec(Val(rec0(icnt).RecPer0)) Else catper(152, monthidx) = catper(152, monthidx) + CDec(Val(rec0(icnt).RecPer0))
            If cat < 101 Then catTax(151, monthidx) = catTax(151, monthidx) + CDec(Val(rec0(icnt).tax0)) Else catTax(152, monthidx) = catTax(152, monthidx) + CDec(Val(rec0(icnt).tax0))
            If cat < 101 Then catXtot(151, monthidx) = catXtot(151, monthidx) + taxxper Else catXtot(152, monthidx) = catXtot(152, monthidx) + taxxper
            If cat < 101 Then catXtax(151, monthidx) = catXtax(151, monthidx) + CDec(Format(tax, "0.0000")) Else catXtax(152, monthidx) = catXtax(152, monthidx) + CDec(Format(tax, "0.0000"))
            If cat < 101 Then cattot(151, 13) = cattot(151, 13) + CDec(Val(rec0(icnt).RecTot0)) Else cattot(152, 13) = cattot(152, 13) + CDec(Val(rec0(icnt).RecTot0))
            If cat < 101 Then catper(151, 13) = catper(151, 13) + CDec(Val(rec0(icnt).RecPer0)) Else catper(152, 13) = catper(152, 13) + CDec(Val(rec0(icnt).RecPer0))
            If cat < 101 Then catTax(151, 13) = catTax(151, 13) + CDec(Val(rec0(icnt).tax0)) Else catTax(152, 13) = catTax(152, 13) + CDec(Val(rec0(icnt).tax0))
            If cat < 101 Then catXtot(151, 13) = catXtot(151, 13) + taxxper Else catXtot(152, 13) = catXtot(152, 13) + taxxper
            If cat < 101 Then catXtax(151, 13) = catXtax(151, 13) + CDec(Format(tax, "0.0000")) Else catXtax(152, 13) = catXtax(152, 13) + CDec(Format(tax, "0.0000"))
        End If
        Exit Sub
L0:
        MsgBox(" An error was found Please check reccord - " & icnt & " " & Trim(rec0(icnt).nam0) & " - Dated " & rec0(icnt).day0 & "-" & rec0(icnt).mon0, MsgBoxStyle.Critical, "Bad Transaction")
        Resume Next
    End Sub

    ''' <summary>
    ''' Recomputes per-bank totals over rec0 from 1 to recENDI: banktot for all records, bankrectot
    ''' with its expense and income parts for records whose bkrec0 is 1, and the unreconciled
    ''' expense and income parts for the rest. Categories 1-100 are subtracted and 101-150 added.
    ''' </summary>
    Public Sub getbankrecbal()
        For I = 1 To 20
            bankrecexptot(I) = 0
            bankrecinctot(I) = 0
            bankunrecexptot(I) = 0
            bankunrecinctot(I) = 0
            bankrectot(I) = 0
            banktot(I) = 0
        Next I
        For I = 1 To recENDI
            ' Records with month 0 are skipped entirely.
            If Val(rec0(I).mon0) = 0 Then GoTo 11 'not inc UNSENT
            If Val(rec0(I).bkrec0) = 1 Then
                ' For example a reconciled category-5 record of 50 on bank 2 takes 50 off
                ' bankrectot(2) and bankrecexptot(2); the lines below take it off banktot(2) as
                ' well. BANK0 is used directly as the array index, so it must be 0 to 20.
                If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then bankrectot(Val(rec0(I).BANK0)) = bankrectot(Val(rec0(I).BANK0)) - CDec(Val(rec0(I).RecTot0)) : bankrecexptot(Val(rec0(I).BANK0)) = bankrecexptot(Val(rec0(I).BANK0)) - CDec(Val(rec0(I).RecTot0))
                If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then bankrectot(Val(rec0(I).BANK0)) = bankrectot(Val(rec0(I).BANK0)) + CDec(Val(rec0(I).RecTot0)) : bankrecinctot(Val(rec0(I).BANK0)) = bankrecinctot(Val(rec0(I).BANK0)) + CDec(Val(rec0(I).RecTot0))
            Else
                If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then bankunrecexptot(Val(rec0(I).BANK0)) = bankunrecexptot(Val(rec0(I).BANK0)) - CDec(Val(rec0(I).RecTot0))
                If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then bankunrecinctot(Val(rec0(I).BANK0)) = bankunrecinctot(Val(rec0(I).BANK0)) + CDec(Val(rec0(I).RecTot0))
            End If
            ' banktot counts every record that was not skipped, whether or not it was reconciled.
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then banktot(Val(rec0(I).BANK0)) = banktot(Val(rec0(I).BANK0)) - CDec(Val(rec0(I).RecTot0))
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then banktot(Val(rec0(I).BANK0)) = banktot(Val(rec0(I).BANK0)) + CDec(Val(rec0(I).RecTot0))
11:
        Next I
    End Sub
End Module
End Namespace
