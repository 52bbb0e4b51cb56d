' Writes and reads fixed-length records in shared random-access files under NetPath, lists files
' from a folder into a ListBox, and posts sale lines to per-part sales and stock files. Each file
' routine opens channel 1 with OpenShare.LockReadWrite and holds it until FileClose, so other
' users wait until the whole read or write is done. Every routine that opens a file uses the same
' error path. It retries errors 70 and 75 once a second, asks the user after six tries, and
' otherwise shows a message and gives up.
Option Explicit On
Imports System.IO
Imports System.Drawing
Imports C1.Win.C1Spell
Imports RareFind.DigitalDocumentCreation
Imports System.Threading

Namespace Point
Partial Module rwmod
    ''' <summary>
    ''' Writes one global record, chosen by typ, into the file at slot rcnum. ln must equal the
    ''' record length the file was created with.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim h As Integer
        h = 0
        On Error GoTo openerror
        ' If this open fails with error 70 or 75, the handler's Resume reruns this line.
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' endi becomes the file's record count, rounded. For example, a 500-byte file with ln 100
        ' gives "5", which is then converted to 5.
        endi = Format(LOF(1) / ln, "0")
        If typ = 0 Then
            FilePut(1, reci0, rcnum)
        End If
        If typ = 1 Then
            ' The record stores its own slot number, so it always agrees with the slot it is
            ' written to.
            partrec0.recordNum0 = Format(rcnum, "####0")
            FilePut(1, partrec0, rcnum)
        End If
        If typ = 2 Then
            FilePut(1, cat0(rcnum), rcnum)
        End If
        If typ = 3 Then
            FilePut(1, CATREC0, rcnum)
        End If
        If typ = 5 Then
            FilePut(1, head0(rcnum), rcnum)
        End If
        If typ = 6 Then
            FilePut(1, AllSetup0, rcnum)
        End If
        If typ = 7 Then
            FilePut(1, ivCompSetup0, rcnum)
        End If

        If typ = 8 Then
            FilePut(1, bank0(rcnum), rcnum)
        End If
        If typ = 10 Then
            custrec0.custnum0 = Trim(Format(rcnum, "00000"))
            FilePut(1, custrec0, rcnum)
        End If
        If typ = 11 Then
            FilePut(1, memo0, rcnum)
        End If
        If typ = 12 Then
            FilePut(1, notes0, rcnum)
        End If
        If typ = 13 Then
            FilePut(1, contactaray0.cLine0, rcnum)
        End If

        If typ = 14 Then
            FilePut(1, lastposline0, rcnum)
        End If
        If typ = 15 Then
            ' Appends after the last record instead of using rcnum, and stores the new number with
            ' a trailing space.
            LEDrec0.recnum0 = (endi + 1).ToString & " "
            FilePut(1, LEDrec0, endi + 1)
        End If

        If typ = 17 Then
            FilePut(1, posCompSetup0, rcnum)
        End If

        If typ = 18 Then
            FilePut(1, TillDrawCnt0, rcnum)
        End If

        ' Appends and returns the new slot through endi and rcnum. An empty file is bumped from 0
        ' to 1 first, so the first record lands in slot 2. A file holding 3 records gets slot 4.
        If typ = 19 Then
            If endi = 0 Then
                endi = 1
            End If
            endi = endi + 1
            rcnum = endi
            DaysTake0.recordnum0 = Trim(Format(rcnum, "00000"))
            FilePut(1, DaysTake0, rcnum)
        End If

        If typ = 20 Then
            IvTopRec0.recordnum0 = Trim(Format(rcnum, "0000"))
            FilePut(1, IvTopRec0, rcnum)
        End If

        If typ = 21 Then
            FilePut(1, IvBot10.line0, rcnum)
        End If
        If typ = 22 Then
            FilePut(1, IvBot20.line0, rcnum)
        End If
        If typ = 23 Then
            ' Appends at endi + 1 and reports that slot back to the caller through rcnum.
            FilePut(1, IvBot20.line0, endi + 1)
            rcnum = endi + 1
        End If
        If typ = 24 Then
            FilePut(1, salefileRec0.salesmonth0, rcnum)
        End If
        If typ = 25 Then
            FilePut(1, hotkey0(rcnum), rcnum)
        End If
        If typ = 26 Then
            FilePut(1, pinSetup0, rcnum)
        End If
        If typ = 27 Then
            FilePut(1, posBot0.posItem0, rcnum)
        End If
        If typ = 28 Then
            FilePut(1, PosTop0, rcnum)
        End If

        If typ = 29 Then
            ' Always slot 1, because the file holds a single counter. loadPosInvNo reads the same
            ' slot.
            FilePut(1, lastinvNo0.Number0, 1)
        End If

        ' Appends like typ 19, but with no adjustment for an empty file, so the first record goes
        ' to slot 1.
        If typ = 30 Then
            endi = endi + 1
            rcnum = endi
            PosTopArch0.recordnum0 = Trim(Format(rcnum, "00000"))
            FilePut(1, PosTopArch0, rcnum)
        End If

        If typ = 32 Then
            FilePut(1, rcb0, rcnum)
        End If


        FileClose(1)
        Exit Sub
openerror:
        ' Errors 70 and 75 are retried after a one-second pause. When h reaches 6, the user is
        ' asked. A Retry answer resets the count and runs the failing statement again; any other
        ' answer falls through.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            h = h + 1
            If h = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), vbSystemModal + vbYesNo + vbOKCancel, "File locked") = MsgBoxResult.Retry Then
                    h = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' For other errors, or when the retry is declined, the file is closed and endi is set to 0
        ' so callers can tell the save did not complete.
        FileClose(1)
        MsgBox(openname & " Record could not be saved (saveone) " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
    End Sub
    ''' <summary>
    ''' Takes the next invoice number and writes it back while the file stays locked, so two
    ''' stations cannot draw the same number.
    ''' </summary>
    Public Sub loadPosInvNo(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim h As Integer = 0
        On Error GoTo openerror
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        FileGet(1, lastinvNo0.Number0, 1)
        ' Val ignores the trailing space stored with the number. For example, "41 " becomes 42.
        endi = Val(lastinvNo0.Number0) + 1
        ' The number wraps back to 1 once it passes 10,000,000. A stored 10000000 yields 10000001,
        ' which becomes 1, while 9999999 yields 10000000 and is kept.
        If endi > 10000000 Then
            endi = 1
        End If
        ' The number is written with a trailing space, the same form typ 15 uses in saveone.
        lastinvNo0.Number0 = endi.ToString & " "
        FilePut(1, lastinvNo0.Number0, 1)

        FileClose(1)
        Exit Sub
openerror:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            h = h + 1
            If h = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), vbSystemModal + vbYesNo + vbOKCancel, "File locked") = MsgBoxResult.Retry Then
                    h = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        ' On failure the caller gets 0 rather than a number.
        endi = 0
    End Sub
    ''' <summary>
    ''' Fills listtofill with the names of files in frompath1 that match patern. Passing
    ''' dontclearlist = 1 appends to the existing items instead of replacing them.
    ''' </summary>
    Public Sub fileFillList(ByVal listtofill As ListBox, ByVal frompath1 As String, ByVal patern As String, Optional ByVal dontclearlist As Integer = 0)
        Dim searchstr As String
        On Error GoTo filllisterror
        If dontclearlist = 1 Then

        Else
            listtofill.Items.Clear()
        End If
        Dim fileitem As String
        Dim i As Integer
        For Each fileitem In My.Computer.FileSystem.GetFiles(frompath1, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, patern)
            ' Mid counts from 1, so adding 2 to the zero-based index of the last "/" starts the
            ' name just after it. For "/data/day1.txt", the index is 5, i is 7, and "day1.txt" is
            ' added. A path with no "/" gives i = 1, so the whole path is added.
            i = fileitem.ToString.LastIndexOf("/") + 2
            listtofill.Items.Add(Mid(fileitem, i))
        Next
        listtofill.Refresh()
        ' No DoEvents here: the setup's drawer-count boxes refill the day list as they are left, which
        ' happens inside a button's mouse press, and under Mono the release taken then loses the click.
        Exit Sub
filllisterror:
        ' Cancel ends the application. Otherwise Resume Next carries on from the statement after
        ' the one that failed.
        If MsgBox(" Error in file list load " & Chr(13) & Trim(searchstr) & Chr(13) & Err.Description & Chr(13) & "Cancel will end program !", vbCritical + vbOKCancel) = MsgBoxResult.Cancel Then
            Application.Exit()
        End If
        Resume Next
    End Sub
    ''' <summary>
    ''' Posts one sale line to the part's sales history file and its stock record. AddTo = 0 records
    ''' a sale, and any other value reverses it.
    ''' </summary>
    Public Sub AdjustStockAndSales(ByVal musthaveCk As Integer, ByVal invLinedata0 As POSLine, ByVal stat As String, ByVal monthin As Integer, ByVal yearin As Integer, ByVal AddTo As Integer)
        Dim saleRec As String
        Dim qty0, costprice, sellprice, partTotalEx, TaxBeforMarkup0 As Decimal
        Dim partbin0 As Partrec
        ' A blank file name, or one starting with Chr(0), marks an unused line, so nothing is
        ' posted for it.
        If Trim(invLinedata0.FileName0) = "" Or Mid(invLinedata0.FileName0, 1, 1) = Chr(0) Then
            Exit Sub
        End If
        ' Lines whose stat is found inside "PQE", such as "P" or "E", do not affect stock or
        ' sales.
        If InStr("PQE", stat) > 0 Then
            Exit Sub
        End If
        qty0 = 0
        ' A nonzero linkQty0 multiplies the line quantity. For example, linkQty0 6 with Qty0 2
        ' moves 12 units.
        If Val(invLinedata0.linkQty0) <> 0 Then
            qty0 = Val(invLinedata0.linkQty0) * Val(invLinedata0.Qty0)
        Else
            qty0 = Val(invLinedata0.Qty0)
        End If
        costprice = Val(invLinedata0.cost0)
        sellprice = Val(invLinedata0.Sell0)
        TaxBeforMarkup0 = GetTaxF(costprice, sellprice, Val(invLinedata0.tax0), Val(invLinedata0.TaxBeforMarkup0))

        ' Uses the line's own Qty0 without the link multiplier. For example, sell 11.5 less 1.5
        ' from GetTaxF, times Qty0 2, gives 20, rounded to 4 places.
        partTotalEx = ((sellprice - TaxBeforMarkup0) * Val(invLinedata0.Qty0))
        partTotalEx = Math.Round(partTotalEx, 4, MidpointRounding.AwayFromZero)

        Dim taxyear0 As Integer
        taxyear0 = taxYearF(monthin, yearin)
        Dim attempts As Integer = 0

        ' Sales history is kept in one file per part per tax year, named after the part file with
        ' the year and ".Pbs" appended.
        saleRec = Trim(invLinedata0.FileName0) & taxyear0.ToString & ".Pbs"
        On Error GoTo tryagain
        FileOpen(1, NetPath & saleRec, OpenMode.Random, , OpenShare.LockReadWrite, saleLn)

        ' The array is sized to 13 slots (0 to 12) before the read, so slot 0 and each month
        ' number from monthin have a place.
        ReDim salefileRec0.salesmonth0(12)
        FileGet(1, salefileRec0.salesmonth0, Val(invLinedata0.recordNum0))
        If AddTo = 0 Then
            ' Slot 0 takes every change as a running total, alongside the slot for monthin.
            salefileRec0.salesmonth0(0).partsoldQut0 = Val(salefileRec0.salesmonth0(0).partsoldQut0) + qty0
            salefileRec0.salesmonth0(monthin).partsoldQut0 = Val(salefileRec0.salesmonth0(monthin).partsoldQut0) + qty0
            salefileRec0.salesmonth0(0).partcost0 = Val(salefileRec0.salesmonth0(0).partcost0) + Val(invLinedata0.cost0) * qty0
            salefileRec0.salesmonth0(monthin).partcost0 = Val(salefileRec0.salesmonth0(monthin).partcost0) + Val(invLinedata0.cost0) * qty0
            salefileRec0.salesmonth0(0).partsold0 = Val(salefileRec0.salesmonth0(0).partsold0) + (sellprice * qty0)
            salefileRec0.salesmonth0(monthin).partsold0 = Val(salefileRec0.salesmonth0(monthin).partsold0) + (sellprice * qty0)
            salefileRec0.salesmonth0(0).partSoldEx0 = Val(salefileRec0.salesmonth0(0).partSoldEx0) + partTotalEx
            salefileRec0.salesmonth0(monthin).partSoldEx0 = Val(salefileRec0.salesmonth0(monthin).partSoldEx0) + partTotalEx
            ' Quantities are floored at 0 after the update. The money fields are not floored.
            If Val(salefileRec0.salesmonth0(0).partsoldQut0) < 0 Then
                salefileRec0.salesmonth0(0).partsoldQut0 = "0"
            End If
            If Val(salefileRec0.salesmonth0(monthin).partsoldQut0) < 0 Then
                salefileRec0.salesmonth0(monthin).partsoldQut0 = "0"
            End If
        Else
            salefileRec0.salesmonth0(0).partsoldQut0 = Val(salefileRec0.salesmonth0(0).partsoldQut0) - qty0
            salefileRec0.salesmonth0(monthin).partsoldQut0 = Val(salefileRec0.salesmonth0(monthin).partsoldQut0) - qty0
            salefileRec0.salesmonth0(0).partcost0 = Val(salefileRec0.salesmonth0(0).partcost0) - Val(invLinedata0.cost0) * qty0
            salefileRec0.salesmonth0(monthin).partcost0 = Val(salefileRec0.salesmonth0(monthin).partcost0) - Val(invLinedata0.cost0) * qty0
            salefileRec0.salesmonth0(0).partsold0 = Val(salefileRec0.salesmonth0(0).partsold0) - (sellprice * qty0)
            salefileRec0.salesmonth0(monthin).partsold0 = Val(salefileRec0.salesmonth0(monthin).partsold0) - (sellprice * qty0)
            salefileRec0.salesmonth0(0).partSoldEx0 = Val(salefileRec0.salesmonth0(0).partSoldEx0) - partTotalEx
            salefileRec0.salesmonth0(monthin).partSoldEx0 = Val(salefileRec0.salesmonth0(monthin).partSoldEx0) - partTotalEx
            If Val(salefileRec0.salesmonth0(0).partsoldQut0) < 0 Then
                salefileRec0.salesmonth0(0).partsoldQut0 = "0"
            End If
            If Val(salefileRec0.salesmonth0(monthin).partsoldQut0) < 0 Then
                salefileRec0.salesmonth0(monthin).partsoldQut0 = "0"
            End If
        End If

        FilePut(1, salefileRec0.salesmonth0, CInt(Val(invLinedata0.recordNum0)))
        FileClose(1)

        ' saleRec is reassigned before the second open, so the error messages name whichever file
        ' failed.
        saleRec = Trim(invLinedata0.FileName0) & ".Pbr"

        FileOpen(1, NetPath & saleRec, OpenMode.Random, , OpenShare.LockReadWrite, partln)
        FileGet(1, partbin0, Val(invLinedata0.recordNum0))

        If AddTo = 0 Then
            ' The Must have check only warns. The stock is still reduced, even below zero.
            If Val(partbin0.Musthave0) = 1 And musthaveCk = 1 Then
                If Val(partbin0.Stock0) < qty0 Then
                    MsgBox("The Must have Stock option was Ticked and this item does not have enough stock!" & (Chr(13)) & partbin0.partnum0 & partbin0.partname0 & Chr(13) & "In stock -> " & partbin0.Stock0 & "Needed -> " & qty0.ToString, MsgBoxStyle.Exclamation)
                End If
            End If

            partbin0.Stock0 = (Val(partbin0.Stock0) - qty0).ToString
        Else
            partbin0.Stock0 = (Val(partbin0.Stock0) + qty0).ToString
        End If

        FilePut(1, partbin0, CInt(Val(invLinedata0.recordNum0)))
        FileClose(1)

        Exit Sub
' The same retry scheme as saveone. A final failure here can leave the sales file updated while
' the stock file is not.
tryagain:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            attempts = attempts + 1
            If attempts = 6 Then
                If MsgBox(saleRec & " is " & Err.Description & " - " & Str(Err.Number), vbSystemModal + vbYesNo + vbOKCancel, "File locked") = MsgBoxResult.Retry Then
                    attempts = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(saleRec & " Record could not be saved in AdjustStockAndSales" & Str(Err.Number) & " - " & Err.Description)
    End Sub


End Module
End Namespace
