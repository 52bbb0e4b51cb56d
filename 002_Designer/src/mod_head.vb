''' <summary>
''' Holds the fixed-width record layouts and module-wide state for letterhead design: company setup,
''' utility file, pin and mail setup, users, and the 18 letterhead text blocks. LOADHEAD builds a
''' letterhead file name from headnum, checks for it under NetPath, falls back to a master name when
''' it is missing, and then calls rwmod.loadone once for each record number from 1 to 18 with a
''' width of 192. loadhelp opens a help document through Process.Start, and edittext inserts one
''' character at a caret position. The globals carry state between these calls, including the
''' counter i that LOADHEAD uses for its loop. A resource module further down looks up bitmaps by
''' name through one ResourceManager that is created on first use.
''' </summary>
Module mod_head
  Public tagCompany As Integer
  ''' <summary>
  ''' Equals the 18 records LOADHEAD reads and the upper bound of HEAD0. LOADHEAD passes the literal
  ''' 18, not this constant, so changing NUM_RECORDS alone does not change how many records are
  ''' loaded.
  ''' </summary>
  Public Const NUM_RECORDS As Integer = 18
  ''' <summary>
  ''' This selects which lhead file LOADHEAD opens; 1 means lhead1.fil.
  ''' </summary>
  Public headnum As Integer = 1
  ''' <summary>
  ''' Declared width of one CompSetup record, the same figure as the structure's TOTAL CHARACTERS
  ''' note.
  ''' </summary>
  Public compsetupln As Integer = 2048
  Public utln As Integer = 1275
  ''' <summary>
  ''' Equals the sum of the pinSetup field widths. The 19 four-character pins give 76, and the mail,
  ''' port, check-box and screen fields bring the total to 376. spare0 then adds the last 124 to
  ''' reach 500.
  ''' </summary>
  Public pinsetupln As Integer = 500

  ''' <summary>
  ''' Every setting is text of a fixed width, so a flag is a single character and any numeric
  ''' meaning is up to the caller. The VBFixedString width is applied when the structure passes
  ''' through Visual Basic file I/O, which pads or cuts the text. Plain assignment to a field does
  ''' not enforce the width.
  ''' </summary>
  Structure CompSetup         'TOTAL CHARACTERS=2048
    <VBFixedString(3)> Dim TOPaline0 As String
    <VBFixedString(3)> Dim LEFTaline0 As String
    <VBFixedString(1)> Dim findName0 As String
    <VBFixedString(1)> Dim findFirstName0 As String
    <VBFixedString(1)> Dim findAddress0 As String
    <VBFixedString(1)> Dim findCity0 As String
    <VBFixedString(1)> Dim findPostCode0 As String
    <VBFixedString(1)> Dim findPhone0 As String
    <VBFixedString(1)> Dim findContact0 As String   '13
    <VBFixedString(1)> Dim findSpare0 As String
    <VBFixedString(1)> Dim findCode0 As String
    <VBFixedString(1)> Dim findmob0 As String
    <VBFixedString(1)> Dim findemail0 As String
    <VBFixedString(1)> Dim ivprefix0 As String
    <VBFixedString(26)> Dim ivprelist0 As String      '19
    <VBFixedString(1)> Dim lastcontact0 As String
    <VBFixedString(1)> Dim lastservice0 As String
    <VBFixedString(1)> Dim ShowDueTotals0 As String
    <VBFixedString(1)> Dim GST0 As String
    <VBFixedString(1)> Dim autotax0 As String    '24
    <VBFixedString(1)> Dim round0 As String
    <VBFixedString(1)> Dim Calc4Dec0 As String  'to remember one issue to lazy to do one permenant solution 25
    <VBFixedString(1)> Dim ShowPrintedOnly0 As String
    <VBFixedString(1)> Dim showpaid0 As String 'itp 40
    <VBFixedString(2)> Dim PaidOnStateDays0 As String
    <VBFixedString(1)> Dim PrintSpare0 As String
    <VBFixedString(1)> Dim PrintCode0 As String '45
    ''' <summary>
    ''' Ten note fields of 60 characters each follow, so this block takes 600 characters of the
    ''' record. Longer text is cut to 60 when the record goes through fixed-length file I/O.
    ''' </summary>
    <VBFixedString(60)> Dim invnote10 As String
    <VBFixedString(60)> Dim invnote20 As String
    <VBFixedString(60)> Dim notPaidNote0 As String 'itp 202
    <VBFixedString(60)> Dim LaybuyNote0 As String 'itp
    <VBFixedString(60)> Dim HireNote0 As String 'itp
    <VBFixedString(60)> Dim paidNote0 As String 'itp
    <VBFixedString(60)> Dim overDueNote0 As String 'itp
    <VBFixedString(60)> Dim StateNote0 As String
    <VBFixedString(60)> Dim QuoteNote0 As String 'itp
    <VBFixedString(60)> Dim EstNote0 As String   '50
    <VBFixedString(3)> Dim incat0 As String
    <VBFixedString(2)> Dim inbank0 As String            '53 ok 339
    <VBFixedString(1)> Dim printLhead0 As String     '54
    <VBFixedString(1)> Dim printBox0 As String
    <VBFixedString(1)> Dim blueBox0 As String
    <VBFixedString(1)> Dim ItemizeState0 As String                      '57
    <VBFixedString(1)> Dim Printretail0 As String
    <VBFixedString(1)> Dim printExTax0 As String
    <VBFixedString(1)> Dim printNoPart0 As String
    <VBFixedString(1)> Dim ColumnPart0 As String
    <VBFixedString(1)> Dim AskAmounts0 As String
    <VBFixedString(1)> Dim InvStatement0 As String
    <VBFixedString(1)> Dim HideLines0 As String
    <VBFixedString(1)> Dim InvLayout0 As String        '66 ok
    <VBFixedString(1)> Dim JobLayout0 As String
    <VBFixedString(1)> Dim QutLayout0 As String
    <VBFixedString(1)> Dim stateLayout0 As String
    <VBFixedString(1)> Dim DelLayout0 As String
    <VBFixedString(1)> Dim IxTwo0 As String
    <VBFixedString(1)> Dim JxTwo0 As String
    <VBFixedString(1)> Dim QxTwo0 As String
    <VBFixedString(1)> Dim SxTwo0 As String
    <VBFixedString(1)> Dim DxTwo0 As String         '76 ok
    ''' <summary>
    ''' Only eight characters are kept, so a longer part file name is cut when the record is
    ''' written.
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
    <VBFixedString(1)> Dim printSlip0 As String        '88  '422 itp
    <VBFixedString(1)> Dim ServContDate0 As String        '89   '82 ok 
    <VBFixedString(1)> Dim wordRAP0 As String
    <VBFixedString(1)> Dim depositYN0 As String     '91
    <VBFixedString(6)> Dim LastEditIvNum0 As String
    <VBFixedString(30)> Dim condition0 As String  '99
    <VBFixedString(1)> Dim condPrn0 As String     ' 170 ok
    <VBFixedString(1)> Dim PrintTaxPrice0 As String '171    'itp
    <VBFixedString(1)> Dim labouramt0 As String
    <VBFixedString(1)> Dim IstockListFull0 As String  '173
    <VBFixedString(1)> Dim Ihotkeyshow0 As String  '174
    <VBFixedString(1)> Dim ReselectScan0 As String '175
    <VBFixedString(1)> Dim AskPdaSend0 As String  '176
    <VBFixedString(1)> Dim IDockPrint0 As String    '177
    <VBFixedString(1)> Dim IDocketBrand0 As String   '178
    ''' <summary>
    ''' The docket port and baud rate are four and six characters of text. pinSetup uses the same
    ''' widths for PhComPort0 and PhBaudRate0, and IDrawPort0 and IDrawBaud0 below repeat them.
    ''' </summary>
    <VBFixedString(4)> Dim IDocketPort0 As String
    <VBFixedString(6)> Dim IDocketBaud0 As String '189
    <VBFixedString(1)> Dim IDCuter0 As String   '190
    <VBFixedString(1)> Dim IDrawPrint0 As String  '191
    <VBFixedString(4)> Dim IDrawPort0 As String
    <VBFixedString(6)> Dim IDrawBaud0 As String   '0kato
    <VBFixedString(1)> Dim IusePrinterOpt0 As String   '202ok
    <VBFixedString(2)> Dim docLines0 As String   '204
    <VBFixedString(40)> Dim docketName0 As String   '244
    <VBFixedString(4)> Dim IDPictSize0 As String   '248
    <VBFixedString(1)> Dim ExportShow0 As String
    <VBFixedString(1)> Dim ExportView0 As String
    <VBFixedString(1)> Dim DontCollate0 As String
    <VBFixedString(2)> Dim DocketWD0 As String
    <VBFixedString(1)> Dim listbooktype0 As String   'list books labour code      '261
    <VBFixedString(1)> Dim PayOptOnQuote0 As String '262
    <VBFixedString(1)> Dim noPrintQty0 As String    '263tax ivoice but prints Quote
    <VBFixedString(1)> Dim StatementTaxInv0 As String   '264 prints statemenjt with tax invoice
    <VBFixedString(1)> Dim printunitwithTax0 As String  '265
    <VBFixedString(1)> Dim mailReadReceipt0 As String
    <VBFixedString(1)> Dim useXML20 As String
    <VBFixedString(1)> Dim buildAskQty0 As String
    <VBFixedString(26)> Dim Jobprefixlist0 As String
    <VBFixedString(2)> Dim JobDays10 As String
    <VBFixedString(2)> Dim JobDays20 As String
    <VBFixedString(2)> Dim JobDays30 As String
    <VBFixedString(2)> Dim JobDays40 As String  '321
    <VBFixedString(1)> Dim listQuotes0 As String   '322
    <VBFixedString(1)> Dim TaxxQut0 As String
    <VBFixedString(1)> Dim RepNoPrt0 As String
    <VBFixedString(1)> Dim vlineJobPrint0 As String
    <VBFixedString(1)> Dim PrintBin0 As String  '326
    <VBFixedString(1)> Dim AutoPicShow0 As String '327
    <VBFixedString(1)> Dim TwoAddress0 As String
    <VBFixedString(1)> Dim copyemail0 As String
    <VBFixedString(1)> Dim allacttotals0 As String
    <VBFixedString(1)> Dim Sign40 As String
    <VBFixedString(1)> Dim ScrNo0 As String '332
    <VBFixedString(1)> Dim LStkXtax0 As String '333
    <VBFixedString(1)> Dim servPrt0 As String  '334
    <VBFixedString(1)> Dim PrtCatNum0 As String '335
    <VBFixedString(1)> Dim Prtdiscount0 As String '336
    <VBFixedString(1)> Dim condPaid0 As String '337 to say if "amt received condition is checked
    <VBFixedString(1)> Dim conditionsF20 As String '338
    <VBFixedString(1)> Dim WeightCalc0 As String '339
    ''' <summary>
    ''' Unused tail of the layout. A new field inserted before spare0 keeps the record the same
    ''' total width only if spare0 shrinks by the same number of characters.
    ''' </summary>
    <VBFixedString(1160)> Dim spare0 As String  ' 2048
  End Structure
  ''' <summary>
  ''' Holds ten pairs of a 25-character name and a 100-character path. memoCompanyNum0 and
  ''' CompanyNum0 split the pairs into two groups of five, so the pair fields are not contiguous in
  ''' the record.
  ''' </summary>
  Structure Utilfil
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
    ''' <summary>
    ''' CompanyNum0 and memoCompanyNum0 are two characters wide, while OLDCompanyNum0 near the top
    ''' holds only one. A two-character value therefore fits only in the newer fields.
    ''' </summary>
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
  ''' One letterhead text block. Its widths add up to 192, the same width LOADHEAD passes to
  ''' rwmod.loadone for each record. Font size, position, width and height are all stored as text
  ''' and must be converted by callers before use.
  ''' </summary>
  Structure head        '192 BYTES EA    ORIGINALS STANDARDS
    <VBFixedString(100)> Dim textdata0 As String
    <VBFixedString(40)> Dim fontname0 As String
    <VBFixedString(20)> Dim colorname0 As String    '160   168
    <VBFixedString(2)> Dim sizenum0 As String       '162   170
    <VBFixedString(1)> Dim boldtype0 As String
    <VBFixedString(1)> Dim ittype0 As String
    <VBFixedString(1)> Dim underline0 As String      '165   173
    ''' <summary>
    ''' toppos0 and leftpos0 allow six characters each. width0 and height0 below allow only three.
    ''' </summary>
    <VBFixedString(6)> Dim toppos0 As String
    <VBFixedString(6)> Dim leftpos0 As String                '177    185
    <VBFixedString(3)> Dim width0 As String           '180    188
    <VBFixedString(3)> Dim height0 As String           '183   191 max(char used) 
    <VBFixedString(9)> Dim spare0 As String          '192      200
  End Structure
  ''' <summary>
  ''' One record of pins and mail settings whose widths add up to pinsetupln. Each pin field holds
  ''' exactly four characters.
  ''' </summary>
  Structure pinSetup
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
    ''' <summary>
    ''' port0 is three characters wide, so a port number with four or more digits does not fit in
    ''' it.
    ''' </summary>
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
  ''' Declared with upper bound 18, so it has 19 entries numbered 0 to 18. LOADHEAD's loop runs
  ''' record numbers 1 to 18, which leaves index 0 outside that range.
  ''' </summary>
  Public HEAD0(18) As head
  Public pageNum, cat As Integer
  Public password As Integer
  Public pinUnlocked As Integer
  ''' <summary>
  ''' The widths 2, 14, 50 and 4 add up to the 70 noted at the end of the structure.
  ''' </summary>
  Public Structure User
    <VBFixedString(2)> Dim userNum0 As String
    <VBFixedString(14)> Dim username0 As String
    <VBFixedString(50)> Dim userEmail0 As String
    <VBFixedString(4)> Dim userpin0 As String
    '70
  End Structure
  ''' <summary>
  ''' Upper bound 50 gives 51 entries, numbered 0 to 50.
  ''' </summary>
  Public User0(50) As User
  Public doctype As Integer
  ''' <summary>
  ''' These are single module-level instances of each layout, shared by every caller of this module.
  ''' </summary>
  Public CompSetup0 As CompSetup
  Public Utilfile0 As Utilfil
  Public pinSetup0 As pinSetup
  ''' <summary>
  ''' LOADHEAD joins NetPath and the file name with no separator between them. NetPath must
  ''' therefore already end with a path separator for the existence check to look in the right
  ''' folder.
  ''' </summary>
  Public NetPath, computer As String
  ''' <summary>
  ''' These are module-wide counters. LOADHEAD uses i as its loop variable, so a caller looping on i
  ''' around a call to LOADHEAD finds i set to 19 afterwards.
  ''' </summary>
  Public i, j, K, h As Integer
  ''' <summary>
  ''' loadhelp leaves the last help path it tried in Rub, and its error message shows that value.
  ''' </summary>
  Public A, Rub, keysfind As String
  ''' <summary>
  ''' On Error Resume Next covers the whole Sub. A failure in the existence check or in any one
  ''' loadone call moves straight on to the next statement, and no error reaches the caller.
  ''' </summary>
  Sub LOADHEAD()
    On Error Resume Next
    Dim lh1 As IO.FileInfo
    Dim fil As String = ""
    ' fil is always empty at this point, so the name is always built from headnum. For example,
    ' headnum 1 gives "lhead1.fil" and headnum 3 gives "lhead3.fil".
    If Trim(fil) = "" Then fil = "lhead" & headnum.ToString & ".fil"
    lh1 = New IO.FileInfo(NetPath & fil)
    If lh1.Exists = False Then
      MsgBox("This Computers Letter Head was not found, Master will be loaded", MsgBoxStyle.SystemModal)
      ' LCase makes the compare ignore case, so the built "lhead1.fil" matches. If lhead1 is
      ' missing, the Sub falls back to lhead2.fil. Any other missing number, such as lhead3.fil,
      ' falls back to lhead1.fil. The existence of the fallback file is not checked here.
      If LCase(fil) = "lhead1.fil" Then fil = "lhead2.fil" Else fil = "lhead1.fil"
      lh1 = Nothing
    End If
    ' The counter is the shared i, and record numbers 1 to 18 are passed in order, each with width
    ' 192 to match head. Only the bare file name in fil is passed here; the NetPath prefix used
    ' for the existence check is not part of this argument.
    For i = 1 To 18
      rwmod.loadone(fil, 18, i, 5, 192)
    Next
  End Sub
  ''' <summary>
  ''' Opens a file from the help folder under the current working directory. CurDir reports that
  ''' directory at call time, and it can differ from the folder the program runs from.
  ''' </summary>
  Sub loadhelp(ByVal helpfile As String)
    Rub = CurDir() & "/help/" & helpfile
    ' Any failure from here on, such as a missing file or no program able to open it, jumps to
    ' label 1.
    On Error GoTo 1
    Dim proc As New Process
    proc.StartInfo.FileName = Rub
    proc.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
    proc.Start()
    ' Dispose releases only this Process object. The program that opened the help file keeps
    ' running.
    proc.Dispose()
    Exit Sub
