' Runs the superannuation side of the pay list, plus the checkboxes, keyboard navigation and hover
' help for its panels. The shared button handler first checks and saves the business and portal
' details. It then totals each employee's super from the selected pay records and their adjustment
' lines, merging amounts by employee and creditor through makeSupertempArray. Depending on the
' button pressed, it may write the header and export file, print, and open the portal with a
' prefilled helper dialog. It ends by letting the user tag the pay records as super sent. The
' other handlers enable the super and STP button panels only when the required checkboxes are
' ticked.
Imports System.Drawing.Printing

Imports System.Xml.XPath
Imports RareFind.DigitalDocumentCreation


Partial Public Class listForm

    ''' <summary>
    ''' One handler serves four buttons, and the caption picks the mode: "E&amp;XIT" gives 1 (save
    ''' details only), "Print" gives 2 (print, no export or portal), "Payme" gives 3 (print and tag,
    ''' no export or portal), and anything else gives 0 (header, export, portal and tag).
    ''' </summary>
    Private Sub superExitBut_Click(sender As Object, e As EventArgs) Handles superExitBut.Click, SuperDoneBut.Click, uploadSuperbut.Click, Button2.Click
        Dim buttonTag As Integer = 0
        ' Mid is 1-based and the compare includes the ampersand of the mnemonic, so a caption
        ' change silently falls into mode 0.
        If Mid(sender.text.ToString, 1, 5) = "E&XIT" Then buttonTag = 1
        If Mid(sender.text.ToString, 1, 5) = "Print" Then buttonTag = 2
        If Mid(sender.text.ToString, 1, 5) = "Payme" Then buttonTag = 3
        ' In this validation chain, each failure shows a message and jumps to skipsuper, which
        ' re-enables the form and rebuilds the list.
        If Trim(companybox2.Text) = "" Then MsgBox("Company Name not entered") : GoTo skipsuper
        If Val(BranchBox2.Text) < 1 Then BranchBox2.Text = "1"
        ' An ABN shorter than 11 characters is accepted only when a WPN is present, and the next
        ' check rejects having both 11 long.
        If Len(Trim(ABNBox2.Text)) < 11 And (Trim(wpnBox2.Text) = "") Then MsgBox("Your ABN or WPN is not entered") : GoTo skipsuper
        If Len(Trim(ABNBox2.Text)) = 11 And Len(Trim(wpnBox2.Text)) = 11 Then MsgBox("Your WPN should be blank") : GoTo skipsuper
        ' Only entries longer than three characters without an @ are rejected, so an empty email
        ' passes.
        If InStr(emailBox2.Text, "@") = 0 And Len(emailBox2.Text) > 3 Then MsgBox("email Address must be entered") : GoTo skipsuper
        If Trim(AddBox2.Text) = "" Then MsgBox("Address not entered") : GoTo skipsuper
        If Trim(CityBox2.Text) = "" Then MsgBox("City Name not entered") : GoTo skipsuper
        If Trim(stateBox2.Text) = "" Then MsgBox("State not entered [NSW VIC QLD NT WA SA ACT TAS]") : GoTo skipsuper
        ' Val returns 0 for non-numeric text, so blank or text postcodes fail the 1000 minimum.
        If Val(pcodeBox2.Text) < 1000 Then MsgBox("Post code not entered") : GoTo skipsuper
        If Trim(contactBox2.Text) = "" Then MsgBox("Contact Name not entered") : GoTo skipsuper
        If Val(DDbox2.Text) < 1 Or Val(DDbox2.Text) > 31 Then MsgBox("Certified Day date not entered") : GoTo skipsuper
        If Val(MMbox2.Text) < 1 Or Val(MMbox2.Text) > 12 Then MsgBox("Certified Month date not entered") : GoTo skipsuper
        If Val(YYbox2.Text) < 1950 Or Val(YYbox2.Text) > 2099 Then MsgBox("Certified Year date not entered") : GoTo skipsuper

        ' Each stored field is trimmed and gets one trailing space. The name and address fields
        ' also pass through xmlclean1 before being stored in AllSetup0.
        AllSetup0.BizName0 = xmlclean1(Trim(companybox2.Text) & " ")
        AllSetup0.abnWageBranch0 = Trim(BranchBox2.Text) & " "
        AllSetup0.TaxPayRef0 = Trim(ABNBox2.Text) & " "
        AllSetup0.abnWpnWage0 = Trim(wpnBox2.Text) & " "

        AllSetup0.BizAdd0 = xmlclean1(Trim(AddBox2.Text) & " ")
        AllSetup0.Bizcity0 = xmlclean1(Trim(CityBox2.Text) & " ")
        AllSetup0.BizState0 = xmlclean1(Trim(stateBox2.Text) & " ")
        AllSetup0.BizPcode0 = xmlclean1(Trim(pcodeBox2.Text) & " ")
        AllSetup0.Bizcontact0 = xmlclean1(Trim(contactBox2.Text) & " ")
        AllSetup0.BizPh0 = Trim(BizPhBox2.Text) & " "


        AllSetup0.superuser0 = Trim(supUserBox.Text) & " "
        AllSetup0.superPass0 = Trim(supPassBox.Text) & " "

        ' This exit uses Exit Sub rather than skipsuper. That is safe because the form has not
        ' been disabled yet, but AllSetup0 already holds the new values without saving them.
        Rub = cleannumber(AllSetup0.BizPh0)
        If Len(Rub) < 10 Then MsgBox("Phone Number with Area code has not been entered") : Exit Sub
        AllSetup0.BizPh0 = Rub
        saveone("AllSetup.fil", 0, 1, 6, SUln)

        ' The year is unpadded and the month and day are zero-padded, joined with hyphens; for
        ' example, month 7 and day 3 end in "-07-03".
        superPaidDate = Format(Val(YYbox2.Text), "###0") & "-" & Format(Val(MMbox2.Text), "00") & "-" & Format(Val(DDbox2.Text), "00")
        Printtag = 0
        ' SuperPrint0 encodes the print choice: detail adds 1 and list adds 2. So 0 means none, 1
        ' detail only, 2 list only, 3 both, and Printtag ends with that value for the print step
        ' below.
        If PrintSupDetailCk.Checked = True Then
            CompSetup0.SuperPrint0 = "1"
        Else
            CompSetup0.SuperPrint0 = "0"

        End If
        Printtag = Val(CompSetup0.SuperPrint0)
        If printSupListCk.Checked = True Then CompSetup0.SuperPrint0 = (Printtag + 2).ToString
        Printtag = Val(CompSetup0.SuperPrint0)

        ' The setup file name includes the computer value, so each machine keeps its own print
        ' choice.
        saveone("wageSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        ' An empty pay run date blocks every mode except EXIT. EXIT with an empty date still
        ' closes the panel through the Else branch.
        If SuperRunCombo.Text = "" And (Mid(sender.text.ToString, 1, 5) <> "E&XIT") Then
            MsgBox("Pay Run Date not entered") : GoTo skipsuper
        Else
            SuperPanel.Visible = False
            toppanel.Enabled = True
            listPanel.Enabled = True
        End If

        If buttonTag = 1 Then GoTo skipsuper

        rundate = SuperRunCombo.Text
        Listall.Enabled = False
        fileRepCK.Checked = False
        I = 0
        Me.Cursor = Cursors.WaitCursor
        ' The form stays disabled during the run, and both the ABN abort below and skipsuper
        ' re-enable it.
        Me.Enabled = False
        abn = cleannumber(AllSetup0.TaxPayRef0)
        WPN = cleannumber(AllSetup0.abnWpnWage0)

        ' FileABN comes from the ABN when there is no WPN; an 11-digit ABN is then required and
        ' the user is prompted if needed. An 11-digit WPN is used only when the ABN is empty. In
        ' every other case the ABN is used.
        If Len(Trim(WPN)) = 0 Then
            If Len(abn) <> 11 Then
                abn = cleannumber(InputBox("Input your ABN ", , abn))
            End If
            FileABN = abn
            If Len(abn) <> 11 Then
                ' The abort restores the form and list the same way skipsuper does, but without
                ' calling resetlistall.
                MsgBox("No ABN Upload Aborted") : Me.Enabled = True : Call listForm_VisibleChanged(Nothing, Nothing) : Listall.Enabled = True : Listall.EndUpdate() : Me.Cursor = Cursors.Default : Exit Sub
            End If
        Else
            If Len(Trim(WPN)) = 11 And (Len(Trim(abn)) = 0) Then
                FileABN = WPN
            Else
                FileABN = abn
            End If
        End If

        ' The header is built only in full upload mode, before any rows are gathered.
        If buttonTag = 0 Then Call MakeSuperheader()
        ' rewrite employee superannuation numbers
        ReDim Supertemp0((tempendi * 6))
        supercnt = 0
        Dim empIdx As Integer
        Dim adjIdx As Integer = 0
        Dim costPos As Integer = 0
        For empIdx = 1 To tempendi
            ' The employee fields read below, such as the default creditor and reference, come
            ' from employrec0 after this load.
            employrecnum = Val(tempyear0(empIdx).employnum0)
            loadone("employdata7.bw1", 0, employrecnum, 10, employln)

            If Val(tempyear0(empIdx).supercon0) > 0 Or Val(tempyear0(empIdx).super0) > 0 Or Val(tempyear0(empIdx).superOther0) > 0 Then
                adjIdx = 0

                ' All four amounts are reset before each employee. Each makeSupertempArray call
                ' below receives exactly one non-zero amount, and all three are added into the
                ' entry.
                supervol = 0 : supercon = 0 : [super] = 0 : SupCred = 0
                ' A missing default creditor ends the whole application, because every amount type
                ' can fall back to it.
                If Val(employrec0.superCredActNo0) = 0 Then
                    MsgBox("No Super Creditor has been selected for " & Trim(employrec0.first0) & " " & Trim(employrec0.name0) & vbCr & "WAGES WILL CLOSE", vbCritical + MsgBoxStyle.MsgBoxSetForeground, "PLEASE FIX ERROR ")
                    Application.Exit()
                    End
                End If
                ' The start date is the pay date minus daystot days in dd-MM-yyyy; for example,
                ' daystot 14 gives a date two weeks before the pay date.
                startdate = Format(CDate(tempyear0(empIdx).Paydate0).AddDays(-Val(tempyear0(empIdx).daystot0)), "dd-MM-yyyy")
                enddate = tempyear0(empIdx).Paydate0
                ' The supercon amount always goes to the employee's default creditor and
                ' reference.
                If Val(tempyear0(empIdx).supercon0) > 0 Then
                    supercon = Val(tempyear0(empIdx).supercon0)
                    supervol = 0 : [super] = 0
                    SupCred = Val(employrec0.superCredActNo0)
                    supRefNum = Trim(employrec0.superPayRefer0)
                    makeSupertempArray(empIdx)
                End If
                ' This fills Adjline0 and adjustEndi, which the loop below walks.
                loadAdjlist(employrec0.listdata0)
                If adjustEndi > 0 Then
                    costPos = 0
                    For adjIdx = 1 To adjustEndi  ' if super amount in adjustments
                        ' Codes 3 and 5 add to [super], and codes 4 and 6 add to supervol. Codes 3
                        ' and 4 use the adjustment's own creditor and reference, falling back to
                        ' the employee default when the creditor is 0. Codes 5 and 6 always use
                        ' the default.
                        If Val(Adjline0(adjIdx).SpecialDeduct0) = 3 Then
                            [super] = Val(tempyear0(empIdx).adjcost0.Substring(costPos, 10))
                            If [super] > 0 Then
                                supervol = 0
                                SupCred = Val(Adjline0(adjIdx).creditorAct0)
                                supRefNum = Trim(Adjline0(adjIdx).RefPayAdj0)
                                If SupCred = 0 Then
                                    SupCred = Val(employrec0.superCredActNo0)
                                    supRefNum = Trim(employrec0.superPayRefer0)
                                End If
                                supercon = 0
                                makeSupertempArray(empIdx)
                            End If
                        End If
                        If Val(Adjline0(adjIdx).SpecialDeduct0) = 4 Then
                            supervol = Val(tempyear0(empIdx).adjcost0.Substring(costPos, 10))
                            If supervol > 0 Then
                                [super] = 0
                                SupCred = Val(Adjline0(adjIdx).creditorAct0)
                                supRefNum = Trim(Adjline0(adjIdx).RefPayAdj0)
                                If SupCred = 0 Then
                                    SupCred = Val(employrec0.superCredActNo0)
                                    supRefNum = Trim(employrec0.superPayRefer0)
                                End If
                                supercon = 0
                                makeSupertempArray(empIdx)
                            End If
                        End If
                        If Val(Adjline0(adjIdx).SpecialDeduct0) = 5 Then
                            [super] = Val(tempyear0(empIdx).adjcost0.Substring(costPos, 10))
                            If [super] > 0 Then
                                supervol = 0
                                SupCred = Val(employrec0.superCredActNo0)
                                supRefNum = Trim(employrec0.superPayRefer0)
                                supercon = 0
                                makeSupertempArray(empIdx)
                            End If
                        End If
                        If Val(Adjline0(adjIdx).SpecialDeduct0) = 6 Then
                            supervol = Val(tempyear0(empIdx).adjcost0.Substring(costPos, 10))
                            If supervol > 0 Then
                                [super] = 0
                                SupCred = Val(employrec0.superCredActNo0)
                                supRefNum = Trim(employrec0.superPayRefer0)
                                supercon = 0
                                makeSupertempArray(empIdx)
                            End If
                        End If
                        costPos += 10
                    Next
                End If
            End If
        Next
        ' The export file is written only in full upload mode, after every employee has been
        ' merged.
        If buttonTag = 0 Then Call MakeSuperExpFile(0)
        ' Printtag 1 prints doctype 35 and 2 prints doctype 7. Printtag 3 prints doctype 36, then
        ' doctype 7 only if the user confirms.
        If Printtag > 0 Then
            If MsgBox("Do You wish to print the selected Super Printouts.", vbYesNo + vbInformation + MsgBoxStyle.MsgBoxSetForeground, "START PRINTING") = vbYes Then
                If Printtag = 1 Then doctype = 35 : Call printtype()
                If Printtag = 2 Then doctype = 7 : Call printtype()
                If Printtag = 3 Then
                    doctype = 36
                    Call printtype()
                    If MsgBox("Your Super List Printout will now Print.", vbOKCancel + vbInformation + MsgBoxStyle.MsgBoxSetForeground, "YOUR SECOND PRINTOUT IS STARTING") = vbOK Then doctype = 7 : Call printtype()
                End If
            End If
        End If

        ' Print mode stops here, before the portal and the tagging step.
        If buttonTag = 2 Then GoTo skipsuper

        ' The portal opens only if the user agrees. The helper dialog is prefilled with the ABN,
        ' the path, the FileABN-FileID.csv name and the saved credentials. The main form stays
        ' minimised while the modal dialog is open.
        If buttonTag = 0 Then
            If MsgBox("Do you wish to open the Super Portal Now", vbYesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground) = vbYes Then
                loadprogram("https://dashboard-ebusiness.ozedi.com.au/", 1, " ")
            Else
                GoTo skipsuper
            End If
            helpsuperform.abnbox.Text = abn
            helpsuperform.Filebox.Text = pathSTP
            helpsuperform.filnamBox.Text = FileABN & "-" & FileID & ".csv"
            helpsuperform.Passbox.Text = Trim(AllSetup0.superPass0)
            helpsuperform.userbox.Text = Trim(AllSetup0.superuser0)
            Me.WindowState = FormWindowState.Minimized
            helpsuperform.ShowDialog()
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
        End If
        ' No is the default button. Only Yes marks each record whose supersent0 is 0 as "1",
        ' copies it into payyear0 at its YearRecnum0 and writes it to the year's run file. No and
        ' Cancel leave the records unchanged.
        If MsgBox("YES = Super Transactions Successful, Tag Super as Done" & vbCr & "NO  = Transactions were Unsuccessful ! ", vbYesNoCancel + vbQuestion + vbDefaultButton2 + MsgBoxStyle.MsgBoxSetForeground, "Super Please Read") = vbYes Then
            For empIdx = 1 To tempendi
                If Val(tempyear0(empIdx).supersent0) = 0 Then
                    tempyear0(empIdx).supersent0 = "1"
                    paydataRec0 = tempyear0(empIdx)
                    recnum = Val(tempyear0(empIdx).YearRecnum0)
                    payyear0(recnum) = paydataRec0
                    saveone("wages" & Trim(listyear) & ".run", 0, recnum, 12, payLn)
                End If
            Next
        End If
' Every path through skipsuper re-enables the form, switches the list to type 2, rebuilds it and
' reruns the All button.
skipsuper:
        Me.Enabled = True
        listtype = 2
        Call resetlistall()
        Call allbut_Click(sender, e)
        Listall.Enabled = True
        Listall.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Merges the current global amounts into one entry per employee and creditor pair, storing the
    ''' entry index in H. For example, a supercon of 100 and then a code 3 adjustment of 40 to the
    ''' same creditor give one entry with superCon0 100 and SSSuper0 40.
    ''' </summary>
    Sub makeSupertempArray(ByRef indx As Integer)
        ' look for existing creditor Act with same employee number
        If supercnt <= 0 Then
            supercnt += 1
            Supertemp0(supercnt).employnum0 = employrecnum.ToString
            Supertemp0(supercnt).creditorAct0 = SupCred.ToString
            Supertemp0(supercnt).supRefN0 = supRefNum
            Supertemp0(supercnt).startdate0 = startdate
            H = supercnt
        Else
            I = 0
            H = 0
            For I = 1 To supercnt
                ' The search does not stop early, so the last match wins. New entries are added
                ' only when nothing matches, which keeps each pair unique.
                If Val(Supertemp0(I).employnum0) = employrecnum And Val(Supertemp0(I).creditorAct0) = SupCred Then H = I
            Next
            If H = 0 Then  ' new super creditor
                supercnt += 1
                Supertemp0(supercnt).employnum0 = employrecnum.ToString
                Supertemp0(supercnt).creditorAct0 = SupCred.ToString
                Supertemp0(supercnt).supRefN0 = supRefNum
                Supertemp0(supercnt).startdate0 = startdate
                H = supercnt
            End If
        End If
        ' For an existing entry, these lines overwrite the reference with the current supRefNum.
        Supertemp0(H).employnum0 = employrecnum.ToString
        Supertemp0(H).creditorAct0 = SupCred.ToString
        Supertemp0(H).supRefN0 = supRefNum

        ' Stored totals are strings, so each is parsed with Val, added as Decimal and written
        ' back.
        Supertemp0(H).superCon0 = (CDec(Val(Supertemp0(H).superCon0)) + supercon).ToString
        Supertemp0(H).SSSuper0 = (CDec(Val(Supertemp0(H).SSSuper0)) + [super]).ToString
        Supertemp0(H).VSuper0 = (CDec(Val(Supertemp0(H).VSuper0)) + supervol).ToString
        ' The entry keeps the earliest start date seen, while the end date comes from the latest
        ' call.
        If CDate(startdate) < CDate(Supertemp0(H).startdate0) Then Supertemp0(H).startdate0 = startdate
        Supertemp0(H).enddate0 = enddate
    End Sub


    ''' <summary>
    ''' Ticking CheckCK is what unlocks the super action buttons.
    ''' </summary>
    Private Sub CheckCK_CheckedChanged(sender As Object, e As EventArgs) Handles CheckCK.CheckedChanged
        If CheckCK.Checked Then
            SuperbutPanel.Enabled = True
        Else
            SuperbutPanel.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward, and Up moves it back, through the tab order, wrapping at
    ''' the ends.
    ''' </summary>
    Private Sub companybox2_KeyDown(sender As Object, e As KeyEventArgs) Handles companybox2.KeyDown, AddBox2.KeyDown, CityBox2.KeyDown, stateBox2.KeyDown, pcodeBox2.KeyDown, contactBox2.KeyDown, BizPhBox2.KeyDown, ABNBox2.KeyDown, BranchBox2.KeyDown, supUserBox.KeyDown, supPassBox.KeyDown, DDbox2.KeyDown, wpnBox2.KeyDown, YYbox2.KeyDown, MMbox2.KeyDown, clientidBox2.KeyDown,
 emailBox2.KeyDown

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            ' Below line is to prevent annoying windows "DING!" sound
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            ' Below line is to prevent annoying windows "DING!" sound
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub companybox2_MouseEnter(sender As Object, e As EventArgs) Handles companybox2.MouseEnter, AddBox2.MouseEnter, CityBox2.MouseEnter, stateBox2.MouseEnter, pcodeBox2.MouseEnter, contactBox2.MouseEnter, BizPhBox2.MouseEnter, ABNBox2.MouseEnter, BranchBox2.MouseEnter, supUserBox.MouseEnter, supPassBox.MouseEnter, DDbox2.MouseEnter, wpnBox2.MouseEnter, YYbox2.MouseEnter, MMbox2.MouseEnter, clientidBox2.MouseEnter,
 emailBox2.MouseEnter
        ' Each control's Tag holds its help text, which is shown in helpbox on hover.
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' With an agent, the STP panel needs both certCk and agentsignCk; without one, it needs certCk
    ''' only. The certCk handler applies the same rule.
    ''' </summary>
    Private Sub agentusedCk_CheckedChanged(sender As Object, e As EventArgs) Handles agentusedCk.CheckedChanged
        If agentusedCk.Checked Then
            agentPanel.Enabled = True
        Else
            agentPanel.Enabled = False
        End If
        If agentusedCk.Checked Then
            If certCk.Checked And agentsignCk.Checked Then
                STPbutPanel.Enabled = True
            Else
                STPbutPanel.Enabled = False
            End If
        Else
            If certCk.Checked Then
                STPbutPanel.Enabled = True
            Else
                STPbutPanel.Enabled = False
            End If
        End If
    End Sub

    Private Sub certCk_CheckedChanged(sender As Object, e As EventArgs) Handles certCk.CheckedChanged
        If certCk.Checked Then
            If agentusedCk.Checked And Not agentsignCk.Checked Then
                ' dont activate STP
            Else
                STPbutPanel.Enabled = True
            End If
        Else
            STPbutPanel.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This selects the last pay run and reuses the DropDownClosed path through chtag to reload the
    ''' list.
    ''' </summary>
    Private Sub lpayrunBut_Click(sender As Object, e As EventArgs) Handles lpayrunBut.Click
        payrunCombo.SelectedIndex = payrunCombo.Items.Count - 1
        chtag = 1
        payrunCombo_DropDownClosed(sender, e)

    End Sub

    ''' <summary>
    ''' This handler enables STP only when all three boxes are ticked, so toggling it with no agent
    ''' always disables the panel.
    ''' </summary>
    Private Sub agentsignCk_CheckedChanged(sender As Object, e As EventArgs) Handles agentsignCk.CheckedChanged
        If agentsignCk.Checked And agentusedCk.Checked And certCk.Checked Then

            STPbutPanel.Enabled = True
        Else
            STPbutPanel.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' With no selection, the last run is chosen. Choosing any other run shows a notice, but the
    ''' reply does not change the flow.
    ''' </summary>
    Private Sub SuperRunCombo_DropDownClosed(sender As Object, e As EventArgs) Handles SuperRunCombo.DropDownClosed
        If SuperRunCombo.SelectedIndex > -1 Then
            If SuperRunCombo.SelectedIndex <> SuperRunCombo.Items.Count - 1 Then MsgBox("Is the date selected right?")
        Else
            SuperRunCombo.SelectedIndex = SuperRunCombo.Items.Count - 1
        End If
        rundate = Trim(SuperRunCombo.Text)
        listtype = 4 : chtag = 1
        ' listtype 4 and chtag 1 are set before the refresh so that VisibleChanged reloads using
        ' this run date.
        listForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' These super panel buttons use the same Tag-based hover help as the text boxes.
    ''' </summary>
    Private Sub superExitBut_MouseEnter(sender As Object, e As EventArgs) Handles superExitBut.MouseEnter, CheckCK.MouseEnter, Button2.MouseEnter, SuperDoneBut.MouseEnter, uploadSuperbut.MouseEnter
        helpbox.Text = sender.tag
    End Sub


End Class
