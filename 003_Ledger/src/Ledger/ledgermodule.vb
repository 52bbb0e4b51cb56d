' Holds the ledger's shared state and the helpers that fill it: module-level counters, running
' totals, category-by-month arrays, and fixed-width record structures whose field widths set the
' layouts that the length values such as RCln describe. loaddate builds today's date strings and
' then calls TaxYearSet, which sets firstmonth, lastmonth and taxyear. taxYearF, YearF, setdates
' and loadYearFile all read those values, so the setup record must be loaded and TaxYearSet run
' before them. loadYearFile sizes and fills rec0 from twelve month files. The filters pass
' matching entries to loadtemp0, which copies them into temp0 and adds them into totals, and
' getbankrecbal sums rec0 per bank.
Imports RareFind.DigitalDocumentCreation
Imports IO = System.IO
Imports System.Deployment.Application
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.IO.Packaging

Namespace Ledger
Module ledgermodule
    Public A, B, C, D As String
    Public I, H, J, K, P, tagCompany As Integer
    Public cat As Integer
    Public Rub As String
    Public CNT As Integer
    Public copys As Integer
    ''' <summary>
    ''' Scratch numeric key shared by the two month filters: loadMonthYearRec puts yyyymm here and
    ''' importloadMonthYearRec puts yyyymmdd, and each then compares it against its start and end
    ''' bounds.
    ''' </summary>
    Public temprub As Decimal
    ''' <summary>
    ''' Shared working value that is overwritten on every call. GettaxonsubF leaves the price-to-tax
    ''' ratio here. loadtemp0 first stores that ratio and then replaces it with the tax on the
    ''' non-personal part, so any reader sees only the last computed value.
    ''' </summary>
    Public tax As Decimal
    ''' <summary>
    ''' Set by loadtemp0 to the record total minus its personal part minus the apportioned tax,
    ''' rounded to four decimals; this is the amount added into listTotLessPerTax and the catXtot
    ''' arrays.
    ''' </summary>
    Public taxxper As Decimal
    Public temptot, subtot, negtot, postot, tot, Gtot As Decimal  'rec totals
    Public keysfind As String
    ''' <summary>
    ''' Repeat flag for keyRepeat, which sets it to 1 and keeps sending keys while it is non-zero;
    ''' the repeat stops only when it is set back to 0 while DoEvents is processing messages.
    ''' </summary>
    Public keyrept As Integer
    Public newrec As Integer
    Public lastrecin As String
    Public catnum As Integer 'used for looking for current cat number in catergery file.
    Public NetPath As String
    Public computer As String ' not used
    Public pin As String
    Public bizName As String
    Public password As Integer
    Public stop_net_path As Integer
    Public lastck As Integer
    Public banknum As Integer
    Public banklistindex As Integer
    ''' <summary>
    ''' firstmonth is the first month of the tax year, taken from the setup record and forced to 7
    ''' when it lies outside 1..12. lastmonth is the month before it, so 1 gives 12. taxYearF and
    ''' YearF recompute lastmonth from firstmonth on every call.
    ''' </summary>
    Public firstmonth, lastmonth As Integer
    ''' <summary>
    ''' Tax year held as text, named by the calendar year in which it ends. YearF and setdates pass
    ''' it where an Integer is expected, which relies on implicit string-to-number conversion.
    ''' </summary>
    Public taxyear As String
    ''' <summary>
    ''' TaxYearSet compares the newly derived tax year with this value and skips reloading the start
    ''' file and refreshing the stock controls when they match.
    ''' </summary>
    Public loadedyear As Integer
    ''' <summary>
    ''' Approximate day count built as year*360 + month*30 + day, so 15 March 2024 gives 728640 + 90
    ''' + 15 = 728745. It keeps the dates in order but only approximates the real gaps between them.
    ''' </summary>
    Public todaynumber As Double
    Public datemonth0 As String
    Public datedash0 As String
    Public dateyear0 As String
    Public dateday0 As String
    ''' <summary>
    ''' These VBFixedString widths apply when the values are written to or read from files; a plain
    ''' assignment in memory is neither padded nor cut. filedate0 takes the form "mm-yyyy", for
    ''' example "07-2024", which is exactly 7 characters.
    ''' </summary>
    <VBFixedString(7)> Public filedate0 As String
    <VBFixedString(7)> Public todayDate0 As String
    <VBFixedString(4)> Public todaytaxyear0 As String
    ''' <summary>
    ''' setdates treats 0 as a single-month selection and any other value as a range built from the
    ''' quarter check boxes.
    ''' </summary>
    Public MonYearselect As Integer
    ''' <summary>
    ''' Besides the sign rules in loadtemp0 (values above 1 add every category, others subtract
    ''' categories 1..100), reccord.ToString drops BANK0 from the sort-index-8 key when this is
    ''' above 6.
    ''' </summary>
    Public listtype As Decimal  ' for sign.
    Public findshow As Integer
    Public listreturn As Integer  'keep this if returned value are used
    Public finddata As String ' keep this if sub-totals are needed
    ''' <summary>
    ''' The list and sublist totals are only ever added to here, never reset, so the caller must
    ''' zero them before filtering a new period.
    ''' </summary>
    Public listtot As Decimal ' keep this if sub-totals are needed
    Public sublisttot As Decimal
    Public listper As Decimal ' keep this if sub-totals are needed
    Public sublistper As Decimal
    Public listtax As Decimal ' keep this if sub-totals are needed
    Public sublisttax As Decimal
    Public listTotLessPerTax As Decimal  'keep this if sub-totals are needed
    Public sublistTotLessPerTax As Decimal
    Public listallnum, listcount As Integer
    Public collrecnum As Integer
    Public delcoll As Integer
    Public reconcilColl As Integer
    Public listallindex As Integer
    Public deposcashtot As Decimal
    Public deposchqtot As Decimal
    Public deposOthertot As Decimal
    Public Depostotal As Decimal
    Public viewtype, doctype As Integer
    Public nopt As Integer  ' used for counting actual lines printed 
    Public beforestart, beforeend As Double
    ''' <summary>
    ''' yyyymm numbers such as 202407, which setdates produces and loadMonthYearRec compares
    ''' against.
    ''' </summary>
    Public StartDateNum As Double  ' take from months array as yyyymm.
    Public EndDateNum As Double ' take from month array as yyyymm
    Public debcredYes As Integer  'for graph type
    Public captPerYes As Integer   'for graph Type
    ''' <summary>
    ''' Rows 1..150 are categories, row 151 sums categories 1..100 and row 152 sums categories
    ''' 101..150. Columns 1..12 are calendar months and column 13 is the running whole-period total.
    ''' loadtemp0 only adds to these arrays, so they must be cleared before a fresh run.
    ''' </summary>
    Public cattot(153, 13) As Decimal
    Public catper(153, 13) As Decimal
    Public catTax(153, 13) As Decimal
    Public catXtot(153, 13) As Decimal
    Public catXtax(153, 13) As Decimal
    Public yycattot(153, 13) As Decimal
    Public yycatper(153, 13) As Decimal
    Public yycatTax(153, 13) As Decimal
    Public yycatXtot(153, 13) As Decimal
    Public yycatXtax(153, 13) As Decimal
    Public pageNum As Integer = 1
    Public newpage As Integer = 0
    Public myr(16) As String
    Public statementDateAray(40) As String
    Public bigest As Decimal
    Public grafstyle As Integer
    Public showincexp As Integer
    Public fieldlist() As String  'index for stock report
    Public G1 As Decimal 'sales
    Public G2 As Decimal 'phone
    Public G3 As Decimal 'entertainment
    Public G4 As Decimal 'occupancy
    Public G7 As Decimal 'interest
    Public G10 As Decimal 'motor exp
    Public G11 As Decimal ' General Admin
    Public G13 As Decimal 'Wage before super first week
    Public G14 As Decimal 'Super before first week
    Public G15 As Decimal 'pay cas... before first week
    Public G18 As Decimal 'Directors fees before first week
    Public G21 As Decimal 'withholding tax before first week
    Public D7 As Decimal 'payseries tax amt
    Public W1 As Decimal ' Wages Gross
    Public W2 As Decimal ' Wages super
    Public W3 As Decimal  'Cash
    Public W4 As Decimal ' Directors Fees
    Public W5 As Decimal ' Withholding tax
    Public T1 As Decimal ' Tax
    Public T2 As Decimal ' Withholding tax
    Public T7 As Decimal  ' Tax system
    Public F1 As Decimal ' fbt total
    Public a1C As Decimal ' phone factor
    Public a1D As Decimal ' entertain factor
    Public a1E As Decimal ' occupacy factor
    Public a1F As Decimal ' Motor factor
    ''' <summary>
    ''' One ledger transaction as it is stored on disk. The widths add up to 320, which is the value
    ''' of RCln, so adding a field or changing a width alters the on-disk layout. Amounts, dates and
    ''' numbers are all kept as text and read with Val.
    ''' </summary>
    Public Structure reccord
        <VBFixedString(5)> Public recnum0 As String
        <VBFixedString(3)> Public cat0 As String
        <VBFixedString(2)> Public mon0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(30)> Public nam0 As String
        <VBFixedString(30)> Public dis0 As String
        <VBFixedString(12)> Public inv0 As String
        <VBFixedString(10)> Public chk0 As String
        <VBFixedString(2)> Public BANK0 As String
        <VBFixedString(1)> Public bkrec0 As String
        ''' <summary>
        ''' The width attribute applies to all three names in this declaration, so RecTot0, RecPer0
        ''' and order0 are each 12 characters wide.
        ''' </summary>
        <VBFixedString(12)> Public RecTot0, RecPer0, order0 As String
        <VBFixedString(8)> Public remit0, deposit0 As String
        <VBFixedString(10)> Public tax0 As String
        <VBFixedString(6)> Public crdate0 As String
        <VBFixedString(25)> Public bankname0 As String
        <VBFixedString(28)> Public branchdep0 As String
        <VBFixedString(28)> Public accountdep0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(5)> Public araynum0 As String
        <VBFixedString(10)> Public reconDate0 As String
        <VBFixedString(5)> Public AcctSuppNum0 As String
        <VBFixedString(2)> Public ivDaydate0 As String
        <VBFixedString(12)> Public bulkdep0 As String
        <VBFixedString(1)> Public pay1tag0 As String
        <VBFixedString(5)> Public colltotrecnum0 As String
        <VBFixedString(29)> Public spare10 As String
        ''' <summary>
        ''' Builds the string key used for sorting, chosen by the shared SortIndex. Because most
        ''' fields have fixed widths, concatenating them lines up column by column, so a plain
        ''' string comparison orders first by the leading field and then by the date parts that
        ''' follow it.
        ''' </summary>
        Public Overrides Function ToString() As String
            ' Only indexes 1 to 20 choose a composite key; any other value, including 0, sorts by
            ' the stored array number alone.
            If SortIndex > 0 And SortIndex < 21 Then
                If SortIndex = 1 Then
                    ' year0 + mon0 + day0 forms yyyymmdd, so text order matches date order; name
                    ' and array number break ties.
                    ToString = year0 + mon0 + day0 + nam0 + araynum0
                ElseIf SortIndex = 2 Then
                    ' Category first, so entries group by category and run in date order within
                    ' each group.
                    ToString = cat0 + year0 + mon0 + day0 + nam0 + araynum0
                ElseIf SortIndex = 3 Then
                    ' The name is trimmed, so the date that follows starts straight after the last
                    ' letter of the name rather than at a fixed column.
                    ToString = Trim(nam0) + year0 + mon0 + day0 + chk0 + araynum0
                ElseIf SortIndex = 4 Then
                    ' Characters 7-10, 4-5 and 1-2 of reconDate0 are rearranged into year, month
                    ' and day, so "15/03/2024" becomes "20240315" and reconciliation dates sort in
                    ' time order before the transaction date.
                    ToString = Mid(reconDate0, 7, 4) + Mid(reconDate0, 4, 2) + Mid(reconDate0, 1, 2) + year0 + mon0 + day0
                ElseIf SortIndex = 5 Then
                    ' For categories above 100 whose invoice begins with a character that Val
                    ' reads as 0, such as a letter prefix, the key becomes that first character
                    ' followed by the rest as four digits. "A12" gives "A" + "0012" = "A0012".
                    ' Appending Space(12) makes sure Mid always has text to read, even for short
                    ' values.
                    If Val(cat0) > 100 And Val(Mid(inv0, 1, 1)) = 0 Then
                        ToString = Mid(inv0, 1, 1) + Format(Val(Mid(inv0 + Space(12), 2, 11)), "0000")
                    Else
                        ToString = inv0 + chk0 + year0 + mon0 + day0
                    End If
                ElseIf SortIndex = 6 Then
                    ' Cheque numbers that are not zero are padded to ten digits, so "99" becomes
                    ' "0000000099" and sorts before "0000000100". Blank or zero cheques fall
                    ' through to the raw text key.
                    If Val(chk0) <> 0 Then
                        ToString = Format(Val(chk0), "0000000000") + " " + Trim(nam0)
                    Else
                        ToString = chk0 + Trim(nam0) + inv0
                    End If
                ElseIf SortIndex = 7 Then
                    ' Records with a bulk deposit number group by that number padded to ten
                    ' digits, then by the collection record number padded to five, then by account
                    ' and date.
                    If Val(bulkdep0) <> 0 Then
                        ToString = Format(Val(bulkdep0), "0000000000") + Format(Val(colltotrecnum0), "00000") + AcctSuppNum0 + year0 + mon0 + day0
                    Else
                        ToString = bulkdep0 + AcctSuppNum0 + year0 + mon0 + day0
                    End If
                ElseIf SortIndex = 8 Then
                    ' When listtype is above 6 the bank number is left out, so entries from every
                    ' bank sort together by reconciled flag and then by date.
                    If listtype > 6 Then
                        ToString = bkrec0 + year0 + mon0 + day0 + deposit0 + nam0
                    Else
                        ToString = BANK0 + bkrec0 + year0 + mon0 + day0 + deposit0 + nam0
                    End If

                ElseIf SortIndex = 9 Then
                    ToString = RecTot0 + year0 + mon0 + day0
                ElseIf SortIndex = 10 Then
                    ToString = tax0 + year0 + mon0 + day0
                ElseIf SortIndex = 11 Then
                    ToString = RecPer0 + year0 + mon0 + day0
                ElseIf SortIndex = 12 Then
                    ' Order field only, with no date tie-break, so entries that share an order
                    ' value keep whatever relative order the sort gives them.
                    ToString = order0
                ElseIf SortIndex = 13 Then
                    ToString = deposit0 + remit0 + year0 + mon0 + day0
                ElseIf SortIndex = 14 Then
                    ToString = crdate0 + nam0 + chk0
                ElseIf SortIndex = 15 Then
                    ToString = AcctSuppNum0 + year0 + mon0 + day0
                ElseIf SortIndex = 16 Then
                    ToString = dis0 + year0 + mon0 + day0
                ElseIf SortIndex = 17 Then
                    ToString = bankname0 + year0 + mon0 + nam0
                ElseIf SortIndex = 18 Then
                    ToString = branchdep0 + nam0 + year0 + mon0 + day0 + chk0
                ElseIf SortIndex = 19 Then
                    ToString = accountdep0 + year0 + mon0 + day0
                ElseIf SortIndex = 20 Then
                    ToString = Mid(inv0, 1, 1) + Format(Val(Mid(inv0 + Space(12), 2, 4)), "0000")
                End If
            Else
                ' Default key used when SortIndex is outside 1..20.
                ToString = araynum0
            End If
        End Function
    End Structure

    ''' <summary>
    ''' Entry of the bank-import list. Its widths add up to 128. ToString ignores SortIndex and
    ''' always gives yyyymmdd.
    ''' </summary>
    Public Structure bankinrec
        <VBFixedString(5)> Public recnum0 As String
        <VBFixedString(3)> Public cat0 As String
        <VBFixedString(2)> Public mon0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(30)> Public nam0 As String
        <VBFixedString(30)> Public dis0 As String
        <VBFixedString(2)> Public BANK0 As String
        <VBFixedString(1)> Public stat0 As String
        <VBFixedString(12)> Public RecTot0 As String
        <VBFixedString(37)> Public spare0 As String
        Public Overrides Function ToString() As String
            ToString = year0 + mon0 + day0
        End Function
    End Structure

    ''' <summary>
    ''' Category table entry. Its widths add up to 64, which is the value of catln.
    ''' </summary>
    Public Structure catarray
        <VBFixedString(3)> Public catrec0 As String
        <VBFixedString(25)> Public catnam0 As String
        <VBFixedString(3)> Public catper0 As String
        <VBFixedString(1)> Public catgroup0 As String
        <VBFixedString(4)> Public Field10 As String
        <VBFixedString(4)> Public Field20 As String
        <VBFixedString(4)> Public Field30 As String
        <VBFixedString(4)> Public Field40 As String
        <VBFixedString(1)> Public tag0 As String
        <VBFixedString(2)> Public defBank0 As String
        <VBFixedString(1)> Public asktax0 As String
        <VBFixedString(1)> Public askPersonal0 As String
        <VBFixedString(11)> Public sparecat0 As String
        Public Overrides Function ToString() As String
            ' SortIndex 0 sorts by category number, and any other value sorts by name.
            If SortIndex = 0 Then
                ' Pads the trimmed number to three digits, so " 7 " becomes "0007" and then "007",
                ' which sorts before "010".
                ToString = Right("000" + Trim(catrec0), 3)
            Else
                ToString = catnam0
            End If
        End Function
    End Structure

    ''' <summary>
    ''' Customer or supplier account record. ToString sorts by name followed by number when
    ''' SortIndex is 1, and by account number otherwise.
    ''' </summary>
    Public Structure cust
        <VBFixedString(5)> Public custnum0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(15)> Public first0 As String
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(50)> Public add0 As String
        <VBFixedString(40)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        <VBFixedString(14)> Public ph0, fax0, MOB0 As String
        <VBFixedString(2)> Public term0 As String
        <VBFixedString(16)> Public spare10 As String
        <VBFixedString(16)> Public code0 As String
        <VBFixedString(1)> Public pointYN0 As String
        <VBFixedString(14)> Public pointBAL0 As String
        <VBFixedString(6)> Public lastinv0 As String
        <VBFixedString(10)> Public lastdate0 As String
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(1)> Public md0 As String
        <VBFixedString(15)> Public credact0 As String
        <VBFixedString(14)> Public taxnum0 As String
        <VBFixedString(3)> Public serday0 As String
        <VBFixedString(48)> Public email0 As String
        <VBFixedString(5)> Public LINK0 As String
        <VBFixedString(1)> Public add2Tag0 As String
        <VBFixedString(50)> Public Dadd0 As String
        <VBFixedString(40)> Public Dcity0 As String
        <VBFixedString(8)> Public Dpost0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(1)> Public doc0 As String
        <VBFixedString(3)> Public ccat0 As String
        <VBFixedString(1)> Public ActToPay0 As String
        <VBFixedString(1)> Public actType0 As String
        <VBFixedString(13)> Public spare0 As String
        <VBFixedString(1)> Public employtag0 As String
        <VBFixedString(1)> Public contactNum0 As String
        <VBFixedString(1)> Public chTag0 As String
        <VBFixedString(1)> Public nogstTag0 As String
        <VBFixedString(1)> Public deActive0 As String
        <VBFixedString(6)> Public CredLimit0 As String
        <VBFixedString(16)> Public spare20 As String
        <VBFixedString(1)> Public SMSF0 As String
        <VBFixedString(45)> Public SupWAdd0 As String
        <VBFixedString(1)> Public free0 As String
        Public Overrides Function ToString() As String
            If SortIndex = 1 Then
                ToString = name0 + custnum0
            Else
                ToString = custnum0
            End If
        End Function
    End Structure

    Public Structure AllSetup
        <VBFixedString(6)> Public notUSED0 As String
        <VBFixedString(12)> Public spare10 As String
        <VBFixedString(4)> Public taxdefault0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0, gstaccrual0 As String
        ''' <summary>
        ''' Read by TaxYearSet with Val; a blank value or a month outside 1..12 falls back to 7.
        ''' </summary>
        <VBFixedString(2)> Public startmonth0 As String
        <VBFixedString(1)> Public DeposCashCk0, DeposChqCk0, DeposOtherCk0 As String
        <VBFixedString(3)> Public remitNumber0 As String
        <VBFixedString(15)> Public noNum0 As String
        <VBFixedString(15)> Public InvCodeName0 As String
        <VBFixedString(15)> Public InvSpareName0 As String
        <VBFixedString(15)> Public InvOrderName0 As String
        <VBFixedString(15)> Public InvjobName0 As String
        <VBFixedString(4)> Public InvPerBook0 As String
        <VBFixedString(1)> Public PointsPerDoll0 As String
        <VBFixedString(15)> Public OrdCodeName0 As String
        <VBFixedString(15)> Public OrdSpareName0 As String
        <VBFixedString(4)> Public OrdPerBook0 As String
        <VBFixedString(14)> Public MySTaxNum0 As String
        <VBFixedString(3)> Public deletedays0 As String
        <VBFixedString(2)> Public interval0 As String
        <VBFixedString(1)> Public soundAlarm0 As String
        <VBFixedString(8)> Public card1name0, card2name0, card3name0, card4name0, card5name0 As String
        <VBFixedString(3)> Public card1cat0, card2cat0, card3cat0, card4cat0, card5cat0 As String
        <VBFixedString(3)> Public chequecat0, eftposcat0, cashcat0 As String
        <VBFixedString(2)> Public card1bank0, card2bank0, card3bank0, card4bank0, card5bank0 As String
        <VBFixedString(2)> Public chequebank0, eftposbank0, cashbank0 As String
        <VBFixedString(5)> Public custCardPre0 As String
        <VBFixedString(1)> Public notheldList0 As String
        <VBFixedString(1)> Public nonStockList0 As String
        <VBFixedString(1)> Public checkA4Page0 As String
        <VBFixedString(1)> Public payday0 As String
        <VBFixedString(10)> Public PayRunDate0 As String
        <VBFixedString(5)> Public SuperCon0 As String
        <VBFixedString(5)> Public TaxCredAct0 As String
        <VBFixedString(3)> Public TaxCatNum0 As String
        <VBFixedString(2)> Public TaxBankNum0 As String
        <VBFixedString(18)> Public TaxPayRef0 As String
        <VBFixedString(12)> Public leaveAccrual0 As String
        <VBFixedString(76)> Public BizName0 As String
        <VBFixedString(76)> Public BizAdd0 As String
        <VBFixedString(26)> Public Bizcity0 As String
        <VBFixedString(3)> Public BizState0 As String
        <VBFixedString(4)> Public BizPcode0 As String
        <VBFixedString(23)> Public Bizcontact0 As String
        <VBFixedString(12)> Public BizPh0 As String
        <VBFixedString(11)> Public abnWage0 As String
        <VBFixedString(3)> Public abnWageBranch0 As String
        <VBFixedString(6)> Public FBTGrossup0, FBTfreeMin0 As String
        <VBFixedString(1)> Public recchk0 As String
        <VBFixedString(2)> Public BKimpDays0 As String
        <VBFixedString(10)> Public takdate0 As String
        <VBFixedString(10)> Public clientid0 As String
        <VBFixedString(10)> Public PaidonDate0 As String
        <VBFixedString(167)> Public notused20 As String
        <VBFixedString(5)> Public LeaveLoadingThreshold0 As String
        <VBFixedString(1)> Public chDatePrice0 As String
        <VBFixedString(1)> Public chDateQTY0 As String
        ''' <summary>
        ''' The value "1" switches stock handling off in TaxYearSet: the stock buttons are disabled
        ''' and the stock value is shown as "0".
        ''' </summary>
        <VBFixedString(1)> Public NoStock0 As String
        <VBFixedString(1)> Public SendWageTax0 As String
        <VBFixedString(1)> Public SendWageNet0 As String
        <VBFixedString(1)> Public SendWageSuper0 As String
        <VBFixedString(1)> Public SendWageAdj0 As String
        <VBFixedString(4)> Public sparew0 As String
        <VBFixedString(1)> Public backupFold0 As String
        <VBFixedString(1)> Public AllDaytake0 As String
        <VBFixedString(400)> Public bankdate0 As String
        <VBFixedString(50)> Public superuser0 As String
        <VBFixedString(20)> Public superPass0 As String
        <VBFixedString(292)> Public spare0 As String
    End Structure 'All setup

    Public Structure CompSetup
        <VBFixedString(3)> Public TOPaline0 As String
        <VBFixedString(3)> Public LEFTaline0 As String
        <VBFixedString(1)> Public findName0 As String
        <VBFixedString(1)> Public findFirstName0 As String
        <VBFixedString(1)> Public findAddress0 As String
        <VBFixedString(1)> Public findCity0 As String
        <VBFixedString(1)> Public findPostCode0 As String
        <VBFixedString(1)> Public findPhone0 As String
        <VBFixedString(1)> Public findContact0 As String
        <VBFixedString(1)> Public findSpare0 As String
        <VBFixedString(1)> Public findCode0 As String
        <VBFixedString(1)> Public findmob0 As String
        <VBFixedString(1)> Public findemail0 As String
        <VBFixedString(1)> Public ivprefix0 As String
        <VBFixedString(26)> Public ivprelist0 As String
        <VBFixedString(1)> Public lastcontact0 As String
        <VBFixedString(1)> Public lastservice0 As String
        <VBFixedString(1)> Public ShowDueTotals0 As String
        <VBFixedString(1)> Public GST0 As String
        <VBFixedString(1)> Public autotax0 As String
        <VBFixedString(1)> Public round0 As String
        <VBFixedString(1)> Public Calc4Dec0 As String
        <VBFixedString(1)> Public ShowPrintedOnly0 As String
        <VBFixedString(1)> Public showpaid0 As String
        <VBFixedString(2)> Public PaidOnStateDays0 As String
        <VBFixedString(1)> Public PrintSpare0 As String
        <VBFixedString(1)> Public PrintCode0 As String
        <VBFixedString(60)> Public invnote10 As String
        <VBFixedString(60)> Public invnote20 As String
        <VBFixedString(60)> Public notPaidNote0 As String
        <VBFixedString(60)> Public LaybuyNote0 As String
        <VBFixedString(60)> Public HireNote0 As String
        <VBFixedString(60)> Public paidNote0 As String
        <VBFixedString(60)> Public overDueNote0 As String
        <VBFixedString(60)> Public StateNote0 As String
        <VBFixedString(60)> Public QuoteNote0 As String
        <VBFixedString(60)> Public EstNote0 As String
        <VBFixedString(3)> Public incat0 As String
        <VBFixedString(2)> Public inbank0 As String
        <VBFixedString(1)> Public printLhead0, printBox0, blueBox0 As String
        <VBFixedString(1)> Public ItemizeState0, Printretail0, printExTax0, printNoPart0 As String
        <VBFixedString(1)> Public ColumnPart0, AskAmounts0 As String
        <VBFixedString(1)> Public InvStatement0, HideLines0 As String
        <VBFixedString(1)> Public InvLayout0, JobLayout0, QutLayout0, stateLayout0, DelLayout0 As String
        <VBFixedString(1)> Public IxTwo0, JxTwo0, QxTwo0, SxTwo0, DxTwo0 As String
        <VBFixedString(8)> Public PartFileName0 As String
        <VBFixedString(1)> Public Isoundoff0 As String
        <VBFixedString(1)> Public IAskQut0 As String
        <VBFixedString(1)> Public IAskPrice0, IAskDis0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(1)> Public printSlip0 As String
        <VBFixedString(1)> Public ServContDate0 As String
        <VBFixedString(1)> Public wordRAP0 As String
        <VBFixedString(1)> Public depositYN0 As String
        <VBFixedString(6)> Public LastEditIvNum0 As String
        <VBFixedString(30)> Public condition0 As String
        <VBFixedString(1)> Public condPrn0 As String
        <VBFixedString(1)> Public PrintTaxPrice0 As String
        <VBFixedString(1)> Public labouramt0 As String
        <VBFixedString(1)> Public IstockListFull0 As String
        <VBFixedString(1)> Public Ihotkeyshow0 As String
        <VBFixedString(1)> Public ReselectScan0 As String
        <VBFixedString(1)> Public AskPdaSend0 As String
        <VBFixedString(1)> Public IDockPrint0 As String
        <VBFixedString(1)> Public IDocketBrand0 As String
        <VBFixedString(4)> Public IDocketPort0 As String
        <VBFixedString(6)> Public IDocketBaud0 As String
        <VBFixedString(1)> Public IDCuter0 As String
        <VBFixedString(1)> Public IDrawPrint0 As String
        <VBFixedString(4)> Public IDrawPort0 As String
        <VBFixedString(6)> Public IDrawBaud0 As String
        <VBFixedString(1)> Public IusePrinterOpt0 As String
        <VBFixedString(2)> Public docLines0 As String
        <VBFixedString(40)> Public docketName0 As String
        <VBFixedString(4)> Public IDPictSize0 As String
        <VBFixedString(1)> Public ExportShow0 As String
        <VBFixedString(1)> Public ExportView0 As String
        <VBFixedString(1)> Public DontCollate0 As String
        <VBFixedString(2)> Public DocketWD0 As String
        <VBFixedString(1)> Public listbooktype0 As String
        <VBFixedString(1)> Public PayOptOnQuote0 As String
        <VBFixedString(1)> Public noPrintQty0 As String
        <VBFixedString(1)> Public StatementTaxInv0 As String
        <VBFixedString(1)> Public printunitwithTax0 As String
        <VBFixedString(1)> Public mailReadReceipt0 As String
        <VBFixedString(1)> Public useXML20 As String
        <VBFixedString(1)> Public buildAskQty0 As String
        <VBFixedString(26)> Public Jobprefixlist0 As String
        <VBFixedString(2)> Public JobDays10, JobDays20, JobDays30, JobDays40 As String
        <VBFixedString(1)> Public listQuotes0 As String
        <VBFixedString(1)> Public TaxxQut0 As String
        <VBFixedString(1)> Public RepNoPrt0 As String
        <VBFixedString(1)> Public vlineJobPrint0 As String
        <VBFixedString(1)> Public PrintBin0 As String
        <VBFixedString(1)> Public AutoPicShow0 As String
        <VBFixedString(1)> Public TwoAddress0 As String
        <VBFixedString(1)> Public copyemail0 As String
        <VBFixedString(1)> Public allacttotals0 As String
        <VBFixedString(1)> Public Sign40 As String
        <VBFixedString(1)> Public ScrNo0 As String
        <VBFixedString(1)> Public LStkXtax0 As String
        <VBFixedString(1)> Public servPrt0 As String
        <VBFixedString(1)> Public PrtCatNum0 As String
        <VBFixedString(1)> Public Prtdiscount0 As String
        <VBFixedString(1)> Public condPaid0 As String
        <VBFixedString(1)> Public conditionsF20 As String
        <VBFixedString(1)> Public WeightCalc0 As String
        <VBFixedString(1)> Public Proforma0 As String
        <VBFixedString(20)> Public PrintFont0 As String
        <VBFixedString(1)> Public noEmailPr0 As String
        <VBFixedString(1)> Public QtyAdjust0 As String
        <VBFixedString(1)> Public findother0 As String
        <VBFixedString(1)> Public findnote0 As String
        <VBFixedString(1135)> Public spare0 As String
    End Structure

    Public Structure InvTop
        <VBFixedString(5)> Public recordnum0 As String
        <VBFixedString(1)> Public IPre0 As String
        <VBFixedString(1)> Public Stat0 As String
        <VBFixedString(1)> Public printStat0 As String
        <VBFixedString(2)> Public PageLen0 As String
        <VBFixedString(5)> Public Page2recnum0 As String
        <VBFixedString(5)> Public Actnum0 As String
        <VBFixedString(5)> Public LinkedActnum0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(15)> Public first0 As String
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(50)> Public add0 As String
        <VBFixedString(40)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        <VBFixedString(50)> Public Dadd0 As String
        <VBFixedString(40)> Public Dcity0 As String
        <VBFixedString(8)> Public Dpost0 As String
        <VBFixedString(1)> Public add2tag0 As String
        <VBFixedString(1)> Public sentEmail0 As String
        <VBFixedString(14)> Public ph0 As String
        <VBFixedString(14)> Public fax0 As String
        <VBFixedString(14)> Public MOB0 As String
        <VBFixedString(2)> Public term0 As String
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(1)> Public md0 As String
        <VBFixedString(2)> Public IDay0 As String
        <VBFixedString(2)> Public IMonth0 As String
        <VBFixedString(4)> Public IYear0 As String
        <VBFixedString(16)> Public order0 As String
        <VBFixedString(16)> Public spare10 As String
        <VBFixedString(16)> Public code0 As String
        <VBFixedString(16)> Public job0 As String
        <VBFixedString(14)> Public taxnum0 As String
        <VBFixedString(8)> Public crdate0 As String
        <VBFixedString(11)> Public invTotal0 As String
        <VBFixedString(10)> Public PartPaid0 As String
        <VBFixedString(10)> Public LabourTot0 As String
        <VBFixedString(10)> Public invtaxtot0 As String
        <VBFixedString(10)> Public ProfitXTaxTot0 As String
        <VBFixedString(14)> Public pointBAL0 As String
        <VBFixedString(2)> Public Staff0 As String
        <VBFixedString(1)> Public contactnum0 As String
        <VBFixedString(10)> Public PaymentType0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(1)> Public doctag0 As String
        <VBFixedString(1)> Public hiretag0 As String
        <VBFixedString(5)> Public ArayRecNum0 As String
        <VBFixedString(5)> Public time0 As String
        <VBFixedString(5)> Public pda0 As String
        <VBFixedString(2)> Public ServiceMan0 As String
        <VBFixedString(1)> Public JobStat0 As String
        <VBFixedString(1)> Public Jobclass0 As String
        <VBFixedString(4)> Public JobHours0 As String
        <VBFixedString(48)> Public emailIv0 As String
        <VBFixedString(10)> Public spare20 As String
        <VBFixedString(30)> Public spare0 As String
    End Structure

    Public Structure Partrec
        <VBFixedString(5)> Public recordNum0 As String
        <VBFixedString(15)> Public groupNam0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(20)> Public catalogNum0 As String
        <VBFixedString(15)> Public LinkPartNum0 As String
        <VBFixedString(6)> Public LinkPartQut0 As String
        <VBFixedString(5)> Public LinkPartrecnum0 As String
        <VBFixedString(1)> Public minstk0 As String
        <VBFixedString(1)> Public Points0 As String
        <VBFixedString(1)> Public Musthave0 As String
        <VBFixedString(1)> Public Build0 As String
        <VBFixedString(1)> Public AskQut0 As String
        <VBFixedString(1)> Public AskPrice0 As String
        <VBFixedString(1)> Public AskDiscount0 As String
        <VBFixedString(1)> Public AskCostAt0 As String
        <VBFixedString(10)> Public buy0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(4)> Public tax0 As String
        <VBFixedString(10)> Public wholeSale0 As String
        <VBFixedString(10)> Public Bulk0 As String
        <VBFixedString(10)> Public Trade0 As String
        <VBFixedString(10)> Public Retail0 As String
        <VBFixedString(3)> Public RollBackCode0 As String
        <VBFixedString(1)> Public RBPoints0 As String
        <VBFixedString(10)> Public buy20 As String
        <VBFixedString(10)> Public cost20 As String
        <VBFixedString(10)> Public wholeSale20 As String
        <VBFixedString(10)> Public bulk20 As String
        <VBFixedString(10)> Public Trade20 As String
        <VBFixedString(10)> Public Retail20 As String
        <VBFixedString(6)> Public PerPack0 As String
        <VBFixedString(6)> Public NormHeld0 As String
        <VBFixedString(6)> Public ReOrderAt0 As String
        <VBFixedString(8)> Public Stock0 As String
        <VBFixedString(6)> Public OnOrder0 As String
        <VBFixedString(5)> Public PartDate0 As String
        <VBFixedString(5)> Public SuppAct0 As String
        <VBFixedString(1)> Public AddValInStock0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(3)> Public categoryNum0 As String
        <VBFixedString(1)> Public TempTag0 As String
        <VBFixedString(1)> Public NoPrint0 As String
        <VBFixedString(1)> Public Documents0 As String
        <VBFixedString(35)> Public partpict0 As String
        <VBFixedString(6)> Public bin0 As String
        <VBFixedString(1)> Public Hire0 As String
        <VBFixedString(6)> Public backord0 As String
        <VBFixedString(6)> Public oldStock0 As String
        <VBFixedString(50)> Public partnote0 As String
        <VBFixedString(4)> Public Height0 As String
        <VBFixedString(4)> Public Width0 As String
        <VBFixedString(4)> Public Thick0 As String
        <VBFixedString(8)> Public Weight0 As String
        <VBFixedString(1)> Public tagopen0 As String
        <VBFixedString(11)> Public Spare0 As String
    End Structure

    Public Structure Utilfil
        <VBFixedString(1)> Public EmgNum0 As String
        <VBFixedString(15)> Public serialNum0 As String
        <VBFixedString(2)> Public ComputerNum0 As String
        <VBFixedString(1)> Public OLDCompanyNum0 As String
        <VBFixedString(1)> Public windowsXP0 As String
        <VBFixedString(25)> Public Bname10 As String
        <VBFixedString(100)> Public Bpath10 As String
        <VBFixedString(25)> Public Bname20 As String
        <VBFixedString(100)> Public Bpath20 As String
        <VBFixedString(25)> Public Bname30 As String
        <VBFixedString(100)> Public Bpath30 As String
        <VBFixedString(25)> Public Bname40 As String
        <VBFixedString(100)> Public Bpath40 As String
        <VBFixedString(25)> Public Bname50 As String
        <VBFixedString(100)> Public Bpath50 As String
        <VBFixedString(2)> Public memoCompanyNum0 As String
        <VBFixedString(2)> Public CompanyNum0 As String
        <VBFixedString(25)> Public Bname60 As String
        <VBFixedString(100)> Public Bpath60 As String
        <VBFixedString(25)> Public Bname70 As String
        <VBFixedString(100)> Public Bpath70 As String
        <VBFixedString(25)> Public Bname80 As String
        <VBFixedString(100)> Public Bpath80 As String
        <VBFixedString(25)> Public Bname90 As String
        <VBFixedString(100)> Public Bpath90 As String
        <VBFixedString(25)> Public Bname100 As String
        <VBFixedString(100)> Public Bpath100 As String
    End Structure

    ''' <summary>
    ''' Bank account entry; its widths add up to 96, which is the value of bkln.
    ''' </summary>
    Public Structure bank
        <VBFixedString(20)> Public bankname0 As String
        <VBFixedString(10)> Public banklastchq0 As String
        <VBFixedString(16)> Public bankactnum0 As String
        <VBFixedString(3)> Public bankcode0 As String
        <VBFixedString(1)> Public reconlock0 As String
        <VBFixedString(5)> Public Expiry0 As String
        <VBFixedString(26)> Public cardname0 As String
        <VBFixedString(6)> Public bankuserNo0 As String
        <VBFixedString(2)> Public bankreelNo0 As String
        <VBFixedString(7)> Public bankBSB0 As String
    End Structure

    Public Structure basSetup
        <VBFixedString(6)> Public T2rate0 As String
        <VBFixedString(11)> Public T7amount0 As String
        <VBFixedString(11)> Public F1amount0 As String
        <VBFixedString(11)> Public G21amount0 As String
        <VBFixedString(1)> Public BasTic0 As String
        <VBFixedString(1)> Public WagesTic0 As String
        <VBFixedString(1)> Public T1orT7Tic0 As String
        <VBFixedString(1)> Public FBTTic0 As String
        <VBFixedString(1)> Public AskMonWage0 As String
    End Structure


    Public Structure cbank
        <VBFixedString(25)> Public CustBankName0 As String
        <VBFixedString(28)> Public CustBankBranch0 As String
        <VBFixedString(28)> Public CustBankActName0 As String
        <VBFixedString(30)> Public description0 As String
        <VBFixedString(16)> Public BsbAcct0 As String
        <VBFixedString(1)> Public useAba0 As String
    End Structure

    ''' <summary>
    ''' Direct-payment record; its widths add up to 256, which is the value of credln.
    ''' </summary>
    Public Structure credrecord
        <VBFixedString(5)> Public credrecnum0 As String
        <VBFixedString(3)> Public credcatnum0 As String
        <VBFixedString(2)> Public credmonth0 As String
        <VBFixedString(4)> Public credyear0 As String
        <VBFixedString(2)> Public credday0 As String
        <VBFixedString(30)> Public crednam0 As String
        <VBFixedString(30)> Public creddis0 As String
        <VBFixedString(12)> Public credINV0 As String
        <VBFixedString(10)> Public credchk0 As String
        <VBFixedString(2)> Public credBANK0 As String
        <VBFixedString(1)> Public credbkrec0 As String
        <VBFixedString(12)> Public credprice0, credpricePA0, credord0 As String
        <VBFixedString(8)> Public credremit0, creddeposit0 As String
        <VBFixedString(10)> Public credtax0 As String
        <VBFixedString(6)> Public creddate0 As String
        <VBFixedString(1)> Public credlocktag0 As String
        <VBFixedString(3)> Public credrepeat0 As String
        <VBFixedString(5)> Public credcustnum0 As String
        <VBFixedString(5)> Public credsupplink0 As String
        <VBFixedString(1)> Public credAutoDDuct0 As String
        <VBFixedString(10)> Public credAge0 As String
        <VBFixedString(6)> Public credArayRecNum0 As String
        <VBFixedString(18)> Public PayReferance0 As String
        <VBFixedString(38)> Public spare0 As String
    End Structure

    ''' <summary>
    ''' Deposit number entry; its widths add up to 32, which is the value of depln.
    ''' </summary>
    Public Structure depositnumfile
        <VBFixedString(8)> Public deposnum0 As String
        <VBFixedString(10)> Public deposdate0 As String
        <VBFixedString(12)> Public totaldep0 As String
        <VBFixedString(2)> Public sparedep0 As String
    End Structure

    ''' <summary>
    ''' Formatting for one heading element; HEAD0 holds 19 of these, indexes 0..18.
    ''' </summary>
    Public Structure head
        <VBFixedString(100)> Public textdata0 As String
        <VBFixedString(40)> Public fontname0 As String
        <VBFixedString(20)> Public colorname0 As String
        <VBFixedString(2)> Public sizenum0 As String
        <VBFixedString(1)> Public boldtype0 As String
        <VBFixedString(1)> Public ittype0 As String
        <VBFixedString(1)> Public underline0 As String
        <VBFixedString(6)> Public toppos0 As String
        <VBFixedString(6)> Public leftpos0 As String
        <VBFixedString(3)> Public width0 As String
        <VBFixedString(3)> Public height0 As String
        <VBFixedString(9)> Public spare0 As String
    End Structure

    Public Structure memo
        <VBFixedString(256)> Dim TextMemo0 As String
    End Structure

    Public Structure pinSetup
        <VBFixedString(4)> Public pinMaster0 As String
        <VBFixedString(4)> Public pinBackup0 As String
        <VBFixedString(4)> Public pinUNins0 As String
        <VBFixedString(4)> Public pinPhone0 As String
        <VBFixedString(4)> Public pinDiary0 As String
        <VBFixedString(4)> Public pinPrice0 As String
        <VBFixedString(4)> Public pinOrder0 As String
        <VBFixedString(4)> Public pinCredit0 As String
        <VBFixedString(4)> Public pinPoint0 As String
        <VBFixedString(4)> Public pinLedger0 As String
        <VBFixedString(4)> Public pinInvoice0 As String
        <VBFixedString(4)> Public pinChangeiv0 As String
        <VBFixedString(4)> Public pinRemote0 As String
        <VBFixedString(4)> Public pinChangeOrd0 As String
        <VBFixedString(4)> Public pinChangePos0 As String
        <VBFixedString(4)> Public pinChangeSk0 As String
        <VBFixedString(4)> Public pinArchive0 As String
        <VBFixedString(4)> Public pinPosSetup0 As String
        <VBFixedString(4)> Public pinwages0 As String
        <VBFixedString(1)> Public SSL0 As String
        <VBFixedString(3)> Public port0 As String
        <VBFixedString(12)> Public notused0 As String
        <VBFixedString(40)> Public EmailAdd0 As String
        <VBFixedString(1)> Public useOutlook0 As String
        <VBFixedString(2)> Public user0 As String
        <VBFixedString(1)> Public catsort0 As String
        <VBFixedString(4)> Public PhComPort0 As String
        <VBFixedString(6)> Public PhBaudRate0 As String
        <VBFixedString(40)> Public smtpUser0 As String
        <VBFixedString(1)> Public GetContacts0 As String
        <VBFixedString(50)> Public EmailSMTP0 As String
        <VBFixedString(1)> Public AcctCk0 As String
        <VBFixedString(1)> Public NameCk0 As String
        <VBFixedString(1)> Public InvoiceCk0 As String
        <VBFixedString(1)> Public chekCk0 As String
        <VBFixedString(1)> Public DesCk0 As String
        <VBFixedString(1)> Public OrderCk0 As String
        <VBFixedString(1)> Public RemitCk0 As String
        <VBFixedString(1)> Public DepositCk0 As String
        <VBFixedString(1)> Public bknamCk0 As String
        <VBFixedString(1)> Public AccNamCk0 As String
        <VBFixedString(1)> Public BranchCk0 As String
        <VBFixedString(1)> Public MaxList0 As String
        <VBFixedString(1)> Public Maxheight0 As String
        <VBFixedString(1)> Public scrollbut0 As String
        <VBFixedString(1)> Public autoKeys0 As String
        <VBFixedString(1)> Public keysOn0 As String
        <VBFixedString(1)> Public letterheadnum0 As String
        <VBFixedString(1)> Public autohideoff0 As String
        <VBFixedString(100)> Public cloudDrive0 As String
        <VBFixedString(1)> Public bulkdepCk0 As String
        <VBFixedString(20)> Public smtpPassword0 As String
        <VBFixedString(1)> Public AmountCk0 As String
        <VBFixedString(123)> Public spare0 As String
    End Structure


    ''' <summary>
    ''' Single 60-character name; 60 is the value of xnLN.
    ''' </summary>
    Public Structure xsupp
        <VBFixedString(60)> Dim name0 As String
    End Structure


    Public tagbanknum As Integer = 0
    Public group0(5) As String

    Public Xnameendi As Integer = 0
    ''' <summary>
    ''' Equals the sum of the reccord field widths; these lengths must match the structures they
    ''' describe whenever a field is changed.
    ''' </summary>
    Public RCln As Integer = 320   'record length
    ''' <summary>
    ''' Matches the 96 characters of the bank structure.
    ''' </summary>
    Public bkln As Integer = 96   'bank reconcil account
    ''' <summary>
    ''' Matches the 32 characters of depositnumfile.
    ''' </summary>
    Public depln As Integer = 32 'deposit file
    Public basln As Integer = 48  'Bas summary Setup
    Public SUln As Integer = 1536  'All Setup
    ''' <summary>
    ''' Matches the 64 characters of catarray.
    ''' </summary>
    Public catln As Integer = 64   'catagory array
    ''' <summary>
    ''' Matches the single 60-character field of xsupp.
    ''' </summary>
    Public xnLN As Integer = 60 ' supplier name file record length
    ''' <summary>
    ''' Matches the 256 characters of credrecord.
    ''' </summary>
    Public credln As Integer = 256  'credit direct payment file
    Public invln As Integer = 640  'invoice top file
    Public compsetupln As Integer = 2048  'company Setup
    Public utln As Integer = 1275  'utilities file length for small size
    Public pinsetupln As Integer = 500  'pin setup file length
    Public custln As Integer = 576  'customer acc file
    ''' <summary>
    ''' The only length declared Const; the others are ordinary public variables that any code can
    ''' reassign.
    ''' </summary>
    Public Const partln As Integer = 448   'part file record length
    ''' <summary>
    ''' recENDI is the last filled index of rec0, which loadYearFile resets to 0 before loading and
    ''' getbankrecbal uses as its upper bound. tempENDI is the last filled index of temp0, and
    ''' loadtemp0 increments it before each copy.
    ''' </summary>
    Public deposENDI, deposrec, recENDI, tempENDI, temp2ENDI, recnum, delnum As Integer
    Public FILErecnum As Integer
    Public chknum As String
    Public araycount As Integer
    Public SelStatedate As String
    Public banktot(40) As Decimal
    Public bankrectot(40) As Decimal
    Public bankrecexptot(40) As Decimal
    Public bankrecinctot(40) As Decimal
    Public bankunrecexptot(40) As Decimal
    Public bankunrecinctot(40) As Decimal
    ''' <summary>
    ''' Holds 42 strings, indexes 0..41. TaxYearSet shows entry 41 as the stock total and sets it to
    ''' "0" when stock is switched off.
    ''' </summary>
    <VBFixedString(15)> Public start0(41) As String 'note 33 used for stock vaue should equal amount in tot10 array
    Public endmonth As Integer
    Public HEAD0(18) As head
    ''' <summary>
    ''' Re-dimensioned by loadYearFile to the counted total plus 500. The loops here start at index
    ''' 1, so index 0 is never read.
    ''' </summary>
    Public rec0() As reccord
    ''' <summary>
    ''' loadtemp0 writes at tempENDI + 1 without growing this array, so the caller must dimension it
    ''' large enough first; a write past the end goes to the error handler in loadtemp0.
    ''' </summary>
    Public temp0() As reccord
    Public temp20() As reccord
    Public temprec0, UNDELETE0, CHECK0 As reccord
    ''' <summary>
    ''' bank0 and the bank total arrays are indexed by Val(BANK0), which gives 0..40 for the allowed
    ''' bank numbers.
    ''' </summary>
    Public bank0(40) As bank
    Public basSetup0(12) As basSetup
    Public bankinrec0() As bankinrec
    Public BKinEndi As Integer
    Public bkrecnum As Integer
    Public deposit0(500) As depositnumfile
    Public AllSetup0 As AllSetup
    Public CATREC0 As catarray
    Public lcat0(155) As catarray
    ''' <summary>
    ''' Inside reccord's own code the name cat0 means the record field, not this module array.
    ''' </summary>
    Public cat0(155) As catarray
    Public nameXinput0 As xsupp
    Public credtot, credXtot, credtottax, credPer As Decimal
    Public credXGENAL, credXSALES, credXCAPAL, credXMISCS, credXTAXES As Decimal
    Public credrec0 As credrecord
    Public credCHECK0 As credrecord
    Public invtop0 As InvTop
    Public invendi As Integer
    <VBFixedString(1)> Public pre0 As String
    Public prestr As String
    Public debtot, debXtot, debtottax, debPer As Decimal
    Public debXGENAL, debXSALES, debXCAPAL, debXMISCS, debXTAXES As Decimal
    Public totalinv As Decimal
    Public totalinvtax As Decimal  'not real tax only used in report
    Public CompSetup0 As CompSetup
    Public Utilfile0 As Utilfil
    Public pinSetup0 As pinSetup
    Public custrec0 As cust
    Public custAray0() As cust
    Public SuppAray0() As cust
    Public CHECKcust0 As cust
    Public custendi As Integer
    Public suppendi As Integer
    Public custnum As Integer
    Public custlistnum As Integer
    Public memo0 As memo
    Public custbank0 As cbank
    Public stockYes As Integer  'stock value for setup
    Public LoadedBeforeYear As Integer
    Public totstock As Decimal
    Public FILENAME, filenam As String
    Public partrec0 As Partrec

    ''' <summary>
    ''' Fills the shared date strings from the system clock and then derives the tax year. For 9
    ''' March 2024, Str(3) gives " 3", LTrim gives "3", "0" + "3" gives "03", and the result is
    ''' todayDate0 "03-2024", dateday0 "09", datemonth0 "03" and dateyear0 "2024".
    ''' </summary>
    Public Sub loaddate()
        ' format todate data file name
        todayDate0 = Right("0" + LTrim(Str(Month(Now))), 2) + "-" + Mid(Str(Year(Now)), 2, 4)
        ' The day is padded to two digits the same way as the month, so the 9th becomes "09".
        dateday0 = Right("0" + LTrim(Str(Microsoft.VisualBasic.DateAndTime.Day(Now))), 2)
        datemonth0 = Right("0" + LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        ' Str puts a leading space before positive numbers; Mid from position 2 strips it and
        ' keeps four digits.
        dateyear0 = Mid(Str(Year(Now)), 2, 4)
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)
        ' Must come after datemonth0 and dateyear0 are set, because TaxYearSet reads both to
        ' decide the tax year.
        TaxYearSet()
        todaytaxyear0 = taxyear
    End Sub

    ''' <summary>
    ''' Resets entry rec of rec0 to blank defaults: category 0, bank 1, not reconciled, unlocked,
    ''' zero amounts and account "00000". mon0 and year0 are not assigned and keep their earlier
    ''' text. The entry must already exist, because rec0 is not resized here.
    ''' </summary>
    Public Sub ClearABKRecord(ByVal rec As Integer)
        ' clear the AFrecord
        rec0(rec).recnum0 = Str(rec)
        ' Any width shorter than the field is fine, because nothing here pads the value; the
        ' VBFixedString widths take effect when the record is written to a file.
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
        rec0(rec).reconDate0 = Space(10)
        rec0(rec).AcctSuppNum0 = "00000"
        rec0(rec).ivDaydate0 = "  "
        ' Format(0, "#00000000.00") gives "00000000.00", which is 11 characters and fits the
        ' 12-character bulkdep0 field.
        rec0(rec).bulkdep0 = Trim(Format(0, "#00000000.00"))
        rec0(rec).pay1tag0 = "0"
        rec0(rec).colltotrecnum0 = "     "
        rec0(rec).spare10 = "  "

    End Sub

    ''' <summary>
    ''' Splits tax in proportion to price. The full price divided by its tax gives a ratio rounded
    ''' to four decimals, and the part price divided by that ratio gives the part's tax. A full
    ''' price of 110 with tax 10 gives a ratio of 11.0000, so a part price of 55 returns 5.0000. The
    ''' ratio is left in the shared tax variable.
    ''' </summary>
    Public Function GettaxonsubF(ByVal subPrice As Decimal, ByVal FullPrice As Decimal, ByVal fullTaxamt As Decimal) As Decimal
        ' flow 100 total 10 tax amount 10 therefore tax = 10.0000
        If subPrice = 0 Or fullTaxamt = 0 Then
            ' A zero part price or a zero full tax returns 0 straight away; this also avoids
            ' dividing by a zero tax amount.
            GettaxonsubF = 0
        Else
            tax = Val(Format(FullPrice / fullTaxamt, "0.0000"))
            GettaxonsubF = Val(Format(subPrice / tax, "0.0000"))
        End If

    End Function

    Public Sub TaxYearSet()
        ' set taxyear and last month
        firstmonth = Val(AllSetup0.startmonth0)
        ' Any start month outside 1..12, including a blank one read as 0, falls back to July.
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        ' A tax year is named by the calendar year it ends in. With firstmonth 7, lastmonth is 6,
        ' so August 2024 gives "2025" and March 2024 gives "2024". With firstmonth 1, lastmonth is
        ' 12 and no month can exceed it, so the tax year is always the calendar year.
        If Val(datemonth0) > lastmonth Then
            taxyear = Trim(Str(Val(dateyear0) + 1))
        Else
            taxyear = Trim(dateyear0)
        End If

        ' When the derived year is already loaded, the start file is not reloaded and the stock
        ' controls below are left as they are.
        If Val(taxyear) = loadedyear Then Exit Sub 'no reload

        ' The file name is built from the tax year, for example "2025START.LED".
        LOADFile(Trim(taxyear) & "START.LED", 41, 3, 15) ' file name - number of records - addr or month - lengrh of each record
        LoadedBeforeYear = 0
        ' The check box follows the setup flag: "1" ticks it and any other value clears it.
        If AllSetup0.NoStock0 = "1" Then
            abkform.noStockCk.Checked = True
        Else
            abkform.noStockCk.Checked = False
        End If

        ' With stock switched off both stock buttons are disabled. Otherwise saving is always
        ' allowed, but setting the stock value is allowed only while the tax year in view equals
        ' today's tax year.
        If AllSetup0.NoStock0 = "1" Then
            abkform.setstockbut.Enabled = False
            abkform.savestockbut.Enabled = False
        Else
            abkform.savestockbut.Enabled = True
            If Val(taxyear) <> Val(todaytaxyear0) Then
                abkform.setstockbut.Enabled = False
            Else
                abkform.setstockbut.Enabled = True
            End If
        End If
        ' Zeroes the stock figure before it is displayed, so a year with stock switched off always
        ' shows "0".
        If AllSetup0.NoStock0 = "1" Then start0(41) = "0" '0 stock value if no stock
        abkform.stocktotBox.Text = start0(41) ' set stock 
    End Sub

    ''' <summary>
    ''' Gives the tax year that a calendar month and year fall in, using the same rule as
    ''' TaxYearSet. With firstmonth 7, (9, 2024) returns 2025 and (5, 2024) returns 2024. It also
    ''' rewrites the shared lastmonth, so firstmonth must already be set.
    ''' </summary>
    Public Function taxYearF(ByVal monthin As Integer, ByVal yearin As Integer) As Integer
        'change year is new we need to do next year
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        If monthin > lastmonth Then
            taxYearF = yearin + 1
        Else
            taxYearF = yearin
        End If
    End Function

    ''' <summary>
    ''' Reverses taxYearF by giving the calendar year of a month within a tax year. With firstmonth
    ''' 7 and tax year 2025, month 8 returns 2024 and month 3 returns 2025. loadYearFile and
    ''' setdates rely on it to name files and build yyyymm bounds.
    ''' </summary>
    Public Function YearF(ByVal monthin As Integer, ByVal taxyearin As Integer) As Integer
        'change year is new we need to do next year
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        ' Passing 0 means the currently selected tax year; the taxyear string is converted to a
        ' number implicitly.
        If taxyearin = 0 Then taxyearin = taxyear
        If monthin > lastmonth Then
            YearF = taxyearin - 1
        Else
            YearF = taxyearin
        End If
    End Function

    ''' <summary>
    ''' Takes the place of the VB RGB function inside this project so that callers get a Color. Each
    ''' component must be within 0..255, because CByte raises an overflow error for values outside
    ''' that range.
    ''' </summary>
    Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As Color

        ' The three-argument FromArgb gives a fully opaque colour.
        RGB = Color.FromArgb(CByte(redn), CByte(greenn), CByte(bluen))
    End Function

    ''' <summary>
    ''' Lower-cases the text, upper-cases the first character and every character that follows a
    ''' space, full stop or comma, and appends one space. For example "jOHN smith,ltd" becomes "John
    ''' Smith,Ltd ".
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String) As String
        ' take data as string and put in normal text Miss Spelt name or word 
        ' take all letters to lower case
        textdata = LCase(textdata)
        'Uppercase first letter
        ' then do all words as .
        ' then do all words after spaces .
        ' then all words after ,
        ' then add a space to the end
        Dim Index As Integer
        ' Text whose trimmed length is below 2 is returned lower-cased, with no capital and no
        ' trailing space, so "A" comes back as "a".
        If Trim(textdata).Length < 2 Then
            UCase(textdata + " ") ' for bas which has a */ letter
            BCaseF = textdata
        Else
            ' The Mid statement replaces characters in place and never changes the length of the
            ' string.
            Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1)) ' change the first letter
            For Index = 2 To Len(textdata)
                ' The test looks at the character before Index, which is why the loop starts at 2.
                If Mid(textdata, Index - 1, 1) = " " Or Mid(textdata, Index - 1, 1) = "." Or Mid(textdata, Index - 1, 1) = "," Then
                    Mid(textdata, Index, 1) = UCase(Mid(textdata, Index, 1))
                End If
            Next Index
            ' The trailing space is added only on this branch.
            BCaseF = textdata + " "
        End If
    End Function


    ''' <summary>
    ''' Builds the path to a help file under the current directory and starts it as a process,
    ''' maximised. The path depends on whatever the working directory is at the moment of the call.
    ''' The full path is also left in the shared Rub.
    ''' </summary>
    Public Sub loadhelp(ByVal helpfile As String)
        ' add current dir to path to expand to full path.
        Rub = CurDir() & "/help/" & helpfile
        ' Any failure to start the process jumps to the message at L0, which shows the path that
        ' was tried.
        On Error GoTo L0
        Dim ps As New Process
        ps.StartInfo.FileName = Rub '<-- If the file is in your bin or debug folder of your project.
        ps.StartInfo.WindowStyle = ProcessWindowStyle.Maximized '<-- This makes it start up maximized.
        ps.Start()
        ' Dispose releases only the Process object here; the process that was started keeps
        ' running.
        ps.Dispose()
        Exit Sub
