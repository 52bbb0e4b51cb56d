' Handlers behind the price form's utility buttons: a batch "optimise" command, saving setup
' flags, the buy-price update panel, stock take and exit. The optimise handler checks the form's
' inputs for the chosen option, asks for confirmation, then passes an action code from 1 to 9 with
' its arguments to OptimisepartFile; the reset-sales option calls resetsalesFile instead. The
' handlers share form-level state with the list and password forms, including FILENAME, taxyear,
' selectOpt, listtype, CNT and password. The list and utility forms read that state after these
' handlers set it.
Imports System.IO

Partial Public Class priceform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each option has its own If block, which validates its boxes and asks for an OK/Cancel
    ''' confirmation with Cancel as the default button. Any failed check or Cancel leaves the whole
    ''' handler with Exit Sub. The takeNum, givenum, taxtype and decnum arguments are always passed,
    ''' but each option fills in only the ones it uses.
    ''' </summary>
    Private Sub optimiseBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optimiseBut.Click
        Dim decnum As Integer
        Dim takeNum As Decimal
        Dim givenum As Decimal
        Dim GroupNam As String
        Dim taxtype As Integer

        If OPT0.Checked Then
            MsgBox(" No option has been selected. ", MsgBoxStyle.Information, " OPTIMISE ")
        End If

        ' With the group tick off, GroupNam is a single space rather than a group name; otherwise
        ' the combo text is trimmed and upper-cased.
        If optGrpCk.Checked = False Then
            GroupNam = " "
        Else
            GroupNam = UCase$(Trim$(optGrpCombo.Text))
        End If

        If opt1.Checked = True Then
            ' And binds tighter than Or, but this test uses only Or: the FROM tax box passes if it
            ' is positive, exactly "0" or "#". Text such as "abc" gives Val 0 and is rejected.
            If (Val(taxfromBox.Text) > 0 Or Trim$(taxfromBox.Text) = "0" Or Trim$(taxfromBox.Text) = "#") = True Then
            Else
                MsgBox("The FROM Tax box is not set right.", MsgBoxStyle.Critical, " DATA NOT ENTERED ")
                Exit Sub
            End If
            If (Val(TaxToBox.Text) > 0 Or Trim$(TaxToBox.Text) = "0") = True Then
            Else
                MsgBox("The TO Tax box is not set right.", MsgBoxStyle.Critical, " DATA NOT ENTERED ")
                Exit Sub
            End If
            ' MsgBox returns 6 for Yes and 7 for No, and that number is passed on as taxtype. When
            ' the user answers No, decnum is never asked for and stays 0.
            taxtype = MsgBox("Do you wish to adjust the selling Prices to the new tax rate", _
                MsgBoxStyle.YesNo + MsgBoxStyle.Question, " ADJUST PRICES ")
            If taxtype = 6 Then
                ' Yes (6) asks for two decimal places and No (7) for four; the raw result goes to
                ' OptimisepartFile as decnum.
                decnum = MsgBox("Press Yes to adjust selling prices to two decimal places OR No for four decimal places", _
                    MsgBoxStyle.YesNo + MsgBoxStyle.Question, " ADJUST PRICES ")
            End If

            If MsgBox("You are about to change the Tax rates in the " & FILENAME & " file! ", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
                " CHANGE TAX RATE ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            ' "#" in the FROM box is passed as -1; any other value is rounded to a whole number by
            ' CInt, so "15.6" becomes 16.
            If Trim$(taxfromBox.Text) = "#" Then
                takeNum = -1
            Else
                takeNum = CInt(Val(taxfromBox.Text))
            End If

            givenum = CInt(Val(TaxToBox.Text))

            ' Action code 1 is the tax-rate change.
            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 1, partln, takeNum, givenum, taxtype, decnum, GroupNam)
        End If

        If opt2.Checked = True Then
            ' The equality test runs first. "#" has Val 0, so "#" only fails here if the TO box is
            ' also 0, which the TO range check rejects anyway.
            If Val(catfromBox.Text) = Val(catToBox.Text) Then
                MsgBox("The category boxes are not set right.", MsgBoxStyle.Critical, " DATA NOT ENTERED ")
                Exit Sub
            End If
            ' And binds before Or, so this reads (FROM > 100 And FROM < 151) Or FROM = "#". Only
            ' whole values from 101 to 150, or "#", pass.
            If (Val(catfromBox.Text) > 100 And Val(catfromBox.Text) < 151 Or Trim$(catfromBox.Text) = "#") = True Then

            Else
                MsgBox("The FROM category box is not set right.", MsgBoxStyle.Critical, " DATA NOT ENTERED ")
                Exit Sub
            End If
            ' The TO category must lie in the same range, 101 to 150.
            If Val(catToBox.Text) < 101 Or Val(catToBox.Text) > 150 Then
                MsgBox("The TO category box is not set right.", MsgBoxStyle.Critical, " DATA NOT ENTERED ")
                Exit Sub
            End If
            If MsgBox("You are about to change some categories in the " & FILENAME & " file! ", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
                " CHANGE CATEGORIES ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            If Trim$(catfromBox.Text) = "#" Then
                takeNum = -1
            Else
                takeNum = CInt(Val(catfromBox.Text))
            End If
            givenum = CInt(Val(catToBox.Text))

            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 2, partln, takeNum, givenum, taxtype, decnum, GroupNam)
        End If

        If opt3.Checked = True Then
            If Val(supFrombox.Text) = Val(supToBox.Text) Then
                MsgBox("The Supplier boxes are not set right.", MsgBoxStyle.Critical, " DATA NOT ENTERED ")
                Exit Sub
            End If
            ' A supplier number is valid from 1 to custendi inclusive, because it must be below
            ' custendi + 1; "#" is also accepted for FROM.
            If (Val(supFrombox.Text) > 0 And Val(supFrombox.Text) < (custendi + 1) Or Trim$(supFrombox.Text) = "#") = True Then

            Else
                MsgBox("The FROM supplier box is not set right.", MsgBoxStyle.Critical, " DATA NOT ENTERED ")
                Exit Sub
            End If
            If Val(supToBox.Text) < 1 Or Val(supToBox.Text) > custendi Then
                MsgBox("The TO supplier box is not set right.", MsgBoxStyle.Critical, " DATA NOT ENTERED ")
                Exit Sub
            End If
            If MsgBox("You are about to change some suppliers in the " & FILENAME & " file! ", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
                " CHANGE SUPPLIERS ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            If Trim$(supFrombox.Text) = "#" Then
                takeNum = -1
            Else
                takeNum = CInt(Val(supFrombox.Text))
            End If
            givenum = CInt(Val(supToBox.Text))

            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 3, partln, takeNum, givenum, taxtype, decnum, GroupNam)
        End If

        If Opt4.Checked = True Then
            ' Options 4, 5 and 6 need no input boxes, only confirmation, and are passed as action
            ' codes 4, 5 and 6. takeNum and givenum keep their default of 0.
            If MsgBox("You are about to delete all temporary Parts with 0 stock in the " & FILENAME & " file! " & Chr(13) & " NOTE: Sales amounts will also be deleted for these parts! " & Chr(13) & " Print out sale if needed or only delete at end of year.", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
             " DELETE  temporary Parts with 0 stock ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 4, partln, takeNum, givenum, taxtype, decnum, GroupNam)
        End If

        If Opt5.Checked = True Then
            If MsgBox("You are about to delete all temporary Parts in the " & FILENAME & " file! " & Chr(13) & " NOTE: Sales amounts will also be deleted for these parts! " & Chr(13) & " Print out sale if needed or only delete at end of year.", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
             " DELETE temporary Parts ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 5, partln, takeNum, givenum, taxtype, decnum, GroupNam)
        End If

        If Opt6.Checked = True Then
            If MsgBox("You are about to delete all Parts with 0 stock in the " & FILENAME & " file! " & Chr(13) & " NOTE: Sales amounts will also be deleted for these parts! " & Chr(13) & " Print out sale if needed or only delete at end of year.", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
             " DELETE Parts with 0 stock") = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 6, partln, takeNum, givenum, taxtype, decnum, GroupNam)
        End If

        If Opt7.Checked = True Then
            ' The roll-back sale number must be at least 1; it is passed as takeNum with action
            ' code 7.
            If Val(rollbackBox.Text) < 1 Then
                MsgBox("The Roll back box is not set right.", MsgBoxStyle.Critical, " DATA NOT ENTERED ")
                Exit Sub
            End If
            If MsgBox("You are about to roll back sale Prices in the " & FILENAME & " file! " & Chr(13) & " NOTE: Sales number = " & rollbackBox.Text, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
             " ROLL BACK SALE PRICES ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            takeNum = CInt(Val(rollbackBox.Text))

            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 7, partln, takeNum, givenum, taxtype, decnum, GroupNam)
        End If

        If Opt8.Checked = True Then
            ' Exactly one of the two tax-type boxes must be ticked, because ticked-ticked and
            ' unticked-unticked are both rejected. Sale tax then gives taxtype 1 and GST gives
            ' taxtype 0.
            If saletaxck.Checked = gstck.Checked Then
                MsgBox("The tax rate check boxes are not set right.", MsgBoxStyle.Critical, " CHECK BOX NOT SELECTED ")
                Exit Sub
            End If
            If MsgBox("You are about to change all tax settings in the " & FILENAME & " file! " & Chr(13) & " NOTE: Selling prices will not be changed but markups will be adjusted. ", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
             " Change tax type ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            If saletaxck.Checked = True Then
                taxtype = 1
            End If
            If gstck.Checked = True Then
                taxtype = 0
            End If

            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 8, partln, takeNum, givenum, taxtype, decnum, GroupNam)
        End If

        If opt9.Checked = True Then

            ' Here taxtype holds the Yes (6) or No (7) answer about keeping a record of old stock
            ' values, not a tax type.
            taxtype = MsgBox("Press YES to Keep a record of old stock values ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, " STOCK RESET ")

            If MsgBox("You are about to make changers to the " & FILENAME & " file! " & Chr(13) & " NOTE:  If old stock amounts are needed Print them first OR only reset at the end of the year.", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
             " DELETE Stock Values ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            ' CNT is set to 1 before the reset panel is shown modally. If the dialog leaves CNT at
            ' 0, the reset is abandoned before OptimisepartFile runs.
            CNT = 1
            utilform.resetPanel.Visible = True
            utilform.ShowDialog()
            ' Activate and BringToFront return focus to this form after the modal dialog closes.
            Activate()
            BringToFront()
            If CNT = 0 Then Exit Sub

            OptimisepartFile(FILENAME & ".Pbr", partarayENDI, 9, partln, takeNum, givenum, taxtype, decnum, GroupNam)
        End If

        If opt10.Checked = True Then
            ' The sales reset works on whole files, so it refuses to run while the group-name
            ' filter is ticked.
            If optGrpCk.Checked = True Then
                MsgBox("NOTE: The reset sales option will not work with group names option! " & Chr(13) & " Please UnTick [Do only if the Group Name = ]", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If MsgBox("You are about to reset all Parts to 0 sales in the " & FILENAME & " file! " & Chr(13) & " NOTE: All sales amounts will be reset to 0 for all parts in all years! " & Chr(13) & " Print out sales if amounts are needed OR only reset at the end of the year.", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, _
             " DELETE Sales Values ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            ' Three years of sales files are reset: the current taxyear and the two before it.
            ' Str$ puts a leading space in front of a positive number, so Trim$ is needed; if
            ' taxyear is "25", the files are FILENAME & "25", "24" and "23", each with ".Pbs".
            resetsalesFile(FILENAME & ".Pbr", FILENAME & taxyear & ".Pbs", 0, 0, saleLn)
            resetsalesFile(FILENAME & ".Pbr", FILENAME & Trim$(Str$(Val(taxyear) - 1)) & ".Pbs", 0, 0, saleLn)
            resetsalesFile(FILENAME & ".Pbr", FILENAME & Trim$(Str$(Val(taxyear) - 2)) & ".Pbs", 0, 0, saleLn)
        End If

    End Sub

    ''' <summary>
    ''' Reads the stored setup record first, so fields this form does not touch keep their saved
    ''' values. It then overwrites the flags from the check boxes as "1" or "0", along with the two
    ''' alignment texts.
    ''' </summary>
    Private Sub savesetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savesetupBut.Click
        Dim fileNA As String
        Dim firstrec As Integer
        Dim reccount As Integer

        fileNA = "AllSetup.fil"
        firstrec = 0 : reccount = 1

        ' loadone with type 6 fills AllSetup0 (and may fill more) from record 0 of AllSetup.fil;
        ' one record is read.
        loadone(fileNA, firstrec, reccount, 6, SUln)

        If BarcodeCk.Checked = True Then
            CompSetup0.barcodechk0 = "1"
        Else
            CompSetup0.barcodechk0 = "0"
        End If

        If soundCk.Checked = True Then
            CompSetup0.soundoff0 = "1"
        Else
            CompSetup0.soundoff0 = "0"
        End If

        If quantityCk.Checked = True Then
            CompSetup0.NoAskQuantity0 = "1"
        Else
            CompSetup0.NoAskQuantity0 = "0"
        End If
        CompSetup0.TOPaline0 = Trim$(alinetopbox.Text)
        CompSetup0.LEFTaline0 = Trim$(alineleftbox.Text)

        If chDatePriceCk.Checked = True Then
            AllSetup0.chDatePrice0 = "1"
        Else
            AllSetup0.chDatePrice0 = "0"
        End If
        If chDateQTYCk.Checked = True Then
            AllSetup0.chDateQTY0 = "1"
        Else
            AllSetup0.chDateQTY0 = "0"
        End If
        If nonStockCk.Checked = True Then
            AllSetup0.nonStockList0 = "1"
        Else
            AllSetup0.nonStockList0 = "0"
        End If
        If notheldCk.Checked = True Then
            AllSetup0.notheldList0 = "1"
        Else
            AllSetup0.notheldList0 = "0"
        End If

        If hotkeyCk.Checked = True Then
            CompSetup0.showHkey0 = "1"
        Else
            CompSetup0.showHkey0 = "0"
        End If

        ' CompSetup0 is saved to a per-computer file, named with the computer value, as record
        ' type 7. AllSetup0 goes back to the shared AllSetup.fil as type 6.
        fileNA = "StkSetup" & computer & ".fil"
        firstrec = 0 : reccount = 1
        saveone(fileNA, firstrec, reccount, 7, compsetupln)

        fileNA = "AllSetup.fil"
        firstrec = 0 : reccount = 1
        saveone(fileNA, firstrec, reccount, 6, SUln)
    End Sub

    ''' <summary>
    ''' Opens the buy-price panel in whole-file mode. The button and setup panels are disabled so
    ''' only the panel can be used. The group tick and upBuyBut are offered, and the per-item button
    ''' and how-to label are hidden.
    ''' </summary>
    Private Sub updatefileBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatefileBut.Click

        Label56.Text = "Update File Buy Prices"
        fileBuyButPanel.Visible = True
        markbutPanel.Visible = False
        buttonPanel.Enabled = False
        MarkPanel.Top = 150
        MarkPanel.Left = 60
        MarkPanel.Visible = True
        MarkPanel.BringToFront()
        groupCk.Enabled = True
        upBuyBut.Visible = True
        howtoLabel.Visible = False
        updatepartbut.Visible = False
        asetupPanel.Enabled = False
        upBuyBox.Focus()
    End Sub

    ''' <summary>
    ''' Opens the same panel in one-by-one mode. The group tick is disabled, upBuyBut is hidden, and
    ''' the how-to label and updatepartbut are shown.
    ''' </summary>
    Private Sub up1By1But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles up1By1But.Click

        Label56.Text = "Update Item Buy Prices 1 By 1"
        fileBuyButPanel.Visible = True
        markbutPanel.Visible = False
        buttonPanel.Enabled = False
        MarkPanel.Top = 150
        MarkPanel.Left = 60
        MarkPanel.Visible = True
        MarkPanel.BringToFront()
        groupCk.Enabled = False
        howtoLabel.Visible = True
        updatepartbut.Visible = True
        upBuyBut.Visible = False
        asetupPanel.Enabled = False
        upBuyBox.Focus()
    End Sub

    ''' <summary>
    ''' Closes the panel and re-enables the form, then reads the percentage from upBuyBox. A zero or
    ''' non-numeric entry gives PartUpPer 0, so nothing further happens.
    ''' </summary>
    Private Sub updatepartbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatepartbut.Click

        MarkPanel.Visible = False
        asetupPanel.Enabled = True
        buttonPanel.Enabled = True

        groupCk.Enabled = True
        OPT0.Checked = True
        PartUpPer = Val(upBuyBox.Text)
        If PartUpPer <> 0 Then

            ' The ticks are tested in order and a later one overrides an earlier one. With none
            ' ticked, TwoDesPoints keeps whatever value it already had.
            If roundCk.Checked = True Then
                TwoDesPoints = 6
            End If
            If Plus5Ck.Checked = True Then
                TwoDesPoints = 8
            End If
            If keepsellCk.Checked = True Then
                TwoDesPoints = 9 ' marker to only update buy prices
            End If
            Me.Cursor = Cursors.WaitCursor
            LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)

            ' A sales file for the current tax year is created empty if it does not exist yet,
            ' before the list form opens.
            Dim CfileInfo As New System.IO.FileInfo(NetPath & FILENAME & taxyear & ".Pbs")
            If CfileInfo.Exists = False Then
                resetsalesFile(FILENAME & ".Pbr", FILENAME & taxyear & ".Pbs", 0, 0, saleLn)
            End If
            CfileInfo = Nothing

            amainpanel.Visible = True
            fileListBx1.Visible = True
            acopypanel.Visible = False
            asetupPanel.Visible = False
            ' selectOpt 1 and listtype 1 tell the list form which mode to open in; this form then
            ' hides while the list form is shown.
            selectOpt = 1
            listtype = 1
            Me.Cursor = Cursors.Default
            listForm.Show()
            Hide()
        End If
    End Sub


    Private Sub mainExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainExitbut.Click
        Dim firstrec As Integer
        Dim reccount As Integer
        Dim fileNA As String

        ' Saves the computer setup record to StkSetup.fil, then processes pending messages before
        ' asking the application to exit.
        fileNA = "StkSetup.fil"
        firstrec = 0 : reccount = 1
        saveone(fileNA, firstrec, reccount, 7, compsetupln)

        Application.DoEvents()
        Application.Exit() 'end normal

        End '  this ends the program if all other forms are not closed and the active form close button is used

    End Sub

    Private Sub StockTakeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockTakeBut.Click

        fileListBx1.Focus()

        ' A non-zero stock-change pin makes the password form run first. password is set to 16
        ' before the dialog, and a result of 0 cancels the stock take.
        If Val(pinSetup0.pinChangeSk0) <> 0 Then

            PasswordForm.Label2.Text = "Stock Change Pin"
            password = 16 'Stock change password
            PasswordForm.ShowDialog()

            Activate()
            BringToFront()

            If password = 0 Then
                Exit Sub
            End If

        End If
        ' Only a single selected file is accepted, because one name is taken from the list text.
        If fileListBx1.SelectedItems.Count > 1 Then
            MsgBox("More than One stock file was selected, please select only One! ", MsgBoxStyle.Exclamation, "Selected File")
            Exit Sub
        End If

        If fileListBx1.SelectedIndex > -1 And Trim$(fileListBx1.Text) <> "" Then
            Dim temp141 As String

            Dim CfileInfo As System.IO.FileInfo
            temp141 = Trim$(fileListBx1.Text)

            ' The last four characters are dropped as the file extension, so "Stock.Pbr" becomes
            ' "Stock" before BCaseF is applied.
            temp141 = Mid$(temp141, 1, Len(temp141) - 4)

            temp141 = BCaseF(temp141, 0, 0)

            selectOpt = 3

            ' If the chosen file is already the loaded FILENAME, the parts are not reloaded and
            ' the list opens straight away with selectOpt 3.
            If FILENAME = temp141 Then ' already loaded so use
                listtype = 1
                listForm.Show()
                Hide()
            Else
                FILENAME = BCaseF(temp141, 0, 0)
                Me.Cursor = Cursors.WaitCursor
                LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
                ' For a newly loaded file, a missing current-year sales file is announced and then
                ' created empty.
                CfileInfo = New System.IO.FileInfo(NetPath & FILENAME & taxyear & ".Pbs")
                If CfileInfo.Exists = False Then
                    MsgBox("Starting new sales file", MsgBoxStyle.Information, Nothing)
                    resetsalesFile(FILENAME & ".Pbr", FILENAME & taxyear & ".Pbs", 0, 0, saleLn)
                End If

                CfileInfo = Nothing

                listtype = 1
                listForm.Show()
                Me.Cursor = Cursors.Default
                Hide()
            End If
        Else
            MsgBox("No File was selected", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If

    End Sub

End Class
