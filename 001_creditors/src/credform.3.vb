' Builds and shows an aged balance of creditor records, and handles the setup panel, window sizing
' and exit for this form. When an aging button or filter option is used, setup choices are first
' saved if the setup panel is showing. Then `rec0` is scanned and each qualifying record's total
' is added into six age buckets per account, with grand totals kept in slot 0 of `age0`. The
' non-empty rows are packed into `agetemp0`, sorted and served to the virtual list `agelist`. The
' list handlers read `agetemp0` at list index + 1 and keep `custrecnum` set to the focused
' account, which the add button then uses.
Imports System.io
Imports RareFind.DigitalDocumentCreation



Partial Public Class credform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the stored default position and size, then shows only the setup panel.
    ''' </summary>
    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click
        Me.Top = topp
        Me.Height = Ht
        Me.Width = wt
        findLabel.Visible = False


        amainpanel.Visible = False
        agePanel.Visible = False

        setupPanel.Visible = True
    End Sub
#Region "agepanel"

    ''' <summary>
    ''' Handles both aging buttons and is also called by every filter option, so the whole aging
    ''' table is rebuilt from `rec0` on each call.
    ''' </summary>
    Private Sub ageBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ageBut.Click, agepayBut.Click
        Dim supername As String
        Dim start, ends, A As Integer
        ' If either flag is "1", the form opens near full screen height (top 5, height `Hgt` -
        ' 20); otherwise it uses the stored default size.
        If pinSetup0.Maxheight0 = "1" Or pinSetup0.MaxList0 = "1" Then
            Me.Top = 5
            Me.Height = Hgt - 20
            Me.Width = wt
        Else
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        End If

        ' Setup choices are copied back only when the user is leaving the setup panel. Each
        ' checkbox becomes "1" or "0", and text boxes are trimmed and given one trailing space.
        If setupPanel.Visible = True Then
            CompSetup0.TOPaline0 = Trim(alinetopbox.Text) & " "
            CompSetup0.LEFTaline0 = Trim(alineleftbox.Text) & " "
            CompSetup0.crednote10 = Trim(noteBox1.Text) & " "
            CompSetup0.crednote20 = Trim(noteBox2.Text) & " "
            If emailChk.Checked = True Then
                CompSetup0.useOutlook0 = "1"
            Else
                CompSetup0.useOutlook0 = "0"
            End If

            If LHeadChk.Checked = True Then
                CompSetup0.printLheadcred0 = "1"
            Else
                CompSetup0.printLheadcred0 = "0"
            End If
            If boxsChk.Checked = True Then
                CompSetup0.printboxcred0 = "1"
            Else
                CompSetup0.printboxcred0 = "0"
            End If
            If BlueChk.Checked = True Then
                CompSetup0.Blueboxcred0 = "1"
            Else
                CompSetup0.Blueboxcred0 = "0"
            End If
            If PrintdisCk.Checked = True Then
                CompSetup0.PrintDescription0 = "1"
            Else
                CompSetup0.PrintDescription0 = "0"
            End If
            If PayTotWageCk.Checked = True Then
                CompSetup0.PayTotWageAsOne0 = "1"
            Else
                CompSetup0.PayTotWageAsOne0 = "0"
            End If
            If abatypeCk.Checked = True Then
                CompSetup0.ABAfileType0 = "1"
            Else
                CompSetup0.ABAfileType0 = "0"
            End If
            ' If no remittance option is checked, `RemitType0` keeps the value it already had.
            If StdOpt.Checked = True Then
                CompSetup0.RemitType0 = "0"
            End If
            If CutOpt.Checked = True Then
                CompSetup0.RemitType0 = "1"
            End If
            If SmallOpt.Checked = True Then
                CompSetup0.RemitType0 = "2"
            End If
            If longOpt.Checked = True Then
                CompSetup0.RemitType0 = "3"
            End If
            ' The computer value is part of the file name, so each workstation saves its own setup
            ' record.
            supername = "CrdSetup" & computer & ".fil"
            start = 0
            ends = 1
            saveone(supername, start, ends, 7, compsetupln)
        End If

        ' `ReDim` without `Preserve` clears both arrays, so every bucket starts at zero. The spare
        ' 100 slots let account numbers a little above `custendi` still be indexed.
        ReDim age0(custendi + 100)
        ReDim agetemp0(custendi + 100)

        For I = 1 To recENDI

            ' `And` binds tighter than `Or`. A record qualifies when both its supplier and
            ' category are positive, or when its total is non-zero whatever they hold.
            If Val(rec0(I).supplier0) > 0 And Val(rec0(I).cat0) > 0 Or Val(rec0(I).RecTot0) <> 0 Then
                ' Missing supplier or category numbers are set to "1" in `rec0` itself, so such
                ' totals are charged to account 1.
                If Val(rec0(I).supplier0) = 0 Then
                    rec0(I).supplier0 = "1"
                End If
                If Val(rec0(I).cat0) = 0 Then
                    rec0(I).cat0 = "1"
                End If
                ' Each filter is tested on its own. For example, `Age0` = 5 passes the waiting,
                ' due and due-or-overdue tests but not the overdue test (`Age0` < 1).
                If optAll.Checked = True Then
                    LoadAgeTempArray(I)
                End If
                If Optwait.Checked = True And Val(rec0(I).Age0) > 0 Then
                    LoadAgeTempArray(I)
                End If
                If OptOverdue.Checked = True And Val(rec0(I).Age0) < 1 Then
                    LoadAgeTempArray(I)
                End If
                If Optdue.Checked = True And Val(rec0(I).Age0) > 0 And Val(rec0(I).Age0) < 8 Then
                    LoadAgeTempArray(I)
                End If
                If OptDueOverdue.Checked = True And Val(rec0(I).Age0) < 8 Then
                    LoadAgeTempArray(I)
                End If

                ' Order types are matched after trimming and upper-casing, so "wage " matches
                ' "WAGE".
                If optwages.Checked = True And Trim(UCase(rec0(I).order0)) = "WAGE" Then
                    LoadAgeTempArray(I)
                End If
                If optdeduct.Checked = True And Trim(UCase(rec0(I).order0)) = "DEDUCTION" Then
                    LoadAgeTempArray(I)
                End If
                If optSuper.Checked = True And Trim(UCase(rec0(I).order0)) = "SUPER" Then
                    LoadAgeTempArray(I)
                End If
            End If
        Next


        ' `age0(0)` holds the grand totals, so when its total is non-zero it lands in
        ' `agetemp0(0)` and accounts follow from index 1. An account whose net total is zero is
        ' dropped, for example +100 overdue and -100 due.
        ageEndi = -1
        For I = 0 To custendi + 99
            If age0(I).a0 <> 0 Then
                ageEndi = ageEndi + 1
                agetemp0(ageEndi) = age0(I)
            End If
        Next


        ' The summary labels show the grand totals row, not any one account.
        ResetAgeList()
        Label30.Text = Format(agetemp0(0).a1, "currency")
        Label31.Text = Format(agetemp0(0).a2, "currency")
        Label32.Text = Format(agetemp0(0).a3, "currency")
        Label35.Text = Format(agetemp0(0).a4, "currency")
        Label34.Text = Format(agetemp0(0).a5, "currency")
        Label33.Text = Format(agetemp0(0).a6, "currency")
        Label28.Text = Format(agetemp0(0).a0, "currency")

        agePanel.Visible = True
        amainpanel.Visible = False

        setupPanel.Visible = False
        agelist.Focus()


    End Sub
    ''' <summary>
    ''' Adds one record into the account row it belongs to and into the totals row 0. The row is the
    ''' supplier unless both the pay flag and the linked supplier are non-zero, in which case the
    ''' linked supplier is used.
    ''' </summary>
    Sub LoadAgeTempArray(ByVal II As Integer)
        On Error GoTo erro1
        If Val(rec0(II).SupPay0) = 0 Or CInt(Val(rec0(II).supplink0)) = 0 Then
            J = Val(rec0(II).supplier0)
            age0(J).actnam0 = Trim(custaray0(J).name0) & " " & Trim(custaray0(J).first0)
            age0(J).actrecnum0 = rec0(II).supplier0
            ' A supplier number above `custendi` still gets a row, but it is named with a marker
            ' instead of a customer name.
            If custendi < CInt(Val(rec0(II).supplier0)) Then age0(J).actnam0 = "** NO ACT-" & Trim(rec0(II).supplier0) & " **"
        Else
            J = Val(rec0(II).supplink0)
            age0(J).actnam0 = Trim(custaray0(J).name0) & " " & Trim(custaray0(J).first0)
            age0(J).actrecnum0 = rec0(II).supplink0
        End If
        ' Inactive accounts are prefixed with "# " so they stand out in the list.
        If custaray0(J).deActive0 = "1" Then age0(J).actnam0 = "# " & age0(J).actnam0
        ' Age bands: below -29 goes to `a1`, -29 to 0 to `a2`, 1 to 7 to `a3`, 8 to 14 to `a4`, 15
        ' to 30 to `a5`, and above 30 to `a6`. For example, age -45 adds to `a1` and age 10 adds
        ' to `a4`.
        If Val(rec0(II).Age0) < -29 Then age0(J).a1 += CDec(Val(rec0(II).RecTot0)) : age0(0).a1 += CDec(Val(rec0(II).RecTot0))
        If Val(rec0(II).Age0) < 1 And Val(rec0(II).Age0) > -30 Then age0(J).a2 += CDec(Val(rec0(II).RecTot0)) : age0(0).a2 += CDec(Val(rec0(II).RecTot0))
        If Val(rec0(II).Age0) > 0 And Val(rec0(II).Age0) < 8 Then age0(J).a3 += CDec(Val(rec0(II).RecTot0)) : age0(0).a3 += CDec(Val(rec0(II).RecTot0))
        If Val(rec0(II).Age0) > 7 And Val(rec0(II).Age0) < 15 Then age0(J).a4 += CDec(Val(rec0(II).RecTot0)) : age0(0).a4 += CDec(Val(rec0(II).RecTot0))
        If Val(rec0(II).Age0) > 14 And Val(rec0(II).Age0) < 31 Then age0(J).a5 += CDec(Val(rec0(II).RecTot0)) : age0(0).a5 += CDec(Val(rec0(II).RecTot0))
        If Val(rec0(II).Age0) > 30 Then age0(J).a6 += CDec(Val(rec0(II).RecTot0)) : age0(0).a6 += CDec(Val(rec0(II).RecTot0))
        ' The credit limit is overwritten rather than summed, so repeated records for one account
        ' leave it unchanged.
        age0(J).a7 = CDec(Val(Trim(custaray0(J).CredLimit0)))

        age0(J).a0 += CDec(Val(rec0(II).RecTot0))
        age0(0).a0 += CDec(Val(rec0(II).RecTot0))
        Exit Sub
