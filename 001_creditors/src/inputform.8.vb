' Posts creditor payments into a ledger record, builds Australian ABA bank payment files and
' handles the payment form's field tidying, help text and setup toggles. paytoledger copies one
' bill from rec0 into the shared LEDrec0 buffer, then looks for a free record in that month's .LG3
' ledger file. abaMakeFile1 keeps one file per bank and reel number: it adds a detail line and
' rebuilds the trailer totals, reusing the header and earlier lines when the file already exists.
' The Leave handlers force day, month, year and BSB text into fixed formats before anything reads
' them, and both setup toggles write CompSetup0 straight back to this computer's setup file.
Imports rwmod

Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RCNUM indexes rec0. When bsbstr is "Auto Deducted", the supplier number and amount come from
    ''' the bill itself; otherwise they come from custrecnum and the amount box. bsbstr is also
    ''' stored as the deposit branch.
    ''' </summary>
    Public Sub paytoledger(ByVal RCNUM As Integer, ByVal daynum As Integer, ByVal monnum As Integer, ByVal yearnum As Integer, ByVal bsbstr As String)
        ' With errors resumed, a failing assignment is skipped and the later fields are still
        ' filled, so LEDrec0 can come out partly set.
        On Error Resume Next
        ' Ledger files are named by month then year, e.g. monnum 7 and yearnum 24 give "07",
        ' datedash0 and "0024".
        filedate0 = Trim(Format(monnum, "#00")) & datedash0 & Trim(Format(yearnum, "#0000"))

        'DAY0 (DAY) 
        ' MON0 (MONTH) 
        ' YEAR0 (YEAR)
        LEDrec0.day0 = Trim(Format(daynum, "#00"))
        LEDrec0.mon0 = Trim(Format(monnum, "#00"))
        LEDrec0.year0 = Trim(Format(yearnum, "#0000"))

        '         NAM0 (NAME) 
        LEDrec0.nam0 = Trim(rec0(RCNUM).nam0) & " "

        '         CAT0 (CATEGORY) 
        LEDrec0.cat0 = Trim(Format(Val(rec0(RCNUM).cat0), "000"))

        '         INV0 (INVOICE) 
        LEDrec0.inv0 = Trim(rec0(RCNUM).inv0) & " "

        '         ORDER0 (ORDER) 
        LEDrec0.order0 = Trim(rec0(RCNUM).order0) & " "

        '         DIS0 (DISCRIPTION) 
        LEDrec0.dis0 = Trim(rec0(RCNUM).dis0) & " "

        '         BANK0 (BANK) 
        LEDrec0.BANK0 = rec0(RCNUM).BANK0

        '         CHECK / CHK0 
        LEDrec0.chk0 = Mid(Trim(UCase(rec0(RCNUM).chk0)) & Space(10), 1, 10)

        '         AMOUNT0 
        '*****************************************************
        '         TAX0 (GST AMOUNT) 
        'AmountCalc = RecTot0 - automatic payment 
        LEDrec0.RecTot0 = rec0(RCNUM).RecTot0
        LEDrec0.tax0 = rec0(RCNUM).tax0

        '         percent paid 
        LEDrec0.RecPer0 = rec0(RCNUM).RecPer0 & " "


        LEDrec0.remit0 = remitNum & " " ' /reset later
        LEDrec0.deposit0 = "00000000"
        LEDrec0.bkrec0 = "0"
        LEDrec0.crdate0 = Trim(rec0(RCNUM).crdate0)   ' * reset later to ledger type 
        LEDrec0.bankname0 = " "
        LEDrec0.branchdep0 = bsbstr & " "
        LEDrec0.accountdep0 = " "
        LEDrec0.locktag0 = "0" '                 For 5 year lock on june 30th. rec relocked whenever altered. 
        LEDrec0.araynum0 = " "
        LEDrec0.reconDate0 = "          "
        ' e.g. custrecnum 42 gives "00042". Autopay uses the bill's own supplier number instead.
        LEDrec0.AcctSuppNum0 = Format(IIf(bsbstr = "Auto Deducted", Val(rec0(RCNUM).supplier0), custrecnum), "00000")
        ' The bill's own day, not daynum, padded to two digits.
        LEDrec0.ivDaydate0 = Trim(Format(Val(rec0(RCNUM).day0), "00"))
        ' The amount is the amount box as it stands now; autopay, which has no box, posts the bill's
        ' own total.
        LEDrec0.bulkdep0 = Trim(Format(IIf(bsbstr = "Auto Deducted", Val(rec0(RCNUM).RecTot0), Val(amtbox.Text)), "#00000000.00")) ' amount
        LEDrec0.pay1tag0 = "0"
        LEDrec0.colltotrecnum0 = "     "
        ' Called last so the search runs once every field of LEDrec0 has been set; the file name
        ' is filedate0 plus ".LG3".
        FindEmptyLedRec(filedate0 & ".LG3", 0, ledrecnum, lgln)
    End Sub

    Private Sub banklist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banklist.MouseClick
        If mainpanel.Enabled = True Then
            ' Only the first two characters of the clicked item are taken as the bank number, and
            ' only while the main panel is enabled.
            bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)
        End If
    End Sub

    Private Sub inputform_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' SuppressKeyPress keeps Escape and F1 from also reaching the focused control.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Sets a fixed 645 by 645 size rather than maximising the window.
        Me.Height = 645
        Me.Width = 645
    End Sub

    Private Sub banklist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles banklist.Leave
        bankbox.Focus()
    End Sub

    Private Sub cqhbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.MouseEnter
        ' Below category 101, the hint uses the bank's last cheque number: a last cheque of 1500
        ' shows S = 1500 and N = 1501.
        If catnum < 101 Then chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))
        chHelpbox.Visible = True
        chHelpbox.Text = "   Blank = Cash" & vbCr & "   S = Same = " & Val(chknum) & vbCr & "   N = Next = " & Str(Val(chknum) + 1) & vbCr & "   + = Plus 1 " & vbCr & "    - = Less 1 " & vbCr & "   C = Credit Card" _
             & vbCr & "   E = Eftpos     " & vbCr & "   D = Direct Deposit" & vbCr & "   B = BPay"
    End Sub

    Private Sub cqhbox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.MouseLeave
        ' The hint stays up while the cheque box has focus and is hidden only when the pointer
        ' leaves an unfocused box.
        If cqhbox.Focused = False Then chHelpbox.Visible = False
    End Sub

    Private Sub exitinbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles okbut.MouseEnter, catbut.MouseEnter, exitinbut.MouseEnter, Paybut.MouseEnter, morebut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub catnumlabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles catnumlabel.Click, catnamelabel.Click
        If catbut.Visible = True Then catbut_Click(sender, e)
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("credpay.htm")
    End Sub

    Private Sub invdaybox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles invdaybox.Leave
        ' Blank, zero or anything outside 1 to 31 becomes today's day. Month length is not
        ' checked, so 31 is kept for any month; "5" becomes "05".
        If Val(invdaybox.Text) = 0 Then invdaybox.Text = Format(Microsoft.VisualBasic.Now.Day, "#00")
        If Val(invdaybox.Text) < 1 Or Val(invdaybox.Text) > 31 Then invdaybox.Text = Format(Microsoft.VisualBasic.Now.Day, "#00")
        invdaybox.Text = Format(Val(invdaybox.Text), "#00")
    End Sub

    Private Sub invmonthbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles invmonthbox.Leave
        If Val(invmonthbox.Text) = 0 Then invmonthbox.Text = Format(Microsoft.VisualBasic.Now.Month, "#00")
        If Val(invmonthbox.Text) < 1 Or Val(invmonthbox.Text) > 12 Then invmonthbox.Text = Format(Microsoft.VisualBasic.Now.Month, "#00")
        invmonthbox.Text = Format(Val(invmonthbox.Text), "#00")
    End Sub

    Private Sub invyearbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles invyearbox.Leave
        If Val(invyearbox.Text) = 0 Then invyearbox.Text = Format(Microsoft.VisualBasic.Now.Year, "#0000")
        ' Two-digit years fall below 1900, so "24" is replaced by the current year rather than
        ' expanded.
        If Val(invyearbox.Text) < 1900 Then
            invyearbox.Text = Format(Microsoft.VisualBasic.Now.Year, "#0000")
        End If
        invyearbox.Text = Format(Val(invyearbox.Text), "#0000")
    End Sub

    Private Sub repeatBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles repeatBox.Leave
        ' Only while CredNew is below 2: more than 6 repeats allows auto-debit, and 6 or fewer
        ' disables and clears it.
        If CredNew < 2 Then
            If Val(repeatBox.Text) > 6 Then
                autoddCk.Enabled = True
            Else
                autoddCk.Enabled = False
                autoddCk.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    Private Sub setupbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles setupbut.Click
        If printCk.Checked = True Then
            CompSetup0.remitprint0 = "1"
        Else
            CompSetup0.remitprint0 = "0"
        End If
        ' Val then Str turns non-numeric text into "0". The upper limit of 3 comes from
        ' CopyBox_Leave.
        CompSetup0.remitCopys0 = Trim(Str(Val(CopyBox.Text)))
        ' Saves the whole CompSetup0 record, so any other pending changes in it are written too.
        saveone("CrdSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub CopyBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyBox.Leave
        If Val(CopyBox.Text) > 3 Then CopyBox.Text = "3"
    End Sub

    Private Sub okbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles okbut.Enter
        banklist.Visible = False
        helpbox.Text = sender.tag
        sender.BackColor = RGB(235, 255, 215)
    End Sub

    Private Sub autoddCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles autoddCk.CheckedChanged
        If autoddCk.CheckState = CheckState.Checked Then
            ' The reminder appears only when checkautodd is 0; focus moves to the bank box first
            ' so the bank can be set next.
            If checkautodd = 0 Then
                bankbox.Focus()
                MsgBox("With automatic Payments make sure the Invoice date is set to the date of the first payment date" & vbCr & "and the Supplier's Terms are set to 0." & vbCr & "Also set the Bank Number before pressing ok.", vbOKOnly + vbInformation, "PLEASE CHECK")
            End If
        End If
    End Sub

    Private Sub exitinbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles catbut.Enter, exitinbut.Enter, tmaxbut.Enter, tmaxbut.MouseEnter, texitbut.Enter, texitbut.MouseEnter, Tminbut.Enter, Tminbut.MouseEnter, helpBut.Enter, helpBut.MouseEnter, autoddCk.Enter, autoddCk.MouseEnter, printCk.Enter, printCk.MouseEnter, setupbut.Enter, setupbut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub desbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles desbox.Leave
        ' Lowercased first, so BCaseF decides all capitals.
        desbox.Text = BCaseF(Trim(LCase(desbox.Text)))
    End Sub

    Private Sub namebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Enter
        banklist.Visible = False
        credform.C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub desbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles desbox.Enter
        banklist.Visible = False
        credform.C1Spell1.CheckTyping(desbox)
    End Sub

    Private Sub invbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles invbox.Leave
        If Trim(invbox.Text) = "" Then Exit Sub
        ' Warns at most once per loop, so both messages can appear. The first loop compares only
        ' this supplier's bills, case-insensitively, and skips the record being edited. The second
        ' compares uppercased input with numAray as stored, so only uppercase entries there can
        ' match.
        For I = 1 To recENDI
            If Val(rec0(I).supplier0) = custrecnum Then
                If UCase(Trim(invbox.Text)) = UCase(Trim(rec0(I).inv0)) And I <> CInt(Val(temprec0.recnum0)) Then
                    MsgBox("An Invoice of the same number was found in Creditors list")
                    Exit For
                End If
            End If
        Next
        For I = 1 To invioceOldTop
            If UCase(Trim(invbox.Text)) = numAray(I) Then
                MsgBox("An Invoice of the same number was found in Book Keeping")
                Exit For
            End If
        Next
    End Sub

    Private Sub bsbNoBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bsbNoBox.Leave
        ' The first three and last three characters are each padded to three digits, so "123456"
        ' and "123-456" both give "123-456".
        bsbNoBox.Text = Format(Val(Mid(Trim(bsbNoBox.Text), 1, 3)), "000") & "-" & Format(Math.Abs(Val(Microsoft.VisualBasic.Right(Trim(bsbNoBox.Text), 3))), "000")
    End Sub

    Private Sub ABAck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABAck.CheckedChanged
        ' The supplier's bank record is reloaded before the flag is set, so only useAba0 changes
        ' from what is on file when it is saved back.
        loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
        If ABAck.Checked = True Then
            custbank0.useAba0 = "1"
        Else
            custbank0.useAba0 = "0"
        End If
        saveone("SNamebank.bw1", 0, custrecnum, 14, 128)
    End Sub

    Private Sub cardck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cardck.CheckedChanged
        If cardck.Checked = True Then
            CompSetup0.CCardDetailsPrint0 = "1"
        Else
            CompSetup0.CCardDetailsPrint0 = "0"
        End If
        saveone("CrdSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub


    ''' <summary>
    ''' Keeps letters, digits and spaces and turns every other character into a space, so length is
    ''' kept: "A&amp;B" gives "A B".
    ''' </summary>
    Function xmlclean(ByVal rubtext As String) As String
        Dim cleantext As String = ""
        For I = 1 To Len(rubtext)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ 0123456789", UCase(Mid(rubtext, I, 1))) > 0 Then
                cleantext = cleantext & Mid(rubtext, I, 1)
            Else
                cleantext = cleantext & " "
            End If
        Next
        Return cleantext
    End Function

    ''' <summary>
    ''' Same as xmlclean, but periods are dropped rather than replaced, so "A.B-C" gives "AB C".
    ''' </summary>
    Function dotclean(ByVal rubtext As String) As String
        Dim cleantext As String = ""
        For I = 1 To Len(rubtext)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ 0123456789", UCase(Mid(rubtext, I, 1))) > 0 Then
                cleantext = cleantext & Mid(rubtext, I, 1)
            ElseIf Mid(rubtext, I, 1) <> "." Then
                cleantext = cleantext & " "
            End If
        Next
        Return cleantext
    End Function

    ''' <summary>
    ''' Keeps digits only, so "062-000" gives "062000".
    ''' </summary>
    Function cleannumber(ByVal rubtext As String) As String
        Dim cleantext As String = ""
        For I = 1 To Len(rubtext)
            If InStr("0123456789", UCase(Mid(rubtext, I, 1))) > 0 Then
                cleantext = cleantext & Mid(rubtext, I, 1)
            Else
            End If
        Next
        Return cleantext
    End Function

    ''' <summary>
    ''' Writes this payment as a 120-character detail line into
    ''' NetPath\ABA\BANK&lt;banknum&gt;r&lt;reel&gt;.ABA and rewrites the whole file with updated
    ''' trailer totals.
    ''' </summary>
    Private Sub abaMakeFile1()
        On Error Resume Next
        ' MkDir fails when the folder exists, so errors are ignored only for this call and then
        ' restored.
        MkDir(NetPath & "ABA/")
        On Error GoTo 0
        Dim paymentTotal As Decimal
        Dim invbox1 As String
        Dim trailtot, trailpayc, trailcred As Decimal

        ' The cleaned company text fills the header user name, the fallback reference and the
        ' remitter name.
        invbox1 = xmlclean(HEAD0(1).textdata0)
        Dim fileexist As New IO.FileInfo(NetPath & "ABA/BANK" & banknum.ToString & "r" & Trim(bank0(banknum).bankreelNo0) & ".ABA") ' this loads in aba reel number
        ' The first time a bank is used in a session (newABA 0), the user can start a new reel;
        ' newABA is then set to 1 so the question is not asked again for that bank. When no file
        ' exists, the reel number still goes up and is saved.
        If fileexist.Exists = True Then
            If newABA(banknum) = 0 Then
                If MsgBox("PRESS [YES] TO START A NEW ABA FILE No." & (Val(bank0(banknum).bankreelNo0) + 1).ToString _
                          & vbCr & "OR" & vbCr & "PRESS [NO] TO USE EXISTING FILE No." & bank0(banknum).bankreelNo0 _
                    , vbQuestion + vbYesNo, bank0(banknum).bankname0) = vbYes Then
                    bank0(banknum).bankreelNo0 = (Val(bank0(banknum).bankreelNo0) + 1).ToString
                    ' The reel number wraps back to 1, so 99 is followed by 1 instead of 100.
                    If Val(bank0(banknum).bankreelNo0) = 0 Or Val(bank0(banknum).bankreelNo0) > 99 Then bank0(banknum).bankreelNo0 = "1"
                    saveone("bank.fil", 40, banknum, 8, bkln)
                    fileexist = Nothing
                    fileexist = New IO.FileInfo(NetPath & "ABA/BANK" & banknum.ToString & "r" & Trim(bank0(banknum).bankreelNo0) & ".ABA") ' this loads in aba reel number

                End If
            End If
            newABA(banknum) = 1
        Else
            bank0(banknum).bankreelNo0 = (Val(bank0(banknum).bankreelNo0) + 1).ToString
            If Val(bank0(banknum).bankreelNo0) = 0 Or Val(bank0(banknum).bankreelNo0) > 99 Then bank0(banknum).bankreelNo0 = "1"
            saveone("bank.fil", 40, banknum, 8, bkln)
            MsgBox("You are starting a new ABA File No." & bank0(banknum).bankreelNo0, vbOKOnly + vbInformation, bank0(banknum).bankname0)
            newABA(banknum) = 1
        End If

        ' Header fields: type 0, 17 blanks, sequence "01", 3-character bank code, 7 blanks,
        ' 26-character name, 6-digit user number, 12-character description, DDMMYY date and 40
        ' blanks, 120 characters in all. trailcred starts at 1 because of the line being added.
        If fileexist.Exists = False Then ' start new aba file
            header =
            "0" & Space(17) & "01" & Microsoft.VisualBasic.Left((bank0(banknum).bankcode0) & "   ", 3) & Space(7)
            header = header & Microsoft.VisualBasic.Left(invbox1 & Space(26), 26) & Format(Val(bank0(banknum).bankuserNo0), "000000") & "PAYMENTS    "
            header = header & Format(Microsoft.VisualBasic.Now.Day, "00") & Format(Microsoft.VisualBasic.Now.Month, "00") & Microsoft.VisualBasic.Now.Year.ToString.Substring(2, 2) & Space(40)
            records = ""
            paymentTotal = 0
            trailtot = 0
            trailpayc = 0
            trailcred = 1
        Else
            ' Assumes the layout this routine writes, with each 120-character line followed by
            ' CRLF. Records start at 123, after the header and its CRLF, and their length leaves
            ' out the 122 characters at each end.
            rwmod.loadfiletext(NetPath & "ABA/BANK" & banknum.ToString & "r" & Trim(bank0(banknum).bankreelNo0) & ".ABA", fullfile, 0, 0)
            header = Microsoft.VisualBasic.Left(fullfile, 120)
            records = Microsoft.VisualBasic.Mid(fullfile, 123, Len(fullfile) - 244)
            trailer = Microsoft.VisualBasic.Mid(fullfile, Len(fullfile) - 121, 120)
            ' Trailer columns 21, 31 and 75 hold the net total, the credit total and the record
            ' count; the count gets 1 added for the new line.
            trailtot = Val(Microsoft.VisualBasic.Mid(trailer, 21, 10))
            trailpayc = Val(Microsoft.VisualBasic.Mid(trailer, 31, 10))
            trailcred = Val(Microsoft.VisualBasic.Mid(trailer, 75, 6)) + 1
        End If
        fileexist = Nothing
        ' Amounts are whole cents, e.g. 123.45 becomes 12345, written as "0000012345".
        paymentTotal = Val(Format(Val(amtbox.Text), "#00000000.00")) * 100
        ' Detail fields: type 1, 7-character BSB, 9-character account, a blank indicator, code 53,
        ' 10-digit amount and a 32-character account name.
        newrec = "1" & Microsoft.VisualBasic.Left(custbank0.BsbAcct0, 7) & Microsoft.VisualBasic.Mid((custbank0.BsbAcct0) & Space(9), 8, 9) & " 53" & Format(paymentTotal, "0000000000") _
        & Microsoft.VisualBasic.Left((xmlclean(custbank0.CustBankActName0) & Space(32)), 32)

        rec0(recnum).PayReferance0 = Microsoft.VisualBasic.Trim(refBox.Text)
        ' The 18-character reference is the typed reference, else "Inv " plus the invoice number,
        ' else the company text. The typed value is also kept on the bill.
        If Trim(rec0(recnum).PayReferance0) = "" Then
            If Trim(invbox.Text) <> "" Then
                newrec = newrec & Microsoft.VisualBasic.Left("Inv " & Trim(invbox.Text) & Space(18), 18)
            Else
                newrec = newrec & Microsoft.VisualBasic.Left(invbox1 & Space(18), 18)
            End If
        Else
            newrec = newrec & Microsoft.VisualBasic.Left((Trim(rec0(recnum).PayReferance0) & Space(18)), 18)
        End If

        ' Then come the paying bank's BSB, the first 9 characters of its account, a 16-character
        ' remitter name and 8 zeros for withholding tax, which brings the line to 120 characters.
        newrec = newrec & bank0(banknum).bankBSB0 & bank0(banknum).bankactnum0.Substring(0, 9) & Microsoft.VisualBasic.Left(invbox1 & Space(16), 16) & "00000000"

        trailtot = trailtot + paymentTotal
        ' The net total always grows, but the credit total grows only for positive amounts.
        If Val(amtbox.Text) > 0 Then trailpayc = trailpayc + paymentTotal

        ' Trailer: "7999-999", 12 blanks, net, credit, a zero debit total, 24 blanks, a 6-digit
        ' count and 40 blanks, 120 characters.
        trailer = "7999-999            " & Format(trailtot, "0000000000") & Format(trailpayc, "0000000000") & "0000000000" & Space(24) & Format(trailcred, "000000") & Space(40)
        ' Every line ends in CRLF, so the offsets used above still hold the next time this file is
        ' reopened.
        fullfile = header & vbCrLf & records & newrec & vbCrLf & trailer & vbCrLf
        rwmod.loadfiletext(NetPath & "ABA/BANK" & banknum.ToString & "r" & Trim(bank0(banknum).bankreelNo0) & ".ABA", fullfile, 1, 0)
    End Sub

End Class
