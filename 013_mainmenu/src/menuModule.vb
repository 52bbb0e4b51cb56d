Imports System.IO
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("menu.Tests")>

''' <summary>
''' The menu's record layouts, globals and routines. The layouts match the files the other programs
''' of the suite write (Util.fil, AllSetup.fil, pinSetup, UserName6.fil, memo-n.fil, lhead, alarmRec.Dy4).
''' </summary>
Module menuModule
    ''' <summary>
    ''' Fields are read from the file in declaration order, so their order and widths fix the file
    ''' layout. Companies 1-5 come before the two company-number fields, and companies 6-10 come
    ''' after them.
    ''' </summary>
    Public Structure Utilfil
        <VBFixedString(1)> Dim EmgNum0 As String
        <VBFixedString(15)> Dim serialNum0 As String
        <VBFixedString(2)> Dim ComputerNum0 As String
        ''' <summary>
        ''' Form1_Load reads the two-character CompanyNum0, not this one-character field.
        ''' </summary>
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
        ''' This holds the 1-based company whose path becomes memoPath, which is where UserName6.fil
        ''' is read from.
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
    ''' The field widths add up to 1536, which is the '1536 note and the value of SUln.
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
        ''' <summary>
        ''' There is one flag for each of the ten company slots, in the same order as Utilfil's
        ''' names.
        ''' </summary>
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
        ''' <summary>
        ''' When this is "1", Form1_Load checks ToolbarCheck and sets FormHide to "1".
        ''' </summary>
        <VBFixedString(1)> Dim AlwaysToolbar0 As String
        <VBFixedString(1)> Dim ChangeToToolbar0 As String
        <VBFixedString(5)> Dim memoleft0 As String
        <VBFixedString(5)> Dim memotop0 As String
        ''' <summary>
        ''' The named fields take 133 bytes and 1915 pads them to 2048 (compsetupln). A new field
        ''' must take its width out of this spare.
        ''' </summary>
        <VBFixedString(1915)> Dim spare0 As String
        '2048
    End Structure
    ''' <summary>
    ''' 2 + 14 + 50 + 4 = 70, which is Userln.
    ''' </summary>
    Public Structure User
        ''' <summary>
        ''' loadsetups shows this number and username0 as "NN - name" in salesCombo.
        ''' </summary>
        <VBFixedString(2)> Dim userNum0 As String
        <VBFixedString(14)> Dim username0 As String
        <VBFixedString(50)> Dim userEmail0 As String
        <VBFixedString(4)> Dim userpin0 As String
        '70
    End Structure
    ''' <summary>
    ''' 1 + 4 + 2 + 2 + 2 + 4 + 5 + 2 + 1 + 1 + 5 + 1000 + 48 + 43 = 1120, which is memoLn.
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
    ''' The widths add up to 192, the record length LOADHEAD passes. Records 1-8 are the printed
    ''' text lines, and record 17 holds the logo file name and its position.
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
    ''' <summary>
    ''' The fields add up to 500, which is pinsetupln. spare0's 124 bytes are the room left for new
    ''' fields.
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
      ''' <summary>
      ''' This is a 1-based index into salesCombo, used to select this computer's user.
      ''' </summary>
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
      ''' LOADHEAD sets this to "1" and saves it when it creates this computer's letterhead file.
      ''' </summary>
      <VBFixedString(1)> Dim letterheadnum0 As String
      <VBFixedString(1)> Dim autohideoff0 As String
      <VBFixedString(100)> Dim cloudDrive0 As String
      <VBFixedString(1)> Dim bulkdepCk0 As String
      <VBFixedString(20)> Dim smtpPassword0 As String
      <VBFixedString(124)> Dim spare0 As String
    End Structure
    ''' <summary>
    ''' 10 + 10 + 2 + 2 + 4 + 5 + 1 + 40 + 30 + 40 + 30 + 14 + 14 + 5 + 2 + 251 = 460, which is
    ''' alarmLn.
    ''' </summary>
    Public Structure alarmRec
        <VBFixedString(10)> Dim Recnum0 As String           'rrrrrrrrrr
        ''' <summary>
        ''' LOADDiaryFile keeps only records whose value here is above 0.
        ''' </summary>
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

    ''' <summary>
    ''' These are the record lengths handed to the file routines. The values for AllSetup,
    ''' CompSetup, User, MemoRec, pinSetup and alarmRec equal the sums of their fields' widths.
    ''' </summary>
    Public utln As Integer = 1275
    Public SUln As Integer = 1536
    Public compsetupln As Integer = 2048
    Public pinsetupln As Integer = 500
    Public Userln As Integer = 70
    Public memoLn As Integer = 1120
    Public alarmLn As Integer = 460
    Public Utilfile0 As Utilfil
    Public AllSetup0 As AllSetup
    Public CompSetup0 As CompSetup
    Public pinSetup0 As pinSetup
    ''' <summary>
    ''' The array holds indexes 0 to 50. loadsetups fills 1 to 50, so the cap of 50 in its loop
    ''' matches this bound.
    ''' </summary>
    Public User0(50) As User
    Public memorec0 As MemoRec
    ''' <summary>
    ''' Elements 1 to 18 are loaded from the letterhead file. Shown code never uses index 0.
    ''' </summary>
    Public HEAD0(18) As head
    Public HEADtag0(4) As head
    ''' <summary>
    ''' LOADDiaryFile redimensions this to the file's record count, and only 1 to endi hold due
    ''' alarms.
    ''' </summary>
    Public diaryArray0() As alarmRec
    Public LogoImage As Image
    ''' <summary>
    ''' Rub keeps the last path built by loadprogram and loadhelp so their error messages can show
    ''' it.
    ''' </summary>
    Public NetPath, computer, bizName, memoPath, Rub, message1, Timenow, d, code, backFrom As String
    ''' <summary>
    ''' Form1_Paint shows this as "V" followed by the number in verLabel.
    ''' </summary>
    Public ver As String = "27"
    Public dateday0, datemonth0, dateyear0 As String
    Public usernum, H, I, J, password, Emailanytag, emailordertag, alarmEndi, chekCnt As Integer
    Public backstart, doneback, backupOffTag, CheckExit, skiptag, loadheadfile, loadpro, showdaysleft As Integer
    Public pinUnlocked As Integer
    Public mailSent As Boolean
    ' The purchase order (orderForm fills these, Form1 mails and prints them).
    Public des(20), price(20) As String
    Public qtys(20) As TextBox
    Public qtyAray(20) As Integer
    Public ptot As Double
    Public Num1, Num2, Num3, Num4 As Long
    Public namestr, addstr, citystr, contactstr, PhStr, emailStr, monthStr, YearStr, receipt As String

    ''' <summary>
    ''' Starts program from the working folder (noDir 0) or as given (noDir 1: URLs, calc, soffice).
    ''' x and y are accepted and not used.
    ''' </summary>
    Public Sub loadprogram(ByVal program As String, ByVal noDir As Integer, ByVal x As Integer, ByVal y As Integer)
        ' With noDir 0 the name is joined to the working folder, so "wages.exe" becomes the
        ' working folder, "/", then "wages.exe". With noDir 1 the text is passed to Process
        ' exactly as given.
        If noDir = 0 Then Rub = CurDir() & "/" & program Else Rub = program
        ' Rub is set before the handler is armed, so a failed Start can report the exact path that
        ' was tried.
        On Error GoTo MyErrorHandler
        Dim aProcess As New Process()
        aProcess.StartInfo.FileName = Rub
        aProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        aProcess.Start()
        ' Disposing releases only the Process object here; the started program keeps running.
        aProcess.Dispose()
        Exit Sub
MyErrorHandler:
        ' Resume Next inside the handler keeps an error in the message box from raising again.
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Program")
    End Sub

    Public Sub loadhelp(ByVal helpfile As String)
        ' Help files are always looked for in the help subfolder of the working folder.
        Rub = CurDir() & "/help/" & helpfile
        On Error GoTo MyErrorHandler
        Dim aProcess As New Process()
        aProcess.StartInfo.FileName = Rub
        aProcess.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        aProcess.Start()
        aProcess.Dispose()
        Exit Sub
MyErrorHandler:
        On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " & Rub, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Help")
    End Sub

    ''' <summary>
    ''' Each letter that follows a space, period or comma is upper-cased. Other letters are left as
    ''' they are, not lowered, and a space is always appended. For example, "john smith,jr" becomes
    ''' "John Smith,Jr ".
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String) As String
        Dim index As Integer
        ' Text shorter than two characters after trimming is upper-cased whole and a space added,
        ' so "a" gives "A " and "" gives " ".
        If Trim(textdata).Length < 2 Then Return UCase(textdata & " ")
        ' The Mid statement replaces the character in place inside the local copy of textdata.
        Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
        For index = 2 To Len(textdata)
            If Mid(textdata, index - 1, 1) = " " Or Mid(textdata, index - 1, 1) = "." Or Mid(textdata, index - 1, 1) = "," Then
                Mid(textdata, index, 1) = UCase(Mid(textdata, index, 1))
            End If
        Next
        Return textdata & " "
    End Function

    Public Sub loaddate()
        dateday0 = Format(Now, "dd")
        datemonth0 = Format(Now, "MM")
        dateyear0 = Format(Now, "yyyy")
    End Sub

    ''' <summary>
    ''' The character is inserted after the first pos characters of the first len characters, and
    ''' pos is advanced through ByRef. For "abde" with "c", pos 2 and len 4: before is "ab", after
    ''' is "de", the result is "abcde" and pos becomes 3.
    ''' </summary>
    Public Function edittext(ByVal boxText As String, ByVal [char] As String, ByRef pos As Integer, ByVal len As Integer) As String
        Dim before As String = ""
        Dim after As String = ""
        ' With pos 0 the character is put in front. With pos equal to len nothing follows it, so
        ' it is appended.
        If pos > 0 Then before = Mid(boxText, 1, pos)
        ' Characters beyond len are dropped, because only len - pos characters are taken after
        ' pos.
        If pos < len Then after = Mid(boxText, pos + 1, len - pos)
        edittext = before & [char] & after
        pos = pos + 1
    End Function

    ''' <summary>
    ''' Loads this computer's letterhead (lhead-&lt;computer&gt;.fil, made from lhead1.fil on first use)
    ''' into HEAD0 and onto Form1's letterhead labels and picture.
    ''' </summary>
    Public Sub LOADHEAD()
        ' Resume Next means a missing file skips only the step that failed. For example, a missing
        ' picture copy does not stop the text labels from loading.
        On Error Resume Next
        ' The first time a computer runs, it gets its own copies of the shared letterhead and
        ' pictures. letterheadnum0 is set to "1" and pinSetup is saved again.
        If Not File.Exists(NetPath & "lhead-" & computer & ".fil") Then
            loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
            pinSetup0.letterheadnum0 = "1"
            FileCopy(NetPath & "lhead1.fil", NetPath & "lhead-" & computer & ".fil")
            FileCopy(NetPath & "lheadpic.bmp", NetPath & "lheadpic-" & computer & ".bmp")
            FileCopy(NetPath & "lheadpic.jpg", NetPath & "lheadpic-" & computer & ".jpg")
            saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        End If
        For I = 1 To 18
            loadone("lhead-" & computer & ".fil", 18, I, 5, 192)
        Next
        Form1.NameLabel.Text = Trim(HEAD0(1).textdata0)
        Form1.AddressLabel.Text = Trim(HEAD0(2).textdata0)
        Form1.CityPostLabel.Text = Trim(HEAD0(3).textdata0)
        Form1.PhoneLabel.Text = Trim(HEAD0(4).textdata0)
        Form1.ABNLabel.Text = Trim(HEAD0(5).textdata0)
        Form1.EmailLabel.Text = Trim(HEAD0(6).textdata0)
        Form1.Spare1Label.Text = Trim(HEAD0(7).textdata0)
        Form1.Spare2Label.Text = Trim(HEAD0(8).textdata0)
        ' The white image is set first so that, if reading the jpg fails and is skipped, the
        ' picture stays white rather than showing the previous company's logo.
        Form1.BizPic.Image = My.Resources.white
        Form1.BizPic.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(NetPath & "lheadpic-" & computer & ".jpg")))
        ' The same fallback applies to the logo: it stays white when record 17 names no file or
        ' the file cannot be read. The name is taken relative to NetPath.
        LogoImage = My.Resources.white
        If Trim(HEAD0(17).textdata0) <> "" Then LogoImage = Image.FromStream(New MemoryStream(File.ReadAllBytes(NetPath & Trim(HEAD0(17).textdata0))))
    End Sub

    Public Sub PrintLetterhead(ByVal e As Object)
        Dim M As Integer
        On Error GoTo L0
        ' A width or height below 1 is replaced by 5 in HEAD0 itself, so the change stays in
        ' memory for later prints.
        If Val(HEAD0(17).width0) < 1 Then HEAD0(17).width0 = "5"
        If Val(HEAD0(17).height0) < 1 Then HEAD0(17).height0 = "5"
        ' The logo's position and size all come from record 17, not from records 1 to 8.
        PrintImage(e, LogoImage, Val(Trim(HEAD0(17).leftpos0)), Val(Trim(HEAD0(17).toppos0)), Val(Trim(HEAD0(17).width0)), Val(Trim(HEAD0(17).height0)))
        ' Each of the eight text lines sets its own font name, size, style and colour before it is
        ' printed.
        For M = 1 To 8
            PFontName = Trim(HEAD0(M).fontname0)
            PFontSize = Val(Trim(HEAD0(M).sizenum0))
            ' A blank or non-numeric size gives 0, which becomes 8.
            If PFontSize = 0 Then PFontSize = 8
            ' Bold, italic and underline are on only when the field holds 1.
            PFontBold = Val(Trim(HEAD0(M).boldtype0)) = 1
            PFontItalic = Val(Trim(HEAD0(M).ittype0)) = 1
            PFontUnderline = Val(Trim(HEAD0(M).underline0)) = 1
            PForeColor = Color.FromName(Trim(HEAD0(M).colorname0))
            PrintText(e, Trim(HEAD0(M).textdata0), Val(HEAD0(M).leftpos0), Val(HEAD0(M).toppos0), True)
        Next
        ' The colour goes back to black so later text on the page is not printed in the last
        ' letterhead colour.
        PForeColor = Color.Black
        Exit Sub
