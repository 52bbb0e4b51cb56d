' Runs part of the wage program's main form: it deletes the current pay run, writes the setup
' fields back to setup files, exits, opens last year's pay list, moves focus by keyboard, shows
' hover help, starts companion programs, and edits a twelve-row, three-column tax scale grid.
' Setup and pay data sit in shared records (AllSetup0, CompSetup0, pinSetup0, paydata0). rwmod
' loads and saves each record by file name, so the code loads a record, changes it and saves it
' back. The grid uses one floating EditBox, with taxcol and TaxRow naming the cell under it. Every
' move writes EditBox back into that cell before they are pointed at the next one.
Imports System.Math
Imports System.IO
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Partial Public Class wageform
    Inherits Form

    Private Sub delfilebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delfilebut.Click
        ' Reloads the setup record so the pay run date checked below is the one on disk, not a
        ' value left in memory.
        rwmod.loadone("AllSetup.fil", 0, 1, 6, SUln)

        If Trim(AllSetup0.PayRunDate0) = "" Then
            ' With no pay run date, OK still goes on to clear every employee slot and blank the
            ' date; only Cancel stops.
            If MsgBox("NO PAY RUN FOUND", vbOKCancel + vbCritical, "NO FILE") = vbCancel Then
                Exit Sub
            End If
        Else
            ' vbDefaultButton2 makes No the default button, so pressing Enter by reflex does not
            ' delete the run.
            If MsgBox("You are about to Delete the Current Pay Run " + Chr(13) + "For " + AllSetup0.PayRunDate0 + Chr(13) + "To Continue Deleting this File press Yes", vbYesNo + vbCritical + vbDefaultButton2, " DELETE FILE ") <> vbYes Then
                Exit Sub
            End If
        End If

        Cursor = Cursors.WaitCursor
        For I = 1 To employendi
            ' Comparing a String with Nothing in VB counts an empty string as equal. So slots with
            ' a date, or with an empty or missing date, are reset, while a date made only of
            ' spaces is left as it is.
            If Len(Trim(paydata0(I).Paydate0)) <> 0 Or paydata0(I).Paydate0 = Nothing Then
                cleanPayData(paydataRec0)
                paydata0(I) = paydataRec0
                rwmod.saveone("New.run", 0, I, 12, payLn)
            End If
        Next
        ' The date is set to ten spaces rather than an empty string. The check at the top trims
        ' it, so the next delete sees no pay run.
        AllSetup0.PayRunDate0 = Space(10)
        rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)
        Cursor = Cursors.Default

    End Sub
    Private Sub savesetup()

        ' Loading first means AllSetup0 fields this method does not set keep their stored values
        ' when the record is saved at the end.
        rwmod.loadone("AllSetup.fil", 0, 1, 6, SUln)

        ' payday0 stores the zero-based combo index, while TaxBankNum0 below stores the index plus
        ' one.
        AllSetup0.payday0 = (dayCombo.SelectedIndex).ToString

        ' Text fields are stored trimmed with one trailing space, so an empty box is saved as a
        ' single space, not as an empty string.
        CompSetup0.TOPaline0 = Trim(alinetopbox.Text) + " "
        CompSetup0.LEFTaline0 = Trim(alineleftbox.Text) + " "
        CompSetup0.LSLYears0 = (Trim(lslyearsBox.Text)) + " "

        If printheadCk.Checked = True Then
            CompSetup0.noprintHead0 = "1"
        Else
            CompSetup0.noprintHead0 = "0"
        End If
        If printBoxsCk.Checked = True Then
            CompSetup0.noprintBoxs0 = "1"
        Else
            CompSetup0.noprintBoxs0 = "0"
        End If

        AllSetup0.LeaveLoadingThreshold0 = Trim(LLTresholdbox.Text) + " "
        AllSetup0.SuperCon0 = Trim(SuperConBox.Text)
        AllSetup0.TaxBankNum0 = (taxBankCombo.SelectedIndex + 1).ToString

        ' Val turns non-numeric text into 0, so a box holding "abc" is stored as "0".
        AllSetup0.TaxCatNum0 = Val(TaxCatBox.Text).ToString

        AllSetup0.TaxPayRef0 = Trim(taxReferBox.Text) + " "

        ' Rub holds whatever cleannumber returns for the reference. Only an 11-character result is
        ' accepted without asking.
        Rub = cleannumber(AllSetup0.TaxPayRef0)

        If Not Len(Rub) = 11 Then
            ' The cleaned number is the default answer. Cancel or an empty answer keeps the
            ' cleaned number as the tax reference.
            Dim abnInput As String = InputBox("Input your ABN ", , Rub)
            ' Cancel and an empty answer both return "", so the cleaned number is kept in either
            ' case.
            If abnInput <> "" Then Rub = abnInput
        End If
        AllSetup0.TaxPayRef0 = Rub
        taxReferBox.Text = Rub

        AllSetup0.BizName0 = Trim(companybox.Text) + " "
        AllSetup0.abnWageBranch0 = Trim(BranchBox.Text) + " "
        ' A branch of "", "0" or "-2" gives Val below 1 and is stored as "1". A branch of "3" is
        ' kept as "3 ".
        If Val(AllSetup0.abnWageBranch0) < 1 Then AllSetup0.abnWageBranch0 = "1"
        AllSetup0.abnWpnWage0 = Trim(ABNBox.Text) + " "
        AllSetup0.FBTGrossup0 = Trim(FBTGrossUpBox.Text) + " "
        AllSetup0.FBTfreeMin0 = Trim(FBTfreeBox.Text) + " "
        AllSetup0.BizAdd0 = Trim(AddBox.Text) + " "
        AllSetup0.Bizcity0 = Trim(CityBox.Text) + " "
        AllSetup0.BizState0 = Trim(stateBox.Text) + " "
        AllSetup0.BizPcode0 = Trim(pcodeBox.Text) + " "
        AllSetup0.Bizcontact0 = Trim(contactBox.Text) + " "
        AllSetup0.BizPh0 = Trim(phBox.Text) + " "
        pinSetup0.EmailAdd0 = Trim(EmailBox.Text) + " "
        If payTaxCk.Checked Then
            AllSetup0.SendWageTax0 = "1"
        Else
            AllSetup0.SendWageTax0 = "0"
        End If
        If PayWageCk.Checked Then
            AllSetup0.SendWageNet0 = "1"
        Else
            AllSetup0.SendWageNet0 = "0"
        End If
        If PaySuperCk.Checked Then
            AllSetup0.SendWageSuper0 = "1"
        Else
            AllSetup0.SendWageSuper0 = "0"
        End If
        If PayAjtCk.Checked Then
            AllSetup0.SendWageAdj0 = "1"
        Else
            AllSetup0.SendWageAdj0 = "0"
        End If

        ' The pinSetup and wageSetup file names carry the computer value, so each machine keeps
        ' its own copy of those records, while AllSetup.fil has one name for all.
        rwmod.saveone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        rwmod.saveone("wageSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)

    End Sub

    Private Sub mainExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainExitbut.Click
        ' This writes the company setup record to the file name without the computer suffix that
        ' savesetup uses.
        Dim varcompan = "wageSetup.fil"


        rwmod.saveone(varcompan, 0, 1, 7, compsetupln)


        ' From here on, errors are passed over so the program still closes.
        On Error Resume Next
        If emailCleantag = 1 Then


        End If

        ' DoEvents lets pending window messages run before Application.Exit closes the forms. End
        ' then stops the process outright.
        Application.DoEvents()
        Application.Exit()
        End
    End Sub

    Private Sub listLastYearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listLastYearBut.Click
        ' The list uses the year before taxyear. The result is trimmed and becomes part of the
        ' wages file name, e.g. "wages" + year + ".run".
        listyear = (Val(taxyear) - 1).ToString
        rwmod.Loadyearpays("wages" + Trim(listyear) + ".run", payyearendi, payLn)

        ' listtype and listreturn are set before listForm is shown, because listForm reads them
        ' when it opens.
        listtype = 0

        ReDim tempyear0(payyearendi + 5)
        tempyear0 = payyear0
        listreturn = 0
        listForm.Show()
        Me.Hide()

        listForm.Listall.Focus()
        ' Focus is on Listall, so the END key sent here moves its selection to the last entry. The
        ' second argument waits until the key is handled.
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub


    ''' <summary>
    ''' Enter and Down move focus to the next control in tab order and Up to the previous one,
    ''' wrapping at the ends. The SelectNextControl flags select tab stops only and include nested
    ''' controls.
    ''' </summary>
    Private Sub noteBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button4.KeyDown, Button3.KeyDown, Button2.KeyDown, Button1.KeyDown, Button7.KeyDown, Button6.KeyDown, Button5.KeyDown, Tax4Box1.KeyDown, tax4Box2.KeyDown, mediBut.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            ' Suppressing the key stops Enter from also pressing the button that has focus.
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If


    End Sub


    ''' <summary>
    ''' The four hover handlers do the same work and differ only in which controls they serve. Each
    ''' shows the control's Tag text in helpbox when the pointer or focus enters it.
    ''' </summary>
    Private Sub copyExitBut_Enter(sender As Object, e As EventArgs) Handles copyExitBut.Enter, copyExitBut.MouseEnter, but1004.MouseEnter, but1004.Enter, But2173.MouseEnter, But2173.Enter, savescaleBut.MouseEnter, savescaleBut.Enter, savescale4But.MouseEnter, savescale4But.Enter, savemedicareBut.MouseEnter, savemedicareBut.Enter, terminationBut.MouseEnter, terminationBut.Enter, ButNat1013.Enter, ButNat1005.MouseEnter, ButNat1005.Enter, alltablebut.MouseEnter, alltablebut.Enter, allowtablebut.MouseEnter, allowtablebut.Enter, Button8.MouseEnter, nat4466but.Enter, nat4466but.MouseEnter, WorkingHolBut.MouseEnter, WorkingHolBut.Enter

        ' sender is typed Object, so .tag is resolved at run time by late binding.
        helpbox.Text = sender.tag


    End Sub
    Private Sub savesetupBut_MouseEnter(sender As Object, e As EventArgs) Handles delfilebut.MouseEnter, delfilebut.Enter, setupOkBut.MouseEnter, setupOkBut.Enter, dayCombo.MouseEnter, alineleftbox.MouseEnter, alinetopbox.MouseEnter, SuperConBox.MouseEnter, listCatBut.MouseEnter, taxBankCombo.MouseEnter, TaxCredBut.MouseEnter, TaxCatBox.MouseEnter, taxReferBox.MouseEnter, companybox.MouseEnter, ABNBox.MouseEnter, BranchBox.MouseEnter, AddBox.MouseEnter, CityBox.MouseEnter, pcodeBox.MouseEnter, stateBox.MouseEnter, contactBox.MouseEnter, phBox.MouseEnter, LLTresholdbox.MouseEnter, lslyearsBox.MouseEnter, EmailBox.MouseEnter

        helpbox.Text = sender.tag


    End Sub
    Private Sub Selectbut_Enter(sender As Object, e As EventArgs) Handles amainpanel.MouseEnter, mainExitbut.MouseEnter, mainExitbut.Enter, listPaysBut.MouseEnter, listPaysBut.Enter, abkbut.MouseEnter, abkbut.Enter, calcubut.MouseEnter, calcubut.Enter, lettbut.MouseEnter, lettbut.Enter, stockbut.MouseEnter, stockbut.Enter, pointbut.MouseEnter, pointbut.Enter, ordbut.MouseEnter, ordbut.Enter, Credbut.MouseEnter, Credbut.Enter, invbut.MouseEnter, invbut.Enter, phonebut.MouseEnter, phonebut.Enter, diraybut.MouseEnter, diraybut.Enter, Selectbut.Enter, Selectbut.MouseEnter, PayRunbut.MouseEnter, PayRunbut.Enter, listLastYearBut.MouseEnter, listLastYearBut.Enter, holidayBut.MouseEnter, holidayBut.Enter, PortalBUT.MouseEnter, PortalBUT.Enter
        helpbox.Text = sender.tag

    End Sub

    Private Sub NewfileBox_Enter(sender As Object, e As EventArgs) Handles helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, NewfileBox.Enter, NewfileBox.MouseEnter, newexitbut.MouseEnter, newexitbut.Enter, newOkBut.MouseEnter, newOkBut.Enter, renameBut.MouseEnter, renameBut.Enter, payTaxCk.MouseEnter, payTaxCk.Enter, PaySuperCk.MouseEnter, PaySuperCk.Enter, PayWageCk.MouseEnter, PayWageCk.Enter, PayAjtCk.MouseEnter, PayAjtCk.Enter
        helpbox.Text = sender.tag

    End Sub
    Private Sub calcubut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcubut.Click


        ' Calc is the only program here started with 1 as the second argument; the others below
        ' pass 0.
        loadprogram("calc.exe", 1, Space(1))

    End Sub


    Private Sub doExportBut_MouseEnter(sender As Object, e As EventArgs)

        helpbox.Text = sender.tag
    End Sub
    Private Sub Credbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Credbut.Click
        loadprogram("creditors.exe", 0, Space(1))
    End Sub

    Private Sub abkbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abkbut.Click
        loadprogram("Ledger.exe", 0, Space(1))

    End Sub

    Private Sub lettbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lettbut.Click
        loadprogram("designer.exe", 0, Space(1))

    End Sub

    Private Sub invbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invbut.Click
        loadprogram("Invoice.exe", 0, Space(1))
    End Sub

    Private Sub ordbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ordbut.Click
        loadprogram("Order.exe", 0, Space(1))
    End Sub

    Private Sub phonebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phonebut.Click
        loadprogram("phone.exe", 0, Space(1))
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("wagemain.htm")
    End Sub

    ''' <summary>
    ''' The form's KeyDown sees keys pressed while a child control has focus only when KeyPreview is
    ''' on. Escape acts as the main button and F1 opens help.
    ''' </summary>
    Private Sub priceform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            ' The handlers are called directly with 0 as sender, so they must not rely on sender.
            mainbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
        End If
    End Sub

    Private Sub diraybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diraybut.Click
        loadprogram("diary.exe", 0, Space(1))


    End Sub

    Private Sub pointbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pointbut.Click
        loadprogram("point.exe", 0, Space(1))
    End Sub

    Private Sub markexitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = sender.tag

    End Sub

    Private Sub setupOkBut_Click(sender As Object, e As EventArgs) Handles setupOkBut.Click

        ' The colon joins the message and Exit Sub on one line, so without an "@" nothing after
        ' this runs.
        If InStr(EmailBox.Text, "@") = 0 Then MsgBox("Please put email address in email box", , "Email address must be entered") : Exit Sub

        ' A tax reference that cleans to exactly 11 characters clears ABNBox before the main
        ' button handler runs.
        If Len(cleannumber(taxReferBox.Text)) = 11 Then
            ABNBox.Text = ""
        End If

        mainbut_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Each of the three cell handlers first commits EditBox into the cell named by the old taxcol
    ''' and TaxRow, and only then takes the new position. Swapping that order would write the edit
    ''' into the new cell. Example: row1(3) holds 100 and EditBox holds 120, then row2(3) is
    ''' clicked. Row1(3) becomes 120, scalechange becomes 1, TaxRow stays 3 and taxcol becomes 2.
    ''' </summary>
    Private Sub row1_0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles row1_1.Enter, row1_1.Click, row1_0.Click, row1_5.Enter, row1_5.Click, row1_4.Enter, row1_4.Click, row1_3.Enter, row1_3.Click, row1_2.Enter, row1_2.Click, row1_6.Enter, row1_6.Click, row1_11.Enter, row1_11.Click, row1_10.Enter, row1_10.Click, row1_9.Enter, row1_9.Click, row1_8.Enter, row1_8.Click, row1_7.Enter, row1_7.Click

        If taxcol = 1 Then
            ' Val is used to compare, so "10" and "10.00" do not count as a change, but "" against
            ' "0" does not either.
            If Val(row1(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row1(TaxRow).Text = EditBox.Text
        End If
        If taxcol = 2 Then
            If Val(row2(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row2(TaxRow).Text = EditBox.Text
        End If
        If taxcol = 3 Then
            If Val(row3(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row3(TaxRow).Text = EditBox.Text
        End If

        EditBox.Top = sender.top
        EditBox.Left = sender.left
        EditBox.Text = sender.text


        ' Each cell's Tag holds its row number from 0 to 11, which indexes row1, row2 and row3.
        TaxRow = Val(sender.Tag)
        taxcol = 1

        EditBox.Focus()
        EditBox.SelectAll()

    End Sub
    ''' <summary>
    ''' Same commit-then-move steps as row1_0_Click, but it sets taxcol to 2 for the A column.
    ''' </summary>
    Private Sub row2_0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles row2_11.Click, row2_10.Click, row2_9.Click, row2_8.Click, row2_7.Click, row2_6.Click, row2_5.Click, row2_4.Click, row2_3.Click, row2_2.Click, row2_1.Click, row2_0.Click, row2_11.Enter, row2_10.Enter, row2_9.Enter, row2_8.Enter, row2_7.Enter, row2_6.Enter, row2_5.Enter, row2_4.Enter, row2_3.Enter, row2_2.Enter, row2_1.Enter

        If taxcol = 1 Then
            If Val(row1(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row1(TaxRow).Text = EditBox.Text
        End If
        If taxcol = 2 Then
            If Val(row2(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row2(TaxRow).Text = EditBox.Text
        End If
        If taxcol = 3 Then
            If Val(row3(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row3(TaxRow).Text = EditBox.Text
        End If

        EditBox.Top = sender.top
        EditBox.Left = sender.left
        EditBox.Text = sender.text


        TaxRow = Val(sender.Tag)
        taxcol = 2

        EditBox.Focus()
        EditBox.SelectAll()

    End Sub
    ''' <summary>
    ''' Same commit-then-move steps as row1_0_Click, but it sets taxcol to 3 for the B column.
    ''' </summary>
    Private Sub row3_0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles row3_11.Click, row3_10.Click, row3_9.Click, row3_8.Click, row3_7.Click, row3_6.Click, row3_5.Click, row3_4.Click, row3_3.Click, row3_2.Click, row3_1.Click, row3_0.Click, row3_11.Enter, row3_10.Enter, row3_9.Enter, row3_8.Enter, row3_7.Enter, row3_6.Enter, row3_5.Enter, row3_4.Enter, row3_3.Enter, row3_2.Enter, row3_1.Enter

        If taxcol = 1 Then
            If Val(row1(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row1(TaxRow).Text = EditBox.Text
        End If
        If taxcol = 2 Then
            If Val(row2(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row2(TaxRow).Text = EditBox.Text
        End If
        If taxcol = 3 Then
            If Val(row3(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row3(TaxRow).Text = EditBox.Text
        End If

        EditBox.Top = sender.top
        EditBox.Left = sender.left
        EditBox.Text = sender.text


        TaxRow = Val(sender.Tag)
        taxcol = 3

        EditBox.Focus()
        EditBox.SelectAll()

    End Sub

    ''' <summary>
    ''' Commits the edit when focus goes to a control outside the grid, so a value typed last is not
    ''' lost before saving.
    ''' </summary>
    Private Sub EditBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditBox.Leave
        If taxcol = 1 Then
            If Val(row1(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row1(TaxRow).Text = EditBox.Text
        End If
        If taxcol = 2 Then
            If Val(row2(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row2(TaxRow).Text = EditBox.Text
        End If
        If taxcol = 3 Then
            If Val(row3(TaxRow).Text) <> Val(EditBox.Text) Then scalechange = 1
            row3(TaxRow).Text = EditBox.Text
        End If

    End Sub

    ''' <summary>
    ''' Enter or Down reads across a row and then down: column 1, 2, 3, then column 1 of the next
    ''' row. Example: taxcol 3 on row 4 moves to row1(5). On row 11 column 3 nothing moves.
    ''' </summary>
    Private Sub EditBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EditBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            If taxcol = 1 Then
                ' The cell handler is called with the target cell as sender because it reads the
                ' new position from sender.Tag, Top, Left and Text.
                row2_0_Click(row2(TaxRow), Nothing)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If taxcol = 2 Then
                row3_0_Click(row3(TaxRow), Nothing)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If taxcol = 3 And TaxRow < 11 Then
                row1_0_Click(row1(TaxRow + 1), Nothing)
                e.SuppressKeyPress = True
                Exit Sub
            End If

            e.SuppressKeyPress = True
        End If

        ' Up walks the same path backwards. From column 1 it goes to column 3 of the row above,
        ' and on row 0 column 1 it stays put.
        If e.KeyData = Keys.Up Then
            If taxcol = 3 Then
                row2_0_Click(row2(TaxRow), Nothing)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If taxcol = 2 Then
                row1_0_Click(row1(TaxRow), Nothing)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If taxcol = 1 And TaxRow > 0 Then
                row3_0_Click(row3(TaxRow - 1), Nothing)
            End If
            e.SuppressKeyPress = True

        End If
    End Sub

    ''' <summary>
    ''' Each scale button's text holds its scale number, which chooses the file to load, the label
    ''' and the highlight.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click, Button2.Click, Button1.Click, Button7.Click, Button6.Click, Button5.Click
        If scalechange = 1 Then
            ' OK drops unsaved grid edits and loads the new scale; Cancel keeps the current grid.
            If MsgBox("You have not saved Scale Table", vbOKCancel + vbCritical + vbDefaultButton2, "SAVE TABLE") = vbCancel Then Exit Sub
        End If

        ' Twelve empty lines, indices 0 to 11, are ready before the load fills them.
        ReDim scale0.taxline0(11)
        ' ButtonN's colour is set by comparing the pressed button's number with N, so only the
        ' matching button stands out.
        If Val(sender.text) = 1 Then Button1.BackColor = RGB(255, 238, 255) Else Button1.BackColor = RGB(215, 238, 187)
        If Val(sender.text) = 2 Then Button2.BackColor = RGB(255, 238, 255) Else Button2.BackColor = RGB(215, 238, 187)
        If Val(sender.text) = 3 Then Button3.BackColor = RGB(255, 238, 255) Else Button3.BackColor = RGB(215, 238, 187)
        If Val(sender.text) = 4 Then Button4.BackColor = RGB(255, 238, 255) Else Button4.BackColor = RGB(215, 238, 187)
        If Val(sender.text) = 5 Then Button5.BackColor = RGB(255, 238, 255) Else Button5.BackColor = RGB(215, 238, 187)
        If Val(sender.text) = 6 Then Button6.BackColor = RGB(255, 238, 255) Else Button6.BackColor = RGB(215, 238, 187)
        mediBut.BackColor = RGB(215, 238, 187)
        scalechange = 0
        scalePanel.Visible = True
        scale4Panel.Visible = False
        savescaleBut.Visible = True
        savemedicareBut.Visible = False
        Panelmed.Visible = False
        ' texta has entries 0 to 7. Scale 4 has no text, so its label shows only "SCALE 4".
        Dim texta(7) As String
        texta(1) = " - No tax free threshold claimed"
        texta(2) = " - Payee can have leave loading and can claim tax free treshold"
        texta(3) = " - Foreign residents"
        texta(5) = " - Where payee claimed FULL exemption from medicare"
        texta(6) = " - Where payee claimed HALF exemption from medicare "
        texta(7) = " - Payee Doesn’t receive leave loading but claimed tax-free threshold"
        scaleLabel.Text = "SCALE " + Trim(sender.text.ToString) + texta(Val(sender.text.ToString))

        LabelMAIN.Text = "Weekly Income "
        LabelA.Text = "A"
        LabelB.Text = "B"
        ' For button text "3" the file is taxscale3.fil. loadNoPath reads it without the usual
        ' folder path.
        TaxFileName = "taxscale" + Trim(sender.text.ToString) + ".fil"
        rwmod.loadNoPath(TaxFileName, 0, 1, 21, scaleln)

        For I = 0 To 11
            row1(I).Text = Trim(scale0.taxline0(I).amount0)
            row2(I).Text = Trim(scale0.taxline0(I).A0)
            row3(I).Text = Trim(scale0.taxline0(I).B0)
        Next

        ' EditBox gets row1(0)'s own text before row1_0_Click. Its first step then writes the same
        ' value back to row1(0), so scalechange stays 0 after loading.
        TaxRow = 0
        taxcol = 1
        EditBox.Text = Trim(row1(0).Text)
        row1_0_Click(row1(0), Nothing)


    End Sub
End Class
