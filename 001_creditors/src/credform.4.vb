' Event handlers for the creditors main form. Picking one supplier row in agelist opens its
' payment list, and the print and ABA buttons hand a doctype to listForm.printtype. Other buttons
' launch companion programs or fill and save a contractor report setup panel. Choices pass to
' listForm through shared variables such as agelistindex, custrecnum, CNT, doctype, listreturn and
' listtype, so each is set before the listForm call that follows it. Hover and focus handlers copy
' each control's Tag into helpbox. The scroll buttons start keyRepeat on mouse down, and mouse up
' or leave resets keyrept to 0.
Imports System.Drawing.Printing
Imports creditors.My.Resources


Partial Public Class credform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the payment list for exactly one selected supplier row: it checks the row, loads that
    ''' supplier's record, clears its in-use tag, then hides this form and shows listForm. Any
    ''' failed check beeps or warns and leaves everything else untouched.
    ''' </summary>
    Private Sub paylistBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles paylistBut.Click
        agelist.Focus()
        If agelist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        ' A list with rows can still have no focused row; that beeps like an empty list.
        If agelist.FocusedItem Is Nothing Then Beep() : Exit Sub
        agelistindex = agelist.FocusedItem.Index
        ' Focus and selection are separate in a ListView, so a focused row that is not selected is
        ' refused, as is any multi-row selection, for example two rows picked with Ctrl.
        If agelist.Items.Item(agelistindex).Selected = False Or agelist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected or more than one selected. ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' agetemp0 is indexed one above the list row, so list row 0 reads agetemp0(1); Val turns a
        ' blank or non-numeric record number into 0.
        custrecnum = Val(agetemp0(agelistindex + 1).actrecnum0)
        ' A record number of 0 means the row has no record; custrecnum is left at 1 rather than 0
        ' before the handler returns.
        If custrecnum = 0 Then
            custrecnum = 1
            Beep()
            Exit Sub
        End If
        ' The checks below read the loaded fields through custrec0.
        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)

        If custrec0.locktag0 = "1" Then
            ' The MsgBox result is stored in the shared I; with OkCancel, OK returns 1 and Cancel
            ' returns 2.
            I = MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & _
                       "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & _
                       "Press OK if safe.", MsgBoxStyle.Information Or MsgBoxStyle.OkCancel)
            If I = 2 Then Exit Sub
        End If

        ' The tag is cleared in memory either way, but a record whose name trims to empty is not
        ' written back to Snamedata.bw3.
        custrec0.locktag0 = "0"
        If Trim(custrec0.name0) <> "" Then saveone("Snamedata.bw3", 0, custrecnum, 10, custln)  'just in case it is deleted

        custForm.RecentListAadd()
        findLabel.Visible = False

        ' These shared values are set before listForm.Show, so the list form already has them when
        ' it opens.
        listreturn = 1
        listtype = 1
        listForm.Show()
        Me.Hide()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Prints the aged list through listForm.printtype with doctype 6. CNT tells the printer the
    ''' scope: 6 means selected rows only and 0 means all rows.
    ''' </summary>
    Private Sub printBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles printBut.Click
        agelist.Focus()
        If agelist.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        CNT = 0
        If agelist.SelectedIndices.Count > 1 Then
            ' Style 36 combines YesNo (4) and Question (32); Yes returns 6, and No maps to 0,
            ' meaning print everything.
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & _
            "Press NO to print All items.", 36, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
        End If
        doctype = 6
        listForm.printtype()
        Activate()
        ' CNT is reset after printing so a later caller does not inherit the selected-only choice.
        CNT = 0

    End Sub

    ''' <summary>
    ''' Return or Down moves focus forward through the tab order, wrapping at the end, and Up moves
    ''' it backward. Suppressing the key stops the text box from also acting on it. KeyData must
    ''' match exactly, so Shift+Return passes through.
    ''' </summary>
    Private Sub noteBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles noteBox1.KeyDown, noteBox2.KeyDown, alinetopbox.KeyDown, alineleftbox.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("credmain.htm")
    End Sub

    Private Sub LheadBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LheadBut.Click
        loadprogram("designer.exe")
    End Sub

    Private Sub lettbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lettbut.Click
        loadprogram("designer.exe")
    End Sub

    Private Sub abkbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles abkbut.Click
        loadprogram("Ledger.exe")
    End Sub

    Private Sub calcubut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles calcubut.Click

        Rub = "calc.exe"
        ' Any failure to start the program jumps to ERROR01 and shows a message naming the file.
        On Error GoTo ERROR01
        Dim MyProcess As New Process 'Diagnostics.Process
        MyProcess.StartInfo.FileName = Rub 'sets the name of the process to start (default directory would be "\Windows\System32")
        MyProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal 'sets the style of the window that will be displayed
        MyProcess.Start()
        ' Disposing releases only this Process object; the started calculator keeps running.
        MyProcess.Dispose()
        Exit Sub
