Imports System.IO
Namespace xmlToInv
''' <summary>
''' File access of xmlToInv, after 009_Point's rwmod. The typ codes are this program's own.
''' </summary>
Module rwmod
    ''' <summary>
    ''' Errors 70 and 75 mean a file locked by another user: wait a second and retry; after six
    ''' tries the user picks Retry (count restarts) or Cancel (False: the caller gives up).
    ''' </summary>
    Private Function lockRetry(ByVal errnum As Integer, ByRef cnt As Integer, ByVal openname As String) As Boolean
        If errnum <> 70 And errnum <> 75 Then Return False
        System.Threading.Thread.Sleep(1000)
        cnt = cnt + 1
        If cnt < 6 Then Return True
        cnt = 0
        Return MsgBox(openname & " is " & ErrorToString(errnum) & " - " & Str(errnum), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry
    End Function

    ''' <summary>
    ''' rw = 0 reads the whole file into textstr; any other value overwrites the file with textstr.
    ''' </summary>
    Sub loadfiletext(ByVal openname As String, ByRef textstr As String, ByVal rw As Integer)
        Dim cnt As Integer
        On Error GoTo Failoutfalse
        If rw = 0 Then
            textstr = My.Computer.FileSystem.ReadAllText(NetPath & openname)
        Else
            My.Computer.FileSystem.WriteAllText(NetPath & openname, textstr, False)
        End If
        Exit Sub
Failoutfalse:
        If lockRetry(Err.Number, cnt, openname) Then Resume
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    ''' <summary>
    ''' Uses openname as given, without NetPath. typ 2 reads Utilfile0 at rcnum. A missing file
    ''' gives endi 0.
    ''' </summary>
    Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer
        On Error GoTo Failoutfalse
        If Not File.Exists(openname) Then
            endi = 0
            Exit Sub
        End If
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FileGet(1, Utilfile0, rcnum)
        FileClose(1)
        Exit Sub
Failoutfalse:
        If lockRetry(Err.Number, cnt, openname) Then Resume
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Reads record rcnum of NetPath + openname: typ 0 only counts records into endi, 1 partrec0,
    ''' 6 AllSetup0, 7 CompSetup0, 9 CHECKcust0, 26 pinSetup0, 33 xmlUtilfil0.
    ''' </summary>
    Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer
        On Error GoTo Failoutfalse
        If Not File.Exists(NetPath & openname) Then endi = 0 : Exit Sub
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        If typ = 1 Then FileGet(1, partrec0, rcnum)
        If typ = 5 Then FileGet(1, HEAD0(rcnum), rcnum)
        If typ = 6 Then FileGet(1, AllSetup0, rcnum)
        If typ = 7 Then FileGet(1, CompSetup0, rcnum)
        If typ = 9 Then FileGet(1, CHECKcust0, rcnum)
        If typ = 26 Then FileGet(1, pinSetup0, rcnum)
        If typ = 33 Then FileGet(1, xmlUtilfil0, rcnum)
        FileClose(1)
        Exit Sub
Failoutfalse:
        If lockRetry(Err.Number, cnt, openname) Then Resume
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Writes record rcnum of NetPath + openname: typ 20 IvTopRec0, 21 IvBot10 lines, 22 IvBot20
    ''' lines, 23 IvBot20 lines appended (rcnum returns the new record), 26 pinSetup0, 33
    ''' xmlUtilfil0. endi returns the record count before the write, 0 on failure.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim h As Integer
        On Error GoTo openerror
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        If typ = 20 Then
            IvTopRec0.recordnum0 = Trim(Format(rcnum, "0000"))
            FilePut(1, IvTopRec0, rcnum)
        End If
        If typ = 21 Then FilePut(1, IvBot10.line0, rcnum)
        If typ = 22 Then FilePut(1, IvBot20.line0, rcnum)
        If typ = 23 Then
            FilePut(1, IvBot20.line0, endi + 1)
            rcnum = endi + 1
        End If
        If typ = 26 Then FilePut(1, pinSetup0, rcnum)
        If typ = 33 Then FilePut(1, xmlUtilfil0, rcnum)
        FileClose(1)
        Exit Sub