1:
    ' Resume Next here stops an error raised while showing the message box from escaping the
    ' handler.
    On Error Resume Next
    MsgBox("HELP FILES COULD NOT LOAD " & Rub)
  End Sub

  ''' <summary>
  ''' Inserts [char] after the first pos characters, keeps the text up to len, and moves pos
  ''' past the inserted character.
  ''' </summary>
  Public Function edittext(ByVal boxText As String, ByVal [char] As String, ByRef pos As Integer, ByVal len As Integer) As String
    Dim before As String = ""
    Dim after As String = ""
    ' At pos 0 nothing comes before the new character, so "abcd" with len 4 gives "Xabcd". If pos
    ' exceeds the string length, Mid returns the whole string as before.
    If pos > 0 Then before = Mid(boxText, 1, pos)
    ' When pos has reached len, after stays empty and the character is appended after the first
    ' pos characters. Any text in boxText beyond len is dropped. Mid returns whatever is there if
    ' len runs past the end of the string.
    If pos < len Then after = Mid(boxText, pos + 1, len - pos)
    edittext = before & [char] & after
    ' pos is ByRef, so the caller's caret moves one place right after each call, ready for the
    ' next insert.
    pos = pos + 1
  End Function

End Module

Namespace My.Resources
  
  '''<summary>
  '''  A strongly-typed resource class, for looking up localized strings, etc.
  '''</summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
  Friend Module Resources

    ''' <summary>
    ''' Stays Nothing until ResourceManager is first read, and is reused after that.
    ''' </summary>
    Private resourceMan As Global.System.Resources.ResourceManager

    ''' <summary>
    ''' While this is Nothing, lookups use the current thread's CurrentUICulture. Setting Culture
    ''' changes it for every bitmap property below, because each one passes resourceCulture to
    ''' GetObject.
    ''' </summary>
    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
      Get
        ' The manager is built only once, for the resource set named Designer.Resources in this
        ' assembly. Every later call returns the same instance.
        If Object.ReferenceEquals(resourceMan, Nothing) Then
          Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Designer.Resources", GetType(Resources).Assembly)
          resourceMan = temp
        End If
        Return resourceMan
      End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
      Get
        Return resourceCulture
      End Get
      Set(ByVal value As Global.System.Globalization.CultureInfo)
        ' Setting this affects every lookup made after the assignment. Lookups already returned
        ' are not changed.
        resourceCulture = value
      End Set
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property _EXIT() As System.Drawing.Bitmap
      Get
        ' The leading underscore is there because Exit is a Visual Basic keyword; the lookup name
        ' is still EXIT. If no resource has that name, GetObject returns Nothing and so does this
        ' property.
        Dim obj As Object = ResourceManager.GetObject("EXIT", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property butbar1() As System.Drawing.Bitmap
      Get
        ' CType throws an InvalidCastException if a resource with this name exists but is not a
        ' Bitmap. The other bitmap properties here behave the same way.
        Dim obj As Object = ResourceManager.GetObject("butbar1", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property butbar11() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("butbar11", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property butbarB2() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("butbarB2", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property butbuto2() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("butbuto2", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property butbuto21() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("butbuto21", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property butplp() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("butplp", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property butqg() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("butqg", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property fontpic() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("fontpic", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property inbut() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("inbut", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property inbut1() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("inbut1", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property inbut2() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("inbut2", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property TICK() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("TICK", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property white() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("white", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property

    ''' <summary>
    ''' Follows the same pattern as the other bitmap properties. It looks up butkey1 by name and
    ''' casts the result to Bitmap, giving Nothing when the resource is absent.
    ''' </summary>
    Friend ReadOnly Property butkey1() As System.Drawing.Bitmap
      Get
        Dim obj As Object = ResourceManager.GetObject("butkey1", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
      End Get
    End Property
  End Module
End Namespace