L0:
        MsgBox(" Error in Letter Head " & Str(Err().Number) & Err().Description)
        ' The colour is reset on the error path as well, for the same reason.
        PForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Mails message1 through EmailForm: to the software supplier (Emailanytag 0) or to whoever the
    ''' user types (1). A failed send reopens the dialog; a copy goes to the sender when ticked.
    ''' </summary>
    Public Sub EmailCust()
        EmailForm.lheadCk.Visible = True
        EmailForm.lheadCk.Checked = True
        EmailForm.defaultbut.Visible = True
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) + " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) + " "
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        ' With Emailanytag 0 the recipient is the fixed supplier address. With 1 the recipient is
        ' left blank for the user to type.
        If Emailanytag = 0 Then EmailForm.To = "info@ledgerapps.example" Else EmailForm.To = ""
        EmailForm.Subject = "Mail From " + Trim(HEAD0(1).textdata0)
        EmailForm.Message = message1
        Dim toperson As String = ""
        Dim tominus As String = ""
        ' The dialog is shown again after each failed send until a send succeeds or the user
        ' cancels or ignores it.
        Do
            EmailForm.HTMLMessage = " "
            ' A non-zero useOutlook0 skips the dialog and the SMTP path entirely.
            If Val(pinSetup0.useOutlook0) <> 0 Then GoTo OutLook
            EmailForm.ShowDialog()
            If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
                EmailForm.Attachments = Nothing
                Exit Sub
            End If
            toperson = ""
            tominus = ""
            ' The text before the first comma is the main recipient and the rest are extra
            ' recipients. "ann,bob,cal" gives tominus "ann" and toperson "bob, cal". A comma at
            ' position 0 does not count, so the whole text goes into tominus.
            I = EmailForm.ToTxt.Text.IndexOf(",")
            If I > 0 Then
                tominus = EmailForm.ToTxt.Text.Substring(0, I)
                toperson = Replace(Trim(EmailForm.ToTxt.Text.Substring(I + 1)), ",", ", ")
            Else
                tominus = EmailForm.ToTxt.Text
            End If
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, tominus, toperson, EmailForm.SubjectTxt.Text, EmailForm.Attachments) = EmailForm.EmailModError.None Then Exit Do
            MsgBox("ERROR in sending mail please check the email settings", MsgBoxStyle.Critical, "EMAIL ERROR")
            ' The typed message is kept so that the reopened dialog shows it rather than the
            ' original message1.
            EmailForm.Message = EmailForm.MessageTxt.Text
        Loop
        ' The copy goes to the sender's own From address, and its subject names the main recipient
        ' and the original subject.
        If EmailForm.copyCk.Checked Then
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) Sent: " + tominus + " / " + EmailForm.SubjectTxt.Text, EmailForm.Attachments) <> EmailForm.EmailModError.None Then
                MsgBox("ERROR in sending email 'COPY' please check the email settings", MsgBoxStyle.Critical, "EMAIL ERROR")
            End If
        End If
        GoTo Finish