' Resume Next inside the handler stops an error raised while showing the message from propagating.
L0:     On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " + Rub, MsgBoxStyle.OkOnly)
    End Sub


    ''' <summary>
    ''' Works the same way as loadhelp, but looks for the file directly in the current directory and
    ''' opens it in a normal-sized window.
    ''' </summary>
    Public Sub loadprogram(ByVal program As String)
        ' add current dir to path to expand to full path.
        Rub = CurDir() & "/" & program
        ' On failure the handler reports the full path that was tried.
        On Error GoTo L0
        Dim ps As New Process
        ps.StartInfo.FileName = Rub '<-- If the file is in your bin or debug folder of your project.
        ps.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        ps.Start()
        ps.Dispose()
        Exit Sub
L0:     On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " + Rub, MsgBoxStyle.OkOnly)
    End Sub


    ''' <summary>
    ''' Helper for Paint handlers that draws a one-pixel border, in the given colour, round the
    ''' sender's display area. sender is late-bound, so it must expose DisplayRectangle.
    ''' </summary>
    Public Sub panborder(ByVal sender As Object, ByVal e As PaintEventArgs, ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
        Dim Wp As New Pen(ledgermodule.RGB(redn, Greenn, Bluen))
        Dim Panrec As Rectangle = sender.DisplayRectangle
        ' GDI+ draws the right and bottom edges at X + Width and Y + Height, so one pixel is taken
        ' off each size to keep those edges inside the visible area.
        Panrec.Height = Panrec.Height - 1
        Panrec.Width = Panrec.Width - 1
        e.Graphics.DrawRectangle(Wp, Panrec)
        Wp.Dispose()
    End Sub

    ''' <summary>
    ''' Works in two passes. The first pass visits the twelve month files of the tax year and adds H
    ''' to araycount after each loadone call; rec0 is then sized to that total. The second pass
    ''' loads the same twelve files in order, starting at firstmonth, through LOADrecFile, with
    ''' recENDI as the running end index.
    ''' </summary>
    Public Sub loadYearFile()
        ' load enough files of month-year.rec to handle a full tax year plus one extra month maybe two
        ' create the arrayield
        ' set tot of all sales etc.
        Dim monthi As Integer
        ' On any error the message is shown and the cursor restored; rec0 holds whatever had been
        ' loaded by then.
        On Error GoTo L0
        abkform.Cursor = Cursors.WaitCursor

        ' Resetting recENDI and araycount makes a second call start from an empty year instead of
        ' appending to the previous one.
        recENDI = 0
        araycount = 0
        For monthi = 1 To 12

            ' File names look like "07-2024": the month is padded to two digits and the year comes
            ' from YearF, so the months before firstmonth fall in the following calendar year.
            filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
            ' The file name carries the .LG3 extension, and RCln is passed as the record length.
            loadone(filedate0 + ".LG3", H, 0, 0, RCln)
            araycount = araycount + H
        Next monthi

        ' This only warns; loading carries on past the limit.
        If araycount >= 99999 Then
            MsgBox("Too many Transactions in year Found 99999", MsgBoxStyle.Critical)
        End If

        ' 500 spare slots are left above the counted records.
        araycount = araycount + 500  'fudge up more records allowed
        ' ReDim without Preserve discards anything already in rec0, which is why the fill pass
        ' must come after it.
        ReDim rec0(araycount)

        ' Loading starts at the first tax month so that rec0 ends up in tax-year order. With
        ' firstmonth 7 and tax year 2025 the files run from "07-2024" to "12-2024" and then from
        ' "01-2025" to "06-2025".
        monthi = firstmonth 'first month in tax year
        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)

        monthi = monthi + 1
        ' After December the month wraps round to January, and YearF then gives the following
        ' calendar year.
        If monthi > 12 Then monthi = 1 'year change

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1 'year change

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)
        monthi = monthi + 1
        If monthi > 12 Then monthi = 1

        filedate0 = Trim(Format(monthi, "#00")) & "-" & Trim(Format(YearF(monthi, 0), "#0000"))
        ' The twelfth file; with firstmonth 7 this is June of the tax year's closing calendar
        ' year.
        LOADrecFile(filedate0 + ".LG3", recENDI, RCln)

        ' The cursor is restored here on the normal path and at L0 on the error path.
        abkform.Cursor = Cursors.Default
        Exit Sub
