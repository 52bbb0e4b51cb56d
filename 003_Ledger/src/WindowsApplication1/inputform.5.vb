' Runs the ledger entry form. It checks the typed fields and packs them into fixed-width text
' fields of the shared record temprec0, then writes that record to the month's ".led" file. A new
' entry is appended and an edited one overwrites record FILErecnum. okfundsbut_Click first writes
' a negated copy of the amount against a second bank, then calls okbut_Click to save the entry on
' the main bank. The two handlers share temprec0, FILErecnum, newrec, catnum, filedate0 and
' chknum. The remaining handlers give keyboard stepping for the day and cheque boxes, bank picking
' from banklist, and help text in helpbox.
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.VbStrConv
Namespace WindowsApplication1
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click

        ' Any runtime error below stops the save and is reported.
        On Error GoTo L0

        ' Val gives 0 for a blank or non-numeric box as well as for "0.00", so all of these stop
        ' the save.
        If Val(amtbox.Text) = 0 Then MsgBox(" You can not continue without an Amount ") : amtbox.Focus() : Exit Sub

        ' A tax or personal box holding only the letter C (any case, spaces trimmed) blocks the
        ' save until a number is typed there.
        If UCase(Trim(taxbox.Text)) = "C" Then MsgBox(" You must enter an Amount into the Tax Box or put in a [ 0 ]. ") : taxbox.Focus() : Exit Sub

        If UCase(Trim(personbox.Text)) = "C" Then MsgBox(" You must enter an Amount into the Personal Box or put in a [ 0 ]. ") : personbox.Focus() : Exit Sub

        If Trim(bankbox.Text) = "" Then MsgBox(" You must enter an Bank Number into the Bank Box. ") : bankbox.Focus() : Exit Sub

        namebox.Focus()

        temprec0.recnum0 = Trim(Str(FILErecnum)) & " "
        ' The category number is zero-padded to three digits, so "7" becomes "007".
        temprec0.cat0 = Format(Val(catnumlabel.Text), "000")
        temprec0.mon0 = Strings.Left(filedate0, 2)
        ' The invoice and order fields are uppercased, then padded or cut to exactly 12
        ' characters.
        temprec0.inv0 = Mid(UCase(invbox.Text) & Space(12), 1, 12)
        temprec0.order0 = Mid(UCase(ordbox.Text) & Space(12), 1, 12)
        ' The description is capitalised and lowercased after the first letter, so "RENT due"
        ' becomes "Rent due" padded to 30 characters. A blank box yields 29 spaces.
        temprec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Space(30), 2, 29))
        temprec0.nam0 = BCaseF(Trim(namebox.Text))
        temprec0.day0 = Format(Val(daybox.Text), "00")
        temprec0.BANK0 = Format(Val(bankbox.Text), "00")

        ' A blank cheque box is written back as CASH, so the form shows what gets stored.
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
        temprec0.chk0 = Mid(Trim(UCase(cqhbox.Text)) & Space(10), 1, 10)

        ' The formats keep at least eight integer digits for the amounts and six for tax. For
        ' example, 123.4 becomes "00000123.40" and a tax of 5 becomes "000005.00".
        temprec0.RecTot0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
        temprec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
        temprec0.tax0 = Trim(Format(Val(taxbox.Text), "#000000.00"))

        ' Categories above 100 store the deposit label as an eight-digit deposit number with a
        ' fixed remit field. Categories up to 100 store zeros as the deposit and the label text as
        ' remit.
        If catnum > 100 Then
            temprec0.remit0 = "0000-000"
            temprec0.deposit0 = Format(Val(deposlabel.Text), "#00000000")
        Else
            temprec0.deposit0 = "00000000"
            temprec0.remit0 = deposlabel.Text & " "
        End If

        If recyesbut.Checked = True Then temprec0.bkrec0 = "1" Else temprec0.bkrec0 = "0"
        ' Expects the creation box as YYYY-MM, taking characters 1-4 and 6-7, so the stored value
        ' is YYYYMM.
        temprec0.crdate0 = Mid(Trim(creatbox.Text), 1, 4) & Mid(Trim(creatbox.Text), 6, 2)

        ' A blank date or a year below 2000 falls back to the file's period: its last four
        ' characters as the year, then its first two as the month.
        If Trim(temprec0.crdate0) = "" Or Val(Mid(temprec0.crdate0, 1, 4)) < 2000 Then
            temprec0.crdate0 = Strings.Right(filedate0, 4) & Strings.Left(filedate0, 2)
            MsgBox(" Creation Date was changed to " & filedate0)
        End If

        temprec0.year0 = Strings.Right(filedate0, 4)
        temprec0.bankname0 = BCaseF(Trim(bknamebox.Text))
        temprec0.branchdep0 = BCaseF(Trim(bkbranchbox.Text))
        temprec0.accountdep0 = BCaseF(Trim(bkacctbox.Text))
        ' The array index stays blank here. Edited records get it set from recnum further down.
        temprec0.araynum0 = " "
        temprec0.locktag0 = "0"

        ' savename is armed by savenamebut_Click. The name and description are joined into one
        ' 60-character entry, written to LedName.bw1 at the next index, and added to the name
        ' box's autocomplete list. namebox_Leave splits such an entry back apart.
        If savename = 1 Then
            nameXinput0.name0 = Mid(temprec0.nam0 & Space(30), 1, 30) & Mid(temprec0.dis0 & Space(30), 1, 30)
            Xnameendi = Xnameendi + 1
            saveone("LedName.bw1", 0, Xnameendi, 14, xnLN)
            namebox.AutoCompleteCustomSource.Add(nameXinput0.name0)
            savename = 0
            savenamebut.BackColor = Color.Transparent
        End If

        ' New entries are appended through Savenew, and the handler stops when H comes back 0.
        ' Existing entries overwrite their record number in place.
        If newrec = 1 Then
            lastrecin = Trim(cat0(catnum).catnam0) & " / " & Trim(temprec0.nam0) & " = " & Format(temprec0.RecTot0, "currency")
            Savenew(filedate0 & ".led", H, FILErecnum, RCln)
            If H = 0 Then Exit Sub
        Else
            saveone(filedate0 & ".led", 0, FILErecnum, 1, RCln)
        End If

        ' After a new entry, the category dialog opens modally with the main panel disabled. If it
        ' returns catnum 0 the form exits; otherwise inputform_VisibleChanged is re-run for the
        ' next entry.
        If newrec = 1 Then
            mainpanel.Enabled = False
            catform.ShowDialog()
            Me.BringToFront()
            mainpanel.Enabled = True
            If catnum = 0 Then texitbut_Click(0, e) : Exit Sub
            Me.inputform_VisibleChanged(0, e)
        End If

        ' For an edit, the in-memory array slot recnum is replaced. Its index is stamped as six
        ' digits (42 becomes "000042") and the record is mirrored into temp0 at listallnum. If the
        ' edit came from the list, control goes back to it.
        If newrec = 0 Then
            rec0(recnum) = temprec0
            rec0(recnum).araynum0 = Trim(Format(recnum, "#000000"))
            temp0(listallnum) = rec0(recnum)
            If listreturn = 1 Then listreturn = 0 : listForm.Show() : Me.Hide()
        End If
        Exit Sub