openerror:
        If lockRetry(Err.Number, h, openname) Then Resume
        FileClose(1)
        MsgBox(openname & " Record could not be saved (saveone) " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Writes IvTopRec0 and ivlist0 as record rcnum of the book Prefix: lines 1-20 in invbot.iv4,
    ''' lines 21-80 in invbot2.iv4 (appended when the document has no page-2 record yet).
    ''' </summary>
    Public Sub saveInvoice(ByVal Prefix As String, ByVal rcnum As Integer)
        Dim I As Integer
        ReDim IvBot10.line0(19)
        ReDim IvBot20.line0(59)
        For I = 0 To 19
            IvBot10.line0(I) = ivlist0(I + 1)
        Next
        saveone(Prefix & "invbot.iv4", 0, rcnum, 21, IvbotLn)
        If (Val(IvTopRec0.PageLen0) > 20) Then
            For I = 0 To 59
                IvBot20.line0(I) = ivlist0(I + 21)
            Next
            If (Val(IvTopRec0.Page2recnum0) > 0) Then
                saveone(Prefix & "invbot2.iv4", 0, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            Else
                saveone(Prefix & "invbot2.iv4", 0, J, 23, Ivbot2Ln)
                IvTopRec0.Page2recnum0 = J.ToString
            End If
        End If
        IvTopRec0.recordnum0 = rcnum.ToString
        IvTopRec0.IPre0 = Prefix
        IvTopRec0.locktag0 = "0"
        saveone(Prefix & "invtop.iv3", 0, rcnum, 20, IvTopLn)
    End Sub

    ''' <summary>
    ''' Sets NetPath to a folder holding catnames.fil (with a trailing "/"); otherwise asks, and
    ''' No ends the program while Yes falls back to the current folder.
    ''' </summary>
    Public Sub LoadNetPath(pathnew As String)
        On Error GoTo PathNoEXISTS
        pathnew = Trim(pathnew)
        If Right(pathnew, 1) <> "\" And Right(pathnew, 1) <> "/" Then
            pathnew = pathnew & "/"
        End If
        If Not File.Exists(pathnew & "catnames.fil") Then NetPath = "" : GoTo PathNoEXISTS
        NetPath = pathnew
        Exit Sub
PathNoEXISTS:
        If MsgBox(NetPath & vbCr & "Files were not found or Network not found. " & vbCr & "Press YES to fix or change" & vbCr & "Press NO to exit", MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "Invalid Path or Network Path") <> MsgBoxResult.Yes Then End
        MsgBox("Network path has been set but not saved to the Bizz Wizz Folder " & vbCr & CurDir() & vbCr & "PLEASE Check Company Setups.", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
        NetPath = CurDir() & "/"
    End Sub

    ''' <summary>
    ''' Loads the 18 letterhead records of lhead-computer.fil (copied from lhead1.fil on the first
    ''' run) and the logo named by record 17; a missing logo gives a blank image.
    ''' </summary>
    Sub LOADHEAD()
        On Error Resume Next
        Dim I As Integer
        If Not File.Exists(NetPath & "lhead-" & computer & ".fil") Then
            loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
            pinSetup0.letterheadnum0 = "1"
            FileCopy(NetPath & "lhead1.fil", NetPath & "lhead-" & computer & ".fil")
            FileCopy(NetPath & "lheadpic.bmp", NetPath & "lheadpic-" & computer & ".bmp")
            FileCopy(NetPath & "lheadpic.jpg", NetPath & "lheadpic-" & computer & ".jpg")
            saveone("pinSetup" & computer & ".fil", 1, 1, 26, pinsetupln)
        End If
        For I = 1 To 18
            loadone("lhead-" & computer & ".fil", 18, I, 5, 6 * 32)
        Next I
        If File.Exists(NetPath & Trim(HEAD0(17).textdata0)) Then
            LogoImage = New Bitmap(NetPath & Trim(HEAD0(17).textdata0))
        Else
            HEAD0(17).textdata0 = ""
            LogoImage = New Bitmap(1, 1)
        End If
    End Sub

    ''' <summary>
    ''' Runs a program by name; when it cannot start, says so.
    ''' </summary>
    Sub loadprogramNoDir(program As String)
        Rub = program
        On Error GoTo niceConfig
        Dim p As New Process
        p.StartInfo.FileName = Rub
        p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        p.Start()
        p.Dispose()
        Exit Sub
niceConfig:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub

    Public Sub timedelay(ByVal sec1 As Integer)
        Dim sw As New Stopwatch
        sw.Start()
        While (sw.Elapsed.TotalSeconds) < sec1
        End While
    End Sub

    ''' <summary>
    ''' Fills listtofill with the names of the files in frompath1 that match patern (trimmed, the
    ''' case of the name ignored, as Windows matches it); a missing folder lists nothing.
    ''' dontclearlist = 1 appends to the items already there.
    ''' </summary>
    Public Sub fileFillList(ByVal listtofill As ListBox, ByVal frompath1 As String, ByVal patern As String, Optional ByVal dontclearlist As Integer = 0)
        On Error GoTo filllisterror
        If dontclearlist <> 1 Then listtofill.Items.Clear()
        If Directory.Exists(frompath1) Then
            Dim names() As String = Directory.GetFiles(frompath1)
            Array.Sort(names, StringComparer.OrdinalIgnoreCase)
            For Each fileitem As String In names
                If LCase(Path.GetFileName(fileitem)) Like LCase(Trim(patern)) Then listtofill.Items.Add(Path.GetFileName(fileitem))
            Next
        End If
        listtofill.Refresh()
        Application.DoEvents()
        Exit Sub
filllisterror:
        If MsgBox(" Error in file list load " & Chr(13) & frompath1 & Chr(13) & Err.Description & Chr(13) & "Cancel will end program !", vbCritical + vbOKCancel) = MsgBoxResult.Cancel Then
            Application.Exit()
        End If
        Resume Next
    End Sub

    ''' <summary>
    ''' Reads the customer file into custaray0(1 To endi); record 1 is the cash sale customer.
    ''' </summary>
    Public Sub Loadcust(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim I As Integer
        Dim NoRetries As Integer = 0
        On Error GoTo Errhand
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        ReDim custaray0(endi + 500)
        For I = 2 To endi
            FileGet(2, custaray0(I), I)
            custaray0(I).custnum0 = Trim(Format(I, "00000"))
        Next I
        FileClose(2)
        custaray0(1).custnum0 = "00001"
        custaray0(1).name0 = "** Cash Sale **"
        custaray0(1).rate0 = "R"
        If endi < 2 Then
            MsgBox("Starting a new customer file", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, "Invoicing")
            endi = 1
        End If
        Exit Sub
Errhand:
        If lockRetry(Err.Number, NoRetries, openname) Then Resume
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Reads the stock (part) file into part0(1 To endi); recordNum0 holds each record's place.
    ''' </summary>
    Sub LOADpartFile(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim runcnt As Integer = 0
        Dim indx, fsx As Integer
        On Error GoTo errline
        endi = 0
        If File.Exists(NetPath & openname) = False Then
            ReDim part0(500)
            Exit Sub
        End If
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        fsx = Format(LOF(2) / ln, "0")
        ReDim part0(fsx + 500)
        For indx = 1 To fsx
            FileGet(2, part0(indx), indx)
            part0(indx).recordNum0 = Trim(Format(indx, "####0"))
        Next
        FileClose(2)
        endi = fsx
        Exit Sub
errline:
        If lockRetry(Err.Number, runcnt, openname) Then Resume
        FileClose(2)
        MsgBox("A Stock book has not been Selected " & openname & Str(indx) & "OR a Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Takes an invoice line off stock in its part file and adds it to the month and year totals of
    ''' the part's sales file (part file + tax year + ".Pbs", same record number); AddTo non-zero
    ''' reverses it. Lines without a part file and P, Q and E documents are left alone.
    ''' </summary>
    Public Sub AdjustStockAndSales(ByVal musthaveCk As Integer, ByVal invLinedata0 As InvLine, ByVal stat As String, ByVal monthin As Integer, ByVal yearin As Integer, ByVal AddTo As Integer)
        Dim saleRec As String
        Dim qty0, costprice, sellprice, partTotalEx, TaxBeforMarkup0 As Decimal
        Dim partbin0 As Partrec
        Dim sgn As Integer = IIf(AddTo = 0, 1, -1)
        Dim n As Integer
        Dim rec As Integer = Val(invLinedata0.recordNum0)
        If Trim(invLinedata0.FileName0) = "" Or Mid(invLinedata0.FileName0, 1, 1) = Chr(0) Then Exit Sub
        If InStr("PQE", stat) > 0 Then Exit Sub
        If Val(invLinedata0.linkQty0) <> 0 Then
            qty0 = Val(invLinedata0.linkQty0) * Val(invLinedata0.Qty0)
        Else
            qty0 = Val(invLinedata0.Qty0)
        End If
        costprice = Val(invLinedata0.cost0)
        sellprice = Val(invLinedata0.Sell0)
        TaxBeforMarkup0 = GetTaxF(costprice, sellprice, Val(invLinedata0.tax0), Val(invLinedata0.TaxBeforMarkup0))
        partTotalEx = Val(Format((sellprice - TaxBeforMarkup0) * Val(invLinedata0.Qty0), "0.00##"))
        Dim attempts As Integer = 0
        saleRec = Trim(invLinedata0.FileName0) & taxYearF(monthin, yearin).ToString & ".Pbs"
        On Error GoTo tryagain
        FileOpen(1, NetPath & saleRec, OpenMode.Random, , OpenShare.LockReadWrite, saleLn)
        ReDim salefileRec0.salesmonth0(12)
        FileGet(1, salefileRec0.salesmonth0, rec)
        For Each n In New Integer() {0, monthin}
            With salefileRec0.salesmonth0(n)
                .partsoldQut0 = Val(.partsoldQut0) + sgn * qty0
                .partcost0 = Val(.partcost0) + sgn * costprice * qty0
                .partsold0 = Val(.partsold0) + sgn * sellprice * qty0
                .partSoldEx0 = Val(.partSoldEx0) + sgn * partTotalEx
                If Val(.partsoldQut0) < 0 Then .partsoldQut0 = "0"
            End With
        Next
        FilePut(1, salefileRec0.salesmonth0, rec)
        FileClose(1)
        saleRec = Trim(invLinedata0.FileName0) & ".Pbr"
        FileOpen(1, NetPath & saleRec, OpenMode.Random, , OpenShare.LockReadWrite, 448)
        FileGet(1, partbin0, rec)
        If AddTo = 0 And Val(partbin0.Musthave0) = 1 And musthaveCk = 1 And Val(partbin0.Stock0) < qty0 Then
            MsgBox("The Must have Stock option was Ticked and this item does not have enough stock!" & (Chr(13)) & partbin0.partnum0 & partbin0.partname0 & Chr(13) & "In stock -> " & partbin0.Stock0 & "Needed -> " & qty0.ToString, MsgBoxStyle.Exclamation)
        End If
        partbin0.Stock0 = (Val(partbin0.Stock0) - sgn * qty0).ToString
        FilePut(1, partbin0, rec)
        FileClose(1)
        Exit Sub
tryagain:
        If lockRetry(Err.Number, attempts, saleRec) Then Resume
        FileClose(1)
        MsgBox(saleRec & " Record could not be saved in AdjustStockAndSales" & Str(Err.Number) & " - " & Err.Description)
    End Sub
End Module
End Namespace
