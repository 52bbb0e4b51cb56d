' Handles the fields of the ledger entry form while a record is typed or changed: moving the
' working month, picking a bank from banklist, choosing a deposit list, opening the funds transfer
' panel, and filling the tax and personal amounts from the setup percentages. Most handlers read
' and write the program's shared state rather than form fields: datemonth0 and dateyear0, which
' make filedate0 and so the .LG3 file name, taxyear and loadedyear, catnum with cat0, bank0,
' deposit0, and newrec (1 for a new record, 0 for a change). The month buttons call TaxYearSet
' before they compare taxyear with loadedyear, so the year file is reloaded only when a move
' crosses into another tax year. Bank numbers 1 to 40 select banklist rows 0 to 39, the order in
' which loadbanklist adds them. Enter and Down move to the next control and Up to the previous
' one, and F12 or a click in a bank box brings the list forward.
Namespace Ledger
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one row for every bank number 1 to 40, blank names included, so each row's index is its
    ''' number minus 1. The label keeps Str's leading space: Str(5) is " 5", so Right("0 5", 2)
    ''' gives " 5", while 12 gives "12".
    ''' </summary>
    Private Sub loadbanklist()
        Dim listitem As ListViewItem
        banklist.Items.Clear()
        LOADFile("bank.fil", 40, 8, bkln)
        For I = 1 To 40
            ' A zero reconlock0 is an open bank (yellow); any other value is shown as locked
            ' (salmon).
            If Val(bank0(I).reconlock0) = 0 Then
                With banklist
                    listitem = .Items.Add(Microsoft.VisualBasic.Right("0" + Str(I), 2) & " - " & Trim(bank0(I).bankname0))
                    listitem.BackColor = Color.LightYellow
                End With
            Else
                With banklist
                    listitem = .Items.Add(Microsoft.VisualBasic.Right("0" + Str(I), 2) & " - " & Trim(bank0(I).bankname0) & " (locked) ")
                    listitem.BackColor = Color.LightSalmon
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves the working month forward one and carries into the next year.
    ''' </summary>
    Private Sub dateMupbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateMupbut.Click
        Cursor = Cursors.WaitCursor
        '--- increment month by one ---'
        datemonth0 = Microsoft.VisualBasic.Right("0" + LTrim(Str(Val(datemonth0) + 1)), 2)
        ' Example: month "12" plus 1 gives Str(13) = " 13", then "013" and Right 2 = "13"; because
        ' 13 is over 12, the year goes up one and the month becomes "01". Month "05" simply
        ' becomes "06".
        If Val(datemonth0) > 12 Then dateyear0 = LTrim(Str(Val(dateyear0) + 1)) : datemonth0 = "01"
        ' taxyear must be recomputed here, before the loadedyear check below reads it.
        TaxYearSet()
        '--- reset the date label ---'
        datelabel.Text = datemonth0 + datedash0 + dateyear0
        ' filedate0 (MM, datedash0, YYYY) names the month's record file, which exitinbut opens as
        ' filedate0 + ".LG3".
        filedate0 = datemonth0 + datedash0 + dateyear0
        If todayDate0 <> filedate0 Then datelabel.BackColor = Color.Yellow Else datelabel.BackColor = Color.White

        creatbox.Text = dateyear0 + "-" + datemonth0
        ' Mid(Str(Year(Now)), 2, 4) drops Str's leading space, so the box is compared with the
        ' current YYYY-MM and turns yellow for any other month.
        If creatbox.Text <> Mid(Str(Year(Now)), 2, 4) + "-" + Microsoft.VisualBasic.Right("0" + LTrim(Str(Month(Now))), 2) Then
            creatbox.BackColor = Color.Yellow
        Else
            creatbox.BackColor = SystemColors.ControlLight
        End If
        '--- check for new year record file ---'
        If Val(taxyear) <> loadedyear Then
            ' loadedyear is updated together with the reload, so the next month move within the
            ' same tax year does not load the file again.
            loadedyear = CInt(taxyear) : loadYearFile()
        End If
        namebox.Focus()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub dateMdnbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateMdnbut.Click
        Cursor = Cursors.WaitCursor
        '--- decrement month by one ---'
        datemonth0 = Microsoft.VisualBasic.Right("0" + LTrim(Str(Val(datemonth0) - 1)), 2)
        ' Example: month "01" minus 1 gives Str(0) = " 0", then "00", which is below 1, so the
        ' year goes down one and the month becomes "12".
        If Val(datemonth0) < 1 Then dateyear0 = LTrim(Str(Val(dateyear0) - 1)) : datemonth0 = "12"
        TaxYearSet()

        datelabel.Text = datemonth0 + datedash0 + dateyear0
        filedate0 = datemonth0 + datedash0 + dateyear0
        If todayDate0 <> filedate0 Then datelabel.BackColor = Color.Yellow Else datelabel.BackColor = Color.White

        creatbox.Text = dateyear0 + "-" + datemonth0
        If creatbox.Text <> Mid(Str(Year(Now)), 2, 4) + "-" + Microsoft.VisualBasic.Right("0" + LTrim(Str(Month(Now))), 2) Then
            creatbox.BackColor = Color.Yellow
        Else
            creatbox.BackColor = SystemColors.ControlLight
        End If
        '--- check for new year record file ---'
        If Val(taxyear) <> loadedyear Then
            loadedyear = CInt(taxyear) : loadYearFile()
        End If
        namebox.Focus()
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Leaves the form after clearing the record's lock and goes back to whichever window opened
    ''' it.
    ''' </summary>
    Private Sub exitinbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitinbut.Click

        namebox.Focus()

        '--- unlock the record being changed ---
        If newrec = 0 Then
            ' Only a change to an existing record (newrec 0) clears a lock: record FILErecnum of
            ' this month's .LG3 file is loaded, its locktag0 in temprec0 is set to "0", and it is
            ' saved again with the same arguments.
            Call loadone(filedate0 + ".LG3", 0, FILErecnum, 1, RCln)
            temprec0.locktag0 = "0"
            Call saveone(filedate0 + ".LG3", 0, FILErecnum, 1, RCln)
        End If

        savename = 0
        savenamebut.BackColor = Color.Transparent

        ' listreturn is cleared here, so a later exit that did not come from the search list goes
        ' to the main window.
        If listreturn = 1 Then        '----- return to the search list form -----'
            listreturn = 0
            listForm.Show() : Me.Hide()
        Else                        '--- return to the main window ---'
            abkform.Show() : Me.Hide()    '--- returning to main window ---'
        End If

    End Sub

    ''' <summary>
    ''' Opens the category dialog with the main panel disabled, then refreshes the labels for
    ''' whichever category is current afterwards.
    ''' </summary>
    Private Sub catbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles catbut.Click
        Dim catnumsave%

        catnumsave = catnum
        mainpanel.Enabled = False
        catform.ShowDialog()
        Me.BringToFront() : mainpanel.Enabled = True
        ' A zero catnum after the dialog means nothing was chosen, so the category saved before it
        ' opened stays.
        If catnum = 0 Then catnum = catnumsave
        catchangerefresh()
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
        catnumlabel.Text = Str(catnum)
        TaxLabel.Text = " The default Tax percentage = " & AllSetup0.taxdefault0
        personlabel.Text = " The default Personal percentage = " & cat0(catnum).catper0
        namebox.Focus()

    End Sub

    ''' <summary>
    ''' Handles both the Yes and the No button of the deposit choice, reading depyesbut to tell
    ''' which one is set.
    ''' </summary>
    Private Sub depyesbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles depyesbut.Click, depNObut.Click
        If depyesbut.Checked = True Then
            ' If the label shows a deposit number different from the loaded list's record
            ' deposENDI, the user is asked first; No leaves everything as it was.
            If Trim(deposlabel.Text) <> "" And Val(deposit0(deposENDI).deposnum0) <> Val(deposlabel.Text) Then
                If MsgBox("Do you wish to change to the current deposit List", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Change deposit list") = MsgBoxResult.No Then Exit Sub
            End If
            bknamebox.Enabled = True : bknamebox.BackColor = Color.White
            bkbranchbox.Enabled = True : bkbranchbox.BackColor = Color.White
            bkacctbox.Enabled = True : bkacctbox.BackColor = Color.White
            If UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Or UCase(Trim(cqhbox.Text)) = "EFTPOS" Or UCase(Trim(cqhbox.Text)) = "CARD" Then MsgBox("It is not recommended to put Cards, Direct Deposits and EFTPOS on the Deposit list. ")
            ' The bank number is padded to two digits so the deposit file is named taxyear &
            ' "DL05.led" for bank 5.
            bankbox.Text = Format(Val(bankbox.Text), "#00")
            ' The deposit number of the loaded list's record deposENDI is then shown on the label.
            Call LOADFile(taxyear + "DL" + Trim(bankbox.Text) + ".led", deposENDI, 7, depln)
            deposlabel.Text = deposit0(deposENDI).deposnum0
            If Trim(bkacctbox.Text) = "" Then bkacctbox.Text = Trim(namebox.Text)
        Else
            ' With No, the bank fields close, except for a CARD entry in a category above 100,
            ' whose card details still need them.
            If UCase(Trim(cqhbox.Text)) <> "CARD" Or catnum < 101 Then
                bknamebox.Enabled = False : bknamebox.BackColor = RGB(247, 237, 202)
                bkbranchbox.Enabled = False : bkbranchbox.BackColor = RGB(247, 237, 202)
                bkacctbox.Enabled = False : bkacctbox.BackColor = RGB(247, 237, 202)
            End If
            deposlabel.Text = " "
        End If
    End Sub

    ''' <summary>
    ''' Checks the entry before opening the funds transfer panel: the amount must be nonzero, the
    ''' tax and personal amounts zero and a bank chosen.
    ''' </summary>
    Private Sub fundsbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fundsbut.Click
        On Error Resume Next
        If Val(amtbox.Text) = 0 Then MsgBox(" You can not continue without an Amount ") : amtbox.Focus() : Exit Sub
        ' The boxes are zeroed but the handler still exits, so the panel opens only on the next
        ' press.
        If Val(taxbox.Text) <> 0 Or Val(personbox.Text) <> 0 Then MsgBox(" You must Not have an Amount in the Tax and Personal boxes, They will now be set to zero. ") : personbox.Text = "0" : taxbox.Text = "0" : taxbox.Focus() : Exit Sub
        If Trim(bankbox.Text) = "" Then MsgBox(" You must enter an Bank Number into the Bank Box. ") : bankbox.Focus() : Exit Sub
        personbox.Text = "0" : taxbox.Text = "0"
        If recyesbut.Checked = True Then
            MsgBox(" A Funds Transfer can not be Reconciled at this time. Please reconcile from Bank Reports later")
        End If
        recyesbut.Checked = False
        mainpanel.Enabled = False : fundspanel.Visible = True
        banklist.Top = 281 : banklist.Left = 186 : banklist.Visible = True
        ' The second bank defaults to 1 when empty; banklist is shown beside it for picking.
        If bank2box.Text = "" Then bank2box.Text = "1"
        banklist.BringToFront() : bank2box.Focus()
    End Sub

    Private Sub exitfundsbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitfundsbut.Click
        mainpanel.Enabled = True : fundspanel.Visible = False : banklist.Visible = False
    End Sub

    ''' <summary>
    ''' Places banklist just below helpbox whenever the bank box gets focus.
    ''' </summary>
    Private Sub bankbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.Enter
        banklist.Top = 42 + helpbox.Top
        banklist.Left = helpbox.Left
        banklist.Visible = True
    End Sub

    ''' <summary>
    ''' Closes the funds panel when it is open; otherwise leaves the whole form through
    ''' exitinbut_Click.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        If fundspanel.Visible = True Then
            exitfundsbut_Click(0, e)
        Else
            exitinbut_Click(0, e)
        End If
    End Sub

    ''' <summary>
    ''' Shared by the entry boxes: any box but bankbox hides banklist, F12 in bankbox moves focus
    ''' into the list, and SuppressKeyPress stops Enter, Down and Up from also reaching the box.
    ''' </summary>
    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles namebox.KeyDown, desbox.KeyDown, invbox.KeyDown, ordbox.KeyDown, bankbox.KeyDown, amtbox.KeyDown, taxbox.KeyDown, personbox.KeyDown, creatbox.KeyDown, bknamebox.KeyDown, bkbranchbox.KeyDown, bkacctbox.KeyDown
        If sender.name.ToString <> "bankbox" Then banklist.Visible = False
        If sender.name.ToString = "bankbox" And e.KeyData = Keys.F12 Then e.SuppressKeyPress = True : banklist.Focus()
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(CType(sender, Control), True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(CType(sender, Control), False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' A zero or out-of-range day becomes today's day and a day from 1 to 31 is padded ("7" becomes
    ''' "07"); 31 is accepted whatever the month. Yellow marks a day other than today.
    ''' </summary>
    Private Sub daybox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles daybox.Leave
        If Val(daybox.Text) = 0 Then daybox.Text = Format(DateAndTime.Day(Now), "#00")
        If Val(daybox.Text) < 1 Or Val(daybox.Text) > 31 Then
            daybox.Text = Format(DateAndTime.Day(Now), "#00")
        End If

        daybox.Text = Format(Val(daybox.Text), "#00")
        If Val(daybox.Text) <> DateAndTime.Day(Now) Then
            daybox.BackColor = System.Drawing.Color.Yellow
        Else
            daybox.BackColor = System.Drawing.Color.White
        End If
    End Sub

    ''' <summary>
    ''' Accepts only YYYY-MM with a year from 2000 to 2200 and a month from 1 to 12, and pads the
    ''' month, so "YYYY-3" becomes "YYYY-03".
    ''' </summary>
    Private Sub creatbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles creatbox.Leave
        On Error Resume Next
        creatbox.Text = Trim(creatbox.Text)
        If Val(Mid(creatbox.Text, 1, 4)) < 2000 Or Val(Mid(creatbox.Text, 1, 4)) > 2200 Then GoTo wrongdate
        If Val(Mid(creatbox.Text & " ", 6, 2)) > 12 Or Val(Mid(creatbox.Text & " ", 6, 2)) < 1 Then GoTo wrongdate
        creatbox.Text = Mid(creatbox.Text & " ", 1, 4) & "-" & Format(Val(Mid(creatbox.Text & " ", 6, 2)), "#00")
        If Trim(creatbox.Text) <> Mid(Str(Year(Now)), 2, 4) & "-" & Strings.Right("0" & LTrim(Str(Month(Now))), 2) Then
            creatbox.BackColor = Color.Yellow
        Else
            creatbox.BackColor = SystemColors.ControlLight
        End If
        Exit Sub
' A new record gets the year and month of filedate0 (with a one-character datedash0 the year
' starts at position 4); a changed record gets them from temprec0.crdate0, held as YYYYMM.
wrongdate:
        MsgBox("Creation Date is not valid.  YYYY-MM")
        If newrec = 1 Then
            creatbox.Text = Mid(filedate0, 4, 4) & "-" & Mid(filedate0, 1, 2)
        Else
            creatbox.Text = Mid(temprec0.crdate0, 1, 4) & "-" & Mid(temprec0.crdate0, 5, 2)
        End If
        creatbox.Focus()

    End Sub

    ''' <summary>
    ''' Below category 101 the offered cheque number is the chosen bank's last cheque, and the help
    ''' text shows the Same and Next numbers from it.
    ''' </summary>
    Private Sub cqhbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.Enter
        If catnum < 101 Then chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))
        banklist.Visible = False
        helpbox.Text = vbCr & "Blank - Cash" & vbCr & "S - Same = " & Val(chknum) & vbCr & "N - Next = " & Str(Val(chknum) + 1) & vbCr & "[+] = Plus 1 " & vbCr & "[-] = Less 1 " & vbCr & "C - Creit Card" & vbCr & "E - Eftpos     " & vbCr & "D - Direct Deposit"

    End Sub

    ''' <summary>
    ''' Expands the one-letter shortcuts: blank becomes CASH, and C, D and E become CARD, DDeposit
    ''' and EFTPOS.
    ''' </summary>
    Private Sub cqhbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.Leave
        helpbox.Text = ""
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
        If UCase(Trim(cqhbox.Text)) = "C" Then cqhbox.Text = "CARD"
        If UCase(Trim(cqhbox.Text)) = "D" Then cqhbox.Text = "DDeposit"
        If UCase(Trim(cqhbox.Text)) = "E" Then cqhbox.Text = "EFTPOS"

        ' A card entry in a category above 100 reuses the bank fields for the card's date, ID and
        ' number.
        If UCase(Trim(cqhbox.Text)) = "CARD" And catnum > 100 Then
            Label19.Text = "Card Date && ID."
            Label18.Text = "Card Number"
            bknamebox.Enabled = True
            bknamebox.BackColor = Color.White
            bkbranchbox.Enabled = True
            bkbranchbox.BackColor = Color.White
            bkacctbox.Enabled = True
            bkacctbox.BackColor = Color.White
        Else
            Label19.Text = "Bank Branch"
            Label18.Text = "Bank Name"
            ' When a deposit list is chosen, the bank fields stay open for its details.
            If depyesbut.Checked Then
            Else
                bknamebox.Enabled = False
                bknamebox.BackColor = RGB(247, 237, 202)
                bkbranchbox.Enabled = False
                bkbranchbox.BackColor = RGB(247, 237, 202)
                bkacctbox.Enabled = False
                bkacctbox.BackColor = RGB(247, 237, 202)
            End If

        End If

        ' Only a numeric entry counts as a cheque, since Val of CASH or CARD is 0. For a new
        ' record, a category above 100 keeps it in chknum; a lower category saves it to the bank's
        ' record in bank.fil as banklastchq0, which cqhbox_Enter reads next time.
        If Val(cqhbox.Text) <> 0 Then
            If catnum > 100 Then
                If newrec = 1 Then chknum = Trim(cqhbox.Text)
            Else
                If newrec = 1 Then
                    bank0(Val(bankbox.Text)).banklastchq0 = Trim(Str(Val(cqhbox.Text)))
                    saveone("bank.fil", 40, Val(bankbox.Text), 8, bkln)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Val stops at the first comma or dollar sign: Val("1,200") is 1, so such input is refused
    ''' here.
    ''' </summary>
    Private Sub amtbox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amtbox.Leave
        On Error Resume Next
        If InStr(amtbox.Text, ",") > 0 Or InStr(amtbox.Text, "$") > 0 Then
            Beep()
            MsgBox(" Do not use a [ , ] or [ $ ] in the numbers ", , "TYPING ERROR")
            amtbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Pressing C fills the tax contained in a tax-inclusive amount: amount / (100 + rate) * rate,
    ''' so 110 at a rate of 10 gives 10.00.
    ''' </summary>
    Private Sub taxbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles taxbox.KeyUp

        If e.KeyCode = Keys.C Then
            If Val(amtbox.Text) <> 0 Then
                taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
            Else
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the box's help from its Tag and sends focus back to the amount while that is empty.
    ''' </summary>
    Private Sub taxbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxbox.Enter, personbox.Enter
        banklist.Visible = False
        helpbox.Text = sender.tag
        If Val(amtbox.Text) = 0 Then
            MsgBox(" No Total Amount was entered ", MsgBoxStyle.Critical)
            amtbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A typed "C" is expanded as in the KeyUp handler; any other tax that differs from the
    ''' computed amount leads to a check of the BAS codes in the category label.
    ''' </summary>
    Private Sub taxbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxbox.Leave
        If UCase(Trim(taxbox.Text)) = "C" Then
            If Val(amtbox.Text) <> 0 Then taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
        End If
        ' Both sides are rounded to two places, so 10 against 110 / 110 * 10 formatted as "10.00"
        ' counts as equal and gives no warning.
        If Val(taxbox.Text) <> Val(Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")) Then
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G13") = 0 And InStr(catnamelabel.Text, "G14") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G14 or G13")
                End If
            End If
            ' The trailing space in "G1 " keeps codes such as G10 to G15 from matching.
            If InStr(catnamelabel.Text, "G1 ") > 0 Then
                If InStr(catnamelabel.Text, "G3") = 0 And InStr(catnamelabel.Text, "G4") = 0 And InStr(catnamelabel.Text, "G2") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G4 or G3 or if exporting a G2")
                End If
            End If


        End If
    End Sub

    Private Sub personbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles personbox.KeyUp
        If e.KeyCode = Keys.C Then
            If Val(amtbox.Text) <> 0 Then
                I = Val(cat0(catnum).catper0)
                personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
            Else
            End If
        End If

    End Sub

    ''' <summary>
    ''' A typed "C" is expanded the same way; a nonzero personal amount then needs a G15 beside G10
    ''' or G11, and a G7 beside G1.
    ''' </summary>
    Private Sub personbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles personbox.Leave
        If UCase(Trim(personbox.Text)) = "C" Then
            If Val(amtbox.Text) <> 0 Then
                I = Val(cat0(catnum).catper0)
                personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
            End If
        End If
        If Val(personbox.Text) <> 0 Then
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G15") = 0 Then MsgBox("Your GST/BAS Codes may not be correct !  Add a G15 ")
            End If
            If InStr(catnamelabel.Text, "G1 ") > 0 And InStr(catnamelabel.Text, "G7 ") = 0 Then MsgBox("Personal Injection Income should be entered seperatley with No BAS Codes -OR- Have a G7 code")
        End If


    End Sub

    ''' <summary>
    ''' crdch makes the warning appear only once, on the first entry to the box.
    ''' </summary>
    Private Sub creatbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles creatbox.Enter
        If crdch = 0 Then MsgBox("Creation Date Should not be changed but if you do. Use this format only  YYYY-MM  eg. 2006-06")
        crdch = 1
    End Sub

    Private Sub recyesbut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles recyesbut.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

    End Sub

    Private Sub depyesbut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles depyesbut.KeyDown, depNObut.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    Private Sub bankbox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bankbox.MouseClick
        banklist.Top = 42 + helpbox.Top
        banklist.Left = helpbox.Left
        banklist.Visible = True
    End Sub

    Private Sub inputform_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, namebox.MouseEnter, Label1.MouseEnter, catnamelabel.MouseEnter, catnumlabel.MouseEnter, Label7.MouseEnter, desbox.MouseEnter, Label8.MouseEnter, invbox.MouseEnter, Label9.MouseEnter, ordbox.MouseEnter, Label10.MouseEnter, daybox.MouseEnter, banklabel.MouseEnter, bankbox.MouseEnter, Label12.MouseEnter, Label13.MouseEnter, amtbox.MouseEnter, Label14.MouseEnter, taxbox.MouseEnter, Label15.MouseEnter, personbox.MouseEnter, Label16.MouseEnter, Label17.MouseEnter, creatbox.MouseEnter, Label18.MouseEnter, bknamebox.MouseEnter, Label19.MouseEnter, bkbranchbox.MouseEnter, Label20.MouseEnter, bkacctbox.MouseEnter, DepRemitLabel.MouseEnter, depyesbut.MouseEnter, depNObut.MouseEnter, deposlabel.MouseEnter, recyesbut.MouseEnter, Label11.MouseEnter, bank2box.Enter, bank2box.MouseEnter

        helpbox.Text = sender.tag
    End Sub

    Private Sub inputform_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter, namebox.Enter, desbox.Enter, invbox.Enter, ordbox.Enter, daybox.Enter, amtbox.Enter, bknamebox.Enter, bkbranchbox.Enter, bkacctbox.Enter
        banklist.Visible = False
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Keeps the banklist selection on the typed number, bank n being row n - 1; numbers outside 1
    ''' to 40 leave it as it is.
    ''' </summary>
    Private Sub bankbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bankbox.KeyUp
        ' Bank numbers run from 1 to 40, and the list index is the number minus 1.
        If Val(bankbox.Text) > 40 Or Val(bankbox.Text) < 1 Then Exit Sub
        banklistindex = CInt(Val(bankbox.Text)) - 1
        banklist.Items.Item(banklistindex).Focused = True
        banklist.Items.Item(banklistindex).Selected = True
        banklist.EnsureVisible(banklistindex)
    End Sub

    ''' <summary>
    ''' A number outside 1 to 40 is cleared and focus returns to the box.
    ''' </summary>
    Private Sub bankbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.Leave
        If Val(bankbox.Text) > 40 Or Val(bankbox.Text) < 1 Then
            bankbox.Text = ""
            Beep()
            bankbox.Focus()
        End If

        ' A locked bank cannot be reconciled, so the reconcile panel is disabled and its box
        ' unchecked.
        If Val(bank0(Val(bankbox.Text)).reconlock0) = 1 Then
            reconpanel.Enabled = False
            reconpanel.BackColor = RGB(247, 237, 202)
            recyesbut.Checked = False
        Else
            reconpanel.Enabled = True
            reconpanel.BackColor = Color.White
        End If


        ' For a new record in a category above 100 with a deposit list chosen, the bank fields
        ' open and that bank's deposit list is loaded to show its number.
        If depyesbut.Checked = True And catnum > 100 And newrec = 1 Then
            bknamebox.Enabled = True
            bknamebox.BackColor = Color.White
            bkbranchbox.Enabled = True
            bkbranchbox.BackColor = Color.White
            bkacctbox.Enabled = True
            bkacctbox.BackColor = Color.White

            bankbox.Text = Format(Val(bankbox.Text), "#00")
            LOADFile(taxyear & "DL" & Trim(bankbox.Text) & ".led", deposENDI, 7, depln)

            deposlabel.Text = deposit0(deposENDI).deposnum0
        ElseIf catnum > 100 And newrec = 1 Then
            deposlabel.Text = " "
        End If

    End Sub

    ''' <summary>
    ''' Keeps the box to at most two characters with a value of 40 or less: "41" and "123" are both
    ''' cleared. Setting Text here raises this event again with "", which passes.
    ''' </summary>
    Private Sub bankbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.TextChanged
        If Val(Mid(bankbox.Text, 1, 2)) > 40 Then bankbox.Text = "" : Beep()
        If Len(Trim(bankbox.Text)) > 2 Then bankbox.Text = "" : Beep()

    End Sub

    Private Sub bank2box_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bank2box.KeyUp

        If Val(bank2box.Text) > 40 Or Val(bank2box.Text) < 1 Then Exit Sub

        banklistindex = CInt(Val(bank2box.Text)) - 1
        banklist.Items.Item(banklistindex).Focused = True
        banklist.Items.Item(banklistindex).Selected = True
        banklist.EnsureVisible(banklistindex)
    End Sub

    Private Sub bank2box_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bank2box.TextChanged
        If Val(Mid(bank2box.Text, 1, 2)) > 40 Then bank2box.Text = "" : Beep()
        If Len(Trim(bank2box.Text)) > 2 Then bank2box.Text = "" : Beep()

    End Sub

    Private Sub bank2box_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bank2box.Leave
        If Val(bank2box.Text) > 40 Or Val(bank2box.Text) < 1 Then bank2box.Text = "" : Beep() : bank2box.Focus()
    End Sub

    ''' <summary>
    ''' Tab returns to the bank box of the active panel and Return copies the first two characters
    ''' of the focused row there. Digit keys add to keysfind and select the first row whose trimmed
    ''' text starts with it; Space starts keysfind over.
    ''' </summary>
    Private Sub banklist_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles banklist.KeyDown
        Dim J As Integer
        Dim findoff As Integer
        If e.KeyData = Keys.Tab And fundspanel.Visible = True Then e.SuppressKeyPress = True : bank2box.Focus() : Exit Sub
        If e.KeyData = Keys.Tab And mainpanel.Enabled = True Then e.SuppressKeyPress = True : bankbox.Focus() : Exit Sub

        If (e.KeyData = Keys.Return) Then
            If fundspanel.Visible = True Then bank2box.Text = Mid(banklist.FocusedItem.Text, 1, 2) : bank2box.Focus()
            If mainpanel.Enabled = True Then bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2) : bankbox.Focus()
            Exit Sub
        End If
        If e.KeyData = Keys.Space Then keysfind = "" : helpbox.Text = ""
        ' Only the main row digit keys 0 to 9 (codes 48 to 57) search; for those, Chr(e.KeyData)
        ' is the digit itself.
        If e.KeyValue < 48 Or e.KeyValue > 57 Then Exit Sub
        keysfind = keysfind & Chr(e.KeyData)

        e.SuppressKeyPress = True
        findoff = 0
trynext:
        helpbox.Text = keysfind
        banklist.BeginUpdate()
        H = -1
        For I = H + 1 To banklist.Items.Count - 1
            If Strings.Left(Trim(banklist.Items(I).Text) & Space(30), Len(keysfind)) = keysfind Then
                H = I : J = I : Exit For
            End If
        Next
        ' J stays 0 when nothing matches, so the first row is selected before the retry below.
        banklist.Items(J).Focused = True
        banklist.Items(J).Selected = True

        banklist.EndUpdate()
        banklist.Focus()
        banklist.EnsureVisible(J)
        ' On no match the search is retried once with only the last digit: after "4", typing "5"
        ' gives "45", which matches nothing, so a beep sounds and "5" is searched.
        If H = -1 And findoff = 0 Then keysfind = Chr(e.KeyData) : findoff = 1 : Beep() : GoTo trynext
    End Sub

    ''' <summary>
    ''' F12 moves into banklist; Return and Down go forward, Up goes back.
    ''' </summary>
    Private Sub bank2box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bank2box.KeyDown
        If e.KeyData = Keys.F12 Then e.SuppressKeyPress = True : banklist.Focus() : Exit Sub
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Runs on a single click; an empty reply keeps the shown deposit number.
    ''' </summary>
    Private Sub deposlabel_doubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles deposlabel.Click

        'usefull for many accounts when you want a chg a deposit number
        Rub = InputBox("The Deposit and or Remittance number should not be changed", , deposlabel.Text)
        If Rub <> "" Then deposlabel.Text = Rub

    End Sub
    Private Sub AccountBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AccountBox.KeyDown, bulkDepBox.KeyDown, recdateBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    ' Saves as okbut does, but the category dialog does not open again for a next entry.
    Private Sub okdoneBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okdoneBut.Click
        ' recDone is set before okbut_Click runs, so that handler can read it during the save.
        recDone = 1
        okbut_Click(sender, e)
    End Sub

End Class
End Namespace