erro1:
        ' `Resume Next` carries on at the statement after the failing one, so the message can
        ' appear several times for one record.
        MsgBox("Error in LoadAgeTempArray Adding Totals  may be account number to big for array")
        Resume Next
    End Sub
    ''' <summary>
    ''' Errors are ignored, so a bad index leaves the list partly set instead of stopping the
    ''' rebuild.
    ''' </summary>
    Sub ResetAgeList()
        On Error Resume Next
        agePanel.Visible = False
        ' Keeps the previous row if it is still in range. The loop below prefers the row whose
        ' record number matches `custrecnum`.
        If agelistnum = 0 Or agelistnum > ageEndi Then agelistnum = 1
        agelist.BeginUpdate()
        ' Sorting runs only when there are at least two account rows.
        If ageEndi > 1 Then ArraySort(agetemp0, 0, 1, ageEndi)
        For I = 1 To ageEndi
            If custrecnum = CInt(Val(agetemp0(I).actrecnum0)) Then
                agelistnum = I
                Exit For
            End If
        Next I

        If ageEndi < 1 Then
            agelist.VirtualListSize = 0
        Else

            ' The list shows rows 1 to `ageEndi` of `agetemp0`, so list index = array index - 1.
            agelist.VirtualListSize = ageEndi

            agelistindex = agelistnum - 1
            agelist.MultiSelect = True
            agelist.Items(agelistindex).Focused = True
            agelist.Items(agelistindex).Selected = True
            agelist.EnsureVisible(agelistindex)
        End If
        agelist.Focus()
        agelist.EndUpdate()
    End Sub

    ''' <summary>
    ''' Builds each virtual row on demand from `agetemp0` at `ItemIndex` + 1, skipping the totals
    ''' row.
    ''' </summary>
    Private Sub agelist_RetrieveVirtualItem(ByVal sender As Object, _
          ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles _
          agelist.RetrieveVirtualItem
        e.Item = New ListViewItem(agetemp0(e.ItemIndex + 1).actrecnum0)
        ' Text is red when either overdue bucket (`a1`, `a2`) is non-zero, black when only the due
        ' bucket `a3` is, and blue otherwise.
        If Val(agetemp0(e.ItemIndex + 1).a1) <> 0 Or Val(agetemp0(e.ItemIndex + 1).a2) <> 0 Then
            e.Item.ForeColor = RGB(192, 0, 0)
        ElseIf agetemp0(e.ItemIndex + 1).a3 <> 0 Then
            e.Item.ForeColor = Color.Black
        Else
            e.Item.ForeColor = Color.Blue
        End If
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.Honeydew
        Else
            e.Item.BackColor = Color.Beige
        End If
        ' A positive credit limit that the total has reached turns the row green-yellow. For
        ' example, total 1200 with limit 1000 is highlighted, but a limit of 0 never is.
        If agetemp0(e.ItemIndex + 1).a0 >= agetemp0(e.ItemIndex + 1).a7 And agetemp0(e.ItemIndex + 1).a7 > 0 Then e.Item.BackColor = Color.GreenYellow
        ' Column order is name, the six buckets `a1` to `a6`, the total, then the credit limit
        ' with no decimals.
        e.Item.SubItems.Add(Trim(agetemp0(e.ItemIndex + 1).actnam0))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).a1, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).a2, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).a3, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).a4, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).a5, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).a6, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).a0, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).a7, "0"))

    End Sub