OutLook:
        ' On the Outlook path the letterhead HTML comes first, followed by message1 after a <BR>.
        EmailForm.Message = EmailForm.letterheadhtml()
        EmailForm.attachLHeadFile = True
        EmailForm.SendOutlookEmail(Trim(EmailForm.Message) + "<BR>" + message1, EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)
Finish:
        ' Attachments are cleared on every way out, including cancel, so the next mail starts with
        ' none.
        EmailForm.Attachments = Nothing
    End Sub

    ''' <summary>
    ''' Fills diaryArray0(1..endi) with the alarms of openname that are due: date and alarmtime0 not
    ''' later than now, and diarynum0 above 0 (0 = stopped, or open in Alarm.exe). Recnum0 is set to
    ''' the record number.
    ''' </summary>
    Public Sub LOADDiaryFile(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim rec As alarmRec
        Dim due As DateTime
        ' A free file number is taken for each call, so an open file elsewhere is not reused.
        Dim f As Integer = FreeFile()
        endi = 0
        ' A missing file leaves endi at 0 and leaves diaryArray0 as it was, without redimensioning
        ' it.
        If Not File.Exists(openname) Then Exit Sub
        FileOpen(f, openname, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, ln)
        ' Only whole records are counted. 1400 bytes at 460 per record gives 3, and the leftover
        ' bytes are ignored.
        Dim n As Integer = CInt(LOF(f) \ ln)
        ' The array is sized for every record so all due alarms fit. Entries above endi keep empty
        ' records.
        ReDim diaryArray0(n)
        For r As Integer = 1 To n
            FileGet(f, rec, r)
            ' AndAlso parses the date only for active records. Month and day are padded to two
            ' digits, so "3" and "7" give "0307". A blank or malformed date or time fails the
            ' parse, and the record is skipped.
            If Val(rec.diarynum0) > 0 AndAlso DateTime.TryParseExact(Trim(rec.year0) & Format(Val(rec.month0), "00") & Format(Val(rec.day0), "00") & Trim(rec.alarmtime0), "yyyyMMddHH:mm", Nothing, Globalization.DateTimeStyles.None, due) AndAlso due <= Now Then
                endi += 1
                ' The file's record number replaces the stored Recnum0, so each entry shows which
                ' record of the file it came from.
                rec.Recnum0 = r.ToString
                diaryArray0(endi) = rec
            End If
        Next
        FileClose(f)
    End Sub
End Module