L0:     MsgBox("error in loadYearFile")
        abkform.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sets StartDateNum and EndDateNum as yyyymm bounds. A single-month selection uses the shared
    ''' dateyear0 and datemonth0. Otherwise the earliest ticked quarter sets the start and the
    ''' latest ticked quarter sets the end, so ticking the first and third quarters also covers the
    ''' second. With nothing ticked, the range is the whole tax year.
    ''' </summary>
    Public Sub setdates()
        ' Both bounds are equal, so loadMonthYearRec matches only that single month.
        If MonYearselect = 0 Then
            ' month selected
            StartDateNum = Val(dateyear0) * 100 + Val(datemonth0)
            ' dateyear0 and datemonth0 are shared strings, so this uses whatever month they
            ' currently hold.
            EndDateNum = Val(dateyear0) * 100 + Val(datemonth0)
        Else
            'multi month
            Dim MonthNum As Integer = 0
            ' The loop body runs once: every branch either jumps to datefound or sets MonthNum to
            ' firstmonth, which is at least 1.
            While MonthNum <= 0
                If abkform.firstQck.CheckState = CheckState.Checked Then
                    MonthNum = firstmonth
                    StartDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
                    GoTo datefound
                End If
                If abkform.secondQck.CheckState = CheckState.Checked Then
                    ' The second quarter starts three months after firstmonth and wraps past 12.
                    ' With firstmonth 7 this gives 10, and YearF(10, 2025) = 2024, so the start is
                    ' 202410.
                    MonthNum = firstmonth + 3
                    If MonthNum > 12 Then MonthNum = MonthNum - 12
                    StartDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
                    GoTo datefound
                End If
                If abkform.thirdQck.CheckState = CheckState.Checked Then
                    MonthNum = firstmonth + 6
                    If MonthNum > 12 Then MonthNum = MonthNum - 12
                    StartDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
                    GoTo datefound
                End If
                If abkform.ForthQck.CheckState = CheckState.Checked Then
                    MonthNum = firstmonth + 9
                    If MonthNum > 12 Then MonthNum = MonthNum - 12
                    StartDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
                    GoTo datefound
                End If
                ' With no quarter ticked, the range starts at the first month of the tax year.
                If MonthNum = 0 Then
                    MonthNum = firstmonth
                    StartDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
                End If
            End While
