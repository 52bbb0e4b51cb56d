' Handles the price form's export record formatting, its markup and buy-price update buttons, the
' export/import panel setup and the buttons that launch other programs. setexport turns one entry
' of parttemp0 into the fixed-width, delimited text fields of ExportData0. The markup, buy-price
' and roll-back buttons read the shared MarkPanel controls and hand a numeric operation code plus
' the options to OptimisepartFile for FILENAME & ".Pbr", setting the shared rollBack first where
' used. Export and PDA import reuse one exportPanel and the same optional pin check, and disable
' the other panels while it is shown. Paired checkbox handlers keep conflicting rounding and price
' options from being ticked together.
Partial Public Class priceform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every ExportData0 field from record j, with delimit as the character code placed after
    ''' each field. Each field is right-padded then cut to an exact width, so the columns line up.
    ''' Nothing here writes the fields out. Any runtime error, such as a Nothing field reaching
    ''' PadRight or j outside parttemp0, jumps to label 10, which shows j and the part number.
    ''' </summary>
    Private Sub setexport(ByVal j As Integer, ByVal delimit As Integer)
        On Error GoTo 10

        ' Rub keeps the part number, behind three spaces, so the error message at label 10 can
        ' name the record.
        Rub = "   " & parttemp0(j).partnum0

        ' PadRight then Mid(…,1,15) always gives exactly 15 characters: "AB12" becomes "AB12" plus
        ' 11 spaces, and a 20 character number keeps only its first 15.
        ExportData0.partnum0 = Mid(parttemp0(j).partnum0.PadRight(15), 1, 15)
        ' Commas in part and catalog numbers become "-", and in other text fields "."; so with a
        ' comma delimiter, "AB,12" is exported as "AB-12" and cannot split the record.
        ExportData0.partnum0 = Replace(ExportData0.partnum0, ",", "-") & Chr(delimit)

        ExportData0.catalog0 = Mid(parttemp0(j).catalogNum0.PadRight(20), 1, 20)
        ExportData0.catalog0 = Replace(ExportData0.catalog0, ",", "-") & Chr(delimit)

        ExportData0.group0 = Mid(parttemp0(j).groupNam0.PadRight(15), 1, 15)
        ExportData0.group0 = Replace(ExportData0.group0, ",", ".") & Chr(delimit)

        ExportData0.des0 = Mid(parttemp0(j).partname0.PadRight(45), 1, 45)
        ExportData0.des0 = Replace(ExportData0.des0, ",", ".") & Chr(delimit)

        ExportData0.buy0 = Mid(parttemp0(j).buy0.PadRight(10), 1, 10) & Chr(delimit)
        ExportData0.cost0 = Mid(parttemp0(j).cost0.PadRight(10), 1, 10) & Chr(delimit)
        ExportData0.tax0 = Mid(parttemp0(j).tax0.PadRight(4), 1, 4) & Chr(delimit)
        ' A zero or non-numeric TaxBeforMarkup0 exports "GST". Any other value exports "NO ",
        ' padded to three characters to keep the column the same width.
        If Val(parttemp0(j).TaxBeforMarkup0) = 0 Then
            ExportData0.gst0 = "GST" & Chr(delimit)
        Else
            ExportData0.gst0 = "NO " & Chr(delimit)
        End If
        ExportData0.Wsale0 = Mid(parttemp0(j).wholeSale0.PadRight(10), 1, 10) & Chr(delimit)
        ExportData0.bulk0 = Mid(parttemp0(j).Bulk0.PadRight(10), 1, 10) & Chr(delimit)
        ExportData0.trade0 = Mid(parttemp0(j).Trade0.PadRight(10), 1, 10) & Chr(delimit)
        ExportData0.retail0 = Mid(parttemp0(j).Retail0.PadRight(10), 1, 10) & Chr(delimit)
        ExportData0.points0 = Mid(parttemp0(j).Points0.PadRight(6), 1, 6) & Chr(delimit)
        ExportData0.stock0 = Mid(parttemp0(j).Stock0.PadRight(8), 1, 8) & Chr(delimit)
        ExportData0.order0 = Mid(parttemp0(j).OnOrder0.PadRight(6), 1, 6) & Chr(delimit)
        ExportData0.pack0 = Mid(parttemp0(j).PerPack0.PadRight(6), 1, 6) & Chr(delimit)
        ExportData0.held0 = Mid(parttemp0(j).NormHeld0.PadRight(6), 1, 6) & Chr(delimit)
        ExportData0.reOrd0 = Mid(parttemp0(j).ReOrderAt0.PadRight(6), 1, 6) & Chr(delimit)

        ExportData0.bin0 = Mid(parttemp0(j).bin0.PadRight(6), 1, 6)
        ExportData0.bin0 = Replace(ExportData0.bin0, ",", ".") & Chr(delimit)

        ExportData0.supp0 = Mid(parttemp0(j).SuppAct0.PadRight(5), 1, 5) & Chr(delimit)
        ExportData0.cat0 = Mid(parttemp0(j).categoryNum0.PadRight(3), 1, 3) & Chr(delimit)
        ExportData0.weight0 = Mid(parttemp0(j).Weight0.PadRight(8), 1, 8) & Chr(delimit)
        ExportData0.Height0 = Mid(parttemp0(j).Height0.PadRight(4), 1, 4) & Chr(delimit)
        ExportData0.Width0 = Mid(parttemp0(j).Width0.PadRight(4), 1, 4) & Chr(delimit)
        ExportData0.depth0 = Mid(parttemp0(j).Thick0.PadRight(4), 1, 4) & Chr(delimit)
        ExportData0.picture0 = Mid(parttemp0(j).partpict0.PadRight(35), 1, 35) & Chr(delimit)

        ' The note is the last field, so it ends with vbCrLf instead of the delimiter and closes
        ' one record line.
        ExportData0.note0 = Mid(parttemp0(j).partnote0.PadRight(50), 1, 50)
        ExportData0.note0 = Replace(ExportData0.note0, ",", ".") & vbCrLf
        Exit Sub
