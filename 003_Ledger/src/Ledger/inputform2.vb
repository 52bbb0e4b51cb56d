' Prepares the ledger's record entry form each time it is shown, steered by the shared newrec
' mode. Modes 1 and 10 set up a new record, with 10 prefilling it from bankinrec0 and then
' switching to 1. Mode 5 sets up a collated record, and any other mode loads temprec0 for
' changing. Load sets the fixed layout once, while VisibleChanged rebuilds every field on each
' show and uses catchangerefresh to switch between the deposit side (catnum above 100) and the
' charge side. A second VisibleChanged handler gives a modal form that hid itself a Cancel result.
Namespace Ledger
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Private Sub inputform_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The title joins the current directory with bizName.
        Me.Text = CurDir() & "\ Ledger - " & bizName
        mainpanel.Dock = DockStyle.Fill
        ' The windowsXP0 flag "1" turns the bank list grid lines off, and any other value turns
        ' them on.
        If Utilfile0.windowsXP0 = "1" Then
            banklist.GridLines = False
        Else : banklist.GridLines = True
        End If
        mainpanel.Enabled = True
        fundspanel.Visible = False
        ' fundspanel and CollPanel share the same position, so they overlap when shown.
        fundspanel.Top = 125
        fundspanel.Left = 160
        CollPanel.Top = 125
        CollPanel.Left = 160
    End Sub

    Private Sub inputform_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Hiding also raises this event, so the early exit keeps a hidden form's fields from being
        ' reset.
        If Not Visible Then Exit Sub
        ' Under Mono, ShowDialog of a form that was shown before (add/change) disables the form itself.
        Me.Enabled = True
        ' A collation (newrec 5) that totals below zero cannot be paid as one bill: CollPanel offers
        ' a funds transfer or deleting it.
        CollPanel.Visible = newrec = 5 And Val(temprec0.RecTot0) < 0
        ' While CollPanel shows, the main panel is locked so only CollPanel's choices can be used.
        mainpanel.Enabled = Not CollPanel.Visible
        If newrec = 0 Or newrec = 5 Then
            okbut.Visible = False
        Else : okbut.Visible = True
        End If
        AccountBox.Focus()
        ' The save-name choice is cleared on every show.
        savename = 0
        savenamebut.BackColor = Color.Transparent
        Me.Width = 665
        Me.Height = 715
        datelabel.Text = datemonth0 & datedash0 & dateyear0
        filedate0 = datemonth0 & datedash0 & dateyear0
        ' Yellow marks a working date that differs from today.
        If todayDate0 <> filedate0 Then : datelabel.BackColor = Color.Yellow : Else : datelabel.BackColor = Color.White
        End If
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
        catnumlabel.Text = Str(catnum)
        TaxLabel.Text = "G.S.Tax percentage = " & AllSetup0.taxdefault0
        personlabel.Text = "Personal percentage = " & cat0(catnum).catper0
        ' bankdate0 packs 40 ten-character statement dates. For example, I = 2 copies characters
        ' 21 to 30 into statementDateAray(3), so slot 0 is never filled here.
        For I = 0 To 39
            statementDateAray(I + 1) = Mid(AllSetup0.bankdate0, 10 * I + 1, 10)
        Next I
        If newrec = 1 Or newrec = 10 Then ' change/new record screen
            temprec0.bulkdep0 = " "
            dateMdnbut.Visible = True
            dateMupbut.Visible = True
            lastlabel.Text = lastrecin
            topLabel.Text = "  New Record"
            printBut.Visible = False
            deposlabel.Text = ""
            loadbanklist()
            ' A category default bank wins over the bank box, and the warning appears only when
            ' they differ.
            If CInt(Val(cat0(catnum).defBank0)) > 0 Then
                If Val(cat0(catnum).defBank0) <> Val(bankbox.Text) Then
                    bankbox.Text = Trim(cat0(catnum).defBank0)
                    MsgBox("Warning Check Bank Number is Ok!" & vbCr & "Bank has been set to the Category's default bank.")
                End If
                banknum = Val(cat0(catnum).defBank0)
            End If
            ' Banks run 1 to 40 and the list index is zero-based, so bank 7 selects row 6. Any
            ' other value falls back to bank 1.
            If banknum > 0 And banknum < 41 Then
                banklistindex = banknum - 1
                bankbox.Text = Trim(Str(banknum))
            Else
                banknum = 1
                banklistindex = 0
                bankbox.Text = "1"
            End If
            ' The list must already hold the row, so loadbanklist has to run before this
            ' selection.
            banklist.Items(banklistindex).Focused = True
            banklist.Items(banklistindex).Selected = True
            catchangerefresh()
            ' A reconcile-locked bank disables the reconcile panel. Otherwise a bank-import record
            ' (mode 10) starts out marked reconciled.
            If Val(bank0(Val(bankbox.Text)).reconlock0) = 1 Then
                reconpanel.Enabled = False
                reconpanel.BackColor = RGB(247, 237, 202)
                recyesbut.Checked = False
                cleardatebut.Visible = True
            Else
                recyesbut.Checked = False
                If newrec = 10 Then : recyesbut.Checked = True
                End If
                reconpanel.Enabled = True
                reconpanel.BackColor = RGB(241, 221, 158)
                cleardatebut.Visible = False
            End If
            custnum = 0
            AccountBox.Text = "0"
            ' A cheque number above 1 is advanced by one, so "124" becomes "125". A blank value or
            ' 1 clears the box.
            If Val(cqhbox.Text) > 1 Then
                cqhbox.Text = (Val(cqhbox.Text) + 1).ToString
            Else : cqhbox.Text = ""
            End If
            If newrec = 10 Then
                namebox.Text = Trim(bankinrec0(bkrecnum).nam0)
                desbox.Text = Trim(bankinrec0(bkrecnum).dis0)
                cqhbox.Text = "Rec-Bank"
                ' Categories up to 100 show the bank total negated (-12.50 shows as 12.50, 30 as
                ' -30.00), while categories above 100 keep the sign.
                If Val(bankinrec0(bkrecnum).RecTot0) < 0 Then
                    If catnum > 100 Then
                        amtbox.Text = Format(Val(bankinrec0(bkrecnum).RecTot0), "0.00")
                    Else : amtbox.Text = Format(Math.Abs(Val(bankinrec0(bkrecnum).RecTot0)), "0.00")
                    End If
                Else
                    If catnum < 101 Then
                        amtbox.Text = Format(-Val(bankinrec0(bkrecnum).RecTot0), "0.00")
                    Else : amtbox.Text = Format(Val(bankinrec0(bkrecnum).RecTot0), "0.00")
                    End If
                End If
                ' The imported day is used only when it falls in the working month; otherwise
                ' today's day is used.
                If Val(bankinrec0(bkrecnum).mon0) = Val(datemonth0) Then
                    daybox.Text = Format(Val(bankinrec0(bkrecnum).day0), "#00")
                Else : daybox.Text = Format(DateAndTime.Day(Now), "#00")
                End If
                ' From here on the record is handled as an ordinary new one. catchangerefresh
                ' already ran under mode 10, so its mode-1 deposit lookup did not apply on this
                ' show.
                newrec = 1
            Else
                namebox.Text = ""
                desbox.Text = ""
                amtbox.Text = ""
                If Trim(daybox.Text) = "" Then
                    daybox.Text = Format(DateAndTime.Day(Now), "#00")
                End If
            End If
            invbox.Text = ""
            ordbox.Text = ""
            Label19.Text = "Bank Branch"
            Label18.Text = "Bank Name"
            Label20.Text = "Account Name"
            ' "c" appears when the category has a personal percentage. askPersonal0 = 2 forces 0,
            ' and 1 computes the share from a non-zero amount.
            If Val(cat0(catnum).catper0) <> 0 Then
                personbox.Text = "c"
            Else : personbox.Text = "0"
            End If
            If Val(cat0(catnum).askPersonal0) = 2 Then : personbox.Text = "0" '  0 = zero
            End If
            If Val(amtbox.Text) <> 0 Then    ' ****    auto calc personal    ****
                If Val(cat0(catnum).askPersonal0) = 1 Then
                    I = Val(cat0(catnum).catper0)
                    ' For example, amount 200 with catper0 15 gives 30.00.
                    personbox.Text = Format((Val(amtbox.Text) * (I / 100)), "0.00")
                End If
            End If
            taxbox.Text = "c"
            If Val(cat0(catnum).asktax0) = 2 Then : taxbox.Text = "0"
            End If
            If Val(amtbox.Text) <> 0 Then    ' ****  auto calc tax portion  ****
                If Val(cat0(catnum).asktax0) = 1 Then
                    ' The amount is treated as tax-inclusive, so 105 at a 5 percent default gives
                    ' 105 / 105 * 5 = 5.00.
                    taxbox.Text = Format((((Val(amtbox.Text)) / (100 + Val(AllSetup0.taxdefault0))) * Val(AllSetup0.taxdefault0)), "0.00")
                End If
            End If
            ' This replaces the "0" set above.
            AccountBox.Text = "00000"
            creatbox.Text = dateyear0 & "-" & datemonth0
            ' Str puts a leading space before the year, hence Mid from position 2. The box turns
            ' yellow when the working year-month is not the current calendar month.
            If creatbox.Text <> Mid(Str(Year(Now)), 2, 4) & "-" & Strings.Right("0" & LTrim(Str(Month(Now))), 2) Then
                creatbox.BackColor = Color.Yellow
            Else : creatbox.BackColor = SystemColors.ControlLight
            End If
            bknamebox.Text = ""
            bkbranchbox.Text = ""
            bkacctbox.Text = ""
            bulkDepBox.Text = ""
        Else ' change existing record
            dateMdnbut.Visible = False
            dateMupbut.Visible = False
            fundsbut.Enabled = False
            lastlabel.Text = " "
            topLabel.Text = "  Change Record"
            ' A collation gets fixed cheque text, an order note carrying listcount, and a bulk
            ' deposit equal to its total.
            If newrec = 5 Then
                topLabel.Text = " Collate Record"
                printBut.Visible = False
                temprec0.chk0 = "Collated"
                cqhbox.Text = Trim(temprec0.chk0)
                temprec0.order0 = "Coll x " & listcount.ToString
                ordbox.Text = temprec0.order0
                temprec0.bulkdep0 = temprec0.RecTot0
                bulkDepBox.Text = temprec0.bulkdep0
            Else
                printBut.Visible = True
                cqhbox.Text = Trim(temprec0.chk0)
                ordbox.Text = Trim(temprec0.order0)
                bulkDepBox.Text = Trim(temprec0.bulkdep0)
            End If
            catchangerefresh()
            loadbanklist()
            ' This branch takes the bank from the stored record rather than from the category
            ' default.
            If Val(temprec0.BANK0) > 0 And Val(temprec0.BANK0) < 41 Then
                banklistindex = CInt(Val(temprec0.BANK0)) - 1
                bankbox.Text = temprec0.BANK0
            Else
                banknum = 1
                banklistindex = 0
                bankbox.Text = Trim(Str(banknum))
            End If
            banklist.Items(banklistindex).Focused = True
            banklist.Items(banklistindex).Selected = True
            If Val(bank0(Val(bankbox.Text)).reconlock0) = 1 Then
                reconpanel.Enabled = False
                reconpanel.BackColor = RGB(247, 237, 202)
            Else
                reconpanel.Enabled = True
                reconpanel.BackColor = RGB(241, 221, 158)
            End If
            ' bkrec0 "1" marks a record as reconciled.
            If temprec0.bkrec0 = "1" Then
                recyesbut.Checked = True
            Else : recyesbut.Checked = False
            End If
            ' Credit categories show their deposit number, but a collation drops any deposit link.
            ' Charges show the remittance instead.
            If catnum > 100 Then
                If Val(temprec0.deposit0) > 0 Then
                    deposlabel.Text = temprec0.deposit0
                    depyesbut.Checked = True
                    If newrec = 5 Then ' = 5 collated 
                        depyesbut.Checked = False
                        temprec0.deposit0 = " "
                        deposlabel.Text = ""
                        depNObut.Checked = True
                        depospanel.Visible = False
                    End If
                Else
                    deposlabel.Text = ""
                    depNObut.Checked = True
                End If
            Else : deposlabel.Text = Trim(temprec0.remit0)
            End If
            custnum = Val(temprec0.AcctSuppNum0)
            AccountBox.Text = Trim(temprec0.AcctSuppNum0)
            namebox.Text = Trim(temprec0.nam0)
            desbox.Text = Trim(temprec0.dis0)
            invbox.Text = Trim(temprec0.inv0)
            daybox.Text = Trim(temprec0.day0)
            ' Passing the text through Val and Str normalises numbers, so "12.50" is shown as
            ' "12.5".
            amtbox.Text = Trim(Str(Val(temprec0.RecTot0)))
            personbox.Text = Trim(Str(Val(temprec0.RecPer0)))
            taxbox.Text = Trim(Str(Val(temprec0.tax0)))
            ' crdate0 is split into its first four and next two characters and joined with a dash,
            ' to match the year-month form used above.
            creatbox.Text = Mid(Trim(temprec0.crdate0), 1, 4) & "-" & Mid(Trim(temprec0.crdate0), 5, 2)
            If creatbox.Text <> dateyear0 & "-" & datemonth0 Then
                creatbox.BackColor = Color.Yellow
            Else : creatbox.BackColor = SystemColors.ControlLight
            End If
            bknamebox.Text = Trim(temprec0.bankname0)
            bkbranchbox.Text = Trim(temprec0.branchdep0)
            bkacctbox.Text = Trim(temprec0.accountdep0)
            recdateBox.Text = Trim(temprec0.reconDate0)
            AccountBox.Text = Trim(temprec0.AcctSuppNum0)
        End If
        ' For card receipts the bank-detail boxes are relabelled to hold card details.
        If UCase(Trim(cqhbox.Text)) = "CARD" And catnum > 100 Then
            Label19.Text = "Card Date && ID."
            Label18.Text = "Card Number"
            Label20.Text = "Name on Card"
        Else
            Label19.Text = "Bank Branch"
            Label18.Text = "Bank Name"
            Label20.Text = "Account Name"
        End If
        namebox.Focus()
    End Sub

    ''' <summary>
    ''' Switches the form between credit categories (catnum above 100, deposit side) and charges
    ''' (remittance side), including which bank-detail boxes can be edited. It reads newrec, so the
    ''' caller must set the mode first.
    ''' </summary>
    Sub catchangerefresh()
        If catnum > 100 Then   '  are you a credit category
            '  if newrec=0 then some one is going to set the cat# later
            If newrec = 5 Then
                ' A collation cannot be included in a deposit slip, so the deposit choice is
                ' hidden and unchecked.
                If depyesbut.Checked Then depyesbut.Checked = False
                depospanel.Visible = False
            Else
                depospanel.Visible = True
                fundsbut.Enabled = False    ' non depos cat cannot fund a deposit
            End If
            banklabel.Text = "To Bank No."
            DepRemitLabel.Text = "Include in the Deposit Slip"
            depnotelabel.Visible = True
            If depyesbut.Checked Then
                bknamebox.Enabled = True
                bknamebox.BackColor = Color.White
                bkbranchbox.Enabled = True
                bkbranchbox.BackColor = Color.White
                bkacctbox.Enabled = True
                bkacctbox.BackColor = Color.White
                If newrec = 1 Then
                    bankbox.Text = Format(Val(bankbox.Text), "#00")
                    ' The bank number is padded to two digits for the file name, so bank 3 loads
                    ' the file ending "DL03.led". The label then shows the deposit number at
                    ' deposENDI after the load.
                    LOADFile(taxyear + "DL" + Trim(bankbox.Text) + ".led", deposENDI, 7, depln)
                    deposlabel.Text = deposit0(deposENDI).deposnum0
                End If
            Else
                bknamebox.Enabled = False
                bknamebox.BackColor = RGB(247, 237, 202)
                bkbranchbox.Enabled = False
                bkbranchbox.BackColor = RGB(247, 237, 202)
                bkacctbox.Enabled = False
                bkacctbox.BackColor = RGB(247, 237, 202)
                If newrec = 1 Then : deposlabel.Text = " "
                End If
            End If
            ' Card receipts keep the detail boxes editable even when they are not part of a
            ' deposit.
            If UCase(Trim(cqhbox.Text)) = "CARD" Then  ' This over-rides the card credit account
                bknamebox.Enabled = True
                bknamebox.BackColor = Color.White
                bkbranchbox.Enabled = True
                bkbranchbox.BackColor = Color.White
                bkacctbox.Enabled = True
                bkacctbox.BackColor = Color.White
            End If
        Else ' this is a charge
            ' A charge is never part of a deposit, so the deposit choice is reset to No and
            ' hidden.
            depNObut.Checked = True
            depospanel.Visible = False
            DepRemitLabel.Text = "Included in Remittance No."
            depnotelabel.Visible = False
            ' The funds transfer button is enabled only for new charges.
            If newrec = 1 Then : fundsbut.Enabled = True
            End If
            banklabel.Text = "From Bank No."

            bknamebox.Enabled = False
            bknamebox.BackColor = RGB(247, 237, 202)
            bkbranchbox.Enabled = False
            bkbranchbox.BackColor = RGB(247, 237, 202)
            bkacctbox.Enabled = False
            bkacctbox.BackColor = RGB(247, 237, 202)
        End If
    End Sub


    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' A Cancel result is set only when a modal form hides with no result yet, so an OK or
        ' other result already chosen is kept.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
