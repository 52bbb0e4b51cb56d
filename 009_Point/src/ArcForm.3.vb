' Shows a month of archived sales in a virtual list view with totals, and lets the user filter by
' day, till, staff, payment type and account before returning to the main point-of-sale form. Load
' sizes the window and fills the staff and payment combos. Each time the form becomes visible, the
' totals are zeroed and, for findarchive 0, 1 or 2, the archive is reloaded into the shared
' toparay0 array with postopendi as its row count. resetArchAll then sorts that array, restores
' the selection and shows the totals. The list pulls each row on demand from toparay0 at the
' 1-based index ItemIndex+1, and clicking a column changes the sort key and rebuilds the list.
Namespace Point
Partial Public Class ArcForm
    Inherits System.Windows.Forms.Form

    Private Sub archForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = CurDir() + "\ POS - " + bizName
        Hgt = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Size.Height
        ' Centres a form of height Ht on the working area; for example Hgt 1040 and Ht 780 give
        ' topp 130.
        topp = (Hgt - Ht) / 2
        ' Short screens pin the form near the top instead, since centring would push it partly off
        ' screen.
        If Hgt < 780 Then topp = 5
        ' Setup flags are strings, and "1" turns an option on.
        If pinSetup0.MaxList0 = "1" Then

            WindowState = FormWindowState.Maximized
        Else
            If pinSetup0.Maxheight0 = "1" Then
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt
            Else
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt
            End If
        End If
        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
        ' Pads the month to two digits and the year to four digits.
        monthLabel.Text = aMonth.ToString("00") + "-" + aYear.ToString("0000")
        dayLabel.Text = aDay.ToString("00")
        ' A day of 0 means every day of the month.
        If aDay = 0 Then dayLabel.Text = "All"
        ' When the all-day setting is zero, the till filter starts at this computer's till and can
        ' be stepped with the up and down buttons; otherwise atill 0 means all tills.
        If Val(AllSetup0.AllDaytake0) = 0 Then
            atill = Val(computer)
            TillBox.Text = atill.ToString
            TillDnBut.Visible = True
            TillUpBut.Visible = True
        Else
            atill = 0
            TillBox.Text = "All"
            TillDnBut.Visible = False
            TillUpBut.Visible = False
        End If
        salesCombo.Items.Clear()
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 + " - " + User0(I).username0)
        Next
        ' The saved user number is 1-based, so subtracting 1 gives its combo index.
        salesCombo.SelectedIndex = Val(pinSetup0.user0) - 1
        PaymentCombo.Items.Clear()
        ' Payment types are numbered 1 to 8 in this order, and find mode uses SelectedIndex+1 as
        ' the paytype, so reordering these items changes the filter codes.
        PaymentCombo.Items.Add("1-" + Trim(AllSetup0.card1name0))
        PaymentCombo.Items.Add("2-" + Trim(AllSetup0.card2name0))
        PaymentCombo.Items.Add("3-" + Trim(AllSetup0.card3name0))
        PaymentCombo.Items.Add("4-" + Trim(AllSetup0.card4name0))
        PaymentCombo.Items.Add("5-" + Trim(AllSetup0.card5name0))
        PaymentCombo.Items.Add("6-Cheque")
        PaymentCombo.Items.Add("7-Eftpos")
        PaymentCombo.Items.Add("8-Cash")
        ' Index 7 selects "8-Cash" as the default.
        PaymentCombo.SelectedIndex = 7
    End Sub
    ''' <summary>
    ''' Runs on every show or hide, and the exit handlers also call it directly with Nothing to
    ''' reload while the form stays visible.
    ''' </summary>
    Private Sub archForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        If Me.Visible Then
            archPanel.Enabled = True
            totalPanel.Visible = True
            ' Clears every grand total and sub total before reloading; resetArchAll later formats
            ' the grand totals into the labels.
            arctot = 0
            archpaid = 0
            archNPaid = 0
            archTax = 0
            archcost = 0
            archCashout = 0
            archCash = 0
            archChq = 0
            archEftpos = 0
            archCards = 0
            subarctot = 0
            subarchpaid = 0
            subarchNPaid = 0
            subarchTax = 0
            subarchcost = 0
            subarchCashout = 0
            subarchCash = 0
            subarchChq = 0
            subarchEftpos = 0
            subarchCards = 0
            tillLabel.Text = "Till " + computer
            LoadingLabel.Visible = True
            IvfindPanel.Visible = False
            Cursor = Cursors.WaitCursor
            ' Browse mode clears the text, account, staff and payment filters and loads the chosen
            ' month, day and till.
            If findarchive = 0 Then
                exitbut.BackColor = Color.Transparent
                exitbut.Text = "E&xit"
                toplabel.Text = "Archives of Sales"
                toplabel.BackColor = Color.Transparent
                dayPanel.Enabled = True
                findBox.Text = ""
                FindText = ""
                actnum = 0
                staff = 0
                paytype = 0
                ' The month key is the two-digit month, a dash, then characters 3 and 4 of the
                ' four-digit year string.
                LOADArchArayListFile(TillBox.Text, postopendi, FindText, staff, paytype, aDay, actnum, aMonth.ToString("00") + "-" + Mid(aYear.ToString, 3, 2))
            End If
            ' Find mode keeps the current findBox text and account, with actnum 0 for all
            ' accounts, 1 for cash accounts and higher values for one specific account.
            If findarchive = 1 Then
                exitbut.BackColor = Color.OrangeRed
                exitbut.Text = "E&xit Find"
                toplabel.Text = "Find Mode in "
                If actnum = 0 Then toplabel.Text = toplabel.Text + "All Accounts"
                If actnum = 1 Then toplabel.Text = toplabel.Text + "Cash Accounts"
                If actnum > 1 Then toplabel.Text = toplabel.Text + "Account " + actnum.ToString

                toplabel.BackColor = Color.OrangeRed
                FindText = findBox.Text
                dayPanel.Enabled = True

                If salemanCk.Checked Then
                    ' Staff number is the combo index plus 1, which matches the 1-based User0
                    ' array.
                    staff = salesCombo.SelectedIndex + 1
                    toplabel.Text = toplabel.Text + " for " + Trim(User0(staff).username0)
                Else
                    staff = 0
                End If
                If PayCk.Checked Then
                    paytype = PaymentCombo.SelectedIndex + 1
                Else
                    paytype = 0
                End If

                LOADArchArayListFile(TillBox.Text, postopendi, FindText, staff, paytype, aDay, actnum, aMonth.ToString("00") + "-" + Mid(aYear.ToString, 3, 2))
            End If
            ' Part-find mode always searches the whole month, so it forces the day to All and
            ' locks the day panel.
            If findarchive = 2 Then
                aDay = 0
                dayLabel.Text = "All"
                dayPanel.Enabled = False
                exitbut.BackColor = Color.OrangeRed
                exitbut.Text = "E&xit Find"
                toplabel.Text = "Find Part ( " + Trim(FindText) + " ) Mode"
                findPartArchive(aMonth.ToString("00") + "-" + Mid(aYear.ToString, 3, 2), postopendi, FindText, TillBox.Text, poslineLn)
            End If

            ' postopendi holds the loaded row count and drives both the count label and the list
            ' size.
            countLabel.Text = postopendi.ToString
            resetArchAll()
            archall.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sorts the loaded rows, reselects the remembered invoice, and shows the totals with the
    ''' lavender background.
    ''' </summary>
    Sub resetArchAll()
        ' Errors are skipped from here on, so the panels and timer are still re-enabled at the end
        ' even if selecting a row fails, for example with an empty list.
        On Error Resume Next
        LoadingLabel.Visible = True
        LoadingLabel.Text = " Sorting List "
        LoadingLabel.Refresh()
        Cursor = Cursors.WaitCursor
        ' Keeps the remembered row inside 1..postopendi and falls back to the first row.
        If (archallnum = 0 Or archallnum > postopendi) Then archallnum = 1

        archall.BeginUpdate()
        ' Sorts elements 1..postopendi of toparay0 by the current sort column; a single row needs
        ' no sort.
        If postopendi > 1 Then ArraySort(toparay0, sort, 1, postopendi)
        ' After sorting, the remembered row is found again by invoice number, so the same invoice
        ' stays selected when its position moves; if no invoice matches, the previous row number
        ' is kept.
        For I = 1 To postopendi
            If archInvNum = Trim(toparay0(I).invoiceNo0) Then
                archallnum = I
                Exit For
            End If
        Next
        ' The virtual size is set only after sorting, so rows retrieved from now on read the
        ' sorted order.
        archall.VirtualListSize = postopendi
        archallindex = archallnum - 1
        ' Multi-select is turned off while the row is selected so that only one row ends up
        ' selected, then it is turned back on for the user.
        archall.MultiSelect = False
        archall.Items.Item(archallindex).Focused = True
        archall.Items.Item(archallindex).Selected = True
        archall.EnsureVisible(archallindex)
        archall.Focus()
        archall.MultiSelect = True
        NotPaidLabel.BackColor = Color.Lavender
        PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender
        CashoutLabel.BackColor = Color.Lavender
        taxLabel.BackColor = Color.Lavender
        cashlabel.BackColor = Color.Lavender
        CardLabel.BackColor = Color.Lavender
        eftposLabel.BackColor = Color.Lavender
        chqeLabel.BackColor = Color.Lavender
        NotPaidLabel.Text = Format(archNPaid, "currency")
        PaidLabel.Text = Format(archpaid, "currency")
        totLabel.Text = Format(arctot, "currency")
        cashlabel.Text = Format(archCash, "currency")
        CashoutLabel.Text = Format(archCashout, "currency")
        CardLabel.Text = Format(archCards, "currency")
        chqeLabel.Text = Format(archChq, "currency")
        eftposLabel.Text = Format(archEftpos, "currency")
        taxLabel.Text = Format(archTax, "currency")
        Cursor = Cursors.Default
        LoadingLabel.Visible = False
        LoadingLabel.Refresh()
        archall.EndUpdate()
        archPanel.Enabled = True
        totalPanel.Enabled = True
        toppanel.Enabled = True
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds the list row at 0-based index e.ItemIndex from toparay0(e.ItemIndex + 1), because the
    ''' array is filled from 1.
    ''' </summary>
    Private Sub archall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles archall.RetrieveVirtualItem
        e.Item = New ListViewItem(toparay0(e.ItemIndex + 1).day0 + " ")
        taglink = "    "
        archage = " "
        ' Status codes set the type text and colour: N or A give Account in navy, L gives Lay By
        ' in sienna, and P gives Paid in dark grey; other codes leave the text blank.
        If toparay0(e.ItemIndex + 1).Stat0 = "N" Or toparay0(e.ItemIndex + 1).Stat0 = "A" Then
            archage = "Account"
            e.Item.ForeColor = Color.Navy
        End If
        If toparay0(e.ItemIndex + 1).Stat0 = "L" Then
            archage = "Lay By"
            e.Item.ForeColor = Color.Sienna
        End If
        If toparay0(e.ItemIndex + 1).Stat0 = "P" Then
            archage = "Paid"
            e.Item.ForeColor = PointModule.RGB(32, 32, 32)
        End If
        ' Rows with an even 1-based number are white; the others are pale green in browse mode and
        ' pale pink in either find mode.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Else
            If findarchive = 0 Then
                e.Item.BackColor = System.Drawing.Color.FromArgb(243, 255, 233)
            Else
                e.Item.BackColor = System.Drawing.Color.FromArgb(255, 225, 225)
            End If
        End If
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).ivtime0) + " ")
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).Tillnum0) + " ")
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).invoiceNo0) + " ")
        e.Item.SubItems.Add(Val(toparay0(e.ItemIndex + 1).actnum0).ToString + " ")
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).Name0) + " ")
        e.Item.SubItems.Add(archage)
        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).cashout0), "c"))
        ' For unpaid sales the paid column shows the part payment and the owing column shows the
        ' total minus it; for example a total of 100 with 30 part-paid shows 30 and 70, while a
        ' paid sale shows its full total and 0 owing.
        If toparay0(e.ItemIndex + 1).Stat0 <> "P" Then
            e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).partpaid0), "c"))
            e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).total0) - Val(toparay0(e.ItemIndex + 1).partpaid0), "c"))

        Else
            e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).total0), "c"))
            e.Item.SubItems.Add(Format(0, "c"))
        End If

        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).total0), "c"))
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).chequeNo0) + " ")
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).orderNo0) + " ")
        ' Staff numbers 1 to 50 map to salesCombo index Staff-1; any other value shows "0 = none".
        If Val(toparay0(e.ItemIndex + 1).Staff0) > 0 And Val(toparay0(e.ItemIndex + 1).Staff0) < 51 Then

            taglink = salesCombo.Items(Val(toparay0(e.ItemIndex + 1).Staff0) - 1).ToString
        Else
            taglink = "0 = none"
        End If
        e.Item.SubItems.Add(taglink + " ")
        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).tottax0), "currency"))
        e.Item.SubItems.Add(toparay0(e.ItemIndex + 1).rate0 + " ")
        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).points0), "0"))
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).day0 + "-" + toparay0(e.ItemIndex + 1).month0 + "-" + toparay0(e.ItemIndex + 1).year0) + " ")
        e.Item.SubItems.Add(toparay0(e.ItemIndex + 1).ph0 + " ")
        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).tended0), "currency"))
    End Sub

    ''' <summary>
    ''' Removes the leading asterisk from the old sort column's header, marks the clicked column,
    ''' and records the focused invoice so resetArchAll reselects it after the re-sort.
    ''' </summary>
    Private Sub archall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles archall.ColumnClick
        If archall.Items.Count = 0 Then Exit Sub
        archall.Columns(sort).Text = Mid(archall.Columns(sort).Text, 2, Len(archall.Columns(sort).Text) - 1)
        sort = e.Column
        archall.Columns(sort).Text = "*" + archall.Columns(sort).Text
        archallindex = archall.FocusedItem.Index
        archallnum = archallindex + 1
        archInvNum = Trim(toparay0(archallnum).invoiceNo0)
        resetArchAll()
        archall.Focus()
    End Sub

    Private Sub archall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles archall.MouseEnter
        ' Refreshes the list once when rf is set and the XP setting is on, then clears rf.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            archall.Refresh()
            rf = 0
        End If

        If archPanel.Enabled Then archall.Focus()
        ' Shows the hovered control's Tag as help text.
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Leaves the archive, clearing find mode and the account and resetting the till to this
    ''' computer before the main form is reset and shown.
    ''' </summary>
    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        Timer1.Enabled = False
        findarchive = 0
        actnum = 0
        atill = Val(computer)
        pointForm.resetpos()
        ' Reloads in browse mode so the list is reset before the form closes.
        archForm_VisibleChanged(Nothing, Nothing)
        pointForm.Show()
        acttag = 0
        Me.Close()
    End Sub
    ''' <summary>
    ''' Steps through sizes: from maximized back to the standard size, from smaller than standard up
    ''' to standard, and from standard to either maximized or full height.
    ''' </summary>
    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        archall.Focus()

        If Me.WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        ElseIf Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        Else
            ' Maximizes when the form is already taller than standard or the screen is under 780
            ' pixels; otherwise it stretches to the full working height.
            If (Me.Height > Ht + 1 And Me.WindowState <> FormWindowState.Maximized) Or Hgt < 780 Then
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt
            End If
        End If
    End Sub
    Private Sub exitbut_Click(sender As Object, e As EventArgs) Handles exitbut.Click
        ' The button caption tells find mode from browse mode; in find mode it returns to browsing
        ' instead of closing the form.
        If exitbut.Text = "E&xit Find" Then
            findarchive = 0
            actnum = 0
            archForm_VisibleChanged(Nothing, Nothing)

        Else
            texitbut_Click(0, e)
        End If
    End Sub
    ''' <summary>
    ''' Shows the same grand totals again on a honeydew background, which tells this view apart from
    ''' the lavender one set by resetArchAll.
    ''' </summary>
    Private Sub nottagbut_Click(sender As Object, e As EventArgs) Handles nottagbut.Click
        NotPaidLabel.BackColor = Color.Honeydew
        PaidLabel.BackColor = Color.Honeydew
        totLabel.BackColor = Color.Honeydew
        CashoutLabel.BackColor = Color.Honeydew
        taxLabel.BackColor = Color.Honeydew
        cashlabel.BackColor = Color.Honeydew
        CardLabel.BackColor = Color.Honeydew
        eftposLabel.BackColor = Color.Honeydew
        chqeLabel.BackColor = Color.Honeydew
        NotPaidLabel.Text = Format(archNPaid, "currency")
        PaidLabel.Text = Format(archpaid, "currency")
        totLabel.Text = Format(arctot, "currency")
        cashlabel.Text = Format(archCash, "currency")
        CashoutLabel.Text = Format(archCashout, "currency")
        CardLabel.Text = Format(archCards, "currency")
        chqeLabel.Text = Format(archChq, "currency")
        eftposLabel.Text = Format(archEftpos, "currency")
        taxLabel.Text = Format(archTax, "currency")
        archall.Focus()
    End Sub
End Class
End Namespace
