Option Explicit On
Module Module1

    ''' <summary>
    ''' Field widths total 320 characters, which must match ledln. Each trailing comment gives the
    ''' width, then a running offset.
    ''' </summary>
    Structure ledrec
        <VBFixedString(5)> Dim recnum0 As String '5   Record Key Field 1 Equals # 0
        <VBFixedString(3)> Dim cat0 As String '3  Category field2 01 # 3
        <VBFixedString(2)> Dim mon0 As String '2   Month field3 0 # 6
        <VBFixedString(4)> Dim year0 As String '4   Year field4 1 # 10
        <VBFixedString(2)> Dim day0 As String '2   Day field5 0 # 12
        <VBFixedString(30)> Dim nam0 As String '30  Name field6 1 # 42
        <VBFixedString(30)> Dim dis0 As String '30  Disc field7 1 #  72
        <VBFixedString(12)> Dim inv0 As String '12   Invoice #: 1 #  84
        <VBFixedString(10)> Dim chk0 As String '10   Check #   1 # 94
        <VBFixedString(2)> Dim BANK0 As String '2   Bank 0 # 96
        <VBFixedString(1)> Dim bkrec0 As String '1   reconilation 2 = reconciled # 97
        <VBFixedString(12)> Dim RecTot0 As String '12     Total: 1 #  109
        <VBFixedString(12)> Dim RecPer0 As String '12    Total: Percent Store 1 # 121
        <VBFixedString(12)> Dim order0 As String '12   Order # 1 # 133
        <VBFixedString(8)> Dim remit0 As String ' 8  remittance vendor number  in numeric format 1
        <VBFixedString(8)> Dim deposit0 As String ' 8  deposit - converted from string to double  1
        <VBFixedString(10)> Dim tax0 As String '10   Sales Tax number 1  # 151
        <VBFixedString(6)> Dim crdate0 As String '6   yyyymm date reconciled by machine 1  # 157
        <VBFixedString(25)> Dim bankname0 As String '25   bank name (30 char) # 182
        <VBFixedString(28)> Dim branchdep0 As String '28   branch name bank name  103 1
        <VBFixedString(28)> Dim accountdep0 As String '28  array bank account number BANK NUM 111 1
        <VBFixedString(1)> Dim locktag0 As String '1 = Reconcilation date has been stopped
        <VBFixedString(5)> Dim araynum0 As String '5 ARAY # Foregin Key 1
        <VBFixedString(10)> Dim reconDate0 As String '10  reconcilation date...(date for band reconciled 1
        <VBFixedString(5)> Dim AcctSuppNum0 As String '5    Account Suppilers Number 
        <VBFixedString(2)> Dim ivDaydate0 As String '2 invoice day from Access DataBase management only 0 100
        <VBFixedString(12)> Dim bulkdep0 As String '12 Record amount multi stored in a bulk deposit 1 102
        <VBFixedString(1)> Dim pay1tag0 As String '1 0 non 1 COLLECTION TOTAL RECORD (A transaction that pays off the invoice does not add to the inventory file and 105 1 not added to purchases)
        <VBFixedString(5)> Dim colltotrecnum0 As String '5  bkrec0 =9 not added to purchases
        <VBFixedString(29)> Dim spare10 As String
    End Structure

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
    Public bizName As String
    ''' <summary>
    ''' Record length for the .LG3 files. It must equal the total width of ledrec, or record numbers
    ''' will point at the wrong bytes.
    ''' </summary>
    Public ledln As Integer = 320
    ''' <summary>
    ''' Record length used to open Util.fil. Utilfil declares 1274 characters, so this must never be
    ''' less than that.
    ''' </summary>
    Public utln As Integer = 1275

    Public NetPath As String
    Public company As String
    Public Utilfile0 As Utilfil
    Public ledrec0 As ledrec
    Public ledENDI As Integer
    Public lednum As Integer

    Dim ActiveForm As Object
    ''' <summary>
    ''' The 130 columns as typed: the arguments joined again, since Interaction.Command under Mono
    ''' keeps the quotes of a quoted argument.
    ''' </summary>
    Private Function Command() As String
        Return Join(Environment.GetCommandLineArgs().Skip(1).ToArray(), " ")
    End Function
    Public Sub Main()

        ' The fixed-width argument ends at position 130, where the 30-character description ends.
        ' Anything past that is ignored.
        If Len(Command()) < 130 Then
            MsgBox("Command Line to Ledger export is " & Len(Command()) & " to short needs 130 ", MsgBoxStyle.OkOnly + MsgBoxStyle.SystemModal + MsgBoxStyle.Critical)
            MsgBox("command$ Fields = 1*company=[1]   3*cat=[003]   2*bank=[01]  2*day=[21]  2*month=[12]  4*year=[2015]  12*total=[000000000110]   10*tax=[0000000010]   10*cheque=[      Cash]  30*Name=[                          Wage]  12*InvoiceNo=[      123456]    12*OrderNo=[      123456]         30*Description= [                     Wage paid]  " & Chr(13) & " (S= Space )command$ = [100301211020150000000001100000000010ssssssCashssssssssssssssssssssssssssWagessssss123456ssssss123456sssssssssssssssssssssWagespaid]", MsgBoxStyle.OkOnly, "How to do command line")
            End
        End If

        company = Mid(Command(), 1, 1)
        ' A non-digit or "0" selects company 1. Because this is one character, company is always 1
        ' to 9 after this line.
        If Val(company) = 0 Then company = "1"
        ledrec0.cat0 = Mid(Command(), 2, 3)
        ledrec0.BANK0 = Mid(Command(), 5, 2)
        ' Val of "00" or blanks is 0, so bank defaults to 1.
        If Val(ledrec0.BANK0) = 0 Then ledrec0.BANK0 = "1"
        ledrec0.day0 = Mid(Command(), 7, 2)
        ledrec0.mon0 = Mid(Command(), 9, 2)
        ledrec0.year0 = Mid(Command(), 11, 4)
        ledrec0.RecTot0 = Mid(Command(), 15, 12)
        ledrec0.tax0 = Mid(Command(), 27, 10)
        ledrec0.chk0 = Mid(Command(), 37, 10)
        ledrec0.nam0 = Mid(Command(), 47, 30)
        ledrec0.inv0 = Mid(Command(), 77, 12)
        ledrec0.order0 = Mid(Command(), 89, 12)
        ledrec0.dis0 = Mid(Command(), 101, 30)

        ledrec0.bkrec0 = "0"
        ledrec0.RecPer0 = "0  "
        ledrec0.remit0 = " "
        ledrec0.deposit0 = " "
        ' Reconciled month as yyyymm. For example, "2015" and "12" give "201512".
        ledrec0.crdate0 = ledrec0.year0 & ledrec0.mon0
        ledrec0.bankname0 = " "
        ledrec0.branchdep0 = " "
        ledrec0.accountdep0 = " "
        ledrec0.locktag0 = "0"

        ledrec0.araynum0 = " "
        ledrec0.reconDate0 = Space(10)

        ledrec0.AcctSuppNum0 = "00000"
        ledrec0.ivDaydate0 = " 1"
        ' Format gives "00000000.00", which is 11 characters and fits the 12-wide field.
        ledrec0.bulkdep0 = Trim(Format(0, "#00000000.00"))
        ledrec0.pay1tag0 = "0"
        ledrec0.colltotrecnum0 = "     "
        ledrec0.spare10 = " "


        ' Reads record 1 of Util.fil from the current directory, not from NetPath.
        loadNoPath("Util.fil", 0, 1, 2, utln)
        If Val(company) = 1 Then
            LoadNetPath(Trim(Utilfile0.Bpath10))
            bizName = Trim(Utilfile0.Bname10)
        End If
        If Val(company) = 2 Then
            LoadNetPath(Trim(Utilfile0.Bpath20))
            bizName = Trim(Utilfile0.Bname20)
        End If
        If Val(company) = 3 Then
            LoadNetPath(Trim(Utilfile0.Bpath30))
            bizName = Trim(Utilfile0.Bname30)
        End If
        If Val(company) = 4 Then
            LoadNetPath(Trim(Utilfile0.Bpath40))
            bizName = Trim(Utilfile0.Bname40)
        End If
        If Val(company) = 5 Then
            LoadNetPath(Trim(Utilfile0.Bpath50))
            bizName = Trim(Utilfile0.Bname50)
        End If

        If Val(company) = 6 Then
            LoadNetPath(Trim(Utilfile0.Bpath60))
            bizName = Trim(Utilfile0.Bname60)
        End If
        If Val(company) = 7 Then
            LoadNetPath(Trim(Utilfile0.Bpath70))
            bizName = Trim(Utilfile0.Bname70)
        End If
        If Val(company) = 8 Then
            LoadNetPath(Trim(Utilfile0.Bpath80))
            bizName = Trim(Utilfile0.Bname80)
        End If
        If Val(company) = 9 Then
            LoadNetPath(Trim(Utilfile0.Bpath90))
            bizName = Trim(Utilfile0.Bname90)
        End If
        If Val(company) = 10 Then
            LoadNetPath(Trim(Utilfile0.Bpath100))
            bizName = Trim(Utilfile0.Bname100)
        End If

        ' Counts the records of the month file, for example "12-2015.LG3", and writes the entry in
        ' the same open.
        ' The new entry is appended after the last record. A 3200-byte file holds 10 records, so
        ' the entry becomes record 11.
        ' Only five characters are stored, so record numbers above 99999 don't fit.
        loadone(ledrec0.mon0 & "-" & ledrec0.year0 & ".LG3", ledENDI, 0, 3, ledln)
        lednum = ledENDI

        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' typ 1 reads ledrec0 at rcnum, typ 2 writes it there, typ 3 writes it as the next record
    ''' (endi then holds its number), and any other value only sets endi to the record count.
    ''' </summary>
    Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByVal rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        On Error GoTo ErrorHandler
        ' LockReadWrite keeps other processes out while the file is open. A concurrent open raises
        ' error 70.
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        ' Format "0" rounds, so a partial trailing record can count as a whole one.
        endi = Format(LOF(1) / ln, "0")
        If typ = 1 Then FileGet(1, ledrec0, rcnum)
        If typ = 2 Then FilePut(1, ledrec0, rcnum)
        ' Counting and writing in the same open keeps another entry from taking the number.
        If typ = 3 Then
            endi = endi + 1
            ledrec0.recnum0 = endi.ToString()
            FilePut(1, ledrec0, endi)
        End If
        FileClose(1)

        Return