' Reports the runtime error number and text. Nothing after the failing step runs.
L0:     MsgBox("The transaction could not be completed " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical)
    End Sub


    ''' <summary>
    ''' The transfer bank must be from 1 to 20 and differ from the main bank. Otherwise the handler
    ''' beeps and sends focus to the bank list.
    ''' </summary>
    Private Sub okfundsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okfundsbut.Click

        If Val(bank2box.Text) < 1 Or Val(bank2box.Text) = Val(bankbox.Text) Or Val(bank2box.Text) > 20 Then
            banklist.Focus()
            Beep()
        Else

            temprec0.recnum0 = Trim(Str(FILErecnum)) & " "
            temprec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
            temprec0.mon0 = Strings.Left(filedate0, 2)
            temprec0.inv0 = Mid(UCase(invbox.Text) & Space(12), 1, 12)
            temprec0.order0 = Mid(UCase(ordbox.Text) & Space(12), 1, 12)
            temprec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Space(30), 2, 29))
            temprec0.nam0 = BCaseF(Trim(namebox.Text)) & " "
            temprec0.day0 = Format(Val(daybox.Text), "#00")
            temprec0.BANK0 = Trim(Format(Val(bank2box.Text), "#00"))
            temprec0.chk0 = Trim(UCase(cqhbox.Text)) & " "
            If LTrim(cqhbox.Text) = "" Then temprec0.chk0 = "CASH"
            ' amt minus twice amt negates the amount, so 150 is stored as "-00000150.00" against
            ' the second bank.
            temprec0.RecTot0 = Trim(Format(Val(amtbox.Text) - Val(amtbox.Text) * 2, "#00000000.00"))
            temprec0.RecPer0 = "00000000.00"

            temprec0.tax0 = "000000.00"
            If catnum > 100 Then temprec0.remit0 = "0000-000" : temprec0.deposit0 = Format(Val(deposlabel.Text), "#00000000") Else temprec0.deposit0 = "00000000" : temprec0.remit0 = deposlabel.Text & " "
            temprec0.bkrec0 = "0"
            temprec0.crdate0 = Mid(Trim(creatbox.Text), 1, 4) + Mid(Trim(creatbox.Text), 6, 2)
            If Trim(temprec0.crdate0) = "" Or Val(Mid(temprec0.crdate0, 1, 4)) < 2000 Then
                ' Rebuilds the date from the file period (four characters from position 4 as the
                ' year, then the first two as the month). It also writes the date back into the
                ' box as YYYY-MM, so the later okbut_Click call reads a valid date.
                temprec0.crdate0 = Mid(filedate0, 4, 4) & Mid(filedate0, 1, 2)
                creatbox.Text = Mid(Trim(temprec0.crdate0), 1, 4) & "-" & Mid(Trim(temprec0.crdate0), 5, 2)
                MsgBox(" Creation Date was changed to " & filedate0)
            End If
            temprec0.year0 = Strings.Right(filedate0, 4)
            ' Bank detail fields are filled with blanks at their fixed widths of 25, 28 and 28.
            temprec0.bankname0 = Space(25)
            temprec0.branchdep0 = Space(28)
            temprec0.accountdep0 = Space(28)
            temprec0.araynum0 = "0"
            temprec0.locktag0 = "0"
            Savenew(filedate0 & ".led", H, FILErecnum, RCln)
            If H = 0 Then Exit Sub
            mainpanel.Enabled = True
            fundspanel.Visible = False
            banklist.Visible = False

            ' okbut_Click rebuilds temprec0 from the form for the main bank with the positive
            ' amount. newrec then decides whether that half is appended or overwritten.
            okbut_Click(0, e)
        End If

    End Sub


    Private Sub banklist_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banklist.MouseClick

        ' The first two characters of the clicked item are the bank number. They go into whichever
        ' box's panel is active, or into both if both conditions hold.
        If fundspanel.Visible = True Then bank2box.Text = Mid(banklist.FocusedItem.Text, 1, 2)
        If mainpanel.Enabled = True Then bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)

    End Sub

    Private Sub inputform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Escape exits and F1 opens help. Suppressing the key stops it reaching the focused
        ' control.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True

    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click

        Me.WindowState = FormWindowState.Minimized

    End Sub


    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Toggles between a 200 by 200 window and the full 708 by 638 layout.
        If Me.Height > 698 And Me.Width > 630 Then Me.Height = 200 : Me.Width = 200 Else Me.Height = 708 : Me.Width = 638

    End Sub

    Private Sub banklist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles banklist.Leave

        If mainpanel.Visible = True Then bankbox.Focus() Else bank2box.Focus()

    End Sub

    Private Sub cqhbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.MouseEnter

        ' For categories up to 100, chknum is refreshed from the chosen bank's last cheque number.
        ' Other categories keep the previous chknum shown in the hints.
        If catnum < 101 Then chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))
        helpbox.Text = "" & vbCr & "Blank - Cash" & vbCr & "S - Same = " & Val(chknum) & vbCr & "N - Next = " & Str(Val(chknum) + 1) & vbCr & "[+] = Plus 1 " & vbCr & "[-] = Less 1 " & vbCr & "C - Credit Card" & vbCr & "E - Eftpos     " & vbCr & "D - Direct Deposit"

    End Sub

    Private Sub exitinbut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitinbut.MouseLeave, catbut.MouseLeave, okbut.MouseLeave, fundsbut.MouseLeave, exitfundsbut.MouseLeave, okfundsbut.MouseLeave, exitinbut.Leave, okbut.Leave
    End Sub
    Private Sub exitinbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitinbut.MouseEnter, catbut.MouseEnter, okbut.MouseEnter, fundsbut.MouseEnter, exitfundsbut.MouseEnter, okfundsbut.MouseEnter
        ' Each of these buttons keeps its help text in its Tag.
        helpbox.Text = sender.tag
    End Sub

    Private Sub catnumlabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles catnamelabel.Click, catnumlabel.Click
        catbut_Click(sender, e)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click

        loadhelp("ledchange.htm")

    End Sub

    Private Sub daybox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles daybox.KeyDown

        banklist.Visible = False
        ' Enter and Down move to the next control, and Up moves back. Minus and plus step the day
        ' and beep rather than go below 1 or above 31.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then
            e.SuppressKeyPress = True
            If Val(daybox.Text) = 1 Then Beep() Else daybox.Text = Trim(Str(Val(daybox.Text) - 1))
        End If

        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then
            e.SuppressKeyPress = True
            If Val(daybox.Text) = 31 Then Beep() Else daybox.Text = Trim(Str(Val(daybox.Text) + 1))
        End If

    End Sub

    Private Sub cqhbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cqhbox.KeyDown

        banklist.Visible = False

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

        ' N or the keypad decimal fills in the next cheque (chknum plus 1) for categories up to
        ' 100; other categories clear the box and beep. S or F4 repeats chknum itself.
        If e.KeyCode = Keys.N Or e.KeyCode = Keys.Decimal Then
            e.SuppressKeyPress = True
            If catnum < 101 Then cqhbox.Text = Trim(Str(Val(chknum) + 1)) Else cqhbox.Text = "" : Beep()
        End If

        If e.KeyCode = Keys.S Or e.KeyCode = Keys.F4 Then e.SuppressKeyPress = True : cqhbox.Text = chknum
        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then
            e.SuppressKeyPress = True
            ' Minus beeps instead of going below 0. Plus has no upper limit.
            If Val(cqhbox.Text) = 0 Then Beep() Else cqhbox.Text = Trim(Str(Val(cqhbox.Text) - 1))
        End If
        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then e.SuppressKeyPress = True : cqhbox.Text = Trim(Str(Val(cqhbox.Text) + 1))

    End Sub

    Private Sub namebox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Leave

        ' A 60-character autocomplete entry is split here: characters 31-60 fill an empty
        ' description and the name is cut to its first 30 characters.
        If Trim(desbox.Text) = "" Then desbox.Text = Trim(Mid(namebox.Text + Space(60), 31, 30))
        namebox.Text = Trim(Mid(namebox.Text + Space(60), 1, 30))

    End Sub

    Private Sub savenamebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savenamebut.Click

        ' Only marks the name for saving; the write happens in okbut_Click, which then clears the
        ' flag and the green highlight.
        savename = 1
        savenamebut.BackColor = Color.LawnGreen
        desbox.Focus()

    End Sub

    Private Sub recyesbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles recyesbut.Enter, depNObut.Enter, depyesbut.Enter

        ' Highlights the focused option button and shows its Tag as help text. The Leave handler
        ' restores white.
        sender.backcolor = Color.DodgerBlue
        helpbox.Text = sender.tag

    End Sub
    Private Sub recyesbut_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles recyesbut.Leave, depNObut.Leave, depyesbut.Leave

        sender.backcolor = Color.White

    End Sub
End Class
End Namespace