ERROR01:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)

    End Sub

    Private Sub agelist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles agelist.MouseDoubleClick
        ' Double-clicking a row behaves exactly like the payment list button, including its
        ' selection checks.
        paylistBut_Click(sender, e)
    End Sub

    Private Sub agelist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles agelist.MouseClick
        ' A right click on the list runs the supplier add button's handler.
        If e.Button = Windows.Forms.MouseButtons.Right Then _
                    supAddBut_Click(sender, e)

    End Sub

    Private Sub addbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    helpBut.MouseEnter, Tminbut.MouseEnter, abkbut.MouseEnter, addbut.MouseEnter, listallbut.MouseEnter, abkbut.Enter, _
    calcubut.MouseEnter, calcubut.Enter, lettbut.MouseEnter, lettbut.Enter, _
    pointbut.MouseEnter, pointbut.Enter, ordbut.MouseEnter, ordbut.Enter, listallbut.Enter, tmaxbut.MouseEnter, _
    texitbut.MouseEnter, pricebut.MouseEnter, pricebut.Enter, invbut.MouseEnter, invbut.Enter, addbut.Enter, phonebut.MouseEnter, _
    phonebut.Enter, diraybut.MouseEnter, diraybut.Enter, mainExitbut.MouseEnter, mainExitbut.Enter, agepayBut.MouseEnter, _
    agepayBut.Enter, wagesbut.Enter, wagesbut.MouseEnter, mainbut.Enter, ageBut.Enter, setupBut.Enter, ABAfileBut.MouseEnter, Button1.MouseEnter

        ' sender is late-bound, so any control wired here must expose a Tag property.
        helpbox.Text = sender.tag

    End Sub

    Private Sub LheadBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LheadBut.MouseEnter, _
    LheadBut.Enter, PictureBox5.MouseEnter, PictureBox4.MouseEnter, PictureBox3.MouseEnter, PictureBox2.MouseEnter, SmallOpt.Enter, SmallOpt.MouseEnter, _
    CutOpt.MouseEnter, StdOpt.MouseEnter, StdOpt.Enter, CutOpt.Enter, longOpt.Enter, longOpt.MouseEnter

        helpbox.Text = sender.tag

    End Sub

    Private Sub noteBox1help_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles noteBox1.MouseEnter, noteBox2.MouseEnter, _
    alinetopbox.Enter, alineleftbox.Enter, abatypeCk.Enter, boxsChk.MouseEnter, boxsChk.Enter, PayTotWageCk.Enter, PayTotWageCk.MouseEnter, _
    LHeadChk.MouseEnter, LHeadChk.Enter, BlueChk.MouseEnter, BlueChk.Enter, emailChk.MouseEnter, emailChk.Enter, _
    alinetopbox.MouseEnter, alineleftbox.MouseEnter, Label16.MouseEnter, findLabel.MouseEnter

        helpbox.Text = sender.tag

    End Sub

    Private Sub agelist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles agelist.MouseEnter
        ' rf is set by MouseLeave; on re-entry the list is repainted once when the setup record's
        ' windowsXP0 flag is "1", and rf is then cleared so further moves inside the list do not
        ' repaint.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            agelist.Refresh()
            rf = 0
        End If
        helpbox.Text = sender.tag
    End Sub

    Private Sub agelist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles agelist.MouseLeave
        rf = 1
    End Sub

    Private Sub Label29_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label18.MouseEnter, Label19.MouseEnter, _
    Label20.MouseEnter, Label21.MouseEnter, Label22.MouseEnter, Label23.MouseEnter, Label24.MouseEnter, Label25.MouseEnter, Label28.MouseEnter, _
    Label29.MouseEnter, Label30.MouseEnter, Label31.MouseEnter, Label32.MouseEnter, Label33.MouseEnter, Label34.MouseEnter, Label35.MouseEnter

        ' Entering these labels clears rf, so moving from the list onto a label and back does not
        ' trigger the repaint.
        rf = 0

    End Sub

    Private Sub ExitAgeBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ExitAgeBut.MouseEnter, ExitAgeBut.Enter, optwages.Enter, listBut.MouseEnter, listBut.Enter, spreadPrBut.MouseEnter, _
    printBut.Enter, printBut.MouseEnter, spreadPrBut.Enter, OptDueOverdue.Enter, optwages.MouseEnter, optdeduct.Enter, optdeduct.MouseEnter, _
    OptDueOverdue.MouseEnter, OptOverdue.Enter, OptOverdue.MouseEnter, optAll.Enter, optAll.MouseEnter, supAddBut.MouseEnter, _
    supAddBut.Enter, paylistBut.Enter, paylistBut.MouseEnter, Optdue.Enter, Optdue.MouseEnter, optSuper.Enter, _
    optSuper.MouseEnter, Optwait.Enter, Optwait.MouseEnter

        helpbox.Text = sender.tag

    End Sub

    Private Sub noteBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteBox2.Enter
        ' Each note box starts live spell checking when it receives focus.
        C1Spell1.CheckTyping(noteBox2)

    End Sub

    Private Sub noteBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteBox1.Enter
        C1Spell1.CheckTyping(noteBox1)

    End Sub

    Private Sub ordbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ordbut.Click
        loadprogram("Order.exe")
    End Sub

    Private Sub invbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles invbut.Click
        loadprogram("Invoice.exe")
    End Sub

    Private Sub pricebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pricebut.Click
        loadprogram("Stock.exe")
    End Sub

    Private Sub pointbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pointbut.Click
        loadprogram("point.exe")
    End Sub

    Private Sub credform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape acts as the main button and F1 as the help button; 0 stands in for the sender
        ' because neither handler is shown reading it.
        If e.KeyData = Keys.Escape Then
            mainbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub phonebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles phonebut.Click
        loadprogram("phone.exe")
    End Sub

    Private Sub diraybut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles diraybut.Click
        loadprogram("diary.exe")
    End Sub

    Private Sub wagesbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wagesbut.Click
        loadprogram("Wages.exe")
    End Sub

    Private Sub ABAfileBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABAfileBut.Click

        ' The current directory is saved first and restored after the dialog, because the
        ' open-file dialog can change it.
        Dim startdir As String
        startdir = CurDir() & "/"
        ' If MkDir fails, for example because the ABA folder already exists, control jumps to L01
        ' and the dialog still opens.
        On Error GoTo L01
        If Trim(NetPath) = "" Then NetPath = CurDir()
        MkDir(NetPath & "ABA/")

