''' <summary>
''' Holds the wage program's shared state as public module variables and declares the fixed-width
''' record layouts its data files use, each field's VBFixedString width fixing its slice of the
''' record. Several length values kept here (crln, RCln, payLn, employln, SUln, catln, bkln, stpln,
''' pinsetupln, Userln) equal the summed field widths of the matching structure, so a layout and its
''' length must change together. Records shown in sorted lists override ToString to build a text key
''' chosen by rwmod.SortIndex, so that index must be set before a string sort runs. The Clear and
''' clean routines reset shared record buffers to default text. loaddate fills the date parts and
''' then calls TaxYearSet, which sets the firstmonth and taxyear values that taxYearF and YearF rely
''' on; ClearemployRecord copies those date parts into every list slot. The remaining routines do
''' price and tax arithmetic, character filtering, control borders, and launching help files,
''' programs and a modem dial.
''' </summary>
Module wageModule

    ''' <summary>
    ''' Credit record layout whose field widths add up to 256 characters, the value of crln and the
    ''' width of SAVEcredit.crec0, so a new or wider field has to come out of spare0 to keep that
    ''' total. A field's start follows from summing the widths before it; for example nam0 begins
    ''' after 5+3+2+4+2 = 16 characters. ClearcredRecord resets every field here except recnum0.
    ''' </summary>
    Structure reccord
        ' Credit Reccord ' 256 long 
        <VBFixedString(5)> Public recnum0 As String ' 1-5
        <VBFixedString(3)> Public cat0 As String '6-8
        <VBFixedString(2)> Public mon0 As String '9-10
        <VBFixedString(4)> Public year0 As String '11 -14
        <VBFixedString(2)> Public day0 As String '14-15
        <VBFixedString(30)> Public nam0 As String '16-45
        <VBFixedString(30)> Public dis0 As String '46-75
        <VBFixedString(12)> Public inv0 As String '76- 96
        <VBFixedString(10)> Public chk0 As String '98-107
        <VBFixedString(2)> Public BANK0 As String ' 108-109
        <VBFixedString(1)> Public SupPay0 As String '110 - 110
        ''' <summary>
        ''' RecTot0, RecPer0 and tax0 hold numbers as text; ClearcredRecord seeds them with "0"
        ''' followed by spaces so they read as zero.
        ''' </summary>
        <VBFixedString(12)> Public RecTot0 As String '111 - 123
        <VBFixedString(12)> Public RecPer0 As String ' 124- 136
        <VBFixedString(12)> Public order0 As String ' 127-148
        <VBFixedString(8)> Public remit0 As String ' 149-159
        <VBFixedString(8)> Public deposit0 As String ' 160-168
        <VBFixedString(10)> Public tax0 As String ' 169-186
        <VBFixedString(6)> Public crdate0 As String '187-189
        <VBFixedString(1)> Public locktag0 As String '187-189
        <VBFixedString(3)> Public repeat0 As String  '200
        <VBFixedString(5)> Public supplier0 As String '201-206
        <VBFixedString(5)> Public supplink0 As String '207-212
        <VBFixedString(1)> Public AutoDDuct0 As String '202
        <VBFixedString(10)> Public Age0 As String '213-217
        <VBFixedString(6)> Public ArayRecNum0 As String '218-223
        <VBFixedString(18)> Public PayReferance0 As String '224-241
        ''' <summary>
        ''' Padding of 38 characters that brings the running total from 218 to 256.
        ''' </summary>
        <VBFixedString(38)> Public spare0 As String '242-280
    End Structure
    ''' <summary>
    ''' One line item of 1+10+1+100+10 = 122 characters; STP20 keeps 23 of them at indices 0 to 22.
    ''' </summary>
    Structure stp2
        <VBFixedString(1)> Public tuple0 As String
        <VBFixedString(10)> Public amount0 As String
        <VBFixedString(1)> Public code0 As String
        <VBFixedString(100)> Public Descript0 As String
        <VBFixedString(10)> Public bulktax0 As String
    End Structure

    Public tagCompany As Integer
    Public A, B, C, D As String
    Public I, UH, H, J, K, P As Integer
    Public cat As Integer
    Public Rub As String
    Public CNT, copys As Integer
    ''' <summary>
    ''' Module-wide decimal working totals; GetSellF stores its intermediate results in temp, so a
    ''' value held in temp does not survive a call to GetSellF.
    ''' </summary>
    Public temp, temprub, tax, taxxper, temptot, subtot, negtot, postot, tot, Gtot, tot1, tot2 As Decimal
    Public keysfind As String, keyrept, catlistType, catlistnum As Integer
    Public landPort, otherpageloop As Integer, FILENAME As String, TOFILENAME As String, fileTag As String
    Public NetPath, computer, pin, bizName As String, memopath, attachfile As String
    Public password, stop_net_path As Integer
    Public Q, chtag, banknum, empeeTag, exportboxs, emailCleantag As Integer
    Public holTot(,) As Decimal
    Public startdate, enddate As String
    ''' <summary>
    ''' firstmonth is the first month of the tax year as TaxYearSet leaves it, always 1 to 12 after
    ''' that call; lastmonth is the month before it and is recomputed by TaxYearSet, taxYearF and
    ''' YearF every time they run.
    ''' </summary>
    Public supercnt, firstmonth, lastmonth As Integer
    ''' <summary>
    ''' taxyear is year text such as "2025" written by TaxYearSet; YearF uses it whenever it is
    ''' passed a tax year of 0.
    ''' </summary>
    Public taxyear As String, listyear As String, groupyear As String, rundate As String
    Public payrunAray() As String
    ''' <summary>
    ''' Date pieces filled by loaddate: two-digit day and month, the separator "-" and a four-digit
    ''' year, together ten characters that ClearemployRecord writes into each listdata0 slot.
    ''' </summary>
    Public datemonth0, datedash0, dateyear0, dateday0 As String
    <VBFixedString(7)> Public filedate0 As String
    Public agentDate As String
    Public stpCount, SuperCount As Integer
    Public FileID As String, alldone, listreturn As Integer
    Public finddata As String, listtype As Decimal
    Public selectOpt, setToQut, listallnum, listallindex, grafstyle, doctype As Integer
    Public stockall, stockheld, printselect As Integer
    Public paydatestart, paydateEnd, givingName As String
    Public superPaidDate As String
    Public redone As Integer
    Public reduntot As Decimal, reduntax As Decimal, redundate As String
    Public Atot, Btot, Dtot, Etot, Adjusttot, Givingtot, uniontot, cdep As Decimal
    Public fbtSactot As Decimal
    Public adjtCnt, empNum, redunTag, redunTag2 As Integer, dedunNum As Integer
    ''' <summary>
    ''' Each scale holds an array declared without bounds, so its taxline0 stays Nothing until the
    ''' array is ReDimmed.
    ''' </summary>
    Public scale0, medicare0 As scale
    Public TaxRow, taxcol As Integer
    Public TaxFileName As String
    ''' <summary>
    ''' Dynamic arrays declared without bounds; like payyear0 and tempyear0 below they hold Nothing
    ''' until code ReDims them.
    ''' </summary>
    Public Supertemp0() As supertemp
    Public paydata0() As paydata
    Public paydataRec0 As paydata
    Public payyear0(), tempyear0() As paydata
    Public UNDELETE0 As paydata
    Public noPay, preCommit, payrunendi, tempendi, recnum, payyearendi, delnum As Integer
    Public delyear As String
    Public NewGross, newbase, taxoffset, totwage, totHours, totHours1, totHours15, totHours2, totbefore, totafter, taxadj As Decimal
    Public fbtreportabletot, fbtSalSacTot, alltax, inhand, holidayloading, allowance, base, medicare As Decimal
    Public taxableInc, tottaxableInc, taxtot As Decimal, Gross, supercon, super, supervol, superOther, deduct, bulk, termbulkTax, bulkTax, basew, holidayTot, hols, rdohrs, lsltot, sicktot, lslholiday, sickdays, printHours As Decimal
    Public Gnetwage, GtaxableIncTot, Gtaxtot, GGross, Gsupercon, Gsuper, Gdeduct, Ghours1, Ghours2, Ghours3, Govertime, Gsick, Gholidays, Gallowance, Gloading, gbulk, gbulkTax, gbase, gbasew As Decimal
    Public YTDgross, YTDtaxTot, YTDtaxableINC, YTDnet, YTDsuper, YTDsupercon, YTDdeductions As Decimal
    Public btax As Decimal
    Public typeA As String
    Public childG, childd, GchildG, GchildD As Decimal
    Public gbonuses, gdirector As Decimal
    Public Dlumpsum As Integer
    Public SupCred As Decimal
    Public supRefNum As String
    Public paymemo0 As paymemo
    Public Adjsort, adjustEndi As Integer
    Public Adjline0(), Adjmain0() As AdjustLine
    Public tempemployold0 As oldemploy
    Public tempemploynew0 As newemploy
    Public CHECKemploy0 As employ
    Public employNEW, employfindList, employlistnum, employlistindex, findendi As Integer
    Public FindText, FindLett As String
    Public subfind As Integer
    Public findaray0() As employ
    Public employDEL0 As employ
    Public employdelnum As Integer
    Public employaray0() As employ
    Public employTAG() As Integer
    Public employendi, employrecnum As Integer
    Public employrec0 As employ
    Public employtemparay0() As employ
    Public employtempendi As Integer
    Public memo0 As memo
    Public AllSetup0 As AllSetup
    Public custrec0 As cust
    Public custaray0() As cust
    Public CHECKcust0 As cust
    Public custendi, custnum As Integer
    Public contactaray0 As caray
    Public cmemo0 As cmemo
    Public stpdates0 As stp
    Public custbank0 As cbank
    Public notes0 As notes
    Public CUSTNEW As Integer
    ''' <summary>
    ''' RCln equals both the summed widths of recLed (320 characters) and the width of
    ''' SAVESTRUCT.lrec0, so a ledger record and its save buffer span the same length.
    ''' </summary>
    Public Const RCln As Integer = 320
    Public ledrec0 As recLed
    Public savestruct0 As SAVESTRUCT
    ''' <summary>
    ''' Two credit record buffers of crln characters each.
    ''' </summary>
    Public creddata0, CHECKcrd0 As reccord
    ''' <summary>
    ''' The summed field widths of reccord:
    ''' 5+3+2+4+2+30+30+12+10+2+1+12+12+12+8+8+10+6+1+3+5+5+1+10+6+18+38 = 256.
    ''' </summary>
    Public Const crln As Integer = 256
    Public recENDI As Integer
    Public paynum() As Integer
    Public payendi As Integer
    Public BSBnum As String
    Public AbaChk, cardChk As Integer
    Public chequetype As String
    Public SAVEcredit0 As SAVEcredit
    Public catnum As Integer
    Public CATREC0 As catarray
    Public CompSetup0 As CompSetup
    Public Utilfile0 As Utilfil
    Public pinSetup0 As pinSetup
    Public contact As Integer
    Public LogoImage As Bitmap
    ''' <summary>
    ''' Currency symbol taken from the current culture: the text before the first "0" of zero
    ''' formatted as currency; "$0.00" gives "$", while a culture that writes the symbol after the
    ''' number gives an empty prefix because IndexOf returns 0.
    ''' </summary>
    Public cy As String = Left(Format(0, "c"), Format(0, "c").IndexOf("0"))
    ''' <summary>
    ''' Format strings for two and four decimals; Format(3.5, C2) gives "3.50" and Format(3.5, C4)
    ''' gives "3.5000".
    ''' </summary>
    Public C2 As String = "0.00", C4 As String = "0.0000"
    Public OlddataTag As Integer = 0
    Public emalAllTag As Integer = 0
    Public pageNum As Integer = 1, newpage As Integer = 0
    Public AchildD As Decimal = 0
    Public AchildG As Decimal = 0
    Public AtaxableIncTot As Decimal = 0
    Public Ataxtot As Decimal = 0
    Public mailSent As Boolean = False
    ''' <summary>
    ''' 23 line items at indices 0 to 22, each a stp2 of 122 characters.
    ''' </summary>
    Public STP20(22) As stp2
    ''' <summary>
    ''' Matches the VBFixedString(360) width attached to scale.taxline0.
    ''' </summary>
    Public scaleln As Integer = 360
    ''' <summary>
    ''' payLn equals the summed widths of paydata, 570 characters, of which adjcost0 takes the final
    ''' 200.
    ''' </summary>
    Public payLn As Integer = 570
    ''' <summary>
    ''' 21 text slots of ten characters, indices 0 to 20.
    ''' </summary>
    <VBFixedString(10)> Public adjcost0(20) As String
    ''' <summary>
    ''' 23 decimals at indices 0 to 22, while deAdj on the next line has 21 at indices 0 to 20.
    ''' </summary>
    Public adj(22) As Decimal
    Public deAdj(20) As Decimal
    ''' <summary>
    ''' A grid of 6 by 101 decimals, first index 0 to 5 and second 0 to 100.
    ''' </summary>
    Public adjlinesuper(5, 100) As Decimal
    ''' <summary>
    ''' Summed widths of employ: its fixed fields take 700 characters and listdata0 adds 1920,
    ''' giving 2620, the same total as newemploy's 576+124+1920.
    ''' </summary>
    Public employln As Integer = 2620
    Public csort As Integer = 1
    ''' <summary>
    ''' Summed widths of AllSetup come to 1536; TaxYearSet passes this length to rwmod.loadone and
    ''' rwmod.saveone for AllSetup.fil.
    ''' </summary>
    Public SUln As Integer = 1536
    Public custln As Integer = 576
    ''' <summary>
    ''' Summed widths of stp: 8+14+8 = 30.
    ''' </summary>
    Public stpln As Integer = 30
    ''' <summary>
    ''' incCat0 holds 101 categories and cat0 156, each catarray being catln characters wide.
    ''' </summary>
    Public incCat0(100) As catarray
    Public cat0(155) As catarray
    ''' <summary>
    ''' Summed widths of catarray: 3+25+3+1+4+4+4+4+1+2+1+1+11 = 64.
    ''' </summary>
    Public catln As Integer = 64
    ''' <summary>
    ''' Summed widths of bank: 20+10+16+3+1+5+26+6+2+7 = 96; bank0 below holds 41 of them.
    ''' </summary>
    Public bkln As Integer = 96
    Public bank0(40) As bank
    Public compsetupln As Integer = 2048
    Public utln As Integer = 1275
    ''' <summary>
    ''' Summed widths of pinSetup: nineteen four-character pins (76) plus the mail, port and check
    ''' fields come to 500.
    ''' </summary>
    Public pinsetupln As Integer = 500
    Public User0(50) As User
    ''' <summary>
    ''' Summed widths of User: 2+14+50+4 = 70; User0 holds 51 users at indices 0 to 50.
    ''' </summary>
    Public Userln As Integer = 70
    ''' <summary>
    ''' Nineteen heading entries at indices 0 to 18.
    ''' </summary>
    Public HEAD0(18) As head

    ''' <summary>
    ''' Adjustment line layout whose field widths add up to 96 characters; ToString turns it into a
    ''' sort key.
    ''' </summary>
    Structure AdjustLine
        <VBFixedString(2)> Public reccord0 As String ' 1-5
        <VBFixedString(1)> Public Deactivate0 As String '6-8
        <VBFixedString(1)> Public AdjustType0 As String '9-10
        <VBFixedString(28)> Public DesAdjust0 As String '9-15
        <VBFixedString(1)> Public AllowType0 As String
        <VBFixedString(1)> Public TupleType0 As String ' 260-92
        <VBFixedString(1)> Public beforetax0 As String '1-8
        <VBFixedString(1)> Public calcBy0 As String '1-8
        <VBFixedString(10)> Public cost0 As String '100-107
        <VBFixedString(2)> Public AdjBank0 As String '108- 109
        <VBFixedString(3)> Public AdjCat0 As String '110-112
        <VBFixedString(1)> Public SpecialDeduct0 As String '113
        <VBFixedString(5)> Public creditorAct0 As String '113
        <VBFixedString(1)> Public HandlePayAdj0 As String '107
        <VBFixedString(18)> Public RefPayAdj0 As String  '200
        <VBFixedString(10)> Public StopDate0 As String '201-208
        <VBFixedString(1)> Public UseStopDate0 As String '213 
        <VBFixedString(1)> Public CheckAmount0 As String '213 
        <VBFixedString(1)> Public SpecialAlowType0 As String '213 
        <VBFixedString(6)> Public BulkTax0 As String '213
        <VBFixedString(1)> Public calcinSuperCon0 As String '213
        ''' <summary>
        ''' Builds the text that a string sort of adjustment lines compares, so changing
        ''' rwmod.SortIndex before sorting switches the ordering field.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim searchpat As String
            ' Only indices 0 to 4 pick a field; -1 and anything from 5 up fall back to reccord0,
            ' the same key as index 0.
            If rwmod.SortIndex > -1 And rwmod.SortIndex < 5 Then
                If rwmod.SortIndex = 0 Then
                    searchpat = reccord0
                ElseIf rwmod.SortIndex = 1 Then
                    ' Concatenating the fixed-width fields groups lines by Deactivate0 first, then
                    ' by AdjustType0, then by description.
                    searchpat = Deactivate0 & AdjustType0 & DesAdjust0
                ElseIf rwmod.SortIndex = 2 Then
                    searchpat = AdjustType0 & DesAdjust0
                ElseIf rwmod.SortIndex = 3 Then
                    searchpat = DesAdjust0
                ElseIf rwmod.SortIndex = 4 Then
                    ' Costs are zero-padded so text order matches numeric order for non-negative
                    ' amounts up to 9999999.99; cost0 "12.5" becomes "0000012.50", which sorts
                    ' before "0000100.00".
                    searchpat = Format(Val(cost0), "0000000.00")
                End If
            Else
                searchpat = reccord0
            End If
            Return searchpat
        End Function
    End Structure
    ''' <summary>
    ''' Employee record spanning employln characters; ClearemployRecord resets the shared employrec0
    ''' to defaults, and ToString supplies the sort key for employee lists.
    ''' </summary>
    Structure employ
        <VBFixedString(5)> Public employnum0 As String ' 1-5
        <VBFixedString(30)> Public name0 As String '6-35
        <VBFixedString(8)> Public overTimeRate20 As String
        <VBFixedString(1)> Public addsuperOT0 As String
        <VBFixedString(1)> Public notax0 As String
        <VBFixedString(15)> Public first0 As String '36-50
        <VBFixedString(30)> Public middle0 As String '51-80
        <VBFixedString(40)> Public add0 As String '81-120
        <VBFixedString(26)> Public city0 As String '121-146
        <VBFixedString(4)> Public State0 As String '147-150
        <VBFixedString(8)> Public post0 As String '151-159
        <VBFixedString(14)> Public ph0 As String '160-173
        <VBFixedString(14)> Public fax0 As String '174-187
        <VBFixedString(14)> Public MOB0 As String '188-201
        <VBFixedString(48)> Public email0 As String '202-249
        <VBFixedString(14)> Public taxfileno0 As String '250-263
        <VBFixedString(10)> Public datebirth0 As String '264-273
        <VBFixedString(1)> Public sex0 As String '274
        <VBFixedString(1)> Public spouse0 As String '275
        <VBFixedString(15)> Public spousename0 As String '276-290
        <VBFixedString(2)> Public children0 As String '291-292
        <VBFixedString(1)> Public payterm0 As String '293
        <VBFixedString(25)> Public jobtitle0 As String '294-318
        <VBFixedString(10)> Public DateEmploy0 As String '319-328
        <VBFixedString(10)> Public datelastpay0 As String  '329-338
        <VBFixedString(8)> Public overTimeRate10 As String
        <VBFixedString(1)> Public FBTexTax0 As String '1-8
        <VBFixedString(10)> Public StdHourRate10 As String '100-107
        <VBFixedString(3)> Public YearSickDays0 As String  '119-112
        <VBFixedString(10)> Public SickDaysDue0 As String '108-117
        <VBFixedString(3)> Public YearHoliDays0 As String  '119-112
        <VBFixedString(10)> Public HoliDaysDue0 As String '118-127
        <VBFixedString(10)> Public OnHoliDaysDate0 As String '128-137
        <VBFixedString(1)> Public doc0 As String '300
        <VBFixedString(5)> Public WageCredActNo0 As String '301-306
        <VBFixedString(2)> Public wagebankNo0 As String '307-308
        <VBFixedString(2)> Public superbankNo0 As String '309-310
        <VBFixedString(18)> Public superPayRefer0 As String '311-328
        <VBFixedString(3)> Public wagesCatNo0 As String '329-331
        <VBFixedString(3)> Public superCatNo0 As String '332-334
        <VBFixedString(5)> Public superCredActNo0 As String '335-340
        <VBFixedString(1)> Public locktag0 As String '341
        <VBFixedString(1)> Public chTag0 As String '342
        <VBFixedString(30)> Public PictName0 As String '200
        <VBFixedString(18)> Public PayRefer0 As String '200
        <VBFixedString(1)> Public salarytype0 As String
        <VBFixedString(4)> Public LevLoading0 As String '218
        <VBFixedString(1)> Public taxfreeths0 As String '218
        <VBFixedString(1)> Public notResident0 As String
        <VBFixedString(1)> Public medicare0 As String
        <VBFixedString(1)> Public taxScale0 As String
        <VBFixedString(6)> Public LSLYear0 As String '200
        <VBFixedString(9)> Public LSLDaysDue0 As String '200
        <VBFixedString(10)> Public PaidToDate0 As String '200
        <VBFixedString(4)> Public HoursPerDay0 As String '200
        <VBFixedString(1)> Public super0 As String '200
        <VBFixedString(5)> Public RdoPerweek0 As String '200
        <VBFixedString(10)> Public RdoDue0 As String '200
        <VBFixedString(1)> Public Rdotype0 As String '200
        <VBFixedString(1)> Public medicarelevy0 As String '200
        <VBFixedString(8)> Public AnnualFBT0 As String '200
        <VBFixedString(5)> Public HoursNormWork10 As String '200
        <VBFixedString(5)> Public HoursOvertime10 As String '200
        <VBFixedString(5)> Public HoursOvertime20 As String '200
        <VBFixedString(6)> Public KlmRate0 As String '200
        <VBFixedString(1)> Public Orate1CalcHolidays0 As String '200
        <VBFixedString(1)> Public Orate2CalcHolidays0 As String '200
        <VBFixedString(10)> Public OvTimeName10 As String '200
        <VBFixedString(10)> Public OvTimeName20 As String '200
        <VBFixedString(10)> Public StdTimeName20 As String '200
        <VBFixedString(10)> Public StdTimeName30 As String '200
        <VBFixedString(8)> Public StdHourRate20 As String '200
        <VBFixedString(8)> Public StdHourRate30 As String '200
        <VBFixedString(5)> Public HoursNormWork20 As String '200
        <VBFixedString(5)> Public HoursNormWork30 As String '200
        <VBFixedString(1)> Public rate2Calcsuper0 As String '200
        <VBFixedString(1)> Public rate3Calcsuper0 As String '200
        <VBFixedString(1)> Public rate2CalcHols0 As String
        <VBFixedString(1)> Public rate3CalcHols0 As String
        <VBFixedString(1)> Public sick10Chk0 As String '345
        <VBFixedString(11)> Public contratorABN0 As String '346-356
        <VBFixedString(1)> Public sakedtype0 As String
        <VBFixedString(1)> Public MedTier0 As String '368
        <VBFixedString(6)> Public TAXcode0 As String '368
        <VBFixedString(2)> Public TAXindex0 As String '368
        <VBFixedString(1)> Public student0 As String '368
        <VBFixedString(2)> Public country0 As String
        <VBFixedString(3)> Public incomeStream0 As String
        <VBFixedString(6)> Public taxoffsetamt0 As String
        <VBFixedString(1)> Public HasHadPay0 As String
        <VBFixedString(17)> Public spare20 As String
        ''' <summary>
        ''' Tail of the record, 1920 characters, which ClearemployRecord fills as 20 slots of 96
        ''' characters, each starting with its two-character slot number.
        ''' </summary>
        <VBFixedString(1920)> Public listdata0 As String '368
        ''' <summary>
        ''' Returns the key a string sort of employees compares, chosen by rwmod.SortIndex 0 to 9;
        ''' where fields are concatenated, ties on the first field are broken by name0 and then
        ''' first0.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim searchpat As String
            If rwmod.SortIndex > -1 And rwmod.SortIndex < 10 Then
                If rwmod.SortIndex = 0 Then
                    searchpat = employnum0
                ElseIf rwmod.SortIndex = 1 Then
                    ' chTag0 leads the key, so employees sharing a tag value sort together and are
                    ' ordered by name0 within each group.
                    searchpat = chTag0 & name0
                ElseIf rwmod.SortIndex = 2 Then 'sort number
                    searchpat = name0 & first0
                ElseIf rwmod.SortIndex = 3 Then 'sort number
                    ' PaidToDate0 is compared here as raw text, unlike paydata's key, which
                    ' rearranges its date into year, month and day order first.
                    searchpat = PaidToDate0 & name0 & first0
                ElseIf rwmod.SortIndex = 4 Then 'sort number
                    ' Orders by payterm0, then by the raw text of datelastpay0, then by name.
                    searchpat = payterm0 & datelastpay0 & name0 & first0
                ElseIf rwmod.SortIndex = 5 Then 'sort number
                    searchpat = salarytype0 & name0 & first0
                ElseIf rwmod.SortIndex = 6 Then 'sort number
                    searchpat = jobtitle0 & name0 & first0
                ElseIf rwmod.SortIndex = 7 Then 'sort number
                    searchpat = sex0 & name0 & first0
                ElseIf rwmod.SortIndex = 8 Then 'sort number
                    searchpat = add0
                ElseIf rwmod.SortIndex = 9 Then 'sort number
                    searchpat = email0
                End If
            Else
                ' Any index outside 0 to 9 falls back to the employee number.
                searchpat = employnum0
            End If
            Return searchpat
        End Function
    End Structure
    ''' <summary>
    ''' Customer record; ClearcustRecord resets every field of the shared custrec0 except custnum0.
    ''' </summary>
    Structure cust
        ' Cust ' 576
        <VBFixedString(5)> Public custnum0 As String '1-5 length 12 
        <VBFixedString(40)> Public name0 As String  '6-45 
        <VBFixedString(15)> Public first0 As String '46-60 
        <VBFixedString(30)> Public contact0 As String  '61-90 
        <VBFixedString(50)> Public add0 As String '91-140 
        <VBFixedString(40)> Public city0 As String  '141-180 
        <VBFixedString(8)> Public post0 As String  '181-188
        <VBFixedString(14)> Public ph0 As String  '189-202 
        <VBFixedString(14)> Public fax0 As String  '203-216 
        <VBFixedString(14)> Public MOB0 As String  '217-230 
        <VBFixedString(2)> Public term0 As String  '245-246 
        <VBFixedString(16)> Public spare10 As String '252-300
        <VBFixedString(16)> Public code0 As String  '231-244 
        <VBFixedString(1)> Public pointYN0 As String  '184 
        <VBFixedString(14)> Public pointBAL0 As String  '185-188 
        <VBFixedString(6)> Public lastinv0 As String '189-194 
        <VBFixedString(10)> Public lastdate0 As String '195-204 
        <VBFixedString(1)> Public rate0 As String  '205
        <VBFixedString(1)> Public md0 As String  '206 
        <VBFixedString(15)> Public credact0 As String  '207-221 
        <VBFixedString(14)> Public taxnum0 As String ' 222-235 
        <VBFixedString(3)> Public serday0 As String ' 236-238
        <VBFixedString(48)> Public email0 As String ' 240-287 
        <VBFixedString(5)> Public LINK0 As String ' 288-292 
        <VBFixedString(1)> Public add2Tag0 As String ' 293 
        <VBFixedString(50)> Public Dadd0 As String '1-8 
        <VBFixedString(40)> Public Dcity0 As String '296-335 
        <VBFixedString(8)> Public Dpost0 As String '336-343 
        <VBFixedString(1)> Public locktag0 As String '341 
        <VBFixedString(1)> Public doc0 As String '342 
        <VBFixedString(3)> Public ccat0 As String '343- 345 
        <VBFixedString(1)> Public ActToPay0 As String '343- 345 
        <VBFixedString(1)> Public actType0 As String '343- 345 
        <VBFixedString(13)> Public spare0 As String '343- 345 
        <VBFixedString(1)> Public employtag0 As String '346
        <VBFixedString(1)> Public contactNum0 As String '1-6
        <VBFixedString(1)> Public chTag0 As String '1-6
        <VBFixedString(1)> Public nogstTag0 As String '1-6
        <VBFixedString(1)> Public deActive0 As String '1-6
        <VBFixedString(6)> Public CredLimit0 As String '1-6
        <VBFixedString(16)> Public spare20 As String '1-6
        <VBFixedString(1)> Public SMSF0 As String '1-6
        <VBFixedString(45)> Public SupWAdd0 As String '1-6
        <VBFixedString(1)> Public free0 As String

        ''' <summary>
        ''' Sort key: index 1 gives the name followed by the number, so customers with the same name
        ''' are ordered by number; every other index, including -1, gives the number alone.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim searchpat As String
            If rwmod.SortIndex = 1 Then
                searchpat = name0 & custnum0
            Else
                searchpat = custnum0
            End If
            Return searchpat
        End Function
    End Structure
    ''' <summary>
    ''' Bank record whose widths add up to 96 characters, the value of bkln.
    ''' </summary>
    Structure bank
        ' bank ' 96 long 
        <VBFixedString(20)> Public bankname0 As String ' 1-20 
        <VBFixedString(10)> Public banklastchq0 As String '21-30 
        <VBFixedString(16)> Public bankactnum0 As String  '31-46
        <VBFixedString(3)> Public bankcode0 As String  '47-49'
        <VBFixedString(1)> Public reconlock0 As String '50'
        <VBFixedString(5)> Public Expiry0 As String    '51-55
        <VBFixedString(26)> Public cardname0 As String  '56-83
        <VBFixedString(6)> Public bankuserNo0 As String  '84-89'
        <VBFixedString(2)> Public bankreelNo0 As String  '90-92'
        <VBFixedString(7)> Public bankBSB0 As String  '93-99'
    End Structure

    ''' <summary>
    ''' Category record of 64 characters (catln); ToString sorts it either by number or by name.
    ''' </summary>
    Structure catarray
        'catarray' ' 64
        <VBFixedString(3)> Public catrec0 As String ' 5 
        <VBFixedString(25)> Public catnam0 As String  '1-25 
        <VBFixedString(3)> Public catper0 As String  '33-35 
        <VBFixedString(1)> Public catgroup0 As String
        <VBFixedString(4)> Public Field10 As String
        <VBFixedString(4)> Public Field20 As String
        <VBFixedString(4)> Public Field30 As String
        <VBFixedString(4)> Public Field40 As String
        <VBFixedString(1)> Public tag0 As String  '36 
        <VBFixedString(2)> Public defBank0 As String '36 
        <VBFixedString(1)> Public asktax0 As String  '36 
        <VBFixedString(1)> Public askPersonal0 As String  '36 
        <VBFixedString(11)> Public sparecat0 As String '37-64
        Public Overrides Function ToString() As String
            Dim searchpat As String
            If rwmod.SortIndex = 0 Then
                ' Pads the trimmed category number to three digits so text order matches numeric
                ' order; catrec0 " 7 " trims to "7", becomes "0007", and Right keeps "007".
                searchpat = Right("000" & Trim(catrec0), 3) 'cat no
            Else
                ' Any index other than 0 sorts by name, with the number appended to separate
                ' same-named categories.
                searchpat = catnam0 & catrec0 ' Cat name
            End If
            Return searchpat
        End Function
    End Structure

    ''' <summary>
    ''' Page heading entry; its widths add up to 192 characters, with sizes and positions held as
    ''' text.
    ''' </summary>
    Structure head
        ' Page Head ' 200 long 
        <VBFixedString(100)> Public textdata0 As String ' 1-5 
        <VBFixedString(40)> Public fontname0 As String '6-30 
        <VBFixedString(20)> Public colorname0 As String  ' 31-41 
        <VBFixedString(2)> Public sizenum0 As String  '134- 135 
        <VBFixedString(1)> Public boldtype0 As String  '138 
        <VBFixedString(1)> Public ittype0 As String '139  
        <VBFixedString(1)> Public underline0 As String  ' 140 
        <VBFixedString(6)> Public toppos0 As String ' 141-150 
        <VBFixedString(6)> Public leftpos0 As String ' 151-160 
        <VBFixedString(3)> Public width0 As String  '161-164 
        <VBFixedString(3)> Public height0 As String ' 164- 166 
        <VBFixedString(9)> Public spare0 As String ' 167- 173
    End Structure


    ''' <summary>
    ''' Setup record whose widths add up to 1536 characters, the value of SUln used when TaxYearSet
    ''' loads and saves it.
    ''' </summary>
    Structure AllSetup
        ' AllSetup '1200 length
        <VBFixedString(6)> Public notUSED0 As String ' sort tag
        <VBFixedString(12)> Public spare10 As String
        <VBFixedString(4)> Public taxdefault0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(1)> Public gstaccrual0 As String
        ''' <summary>
        ''' Tax-year start month as text; TaxYearSet writes "7" here whenever it reads as 0 or
        ''' blank.
        ''' </summary>
        <VBFixedString(2)> Public startmonth0 As String
        <VBFixedString(1)> Public DeposCashCk0 As String
        <VBFixedString(1)> Public DeposChqCk0 As String
        <VBFixedString(1)> Public DeposOtherCk0 As String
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
        <VBFixedString(8)> Public card1name0 As String
        <VBFixedString(8)> Public card2name0 As String
        <VBFixedString(8)> Public card3name0 As String
        <VBFixedString(8)> Public card4name0 As String
        <VBFixedString(8)> Public card5name0 As String
        <VBFixedString(3)> Public card1cat0 As String
        <VBFixedString(3)> Public card2cat0 As String
        <VBFixedString(3)> Public card3cat0 As String
        <VBFixedString(3)> Public card4cat0 As String
        <VBFixedString(3)> Public card5cat0 As String
        <VBFixedString(3)> Public chequecat0 As String
        <VBFixedString(3)> Public eftposcat0 As String
        <VBFixedString(3)> Public cashcat0 As String
        <VBFixedString(2)> Public card1bank0 As String
        <VBFixedString(2)> Public card2bank0 As String
        <VBFixedString(2)> Public card3bank0 As String
        <VBFixedString(2)> Public card4bank0 As String
        <VBFixedString(2)> Public card5bank0 As String
        <VBFixedString(2)> Public chequebank0 As String
        <VBFixedString(2)> Public eftposbank0 As String
        <VBFixedString(2)> Public cashbank0 As String
        <VBFixedString(5)> Public custCardPre0 As String
        <VBFixedString(1)> Public notheldList0 As String 'page setups
        <VBFixedString(1)> Public nonStockList0 As String
        <VBFixedString(1)> Public checkA4Page0 As String
        <VBFixedString(1)> Public payday0 As String 'page setups
        <VBFixedString(10)> Public PayRunDate0 As String
        <VBFixedString(5)> Public SuperCon0 As String 'super sav and 
        <VBFixedString(5)> Public TaxCredAct0 As String 'super sav and bank
        <VBFixedString(3)> Public TaxCatNum0 As String 'super sav and bank
        <VBFixedString(2)> Public TaxBankNum0 As String 'super sav and bank
        <VBFixedString(18)> Public TaxPayRef0 As String 'super sav and bank
        <VBFixedString(12)> Public leaveAccrual0 As String 'super sav and bank
        <VBFixedString(76)> Public BizName0 As String  '(address)
        <VBFixedString(76)> Public BizAdd0 As String  '(address)
        <VBFixedString(26)> Public Bizcity0 As String  '(address)
        <VBFixedString(3)> Public BizState0 As String  '(address)
        <VBFixedString(4)> Public BizPcode0 As String  '(address)
        <VBFixedString(23)> Public Bizcontact0 As String  '(address)
        <VBFixedString(12)> Public BizPh0 As String  '(address)
        <VBFixedString(11)> Public abnWpnWage0 As String  '(address)
        <VBFixedString(3)> Public abnWageBranch0 As String
        <VBFixedString(6)> Public FBTGrossup0 As String
        <VBFixedString(6)> Public FBTfreeMin0 As String
        <VBFixedString(1)> Public recchk0 As String 'reconsile 
        <VBFixedString(2)> Public BKimpDays0 As String
        <VBFixedString(10)> Public takdate0 As String 'set take up date
        <VBFixedString(10)> Public clientid0 As String 'set take up date
        <VBFixedString(10)> Public PaidonDate0 As String 'set take up date
        <VBFixedString(167)> Public notused20 As String '1204
        <VBFixedString(5)> Public LeaveLoadingThreshold0 As String
        <VBFixedString(1)> Public chDatePrice0 As String
        <VBFixedString(1)> Public chDateQTY0 As String
        <VBFixedString(1)> Public NoStock0 As String
        <VBFixedString(1)> Public SendWageTax0 As String
        <VBFixedString(1)> Public SendWageNet0 As String
        <VBFixedString(1)> Public SendWageSuper0 As String
        <VBFixedString(1)> Public SendWageAdj0 As String
        <VBFixedString(4)> Public sparew0 As String  'end page110
        <VBFixedString(1)> Public backupFold0 As String
        <VBFixedString(1)> Public AllDaytake0 As String
        <VBFixedString(400)> Public bankdate0 As String '1345
        <VBFixedString(50)> Public superuser0 As String
        <VBFixedString(20)> Public superPass0 As String
        <VBFixedString(292)> Public spare0 As String '1261
    End Structure  '1712
    Structure CompSetup
        ' Setup program configure ' 
        <VBFixedString(3)> Public TOPaline0 As String  'wages top/left line alignment
        <VBFixedString(3)> Public LEFTaline0 As String  'wages top/left line alignment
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
        <VBFixedString(1)> Public mailReadReceipt0 As String
        <VBFixedString(1)> Public noprintHead0 As String
        <VBFixedString(1)> Public noprintBoxs0 As String
        <VBFixedString(1)> Public copyemail0 As String
        <VBFixedString(3)> Public TOPalineGroup0 As String  'wages top/left line alignment
        <VBFixedString(3)> Public LEFTalinegroup0 As String  'wages top/left line alignment
        <VBFixedString(1)> Public grouptaxCopys0 As String
        <VBFixedString(3)> Public TOPalineStatement0 As String  'wages top/left line alignment
        <VBFixedString(3)> Public LEFTalineStatement0 As String  'wages top/left line alignment
        <VBFixedString(1)> Public statementTaxCopys0 As String
        <VBFixedString(2)> Public LSLYears0 As String
        <VBFixedString(40)> Public STPsignName0 As String
        <VBFixedString(10)> Public STPsignDate0 As String
        <VBFixedString(1)> Public STPprintYN0 As String
        <VBFixedString(9)> Public agentRego0 As String
        <VBFixedString(11)> Public agentABN0 As String
        <VBFixedString(60)> Public agentEmail0 As String
        <VBFixedString(60)> Public agentcontact0 As String
        <VBFixedString(50)> Public agentDECkID0 As String
        <VBFixedString(12)> Public agentPH0 As String
        <VBFixedString(1)> Public useagent0 As String
        <VBFixedString(1)> Public agentSign0 As String
        <VBFixedString(1)> Public SuperPrint0 As String
        <VBFixedString(213)> Public spare0 As String  '1100
    End Structure   '2048

    ''' <summary>
    ''' Contact line of 30+25+14+14+14+48+1+1+3 = 150 characters; caray stores these in an array
    ''' declared without bounds.
    ''' </summary>
    Structure contactline
        <VBFixedString(30)> Public contactname0 As String ' 1-2
        <VBFixedString(25)> Public cposition0 As String
        <VBFixedString(14)> Public cph0 As String
        <VBFixedString(14)> Public cfax0 As String
        <VBFixedString(14)> Public cMOB0 As String
        <VBFixedString(48)> Public cemail0 As String
        <VBFixedString(1)> Public ctag0 As String
        <VBFixedString(1)> Public ctype0 As String  ' head office contact
        <VBFixedString(3)> Public cSpare0 As String  ' head office contact
    End Structure

    ''' <summary>
    ''' Whole-record buffer 320 characters wide, the same as RCln and the summed widths of recLed.
    ''' </summary>
    Structure SAVESTRUCT
        ' save reccords
        <VBFixedString(320)> Public lrec0 As String
    End Structure

    ''' <summary>
    ''' Whole-record buffer 256 characters wide, the same as crln and the summed widths of reccord.
    ''' </summary>
    Structure SAVEcredit
        ' cedit save reccords
        <VBFixedString(256)> Public crec0 As String
    End Structure

    ''' <summary>
    ''' User entry of 2+14+50+4 = 70 characters, matching Userln.
    ''' </summary>
    Structure User
        <VBFixedString(2)> Public userNum0 As String
        <VBFixedString(14)> Public username0 As String
        <VBFixedString(50)> Public userEmail0 As String
        <VBFixedString(4)> Public userpin0 As String
    End Structure

    ''' <summary>
    ''' Ledger record whose widths add up to 320 characters; its first eighteen fields repeat
    ''' reccord's names and widths, with bkrec0 in place of SupPay0.
    ''' </summary>
    Structure recLed
        'led
        <VBFixedString(5)> Public recnum0 As String ' 1-5
        <VBFixedString(3)> Public cat0 As String '6-8
        <VBFixedString(2)> Public mon0 As String '9-10
        <VBFixedString(4)> Public year0 As String  '11 -14
        <VBFixedString(2)> Public day0 As String '14-15
        <VBFixedString(30)> Public nam0 As String  '16-45
        <VBFixedString(30)> Public dis0 As String '46-75
        <VBFixedString(12)> Public inv0 As String  '76-96
        <VBFixedString(10)> Public chk0 As String  '98-107
        <VBFixedString(2)> Public BANK0 As String  ' 108-109
        <VBFixedString(1)> Public bkrec0 As String '110-110
        <VBFixedString(12)> Public RecTot0 As String '111-123
        <VBFixedString(12)> Public RecPer0 As String  ' 124-136
        <VBFixedString(12)> Public order0 As String  ' 127-148
        <VBFixedString(8)> Public remit0 As String  ' 149-159
        <VBFixedString(8)> Public deposit0 As String  ' 160-168
        <VBFixedString(10)> Public tax0 As String  ' 169-186
        <VBFixedString(6)> Public crdate0 As String  '187-189
        <VBFixedString(25)> Public bankname0 As String '189-216
        <VBFixedString(28)> Public branchdep0 As String '189-216
        <VBFixedString(28)> Public accountdep0 As String '189-216
        <VBFixedString(1)> Public locktag0 As String  '189-216
        <VBFixedString(5)> Public araynum0 As String '217-221
        <VBFixedString(10)> Public reconDate0 As String '222-231
        <VBFixedString(5)> Public AcctSuppNum0 As String '232-236
        <VBFixedString(2)> Public ivDaydate0 As String
        <VBFixedString(12)> Public bulkdep0 As String  ' 124-136
        <VBFixedString(1)> Public pay1tag0 As String  ' 1204
        <VBFixedString(5)> Public colltotrecnum0 As String  ' 124-136
        <VBFixedString(29)> Public spare10 As String  ' 1204
    End Structure

    Structure cbank
        ' cbank ' 192 long
        <VBFixedString(25)> Public CustBankName0 As String ' 1-20
        <VBFixedString(28)> Public CustBankBranch0 As String '21-30
        <VBFixedString(28)> Public CustBankActName0 As String  '31-46
        <VBFixedString(30)> Public description0 As String  '47-49'
        <VBFixedString(16)> Public BsbAcct0 As String  '47-49'
        <VBFixedString(1)> Public useAba0 As String  '47-49'
    End Structure

    ''' <summary>
    ''' Pin and mail setup whose widths add up to 500 characters, matching pinsetupln.
    ''' </summary>
    Structure pinSetup
        <VBFixedString(4)> Public pinMaster0 As String '1'
        <VBFixedString(4)> Public pinBackup0 As String '2'
        <VBFixedString(4)> Public pinUNins0 As String '3'
        <VBFixedString(4)> Public pinPhone0 As String '4'
        <VBFixedString(4)> Public pinDiary0 As String '5'
        <VBFixedString(4)> Public pinPrice0 As String '6'
        <VBFixedString(4)> Public pinOrder0 As String '7'
        <VBFixedString(4)> Public pinCredit0 As String  '8'
        <VBFixedString(4)> Public pinPoint0 As String '9'
        <VBFixedString(4)> Public pinLedger0 As String  '10'
        <VBFixedString(4)> Public pinInvoice0 As String '11'
        <VBFixedString(4)> Public pinChangeIv0 As String  '12'
        <VBFixedString(4)> Public pinRemote0 As String '13'
        <VBFixedString(4)> Public pinChangeOrd0 As String  '14'
        <VBFixedString(4)> Public pinChangePos0 As String  '14'
        <VBFixedString(4)> Public pinChangeSk0 As String  '15'
        <VBFixedString(4)> Public pinArchive0 As String  '16'
        <VBFixedString(4)> Public pinPosSetup0 As String  '16'
        <VBFixedString(4)> Public pinwages0 As String
        <VBFixedString(1)> Public SSL0 As String '17'
        <VBFixedString(3)> Public port0 As String '18'
        <VBFixedString(12)> Public notused0 As String '18'
        <VBFixedString(40)> Public EmailAdd0 As String '18'
        <VBFixedString(1)> Public useOutlook0 As String '18'
        <VBFixedString(2)> Public user0 As String '18'
        <VBFixedString(1)> Public catsort0 As String '18'
        <VBFixedString(4)> Public PhComPort0 As String '18'
        <VBFixedString(6)> Public PhBaudRate0 As String '18'
        <VBFixedString(40)> Public smtpUser0 As String '18'
        <VBFixedString(1)> Public GetContacts0 As String '18'
        <VBFixedString(50)> Public EmailSMTP0 As String '18'
        <VBFixedString(1)> Public AcctCk0 As String '18'
        <VBFixedString(1)> Public NameCk0 As String '18'
        <VBFixedString(1)> Public InvoiceCk0 As String '18'
        <VBFixedString(1)> Public chekCk0 As String '18'
        <VBFixedString(1)> Public DesCk0 As String '18'
        <VBFixedString(1)> Public OrderCk0 As String '18'
        <VBFixedString(1)> Public RemitCk0 As String '18'
        <VBFixedString(1)> Public DepositCk0 As String '18'
        <VBFixedString(1)> Public bknamCk0 As String '18'
        <VBFixedString(1)> Public AccNamCk0 As String '18'
        <VBFixedString(1)> Public BranchCk0 As String '18'
        <VBFixedString(1)> Public MaxList0 As String '18'
        <VBFixedString(1)> Public Maxheight0 As String '18'
        <VBFixedString(1)> Public scrollbut0 As String '18'
        <VBFixedString(1)> Public autoKeys0 As String '18'
        <VBFixedString(1)> Public keysOn0 As String '18'
        <VBFixedString(1)> Public letterheadnum0 As String  '18'
        <VBFixedString(1)> Public autohideoff0 As String '18'
        <VBFixedString(100)> Public cloudDrive0 As String '18'
        <VBFixedString(1)> Public bulkdepCk0 As String '18'
        <VBFixedString(20)> Public smtpPassword0 As String '18'
        <VBFixedString(124)> Public spare0 As String '18'
    End Structure

    ''' <summary>
    ''' The first 20 characters hold the number fields, followed by ten name and path pairs of 25
    ''' and 100 characters.
    ''' </summary>
    Structure Utilfil
        '3 4 or 5 Numbers plus computer name
        '  Used 20
        <VBFixedString(1)> Public EmgNum0 As String ' 1-5
        <VBFixedString(15)> Public serialNum0 As String '6
        <VBFixedString(2)> Public ComputerNum0 As String
        <VBFixedString(1)> Public OLDCompanyNum0 As String
        <VBFixedString(1)> Public windowsXP0 As String
        <VBFixedString(25)> Public Bname10 As String '21-45
        <VBFixedString(100)> Public Bpath10 As String  '46-90
        <VBFixedString(25)> Public Bname20 As String  '91
        <VBFixedString(100)> Public Bpath20 As String  '1-5
        <VBFixedString(25)> Public Bname30 As String '6
        <VBFixedString(100)> Public Bpath30 As String
        <VBFixedString(25)> Public Bname40 As String
        <VBFixedString(100)> Public Bpath40 As String  '1-5
        <VBFixedString(25)> Public Bname50 As String  '91
        <VBFixedString(100)> Public Bpath50 As String  '1-5
        <VBFixedString(2)> Public memoCompanyNum0 As String
        <VBFixedString(2)> Public CompanyNum0 As String
        <VBFixedString(25)> Public Bname60 As String '21-45
        <VBFixedString(100)> Public Bpath60 As String  '46-90
        <VBFixedString(25)> Public Bname70 As String '21-45
        <VBFixedString(100)> Public Bpath70 As String  '46-90
        <VBFixedString(25)> Public Bname80 As String  '91
        <VBFixedString(100)> Public Bpath80 As String  '1-5
        <VBFixedString(25)> Public Bname90 As String '6
        <VBFixedString(100)> Public Bpath90 As String
        <VBFixedString(25)> Public Bname100 As String
        <VBFixedString(100)> Public Bpath100 As String  '91
    End Structure

    ''' <summary>
    ''' oldemploy has the same first block of 576 and last block of 1920 as newemploy but lacks its
    ''' 124-character middle block, so it spans 2496 characters against 2620.
    ''' </summary>
    Structure oldemploy
        <VBFixedString(576)> Public employold10 As String ' related to payments
        <VBFixedString(1920)> Public employold30 As String ' related to payments
    End Structure
    Structure newemploy
        <VBFixedString(576)> Public employnew10 As String ' related to payments
        <VBFixedString(124)> Public employnew20 As String ' related to super
        <VBFixedString(1920)> Public employnew30 As String ' related notes or dat le caer
    End Structure


    ''' <summary>
    ''' memo, cmemo and paymemo are single 256-character text buffers; notes below is a single
    ''' 2000-character buffer.
    ''' </summary>
    Structure memo
        'employee memo ' 256 long
        <VBFixedString(256)> Public TextMemo0 As String
    End Structure
    Structure cmemo
        <VBFixedString(256)> Public TextMemo0 As String
    End Structure
    Structure paymemo
        ' employee memo ' 256 long
        <VBFixedString(256)> Public MemoText0 As String
    End Structure
    Structure notes
        <VBFixedString(2000)> Public TextNotes0 As String
    End Structure
    ''' <summary>
    ''' Pay record whose widths add up to 570 characters, matching payLn; cleanPayData blanks it and
    ''' ToString supplies the key for pay lists.
    ''' </summary>
    Structure paydata
        '168 long
        <VBFixedString(5)> Public employnum0 As String
        <VBFixedString(10)> Public Paydate0 As String
        <VBFixedString(10)> Public childG0 As String '12
        <VBFixedString(10)> Public ChildD0 As String
        <VBFixedString(10)> Public fname0 As String
        <VBFixedString(5)> Public daystot0 As String '15
        <VBFixedString(5)> Public daysWork0 As String '15
        <VBFixedString(10)> Public BaseWage0 As String
        <VBFixedString(5)> Public HoursWorked10 As String '15
        <VBFixedString(5)> Public HoursWorkedOvT10 As String '15
        <VBFixedString(5)> Public HoursWorkedOvT20 As String '15
        <VBFixedString(10)> Public superOther0 As String
        <VBFixedString(10)> Public taxoffset0 As String
        <VBFixedString(10)> Public taxadj0 As String
        <VBFixedString(10)> Public fbtReportable0 As String
        <VBFixedString(5)> Public holiday0 As String
        <VBFixedString(5)> Public sick0 As String '15
        <VBFixedString(5)> Public LSerLeve0 As String '15
        <VBFixedString(10)> Public TaxableIncTot0 As String
        <VBFixedString(10)> Public allTaxTot0 As String
        <VBFixedString(10)> Public inHandTot0 As String
        <VBFixedString(10)> Public PaidToDate0 As String
        <VBFixedString(2)> Public PayWeeks0 As String ' 4
        <VBFixedString(10)> Public Allowance0 As String
        <VBFixedString(10)> Public Holidayloading0 As String
        <VBFixedString(10)> Public supercon0 As String
        <VBFixedString(10)> Public Gross0 As String
        <VBFixedString(10)> Public medicare0 As String
        <VBFixedString(9)> Public super0 As String
        <VBFixedString(1)> Public supersent0 As String
        <VBFixedString(5)> Public YearRecnum0 As String
        <VBFixedString(9)> Public deductions0 As String
        <VBFixedString(8)> Public Tax0 As String
        <VBFixedString(5)> Public Rdo0 As String
        <VBFixedString(10)> Public BulkAmt0 As String
        <VBFixedString(6)> Public BulkTaxAmt0 As String
        <VBFixedString(5)> Public HoursWorked20 As String '15
        <VBFixedString(5)> Public HoursWorked30 As String '15
        <VBFixedString(8)> Public StdHrRate10 As String '15
        <VBFixedString(8)> Public StdHrRate20 As String '15
        <VBFixedString(8)> Public StdHrRate30 As String '15
        <VBFixedString(8)> Public OvTHrRate10 As String '15
        <VBFixedString(8)> Public OvTHrRate20 As String '15
        <VBFixedString(5)> Public rdoacrue0 As String '15
        <VBFixedString(10)> Public Hours1base0 As String  ' 1200
        <VBFixedString(10)> Public PaidOnDate0 As String  ' 1200
        <VBFixedString(10)> Public STPGross As String  ' 1200
        <VBFixedString(5)> Public Dlump0 As String  ' 1200
        <VBFixedString(200)> Public adjcost0 As String  ' 1200
        ''' <summary>
        ''' Builds the sort key for pay lists from rwmod.SortIndex 0 to 21; numeric fields are
        ''' zero-padded and fname0 is cut or padded to ten characters, so text order follows the
        ''' numbers and the trailing YearRecnum0 always starts at the same position.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim searchpat As String
            ' Indices outside 0 to 21 fall through to the record-number key at the end.
            If rwmod.SortIndex > -1 And rwmod.SortIndex < 22 Then
                If rwmod.SortIndex = 0 Then
                    searchpat = YearRecnum0
                ElseIf rwmod.SortIndex = 1 Then
                    ' Rearranges the date text from day, month, year positions into year, month,
                    ' day so text order is date order; "25-03-2024" gives "20240325". Appending
                    ' ten spaces first keeps Substring from failing on a short or blank date.
                    searchpat = (Paydate0 + StrDup(10, " ")).Substring(6, 4) & (Paydate0 + StrDup(10, " ")).Substring(3, 2) & (Paydate0 + StrDup(10, " ")).Substring(0, 2) & YearRecnum0 & Trim(fname0)
                ElseIf rwmod.SortIndex = 2 Then 'sort number
                    searchpat = (PaidToDate0 + StrDup(10, " ")).Substring(6, 4) & (PaidToDate0 + StrDup(10, " ")).Substring(3, 2) & (PaidToDate0 + StrDup(10, " ")).Substring(0, 2) & Trim(fname0)
                ElseIf rwmod.SortIndex = 3 Then 'sort number
                    ' daystot0 leads as raw text, then the first ten characters of fname0; padding
                    ' before Substring keeps a short name from raising an exception.
                    searchpat = daystot0 & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 4 Then 'sort number
                    searchpat = (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 5 Then 'sort number
                    searchpat = Format(Val(HoursWorked10), "0000") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 6 Then 'sort number
                    ' Sums both overtime hour fields before padding; 3 and 2 hours give "0005".
                    searchpat = Format(Val(HoursWorkedOvT20) + Val(HoursWorkedOvT10), "0000") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 7 Then 'sort number
                    ' Key amount is gross plus bulk amount minus supercon0; 1000 + 200 - 50 gives
                    ' "0001150.00".
                    searchpat = Format(Val(Gross0) + Val(BulkAmt0) - Val(supercon0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 8 Then 'sort number
                    searchpat = Format(Val(allTaxTot0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 9 Then 'sort number
                    searchpat = Format(Val(supercon0) + Val(super0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 10 Then 'sort number
                    ' Uses a nine-character pattern, one digit shorter than the other money keys,
                    ' the same width as deductions0.
                    searchpat = Format(Val(deductions0), "000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 11 Then 'sort number
                    searchpat = Format(Val(Allowance0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 12 Then 'sort number
                    searchpat = Format(Val(BulkAmt0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 13 Then 'sort number
                    searchpat = Format(Val(Holidayloading0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 14 Then 'sort number
                    searchpat = Format(Val(inHandTot0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 15 Then 'sort number
                    ' Sick and holiday quantities are padded to five digits, the width of their
                    ' fields.
                    searchpat = Format(Val(sick0), "00000") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 16 Then 'sort number
                    searchpat = Format(Val(holiday0), "00000") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 17 Then 'sort number
                    searchpat = daysWork0 & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 18 Then 'sort number
                    searchpat = Format(Val(BaseWage0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 19 Then 'sort number
                    searchpat = Format(Val(supercon0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 20 Then 'sort number
                    searchpat = Format(Val(super0), "0000000.00") & (fname0 + StrDup(10, " ")).Substring(0, 10) & YearRecnum0
                ElseIf rwmod.SortIndex = 21 Then 'sort number
                    ' Record number padded to seven digits, followed by ten spaces in place of a
                    ' name.
                    searchpat = Format(Val(YearRecnum0), "0000000") & StrDup(10, " ").Substring(0, 10)
                End If
            Else
                searchpat = Format(YearRecnum0, "00000")
            End If
            Return searchpat
        End Function
    End Structure


    Structure taxLine
        <VBFixedString(10)> Public amount0 As String
        <VBFixedString(10)> Public A0 As String
        <VBFixedString(10)> Public B0 As String
    End Structure
    Structure scale
        <VBFixedString(360)> Public taxline0() As taxLine
    End Structure

    Structure supertemp
        'supertemp
        <VBFixedString(5)> Public employnum0 As String
        <VBFixedString(5)> Public creditorAct0 As String
        <VBFixedString(10)> Public superCon0 As String
        <VBFixedString(10)> Public SSSuper0 As String
        <VBFixedString(10)> Public VSuper0 As String
        <VBFixedString(10)> Public startdate0 As String
        <VBFixedString(10)> Public enddate0 As String
        <VBFixedString(18)> Public supRefN0 As String
    End Structure
    Structure stp
        'sent to payroll
        <VBFixedString(8)> Public payruntag0 As String
        <VBFixedString(14)> Public sentName0 As String
        <VBFixedString(8)> Public dateSent0 As String
    End Structure

    Structure caray
        'carray' 750 long calls
        <VBFixedString(750)> Public cLine0() As contactline
    End Structure

    ''' <summary>
    ''' Blanks a pay record in place by filling each field with spaces of its declared width;
    ''' YearRecnum0 and rdoacrue0 are not touched, so they keep whatever the passed record held.
    ''' </summary>
    Public Sub cleanPayData(ByRef pay0 As paydata)
        ' Spaces rather than empty text keep each field at its full width, and Val of a blank
        ' field is 0, so ToString's numeric keys read blanked amounts as zero.
        pay0.employnum0 = Space(5)
        pay0.Paydate0 = Space(10)
        pay0.childG0 = Space(10)
        pay0.ChildD0 = Space(10)
        pay0.fname0 = Space(10)
        pay0.daystot0 = Space(5)
        pay0.daysWork0 = Space(5)
        pay0.BaseWage0 = Space(10)
        pay0.HoursWorked10 = Space(5)
        pay0.HoursWorkedOvT10 = Space(5)
        pay0.HoursWorkedOvT20 = Space(5)
        pay0.superOther0 = Space(10)
        pay0.taxoffset0 = Space(10)
        pay0.taxadj0 = Space(10)
        pay0.fbtReportable0 = Space(10)
        pay0.holiday0 = Space(5)
        pay0.sick0 = Space(5)
        pay0.LSerLeve0 = Space(5)
        pay0.TaxableIncTot0 = Space(10)
        pay0.allTaxTot0 = Space(10)
        pay0.inHandTot0 = Space(10)
        pay0.PaidToDate0 = Space(10)
        pay0.PayWeeks0 = Space(2)
        pay0.Allowance0 = Space(10)
        pay0.Holidayloading0 = Space(10)
        pay0.supercon0 = Space(10)
        pay0.Gross0 = Space(10)
        pay0.medicare0 = Space(10)
        pay0.super0 = Space(9)
        pay0.supersent0 = " "
        pay0.deductions0 = Space(9)
        pay0.Tax0 = Space(8)
        pay0.Rdo0 = Space(5)
        pay0.BulkAmt0 = Space(10)
        pay0.BulkTaxAmt0 = Space(6)
        pay0.HoursWorked20 = Space(5)
        pay0.HoursWorked30 = Space(5)
        pay0.StdHrRate10 = Space(8)
        pay0.StdHrRate20 = Space(8)
        pay0.StdHrRate30 = Space(8)
        pay0.OvTHrRate10 = Space(8)
        pay0.OvTHrRate20 = Space(8)
        pay0.Hours1base0 = Space(10)
        pay0.PaidOnDate0 = Space(10)
        pay0.STPGross = Space(10)
        pay0.Dlump0 = Space(5)
        ' The adjustment text block is 200 characters wide.
        pay0.adjcost0 = Space(200)
    End Sub

    ''' <summary>
    ''' Resets the shared employrec0 to default text before a new employee is entered; employnum0 is
    ''' left as it was, and listdata0 is rebuilt from the current date parts, so loaddate must have
    ''' run first.
    ''' </summary>
    Public Sub ClearemployRecord()
        ' name0 is filled to its full 30 characters, while most other text fields get a single
        ' space.
        employrec0.name0 = " ".PadRight(30)
        employrec0.overTimeRate20 = " "
        employrec0.addsuperOT0 = "0"
        employrec0.notax0 = "0"
        employrec0.first0 = " "
        employrec0.middle0 = " "
        employrec0.add0 = "  "
        employrec0.city0 = " "
        employrec0.State0 = " "
        employrec0.post0 = " "
        employrec0.ph0 = " "
        employrec0.fax0 = " "
        employrec0.MOB0 = " "
        employrec0.email0 = " "
        employrec0.taxfileno0 = " "
        employrec0.datebirth0 = " "
        ' Defaults for a new employee are written as text, such as "10" in YearSickDays0 and "20"
        ' in YearHoliDays0.
        employrec0.sex0 = "M"
        employrec0.spouse0 = " "
        employrec0.spousename0 = " "
        employrec0.children0 = " "
        employrec0.payterm0 = "0"
        employrec0.jobtitle0 = " "
        employrec0.DateEmploy0 = " "
        employrec0.datelastpay0 = " "
        employrec0.overTimeRate10 = " "
        employrec0.FBTexTax0 = "0"
        employrec0.StdHourRate10 = " "
        employrec0.YearSickDays0 = "10"
        employrec0.SickDaysDue0 = " "
        employrec0.YearHoliDays0 = "20"
        employrec0.HoliDaysDue0 = " "
        employrec0.OnHoliDaysDate0 = " "
        employrec0.doc0 = " "
        ' Account and bank numbers default to "1", and the wage and super category numbers to "001
        ' ".
        employrec0.WageCredActNo0 = "1"
        employrec0.wagebankNo0 = "1"
        employrec0.superbankNo0 = "1"
        employrec0.superPayRefer0 = " "
        employrec0.wagesCatNo0 = "001 "
        employrec0.superCatNo0 = "001 "
        employrec0.superCredActNo0 = "1"
        employrec0.locktag0 = "0"
        employrec0.chTag0 = " "
        employrec0.PictName0 = " "
        employrec0.PayRefer0 = "Wages "
        employrec0.salarytype0 = "0"
        employrec0.LevLoading0 = "0"
        employrec0.taxfreeths0 = "1"
        employrec0.notResident0 = "0"
        employrec0.medicare0 = "0"
        employrec0.taxScale0 = "0"
        ' Default text "4.3335" for LSLYear0 and "7.6" for HoursPerDay0.
        employrec0.LSLYear0 = "4.3335"
        employrec0.LSLDaysDue0 = "0"
        employrec0.PaidToDate0 = " "
        employrec0.HoursPerDay0 = "7.6"
        employrec0.super0 = "0"
        employrec0.RdoPerweek0 = " "
        employrec0.RdoDue0 = " "
        employrec0.Rdotype0 = "0"
        employrec0.medicarelevy0 = "0"
        employrec0.AnnualFBT0 = "0"
        employrec0.HoursNormWork10 = " "
        employrec0.HoursOvertime10 = " "
        employrec0.HoursOvertime20 = " "
        employrec0.KlmRate0 = Space(6)
        employrec0.Orate1CalcHolidays0 = "0"
        employrec0.Orate2CalcHolidays0 = "0"
        ' Rate names default to labels padded to their ten-character width, such as "Overtime1 ".
        employrec0.OvTimeName10 = "Overtime1 "
        employrec0.OvTimeName20 = "Overtime2 "
        employrec0.StdTimeName20 = "Standard2 "
        employrec0.StdTimeName30 = "Standard3 "
        employrec0.StdHourRate20 = "0"
        employrec0.StdHourRate30 = "0"
        employrec0.HoursNormWork20 = " "
        employrec0.HoursNormWork30 = " "
        employrec0.rate2Calcsuper0 = "1"
        employrec0.rate3Calcsuper0 = "1"
        employrec0.rate2CalcHols0 = "1"
        employrec0.rate3CalcHols0 = "1"
        employrec0.sick10Chk0 = "0"
        employrec0.contratorABN0 = Space(11)
        employrec0.sakedtype0 = "0"
        employrec0.MedTier0 = "0"
        ' Default tax code text for a new employee; TAXindex0 gets " 0" and incomeStream0 "SAW".
        employrec0.TAXcode0 = "RNXXXX"
        employrec0.TAXindex0 = " 0"
        employrec0.student0 = "0"
        employrec0.country0 = "  "
        employrec0.incomeStream0 = "SAW"
        employrec0.taxoffsetamt0 = "0     "
        employrec0.HasHadPay0 = "0"
        employrec0.spare20 = Space(17)
        ' A is the shared module string, cleared here and then built up into the listdata0 text.
        A = ""
        ' Builds 20 slots of 96 characters: 2+1+1+30+1+1+10+2+3+1+5+1+18+10+3+7 = 96, and 20 × 96
        ' = 1920, which is the width of listdata0.
        For I = 0 To 19
            ' The slot number takes two characters: slot 5 gives "5 " and slot 12 gives "12".
            A = A & I.ToString.PadRight(2)
            A = A & "1"
            A = A & "2"
            A = A & Space(30)
            A = A & "0" 'hours holidays.to.take0 eight charcte
            A = A & "0" 'hours sick.in.self.Care.Time0 eight charcte
            A = A & "0".PadRight(10)
            A = A & " 0"
            A = A & "  0"
            A = A & "0"
            A = A & "    0"
            A = A & "0" ' SuperLastDate
            A = A & Space(18)
            ' Ten characters of today's date, for example "07-03-2025", provided loaddate has set
            ' the date parts.
            A = A & dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
            A = A & "0"
            A = A & "0"
            A = A & "0"
            A = A & Space(7)
        Next
        employrec0.listdata0 = A
    End Sub

    ''' <summary>
    ''' Resets the shared custrec0 to defaults; custnum0 is left unchanged, and defaults include
    ''' term0 "7", rate0 "C", md0 "D" and actType0 "1".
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
        custrec0.pointYN0 = "0"
        custrec0.pointBAL0 = "0"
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
        custrec0.SMSF0 = " "
        custrec0.SupWAdd0 = " "
        custrec0.free0 = " "
    End Sub

    ''' <summary>
    ''' Resets a credit record passed by reference; recnum0 is not changed, BANK0 becomes "1", and
    ''' numeric fields start as "0" followed by spaces.
    ''' </summary>
    Public Sub ClearcredRecord(ByRef rec0 As reccord)
        rec0.cat0 = "0 "
        rec0.mon0 = " "
        rec0.year0 = " "
        rec0.day0 = "  "
        rec0.nam0 = " "
        rec0.dis0 = " "
        ' The invoice field gets eight spaces, four fewer than its declared width of twelve.
        rec0.inv0 = "        " ' 8 digits
        rec0.chk0 = "  "
        rec0.BANK0 = "1"
        rec0.SupPay0 = "0"
        rec0.RecTot0 = "0  "
        rec0.RecPer0 = "0  "
        rec0.order0 = " "
        rec0.remit0 = " "
        rec0.deposit0 = " "
        rec0.tax0 = "0  "
        rec0.crdate0 = " "
        rec0.locktag0 = " "
        rec0.repeat0 = " "
        rec0.supplier0 = " "
        rec0.supplink0 = " "
        rec0.AutoDDuct0 = "0"
        rec0.Age0 = " "
        rec0.ArayRecNum0 = " "
        rec0.PayReferance0 = " "
        rec0.spare0 = "0"
    End Sub

    ''' <summary>
    ''' Sets the shared date parts from the system clock and then derives the tax year from them; it
    ''' must run before ClearemployRecord and before any code that reads taxyear.
    ''' </summary>
    Public Sub loaddate()
        ' Str puts a leading space before positive numbers, so LTrim removes it and a "0" prefix
        ' plus Right keeps two digits: day 7 gives " 7", then "7", then "07", while day 25 gives
        ' "025", then "25".
        dateday0 = Right("0" & LTrim(Str(DateAndTime.Day(Now))), 2)
        datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        ' Str(2025) is " 2025", so taking four characters from position 2 drops the sign space.
        dateyear0 = Mid(Str(Year(Now)), 2, 4)
        ' Runs last because TaxYearSet compares datemonth0 and dateyear0, which the lines above
        ' have just set.
        TaxYearSet()
    End Sub

    ''' <summary>
    ''' Works out firstmonth, lastmonth and the current taxyear from the setup start month and the
    ''' date parts loaded by loaddate.
    ''' </summary>
    Public Sub TaxYearSet()
        ' Val of a blank or zero start month is 0; in that case the setup record is reloaded
        ' through rwmod.loadone, given "7", and written back with rwmod.saveone using the same
        ' file name and SUln length.
        If Val(AllSetup0.startmonth0) = 0 Then
            rwmod.loadone("AllSetup.fil", 0, 1, 6, SUln)
            AllSetup0.startmonth0 = "7"
            rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If
        firstmonth = Val(AllSetup0.startmonth0)
        ' A start month outside 1 to 12 is treated as 7 for this run only, without being saved.
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        ' lastmonth wraps from 0 to 12, so a start month of 1 gives lastmonth 12 and no month
        ' exceeds it, making the tax year equal the calendar year.
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        ' Months after lastmonth belong to the next tax year: with a start month of 7, lastmonth
        ' is 6, so August 2024 gives taxyear "2025" while June 2024 gives "2024".
        If Val(datemonth0) > lastmonth Then
            taxyear = Trim(Str(Val(dateyear0) + 1))
        Else : taxyear = Trim(dateyear0)
        End If
    End Sub

    ''' <summary>
    ''' Returns the tax in a price: with nogst 0, the tax contained in a tax-inclusive FullPrice;
    ''' otherwise tax added on top of costPrice.
    ''' </summary>
    Public Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal
        ' A zero cost leaves the function with its default result, so the tax comes back as 0 even
        ' when FullPrice is non-zero.
        If costPrice = 0 Then Exit Function
        If nogst = 0 Then
            ' Extracts the tax from an inclusive price: 110 at 10 percent gives 110 / 110 × 10 =
            ' 10.
            GetTaxF = ((FullPrice) / (100 + TaxPer)) * TaxPer
        Else
            ' Tax charged on cost: a cost of 100 at 10 percent gives 10.
            GetTaxF = costPrice * (TaxPer / 100)
        End If
    End Function

    ''' <summary>
    ''' Returns the markup percentage over cost once tax is removed from the full price; a zero cost
    ''' returns 0 before any division by costPrice can happen.
    ''' </summary>
    Public Function GetMarkupF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        If costPrice = 0 Then Exit Function
        Dim taxget As Decimal
        If nogst = 0 Then
            taxget = ((FullPrice) / (100 + Taxper)) * Taxper
            ' Tax-inclusive case: a full price of 132 at 10 percent contains 12 tax, so (132 - 12
            ' - 100) / 100 × 100 = 20 percent on a cost of 100.
            GetMarkupF = ((FullPrice - taxget - costPrice) / costPrice) * 100
        Else
            taxget = costPrice * (Taxper / 100)
            ' Cost-based tax case: the tax on a cost of 100 is 10, so a full price of 132 gives
            ' (132 - 10 - 100) / 100 × 100 = 22 percent.
            GetMarkupF = ((FullPrice - taxget - costPrice) / costPrice) * 100
        End If
    End Function

    ''' <summary>
    ''' Computes a selling price from cost, markup percentage and tax rate; it uses the shared temp
    ''' for its working value, so temp ends up holding the returned price.
    ''' </summary>
    Public Function GetSellF(ByVal costPrice As Decimal, ByVal markup As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        If nogst = 0 Then
            ' Markup first and tax on the marked-up price: cost 100 with 20 percent gives 120,
            ' then 10 percent tax gives 132, the inverse of GetMarkupF's nogst 0 case.
            temp = CDec(costPrice + (costPrice * (markup / 100)))
            temp = CDec(temp + ((temp * Taxper) / 100))
            GetSellF = temp
        Else
            ' Tax and markup are both taken on cost and added: cost 100 with 10 percent tax gives
            ' 110, then 20 percent markup adds 20 for 130.
            temp = CDec(costPrice + (costPrice * (Taxper / 100)))
            temp = CDec(temp + (costPrice * (markup / 100)))
            GetSellF = temp
        End If
    End Function

    ''' <summary>
    ''' Maps a calendar month and year to its tax year using firstmonth; TaxYearSet has to run
    ''' first, because with firstmonth still 0 lastmonth becomes -1 and every month returns yearin +
    ''' 1.
    ''' </summary>
    Public Function taxYearF(ByVal monthin As Integer, ByVal yearin As Integer) As Integer
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        ' With firstmonth 7, month 9 of 2023 gives 2024 and month 3 of 2024 stays 2024.
        If monthin > lastmonth Then
            taxYearF = yearin + 1
        Else : taxYearF = yearin
        End If
    End Function

    ''' <summary>
    ''' Inverse of taxYearF: gives the calendar year in which a month of the given tax year falls,
    ''' using firstmonth from TaxYearSet.
    ''' </summary>
    Public Function YearF(ByVal monthin As Integer, ByVal taxyearin As Integer) As Integer
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        ' A tax year of 0 means the current one, taken from the shared taxyear text.
        If taxyearin = 0 Then taxyearin = Val(taxyear)
        ' With firstmonth 7 and tax year 2024, month 9 falls in 2023 and month 3 in 2024.
        If monthin > lastmonth Then
            YearF = taxyearin - 1
        Else : YearF = taxyearin
        End If
    End Function

    ''' <summary>
    ''' Returns a Color rather than a packed integer; with default overflow checking, any component
    ''' outside 0 to 255 makes the Byte conversion throw an OverflowException.
    ''' </summary>
    Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As System.Drawing.Color
        RGB = Color.FromArgb(CType(CType(redn, Byte), Integer), CType(CType(greenn, Byte), Integer), CType(CType(bluen, Byte), Integer))
    End Function

    ''' <summary>
    ''' Capitalises the first character and every character that follows a space, period or comma,
    ''' editing the text in place with the Mid statement; the rest of the text keeps its case unless
    ''' lcaseAll is 1.
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String, Optional ByVal lcaseAll As Integer = 0) As String
        Dim J As Integer
        ' Lowering everything first turns all-capital input into title case: "JOHN SMITH" with
        ' lcaseAll 1 gives "John Smith", but without it stays "JOHN SMITH".
        If lcaseAll = 1 Then textdata = LCase(textdata)
        ' Text with fewer than two non-space characters is returned as it was passed in, after the
        ' optional lowering.
        If Trim(textdata).Length < 2 Then
            UCase(textdata & " ")
            Return textdata
        End If
        Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
        For J = 2 To Len(textdata)
            ' The loop starts at 2 so J - 1 always refers to a real character: "john
            ' o'brien,ann.lee" becomes "John O'brien,Ann.Lee".
            If Mid(textdata, J - 1, 1) = " " Or Mid(textdata, J - 1, 1) = "." Or Mid(textdata, J - 1, 1) = "," Then Mid(textdata, J, 1) = UCase(Mid(textdata, J, 1))
        Next
        BCaseF = textdata

    End Function

    ''' <summary>
    ''' Fits a rounded-corner border control one pixel inside the object it frames and anchors it on
    ''' all four sides so it resizes with that object; both arguments are late-bound, so bordername
    ''' must expose CornerRadius and the other properties at run time.
    ''' </summary>
    Public Sub doborder(ByVal objectname As Object, ByVal bordername As Object)
        bordername.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        bordername.BackColor = System.Drawing.Color.Transparent
        bordername.CornerRadius = 3
        bordername.top = 1
        bordername.left = 1
        ' Two pixels narrower and shorter than the framed object so the one-pixel offset leaves an
        ' equal margin on both sides.
        bordername.width = objectname.width - 2
        bordername.height = objectname.height - 2
        bordername.BringToFront()
    End Sub

    ''' <summary>
    ''' Replaces every character that is not a letter, digit, space, period or hyphen with a space,
    ''' so the result has the same length as the input.
    ''' </summary>
    Public Function xmlclean1(ByVal rubtext As String) As String
        ' not &
        Dim K As Integer
        xmlclean1 = ""
        For K = 1 To Len(rubtext)
            ' The test upper-cases each character, so lower-case letters pass; "O'Neil & Co"
            ' becomes "O Neil   Co".
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ .0123456789-", UCase(Mid(rubtext, K, 1)), CompareMethod.Binary) > 0 Then
                xmlclean1 = xmlclean1 & Mid(rubtext, K, 1)
            Else
                xmlclean1 = xmlclean1 & " "
            End If
        Next
    End Function

    ''' <summary>
    ''' Replaces spaces, asterisks, angle brackets and double quotes with underscores and ampersands
    ''' with plus signs, keeping the length; text containing none of these is returned untouched.
    ''' </summary>
    Public Function xmlclean2(ByVal rubtext As String) As String
        Dim K As Integer
        ' The space in this list means any text containing a space goes through the replacement
        ' loop.
        If InStr(rubtext, "&") > 0 Or InStr(rubtext, "<") > 0 Or InStr(rubtext, ">") > 0 Or InStr(rubtext, """") > 0 Or InStr(rubtext, "*") > 0 Or InStr(rubtext, " ") > 0 Then
            For K = 1 To Len(rubtext)
                ' Each replacement writes "_" or "+", which none of the later checks match, so a
                ' character changes at most once: "A&B <x>" becomes "A+B__x_".
                If Mid(rubtext, K, 1) = " " Then Mid(rubtext, K, 1) = "_"
                If Mid(rubtext, K, 1) = "*" Then Mid(rubtext, K, 1) = "_"
                If Mid(rubtext, K, 1) = "&" Then Mid(rubtext, K, 1) = "+"
                If Mid(rubtext, K, 1) = ">" Then Mid(rubtext, K, 1) = "_"
                If Mid(rubtext, K, 1) = "<" Then Mid(rubtext, K, 1) = "_"
                If Mid(rubtext, K, 1) = """" Then Mid(rubtext, K, 1) = "_"
            Next
        End If
        Return rubtext
    End Function

    ''' <summary>
    ''' Keeps letters, digits, hyphens, underscores, periods and @, turns commas into periods and
    ''' drops everything else, spaces included, so the result can be shorter than the input.
    ''' </summary>
    Public Function ascClean(ByVal rubtext As String) As String
        Dim K As Integer
        ascClean = ""
        For K = 1 To Len(rubtext)
            ' "j.smith, mail@x" gives "j.smith.mail@x": the comma becomes a period and the space
            ' is dropped.
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789-_.@", UCase(Mid(rubtext, K, 1)), CompareMethod.Binary) > 0 Then
                ascClean = ascClean & Mid(rubtext, K, 1)
            Else : If UCase(Mid(rubtext, K, 1)) = "," Then ascClean = ascClean & "."
            End If
        Next
    End Function

    ''' <summary>
    ''' Keeps letters, digits and spaces, removes periods outright and turns every other character
    ''' into a space.
    ''' </summary>
    Public Function dotclean(ByVal rubtext As String) As String
        Dim K As Integer
        dotclean = ""
        For K = 1 To Len(rubtext)
            If InStr(("ABCDEFGHIJKLMNOPQRSTUVWXYZ 0123456789"), UCase(Mid(rubtext, K, 1)), CompareMethod.Binary) > 0 Then
                dotclean = dotclean & Mid(rubtext, K, 1)
            Else
                ' Only the period shortens the text: "A.B-C" gives "AB C".
                If Mid(rubtext, K, 1) <> "." Then dotclean = dotclean & " "
            End If
        Next
    End Function

    ''' <summary>
    ''' Removes periods and keeps everything else; "1.234.5" gives "12345".
    ''' </summary>
    Public Function onlydotclean(ByVal rubtext As String) As String
        Dim K As Integer
        onlydotclean = ""
        For K = 1 To Len(rubtext)
            If Mid(rubtext, K, 1) <> "." Then
                onlydotclean = onlydotclean & Mid(rubtext, K, 1)
            End If
        Next
    End Function

    ''' <summary>
    ''' Keeps digits only, so signs and decimal points are lost as well: "-12.50" gives "1250".
    ''' </summary>
    Public Function cleannumber(ByVal rubtext As String) As String
        Dim K As Integer
        cleannumber = ""
        For K = 1 To Len(rubtext)
            If InStr(("0123456789"), UCase(Mid(rubtext, K, 1)), CompareMethod.Binary) > 0 Then
                cleannumber = cleannumber & Mid(rubtext, K, 1)
            Else
            End If
        Next
    End Function

    ''' <summary>
    ''' The last n characters of the trimmed text; all of it when shorter (branch " 01", 4 gives "01").
    ''' </summary>
    Public Function goBack(ByVal rubtext As String, ByVal n As Integer) As String
        ' An n of 0 gives empty text, and a negative n makes Right raise an ArgumentException.
        goBack = Right(Trim(rubtext), n)
    End Function

    ''' <summary>
    ''' Paint helper that outlines the sender's display area with a one-pixel line in the given
    ''' colour; sender is late-bound, and the pen is disposed once the line is drawn.
    ''' </summary>
    Public Sub panborder(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs, ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
        Dim pen As New Pen(RGB(redn, Greenn, Bluen))
        Dim myRect As Rectangle = sender.DisplayRectangle
        ' DrawRectangle covers width + 1 and height + 1 pixels, so shrinking by one keeps the
        ' right and bottom edges inside the area.
        myRect.Height -= 1
        myRect.Width -= 1
        e.Graphics.DrawRectangle(pen, myRect)    ' drawcurrent
        pen.Dispose()
    End Sub

    ''' <summary>
    ''' Simulates key auto-repeat on a list view: sends keystr once, waits about half a second, then
    ''' keeps resending it until keyrept is 0; only code run while DoEvents pumps messages can set
    ''' it to 0 and end the loop.
    ''' </summary>
    Public Sub keyRepeat(ByVal keystr As String, ByRef list As System.Windows.Forms.ListView)
        keyrept = 1
        list.Focus()
        My.Computer.Keyboard.SendKeys(keystr, True)
        Dim de As Integer
        Dim sw As New System.Diagnostics.Stopwatch
        sw.Start()
        ' The initial pause before repeating, during which pending events are processed; if
        ' keyrept has been cleared by then, no repeat is sent.
        While sw.Elapsed.Milliseconds < 500
            System.Windows.Forms.Application.DoEvents()
            If keyrept = 0 Then Exit Sub
        End While
        sw.Reset()
        System.Windows.Forms.Application.DoEvents()
        ' Each pass resends the key and returns focus to the list, so the repeated keystrokes keep
        ' going to it.
        While keyrept <> 0
            My.Computer.Keyboard.SendKeys(keystr, True)
            ' An empty counting loop used as the delay between repeats, so the repeat rate depends
            ' on processor speed.
            For de = 1 To 20000000
            Next de
            System.Windows.Forms.Application.DoEvents()
            list.Focus()
        End While
    End Sub

    ''' <summary>
    ''' Dials a phone number through a modem on a serial port: checks the inputs, opens the port,
    ''' sends the dial command, waits for the user to confirm, then hangs up and closes the port.
    ''' </summary>
    Public Sub DialComPort(ByVal Portnum As String, ByVal BaudRate As String, ByVal number As String)
        On Error GoTo l0
        ' Val reads leading digits and skips spaces, so "0412 345" passes while text with no
        ' leading digits, such as "abc", gives 0 and stops here.
        If Val(number) = 0 Then
            MsgBox("No Phone Number was found", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The port must be named like "COM3" and the baud rate must read as a non-zero number.
        If Not Mid(Portnum, 1, 3) = "COM" Or Val(BaudRate) = 0 Then
            MsgBox("No Phone Dialing Setups found" & Chr(13) & "Check Setups in Phone Book", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Opens the port at 8 data bits, no parity and one stop bit, with XOn/XOff flow control.
        Dim DialComport As New SerialPort(Portnum, Val(BaudRate), System.IO.Ports.Parity.None, 8, System.IO.Ports.StopBits.One)
        DialComport.NewLine = System.Environment.NewLine ' Used for ReadLine()
        DialComport.DiscardNull = False
        DialComport.Handshake = System.IO.Ports.Handshake.XOnXOff
        DialComport.Open()
        ' Hayes-style AT dial command; the trailing ";" leaves the modem in command mode after
        ' dialling so the hang-up below is accepted.
        DialComport.WriteLine("AT" & "&" & "C1" & "&" & "D2" & "Dt" & " " & number & ";" & Chr(13) & Chr(10))
        MsgBox("Dialing " & number & " Please Pick Up Hand set and click Ok" & Chr(13) & "OR Press OK to Hang Up", MsgBoxStyle.Information)
        ' ATH is the Hayes hang-up command, sent once the user dismisses the message box.
        DialComport.WriteLine("ATH" & Chr(13) & Chr(10))
' Both the normal path and any error reach this label; a message is shown only when an error was
' raised, and the port is closed in either case.
l0:     If Err.Number <> 0 Then MsgBox("Phone Dialing Failed" & Chr(13) & Err.Description, MsgBoxStyle.Critical)
        DialComport.Close()
    End Sub

    ''' <summary>
    ''' Opens a file from the help folder under the current directory as a maximised process; any
    ''' failure shows the path that could not be opened.
    ''' </summary>
    Public Sub loadhelp(ByVal helpfile As String)
        ' Overwrites the shared Rub, so a caller's value in it is lost.
        Rub = CurDir() & "/help/" & helpfile
        On Error GoTo l0
        Dim newp As New System.Diagnostics.Process
        newp.StartInfo.FileName = Rub
        newp.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        newp.Start()
        newp.Dispose()
        GoTo l100
l0:     On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " & Rub)
l100:
    End Sub

    ''' <summary>
    ''' Starts a program with optional arguments: noDir 0 resolves the name under the current
    ''' directory, and any other value uses it as given.
    ''' </summary>
    Public Sub loadprogram(ByVal program As String, Optional ByVal noDir As Integer = 0, Optional ByVal Comands As String = " ")
        Dim Rub As String
l0:     On Error GoTo l1
        ' The local Rub shadows the module variable, so this routine leaves the shared Rub
        ' unchanged.
        If noDir = 0 Then Rub = CurDir() & "/" & program Else Rub = program
        Dim newp As New System.Diagnostics.Process
        newp.StartInfo.FileName = Rub
        newp.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        newp.StartInfo.Arguments = Comands
        newp.Start()
        newp.Dispose()
        GoTo l100
l1:     On Error Resume Next
        ' On failure with noDir 2, the executable is copied from the current directory to a fixed
        ' path on drive C if it is not there yet, and the launch is retried.
        If noDir = 2 Then
            Dim f0 As New System.IO.FileInfo("c:\aeroadmin\AeroAdmin_aoe.exe")
            If f0.Exists = False Then
                If f0.Directory.Exists = False Then MkDir("C:\aeroadmin")
                FileCopy(CurDir() & "\" & "AeroAdmin_aoe.exe", "c:\aeroadmin\AeroAdmin_aoe.exe")
            End If
            f0 = Nothing
            ' Switching noDir to 1 makes the retry use the program name as given and ensures this
            ' copy-and-retry path runs only once.
            noDir = 1
            GoTo l0
        End If
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
l100:
    End Sub
End Module