#End Region
    ''' <summary>
    ''' Saves the setup to the per-computer file when the setup panel is showing, then always saves
    ''' the shared setup file with errors ignored. It may then clear files before ending the
    ''' application.
    ''' </summary>
    Private Sub mainExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainExitbut.Click

        Dim supername As String
        Dim start, ends, A As Integer

        If setupPanel.Visible = True Then
            CompSetup0.TOPaline0 = Trim(alinetopbox.Text) & " "
            CompSetup0.LEFTaline0 = Trim(alineleftbox.Text) & " "
            CompSetup0.crednote10 = Trim(noteBox1.Text) & " "
            CompSetup0.crednote20 = Trim(noteBox2.Text) & " "
            If emailChk.Checked = True Then
                CompSetup0.useOutlook0 = "1"
            Else
                CompSetup0.useOutlook0 = "0"
            End If

            If LHeadChk.Checked = True Then
                CompSetup0.printLheadcred0 = "1"
            Else
                CompSetup0.printLheadcred0 = "0"
            End If
            If boxsChk.Checked = True Then
                CompSetup0.printboxcred0 = "1"
            Else
                CompSetup0.printboxcred0 = "0"
            End If
            If BlueChk.Checked = True Then
                CompSetup0.Blueboxcred0 = "1"
            Else
                CompSetup0.Blueboxcred0 = "0"
            End If
            If PrintdisCk.Checked = True Then
                CompSetup0.PrintDescription0 = "1"
            Else
                CompSetup0.PrintDescription0 = "0"
            End If
            If PayTotWageCk.Checked = True Then
                CompSetup0.PayTotWageAsOne0 = "1"
            Else
                CompSetup0.PayTotWageAsOne0 = "0"
            End If
            If abatypeCk.Checked = True Then
                CompSetup0.ABAfileType0 = "1"
            Else
                CompSetup0.ABAfileType0 = "0"
            End If
            If StdOpt.Checked = True Then
                CompSetup0.RemitType0 = "0"
            End If
            If CutOpt.Checked = True Then
                CompSetup0.RemitType0 = "1"
            End If
            If SmallOpt.Checked = True Then
                CompSetup0.RemitType0 = "2"
            End If
            If longOpt.Checked = True Then
                CompSetup0.RemitType0 = "3"
            End If
            supername = "CrdSetup" & computer & ".fil"
            start = 0
            ends = 1
            saveone(supername, start, ends, 7, compsetupln)
        End If

        On Error Resume Next
        supername = "CrdSetup.fil"
        start = 0
        ends = 1
        saveone(supername, start, ends, 7, compsetupln)

        If emailCleantag = 1 Then
            If MsgBox("It is Recommended to clear all old export and Email files before Ending Creditors" & Chr(13) & Chr(13) & "Press Yes to Clear Files", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Remove Old Files") = vbYes Then
                ' Deletes every file in this computer's documents folder under `NetPath`, only
                ' after the user answers Yes.
                Kill(NetPath & "documents/computer" & computer & "/*.*")
            End If
        End If


        Me.Cursor = Cursors.AppStarting
        Windows.Forms.Application.DoEvents()
        Windows.Forms.Application.Exit()
        End




    End Sub


    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Runs the full exit path, including the settings saves and the file clearing prompt.
        mainExitbut_Click(0, e)

    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub

    ''' <summary>
    ''' Toggles between the default size and near full height. If the form is smaller than the
    ''' default, or more than 5 taller, it returns to default; otherwise it grows. For example, with
    ''' `Ht` 700 and `Hgt` 1000 it grows to 980, and the next click restores 700.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If Me.Height < (Ht - 2) Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        ElseIf Me.Height > Ht + 5 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        Else
            Me.Top = 5
            ' If the screen is too short to gain height, the default height is kept.
            If Hgt - 10 < Ht Then Me.Height = Ht Else Me.Height = Hgt - 20
            Me.Width = wt
        End If


    End Sub


    Private Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click
        ' Resets `subfind` before showing the customer form, which takes over while this form is
        ' hidden.
        subfind = 0


        custForm.Show()
        Me.Hide()


    End Sub


    Private Sub listallbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listallbut.Click, listBut.Click
        ' Sets list mode 2 and return code 0 for `listForm` before handing over to it.
        listreturn = 0
        listtype = 2

        listForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Every filter option rebuilds the aging immediately instead of waiting for a button.
    ''' </summary>
    Private Sub optAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll.Click, optdeduct.Click, optwages.Click, Optwait.Click, OptDueOverdue.Click, Optdue.Click, OptOverdue.Click, optSuper.Click
        ageBut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps `custrecnum` on the focused account as the arrow keys move, and shows the typed search
    ''' text.
    ''' </summary>
    Private Sub agelist_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles agelist.KeyUp
        On Error Resume Next
        Dim li As Integer = agelist.FocusedItem.Index
        custrecnum = Val(agetemp0(li + 1).actrecnum0)
        findLabel.Text = UCase(keysfind)

    End Sub

    ''' <summary>
    ''' Enter opens the pay list for the focused account. Printable keys build a search string in
    ''' `keysfind`.
    ''' </summary>
    Private Sub agelist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles agelist.KeyPress

        Dim ends As Integer
        If Asc(e.KeyChar) = 13 Then
            paylistBut_Click(sender, e)

        End If
        Do
            ' Any non-printable key, including Enter after it is handled, clears the search.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                Exit Sub
            End If
            'add key pressed to string
            keysfind = keysfind + e.KeyChar
            ' A lone "1" is not searched.
            If keysfind = "1" Then Exit Sub
            For I = 1 To ageEndi
                'see if this customers first letters match whats typed in
                If Strings.Right("00000" & keysfind, 5) = agetemp0(I).actrecnum0 Then
                    agelistnum = I
                    repeat = 0
                    Exit For
                End If

                If Mid(UCase(agetemp0(I).actnam0), 1, Len(keysfind)) = UCase(keysfind) Then
                    agelistnum = I
                    repeat = 0
                    Exit For
                End If
            Next

            ' On the first miss the search is cleared and retried with just the latest key. A
            ' second miss beeps and gives up.
            If I = ageEndi + 1 Then
                If repeat = 1 Then
                    keysfind = "" : Beep() : repeat = 0
                    Exit Sub
                End If
                Beep()
                keysfind = ""
                repeat = 1
            Else
                Exit Do
            End If
        Loop

        e.KeyChar = ""
        ' Moves focus and selection to the found row, converting the array index back to a list
        ' index.
        agelistindex = agelistnum - 1
        agelist.Items(agelistindex).Focused = True
        agelist.Items(agelistindex).Selected = True
        agelist.EnsureVisible(agelistindex)
        agelist.Focus()

    End Sub

    Private Sub agelist_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles agelist.Enter
        findLabel.Visible = True
        ' Shows the list's tag text as help while the list has focus.
        helpbox.Text = sender.tag



    End Sub

    Private Sub agelist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles agelist.Leave
        findLabel.Visible = False

    End Sub

    Private Sub agelist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles agelist.Click
        On Error Resume Next
        Dim li As Integer = agelist.FocusedItem.Index
        ' The clicked row's record number becomes the current account for later actions.
        custrecnum = Val(agetemp0(li + 1).actrecnum0)
    End Sub


    Private Sub ExitAgeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitAgeBut.Click
        findLabel.Visible = False
        ' Hides the search text before returning to the main panel.
        mainbut_Click(sender, e)
    End Sub


    Private Sub supAddBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles supAddBut.Click

        agelist.Focus()
        On Error Resume Next
        ' Takes the focused row as the current account before opening the add form.
        Dim li As Integer = agelist.FocusedItem.Index
        custrecnum = Val(agetemp0(li + 1).actrecnum0)
        findLabel.Visible = False
        addbut_Click(sender, e)

    End Sub
End Class
