' Builds a bank payment file in the ABA layout one payment at a time, and handles small display
' and calculation behaviours of the input form. abaMakeFile2 chooses the file from the bank number
' and reel number. It either starts the file with a new header or reads back the header, detail
' records and trailer totals already in it. It then appends one detail record for the amount in
' amtbox, regenerates the balancing record and trailer, and passes the whole text back out. It
' depends on shared form state set elsewhere: banknum, recnum, custbank0, and the bank0 and newABA
' arrays.
Imports System.IO

Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Private Sub abaMakeFile2()
        ' MkDir raises an error when the folder already exists, so that error alone is ignored.
        ' Any later failure goes to the caller, and the file is left as it was.
        On Error Resume Next
        MkDir(NetPath & "ABA/")
        On Error GoTo 0

        Dim amt, b, amtrec, fulldebit, fulltotal As Decimal
        Dim dings As Double
        Dim ALLZ As String
        Dim bsbfile As FileInfo

        ' ALLZ, the cleaned first header text, fills three places: the header's name field, the
        ' remitter field of each record, and the fallback payment reference.
        ALLZ = xmlclean(HEAD0(1).textdata0)

        ' The file name combines bank and reel number, so bank 3 on reel "7" gives
        ' ABA/BANK3r7.ABA.
        bsbfile = New FileInfo(NetPath & "ABA/" & "BANK" & banknum.ToString & "r" & Trim(bank0(banknum).bankreelNo0) & ".ABA")

        If bsbfile.Exists Then
            ' newABA(banknum) is 0 until the first payment for this bank in the session, so the
            ' user is asked only once; every later call appends to the same reel.
            If newABA(banknum) = 0 Then
                Dim Fstring As String
                Fstring = "PRESS [YES] TO START A NEW ABA FILE No."
                dings = Val(bank0(banknum).bankreelNo0) + 1
                If MsgBox(Fstring + dings.ToString + vbCr + "OR" + vbCr + "PRESS [NO] TO USE EXISTING FILE No." + bank0(banknum).bankreelNo0, MsgBoxStyle.YesNo + MsgBoxStyle.Question, bank0(banknum).bankname0) = MsgBoxResult.Yes Then
                    bank0(banknum).bankreelNo0 = (Val(bank0(banknum).bankreelNo0) + 1).ToString

                    ' The reel number wraps to 1 after 99, and also when Val gives 0: "99" becomes
                    ' 100, which resets to "1".
                    If Val(bank0(banknum).bankreelNo0) = 0 Or Val(bank0(banknum).bankreelNo0) > 99 Then
                        bank0(banknum).bankreelNo0 = "1"
                    End If

                    saveone("bank.fil", 40, banknum, 8, bkln)
                    bsbfile = Nothing
                    ' The file is re-pointed at the new reel's path, which usually does not exist
                    ' yet, so the branch below starts a fresh header.
                    bsbfile = New FileInfo(NetPath & "ABA/" & "BANK" & banknum.ToString & "r" & Trim(bank0(banknum).bankreelNo0) & ".ABA")
                End If
            End If
            newABA(banknum) = 1
        Else
            ' When no file exists, the reel is advanced anyway. bsbfile still names the missing
            ' old path, so the new-header branch runs, and the write at the end uses the advanced
            ' reel number.
            bank0(banknum).bankreelNo0 = (Val(bank0(banknum).bankreelNo0) + 1).ToString
            If Val(bank0(banknum).bankreelNo0) = 0 Or Val(bank0(banknum).bankreelNo0) > 99 Then
                bank0(banknum).bankreelNo0 = "1"
            End If
            saveone("bank.fil", 40, banknum, 8, bkln)
            MsgBox("You are starting a new ABA File No." & bank0(banknum).bankreelNo0,
                   MsgBoxStyle.Information, bank0(banknum).bankname0)
            newABA(banknum) = 1
        End If

        If Not bsbfile.Exists Then
            ' Each field is padded with spaces and then cut to a fixed width, so the header keeps
            ' its column positions; the date is written as DDMMYY.
            header = "0                 01" & (bank0(banknum).bankcode0 & "   ").Substring(0, 3) & "       "
            header = header & (ALLZ & Space(26)).Substring(0, 26) & Format(Val(bank0(banknum).bankuserNo0), "000000") & "PAYMENTS    "
            header = header & Format(DateAndTime.Day(Now), "00") & Format(Month(Now), "00") & Year(Now).ToString.Substring(2, 2) & Space(40)
            records = ""
            ' The record count b starts at 1 in a new file, so the first trailer reports 2: one
            ' detail plus the balancing record.
            amt = 0 : fulltotal = 0 : amtrec = 0 : b = 1
            fulldebit = 0
        Else
            loadfiletext(NetPath & "ABA/BANK" & banknum.ToString & "r" & Trim(bank0(banknum).bankreelNo0) & ".ABA", fullfile, 0, 0)
            header = fullfile.Substring(0, 120)
            ' Each line is 120 characters plus CRLF, so the file length is 122 times the line
            ' count. Skipping 122 drops the header, and subtracting 366 also drops the old
            ' balancing record and trailer. A four-line file of 488 characters leaves the single
            ' 122-character detail with its CRLF.
            records = fullfile.Substring(122, fullfile.Length - 366)
            trailer = fullfile.Substring(fullfile.Length - 122, 120)
            ' The totals and the record count are read back from fixed trailer columns, so
            ' appending continues from the amounts already in the file.
            fulltotal = Val(trailer.Substring(20, 10))
            amtrec = Val(trailer.Substring(30, 10))
            fulldebit = Val(trailer.Substring(40, 10))
            b = CType(Val(trailer.Substring(74, 6)), Decimal)
        End If

        bsbfile = Nothing

        ' The amount is rounded to two decimals and then converted to cents: "123.456" becomes
        ' 123.46 and then 12346.
        amt = CType(Val(Format(Val(amtbox.Text), "#00000000.00")) * 100, Decimal)
        ' The account number is taken from position 7 of BsbAcct0 and right-aligned in 9
        ' characters; the payee name is cut to 32.
        newrec = "1" & custbank0.BsbAcct0.Substring(0, 7) & Format(Val((custbank0.BsbAcct0 & Space(9)).Substring(7, 9)), "########0").PadLeft(9) & " 50" & Format(amt, "0000000000") & (xmlclean(custbank0.CustBankActName0) & Space(32)).Substring(0, 32)

        rec0(recnum).PayReferance0 = Trim(refBox.Text) 'PayReferance
        ' The reference is chosen in order: the typed reference, then "Inv " plus the invoice
        ' number, then ALLZ. Invoice "A17" with no reference gives "Inv A17" padded to 18.
        If Trim(rec0(recnum).PayReferance0) = "" Then
            If Trim(invbox.Text) <> "" Then
                newrec = newrec & ("Inv " & Trim(invbox.Text) & Space(18)).Substring(0, 18)
            Else
                newrec = newrec & (ALLZ & Space(18)).Substring(0, 18)
            End If
        Else
            newrec = newrec & (Trim(rec0(recnum).PayReferance0) & Space(18)).Substring(0, 18)
        End If

        newrec = newrec & bank0(banknum).bankBSB0 & Format(Val(bank0(banknum).bankactnum0), "########0").PadLeft(9) & (ALLZ & Space(16)).Substring(0, 16) & "00000000"

        ' Only positive amounts raise the running credit total, although a detail record is
        ' written in any case.
        If Val(amtbox.Text) > 0 Then
            amtrec = amtrec + amt
        End If

        ' The balancing record's amount equals the total credits, so the file's debits match its
        ' credits.
        fulldebit = amtrec
        Dim thecredit As String = ""
        ' The lodgement reference here uses a four-digit year, unlike the two-digit year in the
        ' header.
        thecredit = thecredit & "1" & bank0(banknum).bankBSB0 & Format(Val(bank0(banknum).bankactnum0), "########0").PadLeft(9) & " 13" & Format(fulldebit, "0000000000") & (ALLZ & Space(32)).Substring(0, 32) & ("EFT" & Format(DateAndTime.Day(Now), "00") & Format(Month(Now), "00") & Year(Now).ToString.Substring(0, 4) & Space(18)).Substring(0, 18) & bank0(banknum).bankBSB0 & (Format(Val(bank0(banknum).bankactnum0), "########0").PadLeft(9)) & (ALLZ & Space(16)).Substring(0, 16) & "00000000"

        ' fulltotal is carried over unchanged from the file, or stays 0 for a new file, and the
        ' count goes up by one each call.
        trailer = "7999-999            " & Format(fulltotal, "0000000000") & Format(amtrec, "0000000000") & Format(fulldebit, "0000000000") & Space(24) & Format(b + 1, "000000") & Space(40)

        ' The old balancing record and trailer were removed when the file was read, so each call
        ' adds exactly one detail line and regenerates both.
        fullfile = header & vbCrLf & records & newrec & vbCrLf & thecredit & vbCrLf & trailer & vbCrLf

        ' The rebuilt text is passed back with mode 1, to the path made from the current reel
        ' number.
        loadfiletext(NetPath & "ABA/BANK" & banknum.ToString & "r" & Trim(bank0(banknum).bankreelNo0) & ".ABA", fullfile, 1, 0)

    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++   COLOURS
    Private Sub ABAck_Enter(sender As Object, e As EventArgs) Handles ABAck.Enter
        ' Focused controls are highlighted green and cleared when focus leaves.
        ABAck.BackColor = Color.LightGreen
    End Sub
    Private Sub ABAck_Leave(sender As Object, e As EventArgs) Handles ABAck.Leave
        ABAck.BackColor = Color.Transparent
    End Sub
    Private Sub cardck_Enter(sender As Object, e As EventArgs) Handles cardck.Enter
        cardck.BackColor = Color.LightGreen
    End Sub
    Private Sub cardck_Leave(sender As Object, e As EventArgs) Handles cardck.Leave
        cardck.BackColor = Color.Transparent
    End Sub

    Private Sub bankbox_MouseEnter(sender As Object, e As EventArgs) Handles bankbox.MouseEnter
        helpbox.Text = "Bank number must be between 1 and 40.  Default Bank set for this Category is " & cat0(catnum).defBank0
    End Sub

    Private Sub morebut_Enter(sender As Object, e As EventArgs) Handles morebut.Enter
        ' Each button's help text comes from its Tag, so changing a hint means editing the Tag,
        ' not this code.
        sender.BackColor = RGB(235, 255, 215)

        helpbox.Text = sender.tag

    End Sub

    Private Sub morebut_Leave(sender As Object, e As EventArgs) Handles morebut.Leave
        sender.BackColor = Color.Transparent
    End Sub
    Private Sub okbut_Leave(sender As Object, e As EventArgs) Handles okbut.Leave
        sender.BackColor = Color.Transparent
    End Sub

    Private Sub Paybut_Enter(sender As Object, e As EventArgs) Handles Paybut.Enter
        sender.BackColor = RGB(235, 255, 215)

        helpbox.Text = sender.tag

    End Sub

    Private Sub Paybut_Leave(sender As Object, e As EventArgs) Handles Paybut.Leave
        sender.BackColor = Color.Transparent
    End Sub

    Private Sub payoneBut_Enter(sender As Object, e As EventArgs) Handles payoneBut.Enter
        sender.BackColor = RGB(235, 255, 215)

        helpbox.Text = sender.tag

    End Sub

    Private Sub payoneBut_Leave(sender As Object, e As EventArgs) Handles payoneBut.Leave
        sender.BackColor = Color.Transparent
    End Sub

    Private Sub refBox_Leave(sender As Object, e As EventArgs) Handles refBox.Leave
        ' This stores the reference the same way abaMakeFile2 does, so leaving the box records it
        ' before any file is made.
        rec0(recnum).PayReferance0 = Trim(refBox.Text) 'PayReferance
    End Sub

    Private Sub tCalcBut_Click(sender As Object, e As EventArgs) Handles tCalcBut.Click
        If Val(amtbox.Text) <> 0 Then
            ' This extracts the tax from a tax-inclusive amount: 110 at a 10 rate gives 110 / 110
            ' * 10 = 10.00. A zero amount leaves the box as it was.
            taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
        End If
    End Sub

    Private Sub tZeroBut_Click(sender As Object, e As EventArgs) Handles tZeroBut.Click
        taxbox.Text = "0.00"
    End Sub

    Private Sub pCalcBut_Click(sender As Object, e As EventArgs) Handles pCalcBut.Click
        If Val(amtbox.Text) <> 0 Then
            ' The personal share is the amount times the category percentage: 200 at 25 gives
            ' 50.00.
            I = Val(cat0(catnum).catper0)
            personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
        End If

        If Val(personbox.Text) <> 0 Then
            'Check BAS Codes
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G15") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G15 ")
                End If
            End If

            ' The trailing space in "G1 " and "G7 " stops matches inside codes such as G10 or G11.
            ' These checks run whenever personbox is non-zero, even when it was typed by hand.
            If InStr(catnamelabel.Text, "G1 ") > 0 And InStr(catnamelabel.Text, "G7 ") = 0 Then
                MsgBox("Personal Injection Income should be entered separately with No BAS Codes -OR- Have a G7 code")
            End If
        End If
    End Sub

    Private Sub pZeroBut_Click(sender As Object, e As EventArgs) Handles pZeroBut.Click
        personbox.Text = "0.00"
    End Sub

    ''' <summary>
    ''' One handler serves all four calculation buttons and shows each button's Tag.
    ''' </summary>
    Private Sub tCalcBut_MouseEnter(sender As Object, e As EventArgs) Handles pZeroBut.MouseEnter, tZeroBut.MouseEnter, pCalcBut.MouseEnter, tCalcBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

End Class
