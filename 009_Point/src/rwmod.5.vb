' Posts one day's till total as a fixed-width record in a monthly ledger file. saveDayToLedger
' fills the shared LEDrec0 record from its arguments and module-wide date, computer and invoice
' values, then calls newLedRec, which opens the file with no sharing, picks a slot, packs LEDrec0
' into savestruct0.lrec0 and writes it there. LEDrec0 must be fully filled before newLedRec runs.
' newLedRec reports back through endi: the slot number on success, 0 when the save fails.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System
Imports System.IO
Imports System.Drawing
Imports VB = Microsoft.VisualBasic
Namespace Point
Partial Module rwmod

    Sub saveDayToLedger(ByVal filedate0 As String, cat As String, bank As String, amount As String, taxt As Decimal, type As String, dt1 As Date)

        Dim posin As String

        ' The till reference is month, day, "PS" and the computer name; newLedRec cuts it to 12
        ' characters.
        posin = datemonth0 & dateday0 & "PS" & Trim(computer)

        ' Categories outside 101 to 150 fall back to 101, so "5" becomes "101" and "120" stays
        ' "120".
        If Val(cat) > 150 Or Val(cat) < 101 Then cat = "101"
        LEDrec0.cat0 = Trim(Format(Val(cat), "000"))
        LEDrec0.mon0 = Left(filedate0, 2)
        LEDrec0.inv0 = " "
        LEDrec0.order0 = Trim(posin) & " "
        LEDrec0.dis0 = "Last Pos Invoice " & lastinvNo0.Number0
        LEDrec0.nam0 = type & " DAY Till " & computer & Format(dt1, "  dd-MM-yyyy")
        LEDrec0.day0 = dateday0
        ' Banks outside 1 to 40 fall back to 1, and the result is padded to two digits, so "7"
        ' becomes "07".
        If Val(bank) < 1 Or Val(bank) > 40 Then bank = "1"
        LEDrec0.BANK0 = Trim(Format(Val(bank), "00"))
        LEDrec0.chk0 = Mid$(type & Space(10), 1, 10)
        ' The format keeps at least eight integer digits, so an amount of "1234.5" is stored as
        ' "00001234.50".
        LEDrec0.RecTot0 = Trim(Format(Val(amount), "#00000000.00"))
        LEDrec0.RecPer0 = Trim(Format(0, "#00000000.00"))
        LEDrec0.tax0 = Trim(Format(taxt, "#000000.00"))
        LEDrec0.remit0 = "  "
        LEDrec0.deposit0 = "  "
        LEDrec0.bkrec0 = "0"
        LEDrec0.crdate0 = dateyear0 & datemonth0
        LEDrec0.year0 = Right(filedate0, 4)
        LEDrec0.bankname0 = " " & Space(24)
        LEDrec0.branchdep0 = " " & Space(27)
        LEDrec0.accountdep0 = " " & Space(27)
        LEDrec0.araynum0 = " "
        LEDrec0.locktag0 = "0"
        LEDrec0.reconDate0 = Space(10)
        LEDrec0.AcctSuppNum0 = "00000"
        LEDrec0.ivDaydate0 = "1"
        LEDrec0.bulkdep0 = "T " & Format(dt1, "dd-MM-yyyy")
        LEDrec0.spare10 = " "


        ' filedate0 supplies the month in its first two characters and the year in its last four,
        ' and newLedRec matches slots against that same leading month.
        Dim opensrcename As String = filedate0 & ".LG3"
        Dim endi0 As Integer = 0

        ' The chosen slot number comes back through ledrecnum. endi0 receives 0 on failure, but
        ' its value is not used here.
        newLedRec(opensrcename, endi0, ledrecnum, RCln)

    End Sub
    Public Sub newLedRec(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim i As Integer
        Dim trycount0 As Integer = 0
        On Error GoTo LedgPutErr0
        endi = 1
        Dim nfl As New IO.FileInfo(NetPath & openname)
        If nfl.Exists = False Then
            rcnum = 1
        End If
        ' FileShare.None makes an open fail while another process holds the file, and the error
        ' handler below turns that into retries.
        Dim NFS As New FileStream(NetPath & openname, FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, FileShare.None, ln)
        ' This gives the record count. For example, 3200 bytes with ln of 320 gives 10 records.
        endi = Val(NFS.Length) / ln

        Dim rs As New StreamReader(NFS)
        Dim recbytes As Char() = New Char(ln) {}
        For i = 1 To endi
            rs.ReadBlock(recbytes, 0, ln)
            ' A record is reusable when its category (characters 6 to 8) reads as 0 and its month
            ' (characters 9 to 10) equals the file name's month.
            If Val(Mid(recbytes, 6, 3)) = 0 And Val(Mid(recbytes, 9, 2)) = Val(Left(openname, 2)) Then
                rcnum = i
                Exit For
            End If
        Next

        ' When no record matches, the loop leaves i at endi + 1, so the record is appended. An
        ' empty file gives 1.
        rcnum = i
        endi = rcnum
        Using sw As StreamWriter = New StreamWriter(NFS)
            ' The write position is (rcnum - 1) * ln. For example, slot 3 with ln of 320 starts at
            ' byte 640.
            NFS.Seek(ln * (rcnum - 1), SeekOrigin.Begin)
            LEDrec0.recnum0 = Trim(Str(rcnum)) & " "
            ' Each field is padded or cut to its fixed width, and the widths add up to 320
            ' characters. The record number takes the first 5 characters, followed by category and
            ' month at the offsets checked above.
            savestruct0.lrec0 = Mid(LEDrec0.recnum0 & Space(5), 1, 5) &
                             Mid(LEDrec0.cat0 & Space(3), 1, 3) &
                             Mid(LEDrec0.mon0 & Space(2), 1, 2) &
                             Mid(LEDrec0.year0 & Space(4), 1, 4) &
                             Mid(LEDrec0.day0 & Space(2), 1, 2) &
                             Mid(LEDrec0.nam0 & Space(30), 1, 30) &
                             Mid(LEDrec0.dis0 & Space(30), 1, 30) &
                             Mid(LEDrec0.inv0 & Space(12), 1, 12) &
                             Mid(LEDrec0.chk0 & Space(10), 1, 10) &
                             Mid(LEDrec0.BANK0 & Space(2), 1, 2) &
                             Mid(LEDrec0.bkrec0 & Space(1), 1, 1) &
                             Mid(LEDrec0.RecTot0 & Space(12), 1, 12) &
                             Mid(LEDrec0.RecPer0 & Space(12), 1, 12) &
                             Mid(LEDrec0.order0 & Space(12), 1, 12) &
                             Mid(LEDrec0.remit0 & Space(8), 1, 8) &
                             Mid(LEDrec0.deposit0 & Space(8), 1, 8) &
                             Mid(LEDrec0.tax0 & Space(10), 1, 10) &
                             Mid(LEDrec0.crdate0 & Space(6), 1, 6) &
                             Mid(LEDrec0.bankname0 & Space(25), 1, 25) &
                             Mid(LEDrec0.branchdep0 & Space(28), 1, 28) &
                             Mid(LEDrec0.accountdep0 & Space(28), 1, 28) &
                             Mid(LEDrec0.locktag0 & Space(1), 1, 1) &
                             Mid(LEDrec0.araynum0 & Space(5), 1, 5) &
                             Mid(LEDrec0.reconDate0 & Space(10), 1, 10) &
                             Mid(LEDrec0.AcctSuppNum0 & Space(5), 1, 5) &
                             Mid(LEDrec0.ivDaydate0 & Space(2), 1, 2) &
                             Mid(LEDrec0.bulkdep0 & Space(12), 1, 12) &
                             Mid(LEDrec0.spare10 & Space(35), 1, 35)
            sw.Write(savestruct0.lrec0)

            sw.Close()
        End Using
        rs = Nothing

        NFS.Close()

        Exit Sub
LedgPutErr0:

        ' These codes cover permission denied, path/file access and device I/O errors, which are
        ' typically what a locked file produces. Any other error skips straight to failure.
        If Err.Number = 70 Or Err.Number = 75 Or Err.Number = 57 Then

            System.Threading.Thread.Sleep(1000)
            trycount0 = trycount0 + 1
            ' After six one-second retries the user is asked. Retry restarts the count, and Cancel
            ' falls through to the failure message.
            If trycount0 = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel, "File Locked") = MsgBoxResult.Retry Then
                    trycount0 = 0
                    ' Resume runs the failing statement again, not the whole method.
                    Resume
                End If
            Else
                Resume
            End If
        End If
        rs = Nothing
        If Not NFS Is Nothing Then
            NFS.Close()
        End If
        MsgBox(openname & Str(i) & " Record could not be Saved will need to be added manually to ledger !" & Err.Description & " FindEmptyLedRec")
        ' endi of 0 tells the caller the record was not written.
        endi = 0

    End Sub

End Module
End Namespace