L01:    OpenFileDialog1.InitialDirectory = NetPath & "ABA/"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*.aba)|*.ABA"

        OpenFileDialog1.ShowDialog()
        Me.BringToFront()
        abafile = OpenFileDialog1.FileName
        ChDir(startdir)

        ' A cancelled dialog leaves FileName empty, so nothing is printed.
        If Trim(abafile) = "" Then Exit Sub
        doctype = 7
        listForm.printtype()
        ' doctype is re-read after printtype, so the reminder appears only if it is still 7 when
        ' printtype returns.
        If doctype = 7 Then
            MsgBox("AFTER FILES ARE SENT TO BANK" & Chr(13) & _
                   "PLEASE DELETE ABA FILE", MsgBoxStyle.Information, "Warning")
        End If
    End Sub

    Private Sub mainbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.MouseEnter, ageBut.MouseEnter, setupBut.MouseEnter
        ' Hovering raises the tab-like button to top 1, and MouseLeave puts it back at 3.
        sender.top = 1
        helpbox.Text = sender.tag
    End Sub

    Private Sub mainbut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.MouseLeave, ageBut.MouseLeave, setupBut.MouseLeave
        sender.top = 3
    End Sub

    Private Sub RefreshBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshBut.Click
        ' The focused row's record number is kept so the reload through the VisibleChanged handler
        ' can work from it. With no focused row, custrecnum keeps its previous value.
        If agelist.FocusedItem IsNot Nothing Then
            agelistindex = agelist.FocusedItem.Index
            custrecnum = Val(agetemp0(agelistindex + 1).actrecnum0)
        End If
        credform_VisibleChanged(Nothing, e)
    End Sub

    Private Sub memoBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles memoBut.Click
        loadprogram("MemoMail.exe")
    End Sub

    Private Sub menuBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuBut.Click
        loadprogram("menu.exe")
    End Sub

    Private Sub menuBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuBut.MouseEnter, memoBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub spreadPrBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles spreadPrBut.Click
        ' Lists all entries first, then sends listForm straight to its spreadsheet report section.
        listallbut_Click(Nothing, Nothing)
        listForm.spreadbut_Click(Nothing, Nothing) 'direct to the report section of list form
    End Sub

    ''' <summary>
    ''' Shows the contractor setup panel at a fixed position and fills it from record 1 of
    ''' AllSetup.fil.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        contractorsetupPanel.Left = 54
        contractorsetupPanel.Top = 187
        contractorsetupPanel.Visible = True
        contractorsetupPanel.BringToFront()
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        companybox.Text = Trim(AllSetup0.BizName0)
        BranchBox.Text = Trim(AllSetup0.abnWageBranch0)
        ABNBox.Text = Trim(AllSetup0.abnWage0)
        AddBox.Text = Trim(AllSetup0.BizAdd0)
        CityBox.Text = Trim(AllSetup0.Bizcity0)
        stateBox.Text = Trim(AllSetup0.BizState0)
        pcodeBox.Text = Trim(AllSetup0.BizPcode0)
        contactBox.Text = Trim(AllSetup0.Bizcontact0)
        phBox.Text = Trim(AllSetup0.BizPh0)
        If yearCombo.Items.Count < 40 Then
            I = 0
            Do
                yearCombo.Items.Add((Val(taxyear) + 1 - I).ToString)
                I = I + 1
            Loop While I <= 50
        End If
        Exit Sub
    End Sub

    Private Sub yearCombo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles yearCombo.Leave
        ' reportyear changes only when the combo loses focus, and contractorOKBut_Click checks
        ' that value.
        reportyear = Trim(yearCombo.Text)
    End Sub

    Private Sub contractorOKBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles contractorOKBut.Click
        ' Fields are checked in order and the first empty one stops the save with its message; an
        ' empty branch defaults to "1" instead.
        If Trim(reportyear) = "" Then MsgBox("Tax year for report has not been set") : Exit Sub
        If Trim(companybox.Text) = "" Then MsgBox("Company Name not entered") : Exit Sub
        If Trim(BranchBox.Text) = "" Then BranchBox.Text = "1"
        If Trim(ABNBox.Text) = "" Then MsgBox("Your ABN is not entered") : Exit Sub
        If Trim(AddBox.Text) = "" Then MsgBox("Address not entered") : Exit Sub
        If Trim(CityBox.Text) = "" Then MsgBox("City Name not entered") : Exit Sub
        If Trim(stateBox.Text) = "" Then MsgBox("State not entered [NSW VIC QLD NT WA SA ACT TAS]") : Exit Sub
        If Trim(pcodeBox.Text) = "" Then MsgBox("Post code not entered") : Exit Sub
        If Trim(contactBox.Text) = "" Then MsgBox("Contact Name not entered") : Exit Sub

        AllSetup0.BizName0 = inputform.xmlclean(Trim(companybox.Text) + " ") 'We add a space so that it doesn't crash the program. It cannot add a blank so we add a space
        AllSetup0.abnWageBranch0 = Trim(BranchBox.Text) + " "
        AllSetup0.abnWage0 = Trim(ABNBox.Text) + " "
        AllSetup0.BizAdd0 = inputform.xmlclean(Trim(AddBox.Text) + " ")
        AllSetup0.Bizcity0 = inputform.xmlclean(Trim(CityBox.Text) + " ")
        AllSetup0.BizState0 = inputform.xmlclean(Trim(stateBox.Text) + " ")
        AllSetup0.BizPcode0 = inputform.xmlclean(Trim(pcodeBox.Text) + " ")
        AllSetup0.Bizcontact0 = inputform.xmlclean(Trim(contactBox.Text) + " ")
        AllSetup0.BizPh0 = Trim(phBox.Text) + " "
        ' BizPh0 has already been replaced in memory at this point. If the cleaned number is
        ' shorter than 10 characters, the handler exits before saveone, so every field changed
        ' above stays unsaved in AllSetup0.
        Rub = inputform.xmlclean(AllSetup0.BizPh0)
        If Len(Rub) < 10 Then MsgBox("Phone Number with Area code has not been entered") : Exit Sub
        AllSetup0.BizPh0 = Rub
        ' The setup is saved before contractorFile runs, so the report data is built from the
        ' values just entered.
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        contractorsetupPanel.Visible = False
        contractorFile()   'Load data to be printed for producing reports users can then modify in SETUP section

        MsgBox("When Report has been Sent and or printed Don't forget to reset purchase totals for contractors", _
                MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, "NOTE: ")

    End Sub

    ''' <summary>
    ''' Same Return, Down and Up navigation as the note boxes, applied to the contractor setup
    ''' fields.
    ''' </summary>
    Private Sub companybox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles companybox.KeyDown, ABNBox.KeyDown, BranchBox.KeyDown, CityBox.KeyDown, AddBox.KeyDown, stateBox.KeyDown, pcodeBox.KeyDown, contactBox.KeyDown, phBox.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub PTopBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        agelist.Focus()
        ' The list is focused first so the key reaches it; True makes SendKeys wait until the key
        ' has been processed.
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        agelist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' keyRepeat receives the key to send and the target list, and the MouseUp and MouseLeave
        ' handlers below set keyrept to 0.
        keyRepeat("{UP}", agelist, Nothing)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", agelist, Nothing)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PDnBut.MouseDown

    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PUpBut.MouseDown

    End Sub

    Private Sub FontCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontCombo.SelectedIndexChanged
        ' The chosen font name is stored first and then applied to the combo itself as a preview
        ' at 11 points.
        CompSetup0.PrintFont0 = Trim(FontCombo.Text)
        Try
            FontCombo.Font = New Drawing.Font(Trim(CompSetup0.PrintFont0), 11, FontStyle.Regular, GraphicsUnit.Point, 0)
            ' The save sits inside the Try after the font is created. If that throws, the
            ' per-computer setup file is not written, though CompSetup0.PrintFont0 already holds
            ' the new name.
            saveone("CrdSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        Catch ex As Exception
            MsgBox("Can't load Font Select Another" & vbNewLine & ex.Message)
        End Try
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        ' Page Up and Page Down are sent through keyRepeat the same way as the arrow buttons.
        keyRepeat("{PGUP}", agelist, Nothing)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", agelist, Nothing)
    End Sub

    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, DnBut.MouseUp, PUpBut.MouseUp, PDnBut.MouseUp
        ' Releasing any of the four scroll buttons sets keyrept to 0 and puts focus back on the
        ' list.
        keyrept = 0
        agelist.Focus()
    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, PUpBut.MouseLeave, PDnBut.MouseLeave
        ' Dragging off a held scroll button does the same, so a release outside the button is not
        ' needed to reset keyrept.
        keyrept = 0
        agelist.Focus()
    End Sub

End Class