ErrorHandler:
        ' Error 70 means the file is locked elsewhere. After a busy-wait, Resume retries the
        ' failing statement, and it keeps doing so while the lock lasts.
        If Err.Number = 70 Then
            Dim i As Integer

            For i = 1 To 1000000
            Next
            Resume
        End If
        FileClose(1)
        ' On any other error the count is reported as 0.
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    Public Sub LoadNetPath(ByVal pathnew As String)
        Dim AttachFile As System.IO.FileInfo
        On Error GoTo ErrorHandler
        pathnew = Trim(pathnew)
        ' A trailing slash is needed because file names are appended directly to NetPath.
        If Right(pathnew, 1) <> "/" Then
            pathnew = pathnew & "/"
        End If
        AttachFile = New System.IO.FileInfo(pathnew & "catnames.fil")
        ' The folder counts as a company data folder only if catnames.fil exists there.
        If AttachFile.Exists = False Then
            NetPath = ""
        Else
            NetPath = pathnew
            ' Leaving here skips the handler. A missing catnames.fil falls through into it and
            ' shows the same prompt.
            Exit Sub
        End If

ErrorHandler:
        ' Closes every file opened with FileOpen.
        Reset()
        If MsgBox(NetPath & Chr(13) & "Files were not found or Network not found. " & Chr(13) & "Press YES to fix or change" & Chr(13) & "Press NO to exit", MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "Invalid Path or Network Path") <> MsgBoxResult.Yes Then
            End
        End If

        MsgBox("Network path has been set but not saved to the GarroNex Folder " & Chr(13) & CurDir() & Chr(13) & "PLEASE Check Company Setups.", MsgBoxStyle.SystemModal + MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        ' With an empty NetPath, later ledger files open relative to the current directory.
        NetPath = ""
    End Sub
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        On Error GoTo ErrorHandler

        FileOpen(1, openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        ' Unlike loadone, typ 2 here reads rather than writes.
        If typ = 2 Then FileGet(1, Utilfile0, rcnum)

        FileClose(1)

        Return
ErrorHandler:
        ' Error 75 is retried the same way as 70. The beep signals each retry.
        If Err.Number = 70 Or Err.Number = 75 Then
            Dim i As Integer
            For i = 1 To 1000000
            Next
            Beep()
            Resume
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub

End Module