datefound:
            ' The end search runs from the fourth quarter down, so the latest ticked quarter wins.
            MonthNum = 0
            ' The fourth quarter ends at lastmonth itself.
            If abkform.ForthQck.CheckState = CheckState.Checked Then
                MonthNum = lastmonth
                EndDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
            ElseIf abkform.thirdQck.CheckState = CheckState.Checked Then
                ' Each earlier quarter ends three months before the next one and wraps below 1.
                ' With lastmonth 6 this gives 3, so the end is 202503; with lastmonth 2 it gives
                ' -1 + 12 = 11.
                MonthNum = lastmonth - 3
                If MonthNum < 1 Then MonthNum = MonthNum + 12
                EndDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
            ElseIf abkform.secondQck.CheckState = CheckState.Checked Then
                MonthNum = lastmonth - 6
                If MonthNum < 1 Then MonthNum = MonthNum + 12
                EndDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
            ElseIf abkform.firstQck.CheckState = CheckState.Checked Then
                MonthNum = lastmonth - 9
                If MonthNum < 1 Then MonthNum = MonthNum + 12
                EndDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
            Else
                ' With no quarter ticked, the range ends at lastmonth, covering the full tax year.
                If MonthNum = 0 Then
                    MonthNum = lastmonth
                    EndDateNum = YearF(MonthNum, taxyear) * 100 + MonthNum
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as loadMonthYearRec, but the key also includes the day, so startdate and enddate
    ''' must be yyyymmdd numbers such as 20240701 and 20240731.
    ''' </summary>
    Public Sub importloadMonthYearRec(ByVal icnt As Integer, ByVal startdate As Double, ByVal enddate As Double)
        ' edited for selection of day as well as month
        temprub = Val(Trim(rec0(icnt).year0) & Trim(rec0(icnt).mon0) & Trim(rec0(icnt).day0))
        ' Comparing against start - 1 and end + 1 makes both bounds inclusive. The key is built
        ' from trimmed fields, so it depends on the month and day being stored as two digits each.
        If temprub > startdate - 1 And temprub < enddate + 1 Then
            ' move the rec to temprec and make Export file
            loadtemp0(icnt)
        End If

    End Sub

    ''' <summary>
    ''' Passes entry icnt to loadtemp0 when its yyyymm falls between the bounds, both included. The
    ''' bounds take the form of StartDateNum and EndDateNum, for example 202407 to 202409.
    ''' </summary>
    Public Sub loadMonthYearRec(ByVal icnt As Integer, ByVal startdate As Double, ByVal enddate As Double)
        ' Trimmed year and month are joined before Val, so "2024" and "07" give 202407.
        temprub = Val(Trim(rec0(icnt).year0) & Trim(rec0(icnt).mon0))
        ' Inclusive on both ends, because the values are whole numbers.
        If temprub > startdate - 1 And temprub < enddate + 1 Then
            ' move the rec to temprec and make Export file
            loadtemp0(icnt)
        End If
    End Sub


    ''' <summary>
    ''' Appends rec0(icnt) to temp0 and adds it into the list totals and the category-by-month
    ''' arrays. The tax part is apportioned to the non-personal share of the total. Nothing is reset
    ''' here, so calling it twice for the same entry counts it twice.
    ''' </summary>
    Public Sub loadtemp0(ByVal icnt As Integer)
        ' On any error the record is reported and Resume Next carries on with the following
        ' statement, so the rest of that record's totals are still added.
        On Error GoTo L0
        ' The counter is advanced before the copy, so temp0 fills from index 1.
        tempENDI = tempENDI + 1
        ' Structure assignment copies every field into temp0.
        temp0(tempENDI) = rec0(icnt)
        ' calculate cat tax amount as decimal.
        If Val(rec0(icnt).tax0) <> 0 And Val(rec0(icnt).RecTot0) <> 0 Then
            ' First the ratio of total to tax, rounded to four decimals; the Format result
            ' converts implicitly to Decimal.
            tax = Format(Val(rec0(icnt).RecTot0) / Val(rec0(icnt).tax0), "0.0000")
            ' Then the tax on the total less its personal part. RecTot 110, tax0 10 and RecPer 22
            ' give a ratio of 11 and (110 - 22) / 11 = 8.0000.
            tax = Format((Val(rec0(icnt).RecTot0) - Val(rec0(icnt).RecPer0)) / tax, "0.0000")
        Else
            tax = 0.0
        End If
        ' Continuing the example: 110 - 22 - 8 = 80.0000, the net business amount without tax.
        taxxper = Format(Val(rec0(icnt).RecTot0) - Val(rec0(icnt).RecPer0) - tax, "0.0000")

        ' Above 1, every category from 1 to 150 adds. Otherwise categories 1..100 subtract and
        ' 101..150 add, so the two sides offset. Category 0 or a value above 150 leaves the list
        ' totals unchanged.
        If listtype > 1 Then
            ' income or expenditure calc
            If Val(rec0(icnt).cat0) > 0 And Val(rec0(icnt).cat0) < 151 Then
                ' listtax takes the record's full tax0, while listTotLessPerTax uses the
                ' apportioned figure.
                listtot = listtot + Val(rec0(icnt).RecTot0)
                listper = listper + Val(rec0(icnt).RecPer0)
                listtax = listtax + Val(rec0(icnt).tax0)
                listTotLessPerTax = listTotLessPerTax + taxxper
            End If
        Else
            ' debtors or creditor calc
            ' subtracts or adds debtors or creditors start balance to starter total in sub report
            If Val(rec0(icnt).cat0) > 0 And Val(rec0(icnt).cat0) < 101 Then
                ' Categories up to 100 reduce the running totals on this branch.
                listtot = listtot - Val(rec0(icnt).RecTot0)
                listper = listper - Val(rec0(icnt).RecPer0)
                listtax = listtax - Val(rec0(icnt).tax0)
                listTotLessPerTax = listTotLessPerTax - taxxper
            End If
            ' Categories 101..150 increase them.
            If Val(rec0(icnt).cat0) > 100 And Val(rec0(icnt).cat0) < 151 Then
                listtot = listtot + Val(rec0(icnt).RecTot0)
                listper = listper + Val(rec0(icnt).RecPer0)
                listtax = listtax + Val(rec0(icnt).tax0)
                listTotLessPerTax = listTotLessPerTax + taxxper
            End If
        End If

        '' just dumping everythinginto the month cirrectly for printout
        ' add category info for printing purposes and for balancings
        Dim indexm As Integer = Val(rec0(icnt).mon0)
        ' Accumulates into the record's own category row and its month column, into column 13 for
        ' the period, and into the combined rows 151 or 152. indexm comes from mon0, so a month of
        ' 12 goes to column 12.
        If Val(rec0(icnt).cat0) > 0 And Val(rec0(icnt).cat0) < 151 Then
            ' Stored in the shared cat so that the array indexes below stay short.
            cat = Val(rec0(icnt).cat0)
            cattot(cat, indexm) = cattot(cat, indexm) + Val(rec0(icnt).RecTot0)
            catper(cat, indexm) = catper(cat, indexm) + Val(rec0(icnt).RecPer0)
            catTax(cat, indexm) = catTax(cat, indexm) + Val(rec0(icnt).tax0)
            catXtot(cat, indexm) = catXtot(cat, indexm) + taxxper
            ' The formatted tax text converts implicitly to Decimal before it is added.
            catXtax(cat, indexm) = catXtax(cat, indexm) + Format(tax, "0.0000")

            ' Column 13 collects every month, giving the period total for the category.
            cattot(cat, 13) = cattot(cat, 13) + Val(rec0(icnt).RecTot0)
            catper(cat, 13) = catper(cat, 13) + Val(rec0(icnt).RecPer0)
            catTax(cat, 13) = catTax(cat, 13) + Val(rec0(icnt).tax0)
            catXtot(cat, 13) = catXtot(cat, 13) + taxxper
            catXtax(cat, 13) = catXtax(cat, 13) + Format(tax, "0.0000")
            ' take out credits 5 and 6 so credits an be removed if not needed
            If cat < 101 Then
                ' Row 151 collects categories 1..100 and row 152 collects 101..150, for month and
                ' period alike.
                cattot(151, indexm) = cattot(151, indexm) + Val(rec0(icnt).RecTot0)
            Else
                cattot(152, indexm) = cattot(152, indexm) + Val(rec0(icnt).RecTot0)
            End If
            If cat < 101 Then
                catper(151, indexm) = catper(151, indexm) + Val(rec0(icnt).RecPer0)
            Else
                catper(152, indexm) = catper(152, indexm) + Val(rec0(icnt).RecPer0)
            End If
            If cat < 101 Then
                catTax(151, indexm) = catTax(151, indexm) + Val(rec0(icnt).tax0)
            Else
                catTax(152, indexm) = catTax(152, indexm) + Val(rec0(icnt).tax0)
            End If
            If cat < 101 Then
                catXtot(151, indexm) = catXtot(151, indexm) + taxxper
            Else
                catXtot(152, indexm) = catXtot(152, indexm) + taxxper
            End If
            If cat < 101 Then
                catXtax(151, indexm) = catXtax(151, indexm) + Format(tax, "0.0000")
            Else
                catXtax(152, indexm) = catXtax(152, indexm) + Format(tax, "0.0000")
            End If
            If cat < 101 Then
                cattot(151, 13) = cattot(151, 13) + Val(rec0(icnt).RecTot0)
            Else
                cattot(152, 13) = cattot(152, 13) + Val(rec0(icnt).RecTot0)
            End If
            If cat < 101 Then
                catper(151, 13) = catper(151, 13) + Val(rec0(icnt).RecPer0)
            Else
                catper(152, 13) = catper(152, 13) + Val(rec0(icnt).RecPer0)
            End If
            If cat < 101 Then
                catTax(151, 13) = catTax(151, 13) + Val(rec0(icnt).tax0)
            Else
                catTax(152, 13) = catTax(152, 13) + Val(rec0(icnt).tax0)
            End If
            If cat < 101 Then
                catXtot(151, 13) = catXtot(151, 13) + taxxper
            Else
                catXtot(152, 13) = catXtot(152, 13) + taxxper
            End If
            If cat < 101 Then
                catXtax(151, 13) = catXtax(151, 13) + Format(tax, "0.0000")
            Else
                catXtax(152, 13) = catXtax(152, 13) + Format(tax, "0.0000")
            End If
        End If
        ' Normal exit, so the error handler below is reached only through On Error.
        Exit Sub
' The message names the entry number, name and day-month so the record can be found.
L0:     MsgBox(" An error was found Please check reccord - " + Str(icnt) + " " + Trim(rec0(icnt).nam0) + " - Dated " + rec0(icnt).day0 + "-" + rec0(icnt).mon0, MsgBoxStyle.Critical, "Bad Transaction")
        ' Continues with the statement after the one that failed.
        Resume Next

    End Sub
    Public Sub getbankrecbal()
        ' returns the bankrec balance of reconcilled and not reconcilled transactions for bank rec entry screen.
        ' set banktot array as well
        For I = 1 To 40
            ' Only indexes 1..40 are cleared; index 0 keeps whatever it held.
            bankrecexptot(I) = 0.0
            bankrecinctot(I) = 0.0
            bankunrecexptot(I) = 0.0
            bankunrecinctot(I) = 0.0
            bankrectot(I) = 0.0
            banktot(I) = 0.0
        Next I

        ' The bound is read once, before the loop starts.
        Dim imaxi As Integer = recENDI

        ' Covers every loaded entry from 1 to recENDI.
        For I = 1 To imaxi ' this is the amount in the rec inc
            ' Entries with a blank or zero month are skipped entirely.
            If Val(rec0(I).mon0) <> 0 Then
                ' bkrec0 equal to 1 marks an entry as reconciled; every other value counts towards
                ' the unreconciled totals.
                If Val(rec0(I).bkrec0) = 1 Then
                    ' its real do If
                    If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then

                        bankrectot(Val(rec0(I).BANK0)) = bankrectot(Val(rec0(I).BANK0)) - Val(rec0(I).RecTot0)
                        bankrecexptot(Val(rec0(I).BANK0)) = bankrecexptot(Val(rec0(I).BANK0)) - Val(rec0(I).RecTot0)
                    End If
                    If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                        bankrectot(Val(rec0(I).BANK0)) = bankrectot(Val(rec0(I).BANK0)) + Val(rec0(I).RecTot0)
                        bankrecinctot(Val(rec0(I).BANK0)) = bankrecinctot(Val(rec0(I).BANK0)) + Val(rec0(I).RecTot0)

                    End If
                Else
                    ' its unreal just do the unreal samples
                    If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then
                        bankunrecexptot(Val(rec0(I).BANK0)) = bankunrecexptot(Val(rec0(I).BANK0)) - Val(rec0(I).RecTot0)
                    End If
                    If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                        bankunrecinctot(Val(rec0(I).BANK0)) = bankunrecinctot(Val(rec0(I).BANK0)) + Val(rec0(I).RecTot0)
                    End If
                End If
                ' banktot takes every entry, reconciled or not, so it equals the reconciled totals
                ' plus the unreconciled ones.
                If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then
                    banktot(Val(rec0(I).BANK0)) = banktot(Val(rec0(I).BANK0)) - Val(rec0(I).RecTot0)

                End If
                If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                    banktot(Val(rec0(I).BANK0)) = banktot(Val(rec0(I).BANK0)) + Val(rec0(I).RecTot0)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sends keystr to the list and repeats it, like a held key. After the first key it waits about
    ''' half a second, returning at once if keyrept drops to 0. After that it sends the key again on
    ''' every round until keyrept is 0, which can only happen from an event handled during DoEvents.
    ''' </summary>
    Public Sub keyRepeat(ByVal keystr As String, ByRef list As ListView)
        Dim waitcount As Integer
        ' Must be set before any DoEvents call, so that a key-up handled during the waits can
        ' clear it.
        keyrept = 1
        list.Focus()
        ' The second argument makes SendKeys wait until the keys have been processed.
        My.Computer.Keyboard.SendKeys(keystr, True)
        Dim sw As New Stopwatch
        sw.Start()
        ' Initial delay before repeating starts; exiting here means the key was released before
        ' any repeat.
        While sw.Elapsed.Milliseconds < 500   'allow a delay time after key  set time beforewhile keyread = 1
            Application.DoEvents() 'process any windows interupts like key up
            If keyrept = 0 Then Exit Sub 'if key change (key up) then exit rep.
        End While
        ' The stopwatch is stopped and cleared; the repeat loop below does not use it.
        sw.Reset()
        Application.DoEvents()
        ' Runs until keyrept becomes 0; nothing in the loop itself changes it, so only events
        ' processed by DoEvents can end it.
        While keyrept <> 0  'keys repeat
            My.Computer.Keyboard.SendKeys(keystr, True)
            ' An empty counting loop used as the pause between repeats; how long it takes depends
            ' on the speed of the machine.
            For waitcount = 1 To 20000000 'alow some down time to process keys
            Next
            Application.DoEvents() 'process any windows interupts like key up
            ' Focus is set again on each round so that the next key reaches the list.
            list.Focus()
        End While
    End Sub
End Module

End Namespace
