Imports System.IO
''' <summary>
''' File access and the stock routines of the price book, after 009_Point's rwmod. Paths are
''' relative to NetPath unless the name says NoPath.
''' </summary>
Module rwmod
    Public SortIndex As Integer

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
    ''' Sorts arr(start..last) by the parts' ToString key: insortindex 1 part number, 2 catalogue.
    ''' </summary>
    Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        Dim i As Integer
        SortIndex = insortindex
        Dim strarr(last) As String
        For i = 0 To last
            strarr(i) = arr.GetValue(i).ToString
        Next
        Array.Sort(strarr, arr, start, last - start + 1, StringComparer.Ordinal)
    End Sub

    ''' <summary>
    ''' Writes textstr to the file openname (a full path): appended when addto is True, else the
    ''' file is started again.
    ''' </summary>
    Sub loadfiletext(ByVal openname As String, ByVal textstr As String, ByVal addto As Boolean, ByVal rw As Integer)
        On Error GoTo Failoutfalse
        My.Computer.FileSystem.WriteAllText(openname, textstr, addto)
        Exit Sub
Failoutfalse:
        MsgBox(openname & " could not be written " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    ''' <summary>
    ''' Uses openname as given, without NetPath: typ 2 Utilfile0 at rcnum, 30 pupfile0 (PUP's
    ''' store). A missing file gives endi 0.
    ''' </summary>
    Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer
        On Error GoTo Failoutfalse
        If Not File.Exists(openname) Then endi = 0 : Exit Sub
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FileGet(1, Utilfile0, rcnum)
        If typ = 30 Then FileGet(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
Failoutfalse:
        If lockRetry(Err.Number, cnt, openname) Then Resume
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
    End Sub

    Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer
        On Error GoTo Failoutfalse
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FilePut(1, Utilfile0, rcnum)
        If typ = 30 Then FilePut(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
Failoutfalse:
        If lockRetry(Err.Number, cnt, openname) Then Resume
        FileClose(1)
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Reads record rcnum of NetPath + openname: typ 0 only counts records into endi, 1 partrec0,
    ''' 5 HEAD0(rcnum), 6 AllSetup0, 7 CompSetup0, 8 salefileRec0's 13 months, 11 fileNote0,
    ''' 24 importsetup0, 26 pinSetup0. A missing file gives endi 0 and leaves the record as it was.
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
        If typ = 8 Then
            ReDim salefileRec0.salesmonth0(12)
            FileGet(1, salefileRec0.salesmonth0, rcnum)
        End If
        If typ = 11 Then FileGet(1, fileNote0, rcnum)
        If typ = 24 Then FileGet(1, importsetup0, rcnum)
        If typ = 26 Then FileGet(1, pinSetup0, rcnum)
        FileClose(1)
        Exit Sub
Failoutfalse:
        If lockRetry(Err.Number, cnt, openname) Then Resume
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Writes record rcnum of NetPath + openname with the typ codes of loadone.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer
        On Error GoTo openerror
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        If typ = 1 Then FilePut(1, partrec0, rcnum)
        If typ = 6 Then FilePut(1, AllSetup0, rcnum)
        If typ = 7 Then FilePut(1, CompSetup0, rcnum)
        If typ = 8 Then FilePut(1, salefileRec0.salesmonth0, rcnum)
        If typ = 11 Then FilePut(1, fileNote0, rcnum)
        If typ = 24 Then FilePut(1, importsetup0, rcnum)
        If typ = 26 Then FilePut(1, pinSetup0, rcnum)
        FileClose(1)
        Exit Sub
openerror:
        If lockRetry(Err.Number, cnt, openname) Then Resume
        FileClose(1)
        MsgBox(openname & " Record could not be saved (saveone) " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Sets NetPath to a folder holding catnames.fil (with a trailing "/"); otherwise asks, and
    ''' No ends the program while Yes falls back to the current folder.
    ''' </summary>
    Public Sub LoadNetPath(pathnew As String)
        On Error GoTo PathNoEXISTS
        pathnew = Trim(pathnew)
        If Right(pathnew, 1) <> "\" And Right(pathnew, 1) <> "/" Then pathnew = pathnew & "/"
        If Not File.Exists(pathnew & "catnames.fil") Then NetPath = "" : GoTo PathNoEXISTS
        NetPath = pathnew
        Exit Sub
PathNoEXISTS:
        If MsgBox(NetPath & vbCr & "Files were not found or Network not found. " & vbCr & "Press YES to fix or change" & vbCr & "Press NO to exit", MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "Invalid Path or Network Path") <> MsgBoxResult.Yes Then End
        NetPath = CurDir() & "/"
    End Sub

    ''' <summary>
    ''' Loads the 18 letterhead records of lhead-computer.fil (copied from lhead1.fil on the first
    ''' run) and the logo named by record 17; a missing logo gives a blank image.
    ''' </summary>
    Sub LOADHEAD()
        On Error Resume Next
        If Not File.Exists(NetPath & "lhead-" & computer & ".fil") Then
            FileCopy(NetPath & "lhead1.fil", NetPath & "lhead-" & computer & ".fil")
        End If
        For I = 1 To 18
            loadone("lhead-" & computer & ".fil", 18, I, 5, 6 * 32)
        Next I
        If File.Exists(NetPath & Trim(HEAD0(17).textdata0)) Then
            LogoImage = New Bitmap(NetPath & Trim(HEAD0(17).textdata0))
        Else
            LogoImage = New Bitmap(1, 1)
        End If
    End Sub

    ''' <summary>
    ''' Sets the date strings and taxyear: the tax year ends with the month before AllSetup0's
    ''' start month (7 when blank) and is named by the year it ends in.
    ''' </summary>
    Public Sub loaddate()
        dateday0 = Right("0" & LTrim(Str(DateAndTime.Day(Now))), 2)
        datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        dateyear0 = Mid(Str(Year(Now)), 2, 4)
        firstmonth = CInt(Val(AllSetup0.startmonth0))
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        If Val(datemonth0) > lastmonth Then
            taxyear = Trim(Str(Val(dateyear0) + 1))
        Else
            taxyear = Trim(dateyear0)
        End If
    End Sub

    ''' <summary>
    ''' Reads the supplier (or customer) file into custaray0(1 To endi).
    ''' </summary>
    Public Sub Loadcust(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim n As Integer
        Dim NoRetries As Integer = 0
        On Error GoTo Errhand
        endi = 0
        ReDim custaray0(500)
        If Not File.Exists(NetPath & openname) Then Exit Sub
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        ReDim custaray0(endi + 500)
        For n = 1 To endi
            FileGet(2, custaray0(n), n)
        Next n
        FileClose(2)
        Exit Sub
Errhand:
        If lockRetry(Err.Number, NoRetries, openname) Then Resume
        FileClose(2)
        MsgBox(openname & Str(n) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Reads a stock file into part0(1 To endi); recordNum0 holds each record's place.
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
    ''' Reads the 164 hot keys of openname into hotkey0(1 To 164); a new file gets numbered keys
    ''' (161-164 "Menu 1" to "Menu 4") that search every field, written back as 009_Point does.
    ''' </summary>
    Sub Loadhotkeys(ByVal openname As String, ByVal endi As Integer, ByVal ln As Integer)
        Dim n As Integer
        On Error GoTo errline
        ReDim hotkey0(165)
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        For n = 1 To 164
            If endi = 0 Then
                With hotkey0(n)
                    .AskQut0 = "0" : .AskPrice0 = "0" : .AskDis0 = "0" : .finddata0 = " "
                    .findpartnum0 = "1" : .findpartdes0 = "1" : .findpartcatalog0 = "1" : .findpartgroup0 = "1" : .findpartnote0 = "1"
                    .caption0 = IIf(n > 160, "Menu " & (n - 160).ToString, n.ToString)
                    .color0 = "1" : .hotmode0 = "1" : .fullList0 = "0" : .exstend0 = "0" : .Precode0 = "0" : .discount0 = "0"
                End With
                FilePut(2, hotkey0(n), n)
            Else
                FileGet(2, hotkey0(n), n)
            End If
        Next
        FileClose(2)
        Exit Sub
errline:
        FileClose(2)
        MsgBox(openname & " hot keys could not be loaded " & Err.Description)
    End Sub

    ''' <summary>
    ''' Writes a sales file with one zeroed record (13 months) for each part of the part file.
    ''' </summary>
    Sub resetsalesFile(ByVal partfile As String, ByVal salesfile As String, ByVal a1 As Integer, ByVal a2 As Integer, ByVal ln As Integer)
        Dim endi, n, m As Integer
        loadone(partfile, endi, 1, 0, partln)
        If endi < 1 Then endi = 1
        ReDim salefileRec0.salesmonth0(12)
        For m = 0 To 12
            With salefileRec0.salesmonth0(m)
                .partcost0 = "0" : .partSoldEx0 = "0" : .partsold0 = "0" : .partsoldQut0 = "0"
            End With
        Next
        If File.Exists(NetPath & salesfile) Then Kill(NetPath & salesfile)
        For n = 1 To endi
            saveone(salesfile, 0, n, 8, ln)
        Next
    End Sub

    ''' <summary>
    ''' Fills listtofill with the names of the files in frompath1 that match patern (the case of
    ''' the name ignored, as Windows matches it); a missing folder lists nothing.
    ''' </summary>
    Public Sub FillList(ByVal listtofill As ListBox, ByVal frompath1 As String, ByVal patern As String)
        On Error Resume Next
        listtofill.Items.Clear()
        If frompath1 = "" Then frompath1 = "."
        If Not Directory.Exists(frompath1) Then Exit Sub
        Dim names() As String = Directory.GetFiles(frompath1)
        Array.Sort(names, StringComparer.OrdinalIgnoreCase)
        For Each fileitem As String In names
            If LCase(Path.GetFileName(fileitem)) Like LCase(Trim(patern)) Then listtofill.Items.Add(Path.GetFileName(fileitem))
        Next
    End Sub

    ''' <summary>
    ''' Reads a PDA count file (a full path) into data(1 To endi, 0 To cols - 1): each line split
    ''' at Chr(delm), the part number upper-cased and trimmed.
    ''' </summary>
    Sub LoadPDAdata(ByVal openname As String, ByRef endi As Integer, ByVal cols As Integer, ByVal delm As Integer)
        Dim lines() As String
        Dim n, c As Integer
        On Error GoTo errline
        endi = 0
        lines = File.ReadAllLines(openname)
        ReDim data(lines.Length, cols - 1)
        For n = 0 To lines.Length - 1
            If Trim(lines(n)) <> "" Then
                Dim cells() As String = Split(lines(n), Chr(delm))
                endi = endi + 1
                For c = 0 To cols - 1
                    If c < cells.Length Then data(endi, c) = Trim(cells(c).Trim(Chr(34)))
                Next
                data(endi, 0) = UCase(data(endi, 0))
            End If
        Next
        Exit Sub
errline:
        MsgBox(openname & " could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' The fields of a delimited text file (a full path), in order: a line break and the
    ''' delimiter Chr(DL) end a field, quotes are dropped. Each line is one part when fields is 99
    ''' (Use CR); otherwise a part also ends after fields fields. found gets each part's fields
    ''' (1-based), and returns False to stop.
    ''' </summary>
    Private Sub ReadImportFile(ByVal openname As String, ByVal fields As Integer, ByVal DL As Integer, ByVal found As Func(Of List(Of String), Boolean))
        Dim cells As New List(Of String)
        cells.Add("")
        For Each textline As String In File.ReadAllLines(openname)
            For Each cell As String In Split(Replace(textline, Chr(34), ""), Chr(DL))
                cells.Add(cell)
                If cells.Count - 1 = fields Then
                    If Not found(cells) Then Exit Sub
                    cells = New List(Of String) From {""}
                End If
            Next
            If cells.Count > 1 AndAlso Trim(String.Join("", cells.ToArray)) <> "" Then
                If Not found(cells) Then Exit Sub
            End If
            cells = New List(Of String) From {""}
        Next
    End Sub

    ''' <summary>
    ''' Fills fieldlist(1 To endi) with the first fields fields of the file for Importform's
    ''' list; the first field of each part after the first is marked "CR -".
    ''' </summary>
    Public Sub Loadimportfields(ByVal openname As String, ByRef endi As Integer, ByVal fields As Integer, ByVal DL As Integer)
        endi = 0
        If Not File.Exists(openname) Then
            MsgBox("No file was found at " & openname, MsgBoxStyle.Critical)
            Importform.noFileLabel.Visible = True
            Importform.FieldsBox.Text = "0"
            Exit Sub
        End If
        Importform.noFileLabel.Visible = False
        ReDim fieldlist(fields + 2)
        Dim n As Integer = 0
        ReadImportFile(openname, fields, DL, Function(cells As List(Of String))
                                                 For c As Integer = 1 To cells.Count - 1
                                                     If n = fields Then Return False
                                                     n = n + 1
                                                     fieldlist(n) = IIf(c = 1 And n > 1, "CR -", "") & cells(c)
                                                 Next
                                                 Return n < fields
                                             End Function)
        endi = n
    End Sub

    ''' <summary>
    ''' Appends a part to openname2 (a stock file) for each part of the import file, made by
    ''' Importform.MakeImportrec from fielddata; each gets a zeroed record in this year's sales
    ''' file and in the earlier years' files there are. importnum keeps the part count from
    ''' before; endi returns the number of parts added. A part without a part number is skipped.
    ''' </summary>
    Public Sub Loadimportdata(ByVal openname As String, ByVal openname2 As String, ByRef endi As Integer, ByVal fields As Integer, ByVal DL As Integer)
        endi = 0
        If Not File.Exists(openname) Then
            MsgBox("No file was found at " & openname, MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim recnum As Integer
        loadone(openname2, recnum, 1, 0, partln)
        importnum = recnum
        Dim basename As String = Mid(openname2, 1, Len(openname2) - 4)
        Dim added As Integer = 0
        ReadImportFile(openname, fields, DL, Function(cells As List(Of String))
                                                 cells.AddRange(New String(Math.Max(fields + 2 - cells.Count, 0)) {})
                                                 fielddata = cells.ToArray
                                                 Importform.MakeImportrec(added + 1)
                                                 If Trim(partrec0.partnum0) = "" Then Return True
                                                 recnum = recnum + 1
                                                 added = added + 1
                                                 partrec0.recordNum0 = recnum.ToString
                                                 saveone(openname2, 0, recnum, 1, partln)
                                                 ReDim salefileRec0.salesmonth0(12)
                                                 For m As Integer = 0 To 12
                                                     salefileRec0.salesmonth0(m).partcost0 = "0" : salefileRec0.salesmonth0(m).partSoldEx0 = "0"
                                                     salefileRec0.salesmonth0(m).partsold0 = "0" : salefileRec0.salesmonth0(m).partsoldQut0 = "0"
                                                 Next
                                                 For y As Integer = 0 To 2
                                                     Dim salesname As String = basename & Trim(Str(Val(taxyear) - y)) & ".Pbs"
                                                     If y = 0 Or File.Exists(NetPath & salesname) Then saveone(salesname, 0, recnum, 8, saleLn)
                                                 Next
                                                 Return True
                                             End Function)
        endi = added
    End Sub

    ''' <summary>
    ''' Blanks a part record: every field a space (an empty or unset field is written as NULs),
    ''' numbers 0.
    ''' </summary>
    Sub clearpart(ByRef p As Partrec)
        Dim blank As ValueType = New Partrec
        For Each fi As Reflection.FieldInfo In GetType(Partrec).GetFields()
            fi.SetValue(blank, " ")
        Next
        p = CType(blank, Partrec)
        p.LinkPartQut0 = "0" : p.LinkPartrecnum0 = "0"
        p.buy0 = "0" : p.cost0 = "0" : p.tax0 = "10" : p.wholeSale0 = "0" : p.Bulk0 = "0" : p.Trade0 = "0" : p.Retail0 = "0"
        p.PerPack0 = "1" : p.NormHeld0 = "0" : p.ReOrderAt0 = "0" : p.Stock0 = "0" : p.OnOrder0 = "0"
        p.SuppAct0 = "0" : p.TaxBeforMarkup0 = "0" : p.categoryNum0 = "101" : p.TempTag0 = "0"
        p.backord0 = "0" : p.oldStock0 = "0"
    End Sub

    ''' <summary>
    ''' Totals of a stock file (see the callers in priceform.6.vb). mode 1: subtot stock x cost,
    ''' negtot held x cost, wtot stock x wholesale, Gtot stock x retail (stock-held parts only unless
    ''' stockall = 6). mode 4: the year's sales summed into salearay0(taxyear - year). mode 3: each
    ''' part's monthly sales added into salearay0(categoryNum0).
    ''' </summary>
    Sub LOADpartTotal(ByVal openname As String, ByVal mode As Integer, ByRef endi As Integer, ByVal ln As Integer, ByVal yearin As String)
        Dim n, m, k As Integer
        LOADpartFile(openname, endi, ln)
        If mode = 1 Then
            subtot = 0 : negtot = 0 : wtot = 0 : Gtot = 0
            For n = 1 To endi
                If stockall = 6 Or Val(part0(n).NormHeld0) > 0 Then
                    subtot = subtot + Val(part0(n).Stock0) * Val(part0(n).cost0)
                    negtot = negtot + Val(part0(n).NormHeld0) * Val(part0(n).cost0)
                    wtot = wtot + Val(part0(n).Stock0) * Val(part0(n).wholeSale0)
                    Gtot = Gtot + Val(part0(n).Stock0) * Val(part0(n).Retail0)
                End If
            Next
            Exit Sub
        End If
        Dim salesname As String = Mid(openname, 1, Len(openname) - 4) & Trim(yearin) & ".Pbs"
        If mode = 4 Then
            k = CInt(Val(taxyear) - Val(yearin))
            If k < 0 Or k > UBound(salearay0) Then Exit Sub
            ReDim salearay0(k).salemonth0(12)
        End If
        If Not File.Exists(NetPath & salesname) Then Exit Sub
        For n = 1 To endi
            loadone(salesname, 0, n, 8, saleLn)
            If mode = 3 Then
                k = CInt(Val(part0(n).categoryNum0))
                If k < 0 Or k > UBound(salearay0) Then Continue For
            End If
            If salearay0(k).salemonth0 Is Nothing Then ReDim salearay0(k).salemonth0(12)
            For m = 0 To 12
                salearay0(k).salemonth0(m).cost += Val(salefileRec0.salesmonth0(m).partcost0)
                salearay0(k).salemonth0(m).SoldEx += Val(salefileRec0.salesmonth0(m).partSoldEx0)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Rounds a price: dec 6 to cents, 7 to four places, 8 to five cents; else as it is.
    ''' </summary>
    Private Function RoundPrice(ByVal price As Decimal, ByVal dec As Integer) As String
        If dec = 6 Then Return Format(Math.Round(price, 2, MidpointRounding.AwayFromZero), "0.00")
        If dec = 7 Then Return Format(Math.Round(price, 4, MidpointRounding.AwayFromZero), "0.00##")
        If dec = 8 Then Return Format(Math.Round(price * 20, MidpointRounding.AwayFromZero) / 20, "0.00")
        Return Format(price, "0.00##")
    End Function

    ''' <summary>
    ''' Puts a part's buy and cost prices up by per %; its sell prices keep their markups unless
    ''' dec = 9 (keep sell prices), rounded per dec as RoundPrice does.
    ''' </summary>
    Sub UpBuyPart(ByRef p As Partrec, ByVal per As Decimal, ByVal dec As Integer)
        Dim tax As Decimal = Val(p.tax0)
        Dim tb As Decimal = Val(p.TaxBeforMarkup0)
        Dim oldcost As Decimal = Val(p.cost0)
        Dim mk() As Decimal = {GetMarkupF(oldcost, Val(p.wholeSale0), tax, tb), GetMarkupF(oldcost, Val(p.Bulk0), tax, tb), GetMarkupF(oldcost, Val(p.Trade0), tax, tb), GetMarkupF(oldcost, Val(p.Retail0), tax, tb)}
        p.buy0 = Format(Val(p.buy0) * (1 + per / 100), "0.00##")
        p.cost0 = Format(oldcost * (1 + per / 100), "0.00##")
        If dec = 9 Then Exit Sub
        p.wholeSale0 = RoundPrice(GetSellF(Val(p.cost0), mk(0), tax, tb), dec)
        p.Bulk0 = RoundPrice(GetSellF(Val(p.cost0), mk(1), tax, tb), dec)
        p.Trade0 = RoundPrice(GetSellF(Val(p.cost0), mk(2), tax, tb), dec)
        p.Retail0 = RoundPrice(GetSellF(Val(p.cost0), mk(3), tax, tb), dec)
    End Sub

    ''' <summary>
    ''' Bulk change of a stock file's parts whose groupNam0 is group (" " = all); take -1 or
    ''' -10000 matches any value. Codes: 1 tax, 2 category, 3 supplier, 4/5/6 delete parts,
    ''' 7 roll back by number, 8 tax type, 9 stock reset, 11 buy price %, 12-15 markups,
    ''' 16 roll back markup changes. See the callers in priceform.3.vb and priceform.8.vb.
    ''' </summary>
    Sub OptimisepartFile(ByVal openname As String, ByRef endi As Integer, ByVal code As Integer, ByVal ln As Integer, ByVal take As Decimal, ByVal give As Decimal, ByVal typ As Integer, ByVal dec As Integer, ByVal group As String)
        Dim n, m As Integer
        Dim anyTake As Boolean = (take = -1 Or take = -10000)
        Dim keep(), tb As Boolean
        LOADpartFile(openname, endi, ln)
        ReDim keep(endi)
        For n = 1 To endi
            keep(n) = True
            Dim p As Partrec = part0(n)
            If Trim(group) <> "" And UCase(Trim(p.groupNam0)) <> UCase(Trim(group)) Then Continue For
            Dim tax As Decimal = Val(p.tax0)
            tb = Val(p.TaxBeforMarkup0)
            Select Case code
                Case 1
                    If anyTake Or Val(p.tax0) = take Then
                        If typ = 6 Then
                            p.wholeSale0 = RoundPrice(Val(p.wholeSale0) / (100 + tax) * (100 + give), dec)
                            p.Bulk0 = RoundPrice(Val(p.Bulk0) / (100 + tax) * (100 + give), dec)
                            p.Trade0 = RoundPrice(Val(p.Trade0) / (100 + tax) * (100 + give), dec)
                            p.Retail0 = RoundPrice(Val(p.Retail0) / (100 + tax) * (100 + give), dec)
                        End If
                        p.tax0 = Trim(Str(give))
                    End If
                Case 2
                    If anyTake Or Val(p.categoryNum0) = take Then p.categoryNum0 = Trim(Str(give))
                Case 3
                    If anyTake Or Val(p.SuppAct0) = take Then p.SuppAct0 = Trim(Str(give))
                Case 4
                    If Trim(p.TempTag0) = "1" And Val(p.Stock0) = 0 Then keep(n) = False
                Case 5
                    If Trim(p.TempTag0) = "1" Then keep(n) = False
                Case 6
                    If Val(p.Stock0) = 0 Then keep(n) = False
                Case 7, 16
                    If (code = 7 And Trim(p.RollBackCode0) = Trim(Str(take))) Or (code = 16 And Trim(p.RollBackCode0) = rollBack And rollBack <> "" And (anyTake Or take = 0 Or Math.Round(GetMarkupF(Val(p.cost0), Val(p.Retail0), tax, tb), 2) = take)) Then
                        p.buy0 = p.buy20 : p.cost0 = p.cost20 : p.wholeSale0 = p.wholeSale20
                        p.Bulk0 = p.bulk20 : p.Trade0 = p.Trade20 : p.Retail0 = p.Retail20
                    End If
                Case 8
                    p.TaxBeforMarkup0 = Trim(Str(typ))
                Case 9
                    If typ = 6 Then p.oldStock0 = p.Stock0
                    p.Stock0 = "0"
                Case 11
                    UpBuyPart(p, take, dec)
                Case 12, 13, 14, 15
                    Dim price() As String = {p.wholeSale0, p.Bulk0, p.Trade0, p.Retail0}
                    m = code - 12
                    If anyTake Or Math.Round(GetMarkupF(Val(p.cost0), Val(price(m)), tax, tb), 2) = take Then
                        If typ = 1 Then
                            p.buy20 = p.buy0 : p.cost20 = p.cost0 : p.wholeSale20 = p.wholeSale0
                            p.bulk20 = p.Bulk0 : p.Trade20 = p.Trade0 : p.Retail20 = p.Retail0
                            If rollBack = "" Then rollBack = Trim(Str((Month(Now) * 31) + DateAndTime.Day(Now)))
                            p.RollBackCode0 = rollBack
                        End If
                        Dim newprice As String = RoundPrice(GetSellF(Val(p.cost0), give, tax, tb), dec)
                        If m = 0 Then p.wholeSale0 = newprice
                        If m = 1 Then p.Bulk0 = newprice
                        If m = 2 Then p.Trade0 = newprice
                        If m = 3 Then p.Retail0 = newprice
                    End If
            End Select
            part0(n) = p
        Next
        ' Deleting compacts the file and its three sales files in step.
        Dim newnum(endi) As Integer
        m = 0
        For n = 1 To endi
            If keep(n) Then m = m + 1 : newnum(n) = m
        Next
        Dim basename As String = Mid(openname, 1, Len(openname) - 4)
        If m < endi Then
            Dim yr As Integer
            For yr = 0 To 2
                Dim salesname As String = basename & Trim(Str(Val(taxyear) - yr)) & ".Pbs"
                If Not File.Exists(NetPath & salesname) Then Continue For
                Dim sales(endi) As salefile
                For n = 1 To endi
                    loadone(salesname, 0, n, 8, saleLn)
                    sales(n) = salefileRec0
                Next
                Kill(NetPath & salesname)
                For n = 1 To endi
                    If keep(n) Then salefileRec0 = sales(n) : saveone(salesname, 0, newnum(n), 8, saleLn)
                Next
            Next
        End If
        Kill(NetPath & openname)
        Dim kept As Integer = 0
        For n = 1 To endi
            If keep(n) Then
                partrec0 = part0(n)
                kept = kept + 1
                partrec0.recordNum0 = Trim(Str(kept))
                If m < endi And Trim(partrec0.LinkPartNum0) <> "" Then
                    partrec0.LinkPartrecnum0 = "0"
                    For k As Integer = 1 To endi
                        If keep(k) And Trim(part0(k).partnum0) = Trim(partrec0.LinkPartNum0) Then partrec0.LinkPartrecnum0 = Trim(Str(newnum(k))) : Exit For
                    Next
                End If
                saveone(openname, 0, kept, 1, ln)
            End If
        Next
        endi = kept
    End Sub

    ''' <summary>
    ''' Upper-cases the first letter and each letter after a space, a full stop or a comma.
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String, Optional ByVal a1 As Integer = 0, Optional ByVal a2 As Integer = 0) As String
        If textdata Is Nothing OrElse Trim(textdata).Length < 1 Then Return textdata
        Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
        Dim pos As Integer
        For pos = 2 To Len(textdata)
            If Mid(textdata, pos - 1, 1) = " " Or Mid(textdata, pos - 1, 1) = "." Or Mid(textdata, pos - 1, 1) = "," Then Mid(textdata, pos, 1) = UCase(Mid(textdata, pos, 1))
        Next
        Return textdata
    End Function

    ''' <summary>
    ''' nogst 0 treats FullPrice as tax-inclusive and pulls the tax out of it; any other nogst adds
    ''' tax on top of costPrice.
    ''' </summary>
    Public Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal
        If costPrice = 0 And nogst = 1 Then
        ElseIf nogst = 0 Then
            GetTaxF = FullPrice / (100 + TaxPer) * TaxPer
        Else
            GetTaxF = costPrice * (TaxPer / 100)
        End If
    End Function

    ''' <summary>
    ''' Markup as a percentage of cost, with the tax taken out of FullPrice as GetTaxF does.
    ''' </summary>
    Public Function GetMarkupF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        If costPrice = 0 Then Return 0
        Dim taxAmount As Decimal
        If nogst = 0 Then
            taxAmount = FullPrice / (100 + Taxper) * Taxper
        Else
            taxAmount = costPrice * (Taxper / 100)
        End If
        Return (FullPrice - taxAmount - costPrice) / costPrice * 100
    End Function

    ''' <summary>
    ''' A sell price from cost, markup and tax percent; the inverse of GetMarkupF.
    ''' </summary>
    Public Function GetSellF(ByVal costPrice As Decimal, ByVal markup As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        Dim sellPrice As Decimal
        If nogst = 0 Then
            sellPrice = costPrice + costPrice * (markup / 100)
            Return sellPrice + sellPrice * Taxper / 100
        End If
        sellPrice = costPrice + costPrice * (Taxper / 100)
        Return sellPrice + costPrice * (markup / 100)
    End Function

    ''' <summary>
    ''' Starts a program of the suite from the working folder (noDir 0) or as named; one that will
    ''' not start gives the program's message.
    ''' </summary>
    Public Sub loadprogram(ByVal program As String, Optional ByVal noDir As Integer = 0, Optional ByVal Comands As String = " ")
        On Error GoTo l1
        If noDir = 0 Then Rub = CurDir() & "/" & program Else Rub = program
        Dim newp As New System.Diagnostics.Process
        newp.StartInfo.FileName = Rub
        newp.StartInfo.Arguments = Comands
        newp.Start()
        newp.Dispose()
        Exit Sub
l1:
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub

    Public Sub loadhelp(ByVal helpfile As String)
        Rub = CurDir() & "/help/" & helpfile
        On Error GoTo L0
        Dim helpProcess As New Process
        helpProcess.StartInfo.FileName = Rub
        helpProcess.Start()
        helpProcess.Dispose()
        Exit Sub
L0:
        MsgBox("Help file could not load " & Rub)
    End Sub

    Public Function RGB(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As Color
        Return Color.FromArgb(red, green, blue)
    End Function
End Module
