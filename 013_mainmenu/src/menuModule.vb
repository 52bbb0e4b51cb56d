Imports System.IO

''' <summary>
''' The menu's record layouts, globals and routines. The layouts match the files the other programs
''' of the suite write (Util.fil, AllSetup.fil, pinSetup, UserName6.fil, memo-n.fil, lhead, alarmRec.Dy4).
''' </summary>
Module menuModule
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
    ''' The menu's own setup, MuSetup&lt;computer&gt;.fil (compsetupln 2048).
    ''' </summary>
    Public Structure CompSetup
        <VBFixedString(1)> Dim BackAuto0 As String
        <VBFixedString(5)> Dim BackTime0 As String
        <VBFixedString(100)> Dim BackDrive0 As String
        <VBFixedString(1)> Dim backcopys0 As String
        <VBFixedString(1)> Dim BackDocman0 As String
        <VBFixedString(1)> Dim BackPictures0 As String
        <VBFixedString(1)> Dim backsign40 As String
        <VBFixedString(1)> Dim backcompany10 As String
        <VBFixedString(1)> Dim backcompany20 As String
        <VBFixedString(1)> Dim backcompany30 As String
        <VBFixedString(1)> Dim backcompany40 As String
        <VBFixedString(1)> Dim backcompany50 As String
        <VBFixedString(1)> Dim backcompany60 As String
        <VBFixedString(1)> Dim backcompany70 As String
        <VBFixedString(1)> Dim backcompany80 As String
        <VBFixedString(1)> Dim backcompany90 As String
        <VBFixedString(1)> Dim backcompany100 As String
        <VBFixedString(1)> Dim doCloudBackup0 As String
        <VBFixedString(1)> Dim AlwaysToolbar0 As String
        <VBFixedString(1)> Dim ChangeToToolbar0 As String
        <VBFixedString(5)> Dim memoleft0 As String
        <VBFixedString(5)> Dim memotop0 As String
        <VBFixedString(1915)> Dim spare0 As String
        '2048
    End Structure
    Public Structure User
        <VBFixedString(2)> Dim userNum0 As String
        <VBFixedString(14)> Dim username0 As String
        <VBFixedString(50)> Dim userEmail0 As String
        <VBFixedString(4)> Dim userpin0 As String
        '70
    End Structure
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
      <VBFixedString(4)> Dim pinChangeIv0 As String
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
    Public Structure alarmRec
        <VBFixedString(10)> Dim Recnum0 As String           'rrrrrrrrrr
        <VBFixedString(10)> Dim diarynum0 As String           'pppppppppp
        <VBFixedString(2)> Dim month0 As String           'mm
        <VBFixedString(2)> Dim day0 As String           'dd
        <VBFixedString(4)> Dim year0 As String           'yyyy
        <VBFixedString(5)> Dim time0 As String           'HH:mm
        <VBFixedString(1)> Dim company0 As String           'vvv
        <VBFixedString(40)> Dim name0 As String           'nnnnnnnnnnnnnnnnnnnnnnnnnnnnnnnnv
        <VBFixedString(30)> Dim contact0 As String           'cccccccccccccccccccccccccccv
        <VBFixedString(40)> Dim address0 As String           'aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaav
        <VBFixedString(30)> Dim city0 As String           'uuuuuuuuuuuuuuuuuuuuuuuuuuuuuuv
        <VBFixedString(14)> Dim phone0 As String           'ppppppppppppppv
        <VBFixedString(14)> Dim mob0 As String           'mmmmmmmmmmmmmmv
        <VBFixedString(5)> Dim alarmtime0 As String           'hh:mm
        <VBFixedString(2)> Dim user0 As String           'uu
        <VBFixedString(251)> Dim description0 As String           ' dddddddddddddddd
    End Structure