10:     MsgBox("error in setexport" & j.ToString & Rub)
    End Sub

    ''' <summary>
    ''' The help box shows whatever is stored in the hovered control's Tag. The other MouseEnter
    ''' handlers below work the same way.
    ''' </summary>
    Private Sub doExportBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles doExportBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub Credbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Credbut.Click
        ' Each launcher button hands loadprogram only an executable name, with the same 0 and " "
        ' arguments.
        Call loadprogram("creditors.exe", 0, " ")
    End Sub

    Private Sub abkbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abkbut.Click
        Call loadprogram("Ledger.exe", 0, " ")
    End Sub

    Private Sub lettbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lettbut.Click
        Call loadprogram("designer.exe", 0, " ")
    End Sub

    Private Sub invbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invbut.Click
        Call loadprogram("Invoice.exe", 0, " ")
    End Sub

    Private Sub ordbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ordbut.Click
        Call loadprogram("Order.exe", 0, " ")
    End Sub

    Private Sub phonebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phonebut.Click
        Call loadprogram("phone.exe", 0, " ")
    End Sub

    Private Sub amainpanel_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles amainpanel.VisibleChanged
        ' The list is set to 315 high each time the main panel becomes visible. Hiding the panel
        ' leaves the height unchanged.
        If amainpanel.Visible = True Then
            fileListBx1.Height = 315
        End If
    End Sub

    Private Sub exportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exportButton.Click

        ' The pin check only runs when a stock-change pin is set. password is set to 16 before the
        ' dialog opens, and a value of 0 after it closes cancels the export.
        If Val(pinSetup0.pinChangeSk0) <> 0 Then
            PasswordForm.Label2.Text = "Stock Change Pin"
            password = 16
            PasswordForm.ShowDialog()
            ' After the modal dialog closes, focus goes back to this form.
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If

        ' The export file defaults to Stock.Txt in NetPath. The user can edit it on the panel.
        filebox.Text = NetPath & "Stock.Txt"

        Label40.Text = "Export Price Files"
        Label41.Text = "Export to file name"
        headck.Text = "Include Headers"
        ' exportPanel is shared with PDA import; this setup gives it export labels and places it
        ' at left 210. Disabling the button and main panels leaves only the export panel usable
        ' until it is closed.
        exportPanel.Top = 130
        exportPanel.Left = 210
        exportPanel.Visible = True
        buttonPanel.Enabled = False
        amainpanel.Enabled = False
        exportPanel.BringToFront()

    End Sub

    Private Sub noteBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteBox2.Enter
        ' As-you-type spell checking of the note box is started through C1Spell1 each time the box
        ' gets focus.
        C1Spell1.CheckTyping(noteBox2)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        Call loadhelp("stmain.htm")
    End Sub

    Private Sub priceform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape goes through mainbut_Click and F1 through helpBut_Click, with 0 as sender.
        ' Suppressing the key keeps it from also reaching the focused control.
        If e.KeyData = Keys.Escape Then
            mainbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub diraybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diraybut.Click
        Call loadprogram("diary.exe", 0, " ")
    End Sub

    Private Sub pointbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pointbut.Click
        Call loadprogram("point.exe", 0, " ")
    End Sub

    Private Sub markexitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles markexitBut.Click
        ' Undoes EditMarkupBUT_Click: hides the markup panel and enables the setup and button
        ' panels again.
        MarkPanel.Visible = False
        asetupPanel.Enabled = True
        buttonPanel.Enabled = True
    End Sub

    Private Sub EditMarkupBUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditMarkupBUT.Click
        Label56.Text = "Update Markups"
        ' The markup buttons are shown in place of the buy-price buttons, so one MarkPanel serves
        ' both tasks.
        fileBuyButPanel.Visible = False
        markbutPanel.Visible = True

        buttonPanel.Enabled = False
        MarkPanel.Top = 160
        MarkPanel.Left = 20
        MarkPanel.Visible = True
        MarkPanel.BringToFront()

        groupCk.Enabled = True
        asetupPanel.Enabled = False

    End Sub

    ''' <summary>
    ''' The four markup buttons run the same steps and differ only in the code given to
    ''' OptimisepartFile: 12 here, then 13, 14 and 15.
    ''' </summary>
    Private Sub WmarkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WmarkBut.Click

        Me.Cursor = Cursors.WaitCursor
        OPT0.Checked = True
        Dim optgrp As String, round As Integer, ver As Integer

        ' Blank or non-numeric markup text is rejected with a beep. Val("abc") is 0 and the text
        ' is not "0", so it fails. "0" passes. "0.0" is also rejected, because Val gives 0 and the
        ' text differs from "0". "5abc" passes as 5, since Val reads the leading digits.
        If CDec(Val(addMBox.Text)) = 0 And Trim(addMBox.Text) <> "0" Then
            Beep()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim markup As Decimal
        markup = Val(addMBox.Text)
        Dim fromM As Decimal
        fromM = Val(fromMBox.Text)

        ' Val("#") would give 0, so "#" is turned into -10000 before the call and is sent as that
        ' fixed value.
        If Trim(fromMBox.Text) = "#" Then
            fromM = -10000
        End If

        ' The checks run in order, so Plus5Ck beats roundCk: with both ticked round is 8; with
        ' only roundCk it is 6; with neither it is 0.
        round = 0
        If roundCk.Checked Then round = 6
        If Plus5Ck.Checked Then round = 8
        If RmPriceCk.Checked Then
            ver = 1
        Else
            ver = 0
        End If

        ' When group filtering is off, a single space is passed as the group. Otherwise the combo
        ' text is trimmed and upper-cased, so "tools " becomes "TOOLS".
        If Not groupCk.Checked Then
            optgrp = " "
        Else
            optgrp = UCase(Trim(groupComboBox.Text))
        End If

        ' rollBack is stored in the shared field before the call, so OptimisepartFile can read the
        ' current roll-back entry.
        rollBack = rollBkBox.Text.Trim
        OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 12, partln, fromM, markup, ver, round, optgrp)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub BmarkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BmarkBut.Click

        Me.Cursor = Cursors.WaitCursor
        OPT0.Checked = True
        Dim optgrp As String, round As Integer, ver As Integer

        If CDec(Val(addMBox.Text)) = 0 And Trim(addMBox.Text) <> "0" Then
            Beep()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim markup As Decimal
        markup = Val(addMBox.Text)
        Dim fromM As Decimal
        fromM = Val(fromMBox.Text)

        If Trim(fromMBox.Text) = "#" Then
            fromM = -10000
        End If

        round = 0
        If roundCk.Checked Then round = 6
        If Plus5Ck.Checked Then round = 8
        If RmPriceCk.Checked Then
            ver = 1
        Else
            ver = 0
        End If

        If Not groupCk.Checked Then
            optgrp = " "
        Else
            optgrp = UCase(Trim(groupComboBox.Text))
        End If

        rollBack = rollBkBox.Text.Trim
        OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 13, partln, fromM, markup, ver, round, optgrp)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub TmarkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmarkBut.Click

        Me.Cursor = Cursors.WaitCursor
        OPT0.Checked = True
        Dim optgrp As String, round As Integer, ver As Integer

        If CDec(Val(addMBox.Text)) = 0 And Trim(addMBox.Text) <> "0" Then
            Beep()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim markup As Decimal
        markup = Val(addMBox.Text)
        Dim fromM As Decimal
        fromM = Val(fromMBox.Text)

        If Trim(fromMBox.Text) = "#" Then
            fromM = -10000
        End If

        round = 0
        If roundCk.Checked Then round = 6
        If Plus5Ck.Checked Then round = 8
        If RmPriceCk.Checked Then
            ver = 1
        Else
            ver = 0
        End If

        If Not groupCk.Checked Then
            optgrp = " "
        Else
            optgrp = UCase(Trim(groupComboBox.Text))
        End If

        rollBack = rollBkBox.Text.Trim
        OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 14, partln, fromM, markup, ver, round, optgrp)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub RmarkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RmarkBut.Click
        Me.Cursor = Cursors.WaitCursor
        OPT0.Checked = True
        Dim optgrp As String, round As Integer, ver As Integer

        If CDec(Val(addMBox.Text)) = 0 And Trim(addMBox.Text) <> "0" Then
            Beep()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim markup As Decimal
        markup = Val(addMBox.Text)
        Dim fromM As Decimal
        fromM = Val(fromMBox.Text)

        If Trim(fromMBox.Text) = "#" Then
            fromM = -10000
        End If

        round = 0
        If roundCk.Checked Then round = 6
        If Plus5Ck.Checked Then round = 8
        If RmPriceCk.Checked Then
            ver = 1
        Else
            ver = 0
        End If

        If Not groupCk.Checked Then
            optgrp = " "
        Else
            optgrp = UCase(Trim(groupComboBox.Text))
        End If

        rollBack = rollBkBox.Text.Trim
        OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 15, partln, fromM, markup, ver, round, optgrp)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub rollBkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rollBkBut.Click

        Me.Cursor = Cursors.WaitCursor
        ' An empty roll-back box gets month*31+day as a default: on 15 March that is 3*31+15 =
        ' 108. Str puts a leading space before positive numbers, which Trim removes.
        If rollBkBox.Text.Trim = "" Then rollBkBox.Text = Trim(Str((Month(Now) * 31) + DateAndTime.Day(Now)))
        rollBack = rollBkBox.Text.Trim
        ' The button stays disabled after this run, including after Cancel, until rollBkBox is
        ' entered again and rollBkBox_Enter enables it.
        rollBkBut.Enabled = False
        OPT0.Checked = True
        Dim optgrp As String
        Dim fromM As Decimal
        fromM = Val(fromMBox.Text)

        ' The warning only appears for a non-zero number. "#" gives 0 from Val, so it skips the
        ' prompt and then becomes -10000.
        If fromM <> 0 Then
            If MsgBox("Roll back only with set markup of " & Trim(fromMBox.Text) & " has been set.  " & "This will be matched to the Retail markup only", vbOKCancel + vbCritical) = vbCancel Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        If Trim(fromMBox.Text) = "#" Then
            fromM = -10000
        End If

        If Not groupCk.Checked Then
            optgrp = " "
        Else
            optgrp = UCase(Trim(groupComboBox.Text))
        End If

        ' Roll back sends code 16 with zero markup, version and rounding. Only the markup filter
        ' and group are used.
        OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 16, partln, fromM, 0, 0, 0, optgrp)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub markexitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles markexitBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub mainbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.MouseEnter
        ' Hovering raises the button from top 3 to top 1, and MouseLeave lowers it again. The
        ' late-bound sender.top works for any control that has a Top property.
        sender.top = 1
        helpbox.Text = sender.tag
    End Sub

    Private Sub mainbut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.MouseLeave
        sender.top = 3
    End Sub

    Private Sub wagesbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wagesbut.Click
        Call loadprogram("Wages.exe", 0, " ")
    End Sub

    Private Sub memoBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memoBut.Click
        Call loadprogram("MemoMail.exe", 0, " ")
    End Sub

    Private Sub menuBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBut.Click
        Call loadprogram("menu.exe", 0, " ")
    End Sub

    Private Sub menuBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub groupCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles groupCk.CheckedChanged
        ' The group combo and its label can only be used while group filtering is ticked. The
        ' markup and buy handlers read the combo only when groupCk is checked.
        If groupCk.Checked Then
            groupComboBox.Enabled = True
            Label16.Enabled = True
        Else
            groupComboBox.Enabled = False
            Label16.Enabled = False
        End If
    End Sub

    Private Sub optGrpCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optGrpCk.CheckedChanged
        If optGrpCk.Checked Then
            optGrpCombo.Enabled = True
        Else
            optGrpCombo.Enabled = False
        End If
    End Sub

    Private Sub upBuyBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upBuyBut.Click
        Dim optgrp As String, round As Integer

        Dim buyamount As Decimal
        buyamount = Val(upBuyBox.Text)

        ' A zero or non-numeric buy amount puts focus back in the box and leaves the panel open.
        ' Only a non-zero amount runs the update and closes the panel.
        If buyamount <> 0 Then
            Me.Cursor = Cursors.WaitCursor

            ' round starts at 0. keepsellCk is checked last, so it wins (9); otherwise Plus5Ck
            ' gives 8 and roundCk gives 6.
            If roundCk.Checked Then round = 6
            If Plus5Ck.Checked Then round = 8
            If keepsellCk.Checked Then round = 9

            If Not groupCk.Checked Then
                optgrp = " "
            Else
                optgrp = UCase(Trim(groupComboBox.Text))
            End If

            ' The buy amount goes in the fromM slot with code 11. Markup and version are sent as
            ' 0.
            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 11, partln, buyamount, 0, 0, round, optgrp)
        Else
            upBuyBox.Focus()
            Exit Sub
        End If

        ' After the update, the panel closes and the other panels are enabled, as
        ' markexitbut_Click does.
        MarkPanel.Visible = False
        asetupPanel.Enabled = True
        buttonPanel.Enabled = True
        Me.Cursor = Cursors.Default
        OPT0.Checked = True

    End Sub

    Private Sub soundCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles soundCk.CheckedChanged

    End Sub

    Private Sub keepsellCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles keepsellCk.CheckedChanged
        ' Ticking keep-sell clears both rounding options, which keeps the round precedence in
        ' upBuyBut_Click from mattering.
        If keepsellCk.Checked Then
            roundCk.Checked = False
            Plus5Ck.Checked = False
        End If
    End Sub

    Private Sub roundCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles roundCk.CheckedChanged
        ' Ticking round clears keep-sell. Unticking changes nothing.
        If sender.Checked = True Then keepsellCk.Checked = False
    End Sub

    Private Sub PDABut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDABut.Click
        If Val(pinSetup0.pinChangeSk0) <> 0 Then
            PasswordForm.Label2.Text = "Stock Change Pin"
            password = 16
            PasswordForm.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If

        asetupPanel.Enabled = False
        ' PDA import starts from the trimmed PDAdataPath0 in company setup and reuses exportPanel
        ' at left 110. headck changes meaning here: ticked adds to stock, unticked overwrites it.
        filebox.Text = Trim(CompSetup0.PDAdataPath0)
        Label40.Text = "Import PDA Stock Data File"
        Label41.Text = "Import from file name"
        headck.Text = "Tick to Add Stock to current totals" & Chr(13) & "Un-tick to over write Stock."
        exportPanel.Top = 130
        exportPanel.Left = 110
        exportPanel.Visible = True
        buttonPanel.Enabled = False
        amainpanel.Enabled = False
        exportPanel.BringToFront()

    End Sub

    Private Sub rollBkBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rollBkBox.Enter
        ' Entering the box fills in the same date-based default as rollBkBut_Click, copies it to
        ' rollBack and enables the roll-back button.
        If rollBkBox.Text.Trim = "" Then rollBkBox.Text = Trim(Str((Month(Now) * 31) + DateAndTime.Day(Now)))
        rollBack = rollBkBox.Text.Trim
        rollBkBut.Enabled = True
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' CheckBox1 and RmPriceCk are kept mutually exclusive. Each handler only clears the other
        ' when its own box is ticked, so the handler set off by that change does nothing further
        ' and no loop occurs.
        If CheckBox1.Checked = True Then RmPriceCk.Checked = False
    End Sub

    Private Sub RmPriceCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RmPriceCk.CheckedChanged
        If RmPriceCk.Checked = True Then CheckBox1.Checked = False
    End Sub

End Class
