' Draws a virtual-mode list view from the 1-based array IvAray0, with row colours and status text
' taken from each record's codes, and handles sorting by column, type-ahead search by record
' number, subtotals of selected rows, window sizing and printing. Sorting and type-ahead both
' store the focused record in InvNumber and Pre before calling resetlistall. Printing goes through
' printtype: a dialog result held in K picks the action, then PrintDocument1.Print runs. PrintPage
' dispatches on doctype and keeps asking for pages until pageNum is 0. Much state, such as sort,
' keysfind, repeat, K, doctype, copys and the totals, lives in fields shared by these handlers.
Imports C1.C1Spell
Namespace Point
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The list asks for each row by its zero-based ItemIndex, and IvAray0 is read at ItemIndex +
    ''' 1, so row 0 shows IvAray0(1). Subitems are added in column order after the first column, so
    ''' any change here must follow the column layout.
    ''' </summary>
    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem
        e.Item = New ListViewItem(IvAray0(e.ItemIndex + 1).ArayRecNum0)
        taglink = "    "

        ' listage is a form field, so it is cleared first and a status code not tested below
        ' leaves the status column blank.
        listage = ""
        ' Each of N, H and L has an overdue variant, chosen when hiretag0 is "O", which is always
        ' shown in crimson. The remaining codes have a single label and colour.
        If IvAray0(e.ItemIndex + 1).Stat0 = "N" Then
            If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then
                listage = "Invoice"
                e.Item.ForeColor = Color.Navy
            Else
                listage = "Inv-Odue"
                e.Item.ForeColor = Color.Crimson
            End If
        End If
        If IvAray0(e.ItemIndex + 1).Stat0 = "H" Then
            If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then
                listage = "Hire Inv."
                e.Item.ForeColor = Color.Blue
            Else
                listage = "Hire=Odue"
                e.Item.ForeColor = Color.Crimson
            End If
        End If
        If IvAray0(e.ItemIndex + 1).Stat0 = "L" Then
            If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then
                listage = "Lay By"
                e.Item.ForeColor = Color.Sienna
            Else
                listage = "LBuy=Odue"
                e.Item.ForeColor = Color.Crimson
            End If
        End If
        If IvAray0(e.ItemIndex + 1).Stat0 = "P" Then
            listage = "Paid"
            e.Item.ForeColor = RGB(32, 32, 32)
        End If
        If IvAray0(e.ItemIndex + 1).Stat0 = "J" Then
            listage = "Job"
            e.Item.ForeColor = Color.Green
        End If
        If IvAray0(e.ItemIndex + 1).Stat0 = "E" Then
            listage = "Estimate"
            e.Item.ForeColor = Color.Teal
        End If
        If IvAray0(e.ItemIndex + 1).Stat0 = "Q" Then
            listage = "Quote"
            e.Item.ForeColor = Color.DarkViolet
        End If

        If IvAray0(e.ItemIndex + 1).Stat0 = "B" Then
            listage = "Backorder"
            e.Item.ForeColor = RGB(255, 128, 0)
        End If
        ' Rows are striped by 1-based position: ItemIndex 0 gives 1, which is odd, so it takes the
        ' darker blue, and ItemIndex 1 takes the lighter one.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(247, 250, 255)
        Else
            e.Item.BackColor = Color.FromArgb(235, 245, 255)
        End If

        ' This overrides the stripe, so a record that is neither printed nor emailed stands out in
        ' yellow.
        If IvAray0(e.ItemIndex + 1).printStat0 = "0" And IvAray0(e.ItemIndex + 1).sentEmail0 = "0" Then e.Item.BackColor = Color.LightGoldenrodYellow

  ' Val drops leading zeros from the number and only the prefix is trimmed, so prefix "A " with
  ' number "00042" shows as "A42".
  e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IPre0) & Val(IvAray0(e.ItemIndex + 1).recordnum0).ToString)
        ' A nonzero LinkedActnum0 puts "# " before both the account number and the name, marking
        ' linked records in both columns.
        If Val(IvAray0(e.ItemIndex + 1).LinkedActnum0) > 0 Then
            taglink = "# "
        Else
            taglink = "  "

        End If
        e.Item.SubItems.Add(taglink & Val(IvAray0(e.ItemIndex + 1).Actnum0).ToString)
        e.Item.SubItems.Add(taglink & Trim(IvAray0(e.ItemIndex + 1).name0) & "  " & Trim(IvAray0(e.ItemIndex + 1).first0))
        e.Item.SubItems.Add(listage)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).md0 & "-" & IvAray0(e.ItemIndex + 1).term0))
        ' crdate0 is read as YYYYMMDD, and characters 7-8, 5-6 and 1-4 are rearranged into
        ' DD-MM-YYYY, followed by time0.
        e.Item.SubItems.Add(Trim(Mid(IvAray0(e.ItemIndex + 1).crdate0, 7, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 5, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 1, 4)) & "  " & IvAray0(e.ItemIndex + 1).time0)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IDay0 & "-" & IvAray0(e.ItemIndex + 1).IMonth0 & "-" & IvAray0(e.ItemIndex + 1).IYear0))
        taglink = " No "
        ' Later tests win. Emailed alone ("2") shows "Emailed", printed alone ("1") shows
        ' "Printed", both show "Email+Print", and anything else keeps " No ".
        If (IvAray0(e.ItemIndex + 1).sentEmail0) = "2" Then taglink = "Emailed"
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" Then taglink = "Printed"
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" And IvAray0(e.ItemIndex + 1).sentEmail0 = "2" Then taglink = "Email+Print"
        e.Item.SubItems.Add(taglink)

        ' The amount column shows the outstanding balance, and "<" marks a part payment. For
        ' example, a total of 100 with 40 part-paid shows 60 formatted as currency, followed by
        ' "<".
        If Val(IvAray0(e.ItemIndex + 1).PartPaid0) <> 0 Then
            taglink = "<"
        Else
            taglink = " "
        End If

        e.Item.SubItems.Add(Format(Val(IvAray0(e.ItemIndex + 1).invTotal0) - Val(IvAray0(e.ItemIndex + 1).PartPaid0), "c") & taglink)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).job0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).order0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).PaymentType0))
        ' Staff0 is used twice: as a numeric index into User0 to get the user name, and as the raw
        ' text after the dash.
        e.Item.SubItems.Add(Trim(User0(Val(IvAray0(e.ItemIndex + 1).Staff0)).username0) & " - " & Trim(IvAray0(e.ItemIndex + 1).Staff0))


    End Sub

    ''' <summary>
    ''' The header of the current sort column carries a leading "*". That first character is
    ''' stripped from the old header and added to the new one. An empty list exits first, so headers
    ''' change only when there are rows, and a focused row is needed.
    ''' </summary>
    Private Sub Listall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick

        If Listall.Items.Count = 0 Then Exit Sub
        Listall.Columns(sort).Text = (Mid((Listall.Columns(sort).Text), 2, Len(Listall.Columns(sort).Text) - 1))

        sort = e.Column
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
        listallindex = Listall.FocusedItem.Index()
        listallnum = listallindex + 1



        ' The focused record's number and prefix are kept in InvNumber and Pre before resetlistall
        ' runs. The type-ahead path does the same when it changes the sort.
        InvNumber = Val(IvAray0(listallnum).recordnum0)
        Pre = IvAray0(listallnum).IPre0

        resetlistall()

        Listall.Focus()
    End Sub
    Private Sub Listall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseEnter
        ' The list is refreshed at most once per setting of rf, and only when the windowsXP0
        ' setting is "1". Clearing rf stops repeat refreshes on later mouse entries.
        If rf = 1 And (Utilfile0.windowsXP0) = "1" Then
            Listall.Refresh()
            rf = 0
        End If
        If listPanel.Enabled = True Then Listall.Focus()

        ' Hover help: the sender's Tag text goes into helpbox. The shared MouseEnter handler below
        ' does the same for many other controls.
        helpbox.Text = sender.tag

    End Sub


    ''' <summary>
    ''' The form is hidden, not closed, so its state stays for the next time it is shown, and
    ''' custrecnum goes back to 1.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        keypad.Visible = False
        pointForm.Show()
        Me.Hide()
        custrecnum = 1


    End Sub
    ''' <summary>
    ''' Each click steps through sizes. If maximized, it restores to topp/Ht/wt. If smaller than the
    ''' stored size by more than 2, it restores that size. If taller than Ht + 1 and not maximized,
    ''' or if Hgt is under 780, it maximizes. Otherwise it goes to full height. Since And binds
    ''' before Or, with Ht 600 and Hgt 1000, a 600-high window first becomes 980 high at top 5, and
    ''' the next click maximizes it.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        Listall.Focus()

        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt

        ElseIf Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt

        ElseIf Me.Height > Ht + 1 And Me.WindowState <> FormWindowState.Maximized Or Hgt < 780 Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.Top = 5
            Me.Height = Hgt - 20
            Me.Width = wt


        End If
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        texitbut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Lavender labels mean the whole-list totals held in listNPaid, listpaid and listtot are
    ''' shown. Clicks and keys on the list call this to leave subtotal mode.
    ''' </summary>
    Private Sub nottagbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nottagbut.Click


        NotPaidLabel.BackColor = Color.Lavender
        PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender

        NotPaidLabel.Text = Format(listNPaid, "currency")
        PaidLabel.Text = Format(listpaid, "currency")
        totLabel.Text = Format(listtot, "currency")

        Listall.Focus()
    End Sub


    ''' <summary>
    ''' Yellow labels mean the figures cover only the selected rows.
    ''' </summary>
    Private Sub taggedbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taggedbut.Click

        NotPaidLabel.BackColor = Color.Yellow
        PaidLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow

        I = 0
        sublisttot = 0
        sublistNPaid = 0
        sublistpaid = 0

        ' SelectedIndices are zero-based, hence the + 1 into IvAray0.
        For Each I In Listall.SelectedIndices()

            sublisttot = sublisttot + Val(IvAray0(I + 1).invTotal0)

            ' A "P" record counts fully as paid. Any other record is split: total 100 with
            ' PartPaid 30 adds 70 to not-paid and 30 to paid, so paid plus not-paid equals the
            ' total for each row.
            If IvAray0(I + 1).Stat0 = "P" Then
                sublistpaid = sublistpaid + Val(IvAray0(I + 1).invTotal0)
            Else
                sublistNPaid = sublistNPaid + (Val(IvAray0(I + 1).invTotal0) - Val(IvAray0(I + 1).PartPaid0))
                sublistpaid = sublistpaid + (Val(IvAray0(I + 1).PartPaid0))
            End If
        Next
        NotPaidLabel.Text = Format(sublistNPaid, "currency")
        PaidLabel.Text = Format(sublistpaid, "currency")
        totLabel.Text = Format(sublisttot, "currency")

        Listall.Focus()
    End Sub

    Private Sub Listall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listall.Click
        nottagbut_Click(0, e)

    End Sub

    Private Sub Listall_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listall.DoubleClick
        nottagbut_Click(0, e)

        ' A double-click opens payment only for a single selection and only while listPanel is
        ' enabled. A multi-row double-click just resets the totals.
        If Listall.SelectedIndices().Count < 2 Then
            If listPanel.Enabled = True Then PayBut_Click(0, e)
        End If

    End Sub


    Private Sub Listall_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyDown

        nottagbut_Click(0, e)

        If e.KeyData = Keys.Enter Then
            If listPanel.Enabled = True Then PayBut_Click(0, e)
        End If

        ' Arrow keys clear the type-ahead buffer and leave before Timer1 is touched. Any other key
        ' disables Timer1.
        If (e.KeyData = Keys.Up) Then
            keysfind = ""
            Exit Sub

        End If

        If (e.KeyData = Keys.Down) Then
            keysfind = ""
            Exit Sub
        End If
        Timer1.Enabled = False


    End Sub


    ''' <summary>
    ''' Type-ahead: typed characters build keysfind, which is matched against the start of prefix
    ''' plus record number, and the first matching array entry is focused and selected.
    ''' </summary>
    Private Sub listall_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Listall.KeyPress
Start:
        ' Any character outside printable ASCII (space to "~") ends the search and clears the
        ' buffer.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            keysfind = ""
            Exit Sub
        End If

        ' The search runs in array order on column 1 values, so the sort is first switched to
        ' column 1 with the same steps as a header click.
        If sort <> 1 Then


            Listall.Columns(sort).Text = (Mid((Listall.Columns(sort).Text), 2, Len(Listall.Columns(sort).Text) - 1))
            sort = 1
            Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
            listallindex = Listall.FocusedItem.Index()
            listallnum = listallindex + 1
            InvNumber = Val(IvAray0(listallnum).recordnum0)
            Pre = IvAray0(listallnum).IPre0
            resetlistall()
            Listall.Focus()

        End If


        keysfind = keysfind & e.KeyChar

        For I = 1 To IvArayEndi


            ' Matching ignores case and uses the fields as stored, untrimmed. This differs from
            ' the displayed text, so a padded prefix must be typed with its padding.
            If UCase(Mid(UCase((IvAray0(I).IPre0 & IvAray0(I).recordnum0)), 1, Len(keysfind))) = UCase(keysfind) Then
                listallnum = I
                repeat = 0
                Exit For
            End If
        Next
        If I = IvArayEndi + 1 Then
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            Else
                Beep()
                keysfind = ""
                repeat = 1
                GoTo start
            End If
        End If
        ' The key is swallowed so the list view does not run its own search.
        e.KeyChar = ChrW(0)


        ' MultiSelect is off while the found row is focused and selected, then turned back on.
        listallindex = listallnum - 1
        Listall.MultiSelect = False
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True

    End Sub
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        PayBut.MouseEnter, cashbut.MouseEnter, printBut.MouseEnter, OneActBut.MouseEnter, showbut.MouseEnter, _
        exitbut.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, _
        Tminbut.MouseEnter, helpbox.MouseEnter, helpBut.MouseEnter, findBox.MouseEnter, ExitListSetupBut.MouseEnter, _
        bookBox.MouseEnter, AllActBut.MouseEnter, OkAllBut.MouseEnter, Ok20But.MouseEnter, OkTopBut.MouseEnter, _
        PHBox.MouseEnter, Mobbox.MouseEnter, Button2.MouseEnter, Button3.MouseEnter, keybut.MouseEnter, keysBut.MouseEnter

        helpbox.Text = sender.tag

    End Sub

    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            ' CNT ends as vbYes for selected items only and 0 for all items. taggedbut computes
            ' the selected-row totals either way.
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", vbQuestion + vbYesNo, "More than one Item was selected")
            If CNT <> vbYes Then CNT = 0
            taggedbut_Click(0, e)
        End If
        ' doctype 4 routes PrintPage to printlist.
        doctype = 4
        copys = 1
        printtype(0)
        Activate()
        BringToFront()
    End Sub
#Region "ListPrinting"

    ''' <summary>
    ''' When noMsgbox is 0, a dialog on utilform is shown and K is read after it. When noMsgbox is
    ''' nonzero, the dialog is skipped and K = 1 prints at once. Branches 2, 4 and 6 jump back to
    ''' startprint, where K is reset and the dialog reappears.
    ''' </summary>
    Public Sub printtype(ByVal noMsgbox As Integer)

startprint:
        ' Any error in this routine shows the error number and text and sets pageNum to 0.
        On Error GoTo err1
        K = 0
        P = 0
        If doctype = 4 Then
            utilform.viewbut.Visible = False
            utilform.condPrintbut.Visible = True
        End If
        If doctype < 4 Then utilform.viewbut.Visible = True
        If doctype = 6 Then
            utilform.viewbut.Visible = True
        End If

        If doctype = 7 Then

            utilform.viewbut.Visible = True
        End If
        If noMsgbox = 0 Then
            utilform.PrintPanel.Visible = True
            utilform.Top = Me.Top + 250
            utilform.Left = Me.Left + 300
            utilform.Width = 239
            utilform.ShowDialog()
            Activate()
            BringToFront()
        Else
            K = 1
            P = 0
        End If

        If K = 0 Then Exit Sub

        If K = 1 Then
            Cursor = Cursors.WaitCursor
            alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            aliney = Val(posCompSetup0.TOPaline0) * 3.935
            ' For invoice doctypes 0 to 3, printToT defaults to 6, the Yes result, so prices print
            ' unless setup asks and the user answers No.
            If doctype < 4 And doctype > -1 Then
                printToT = 6
                If posCompSetup0.AskAmounts0 = "1" Then
                    printToT = MsgBox("Do you wish to show item Prices on Invoice?" & Chr(13) & Chr(13) & "Note this message can be turned off in setup" _
                    , MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Invoice")
                End If

            End If

            If paperbin IsNot Nothing Then PrintDocument1.DefaultPageSettings.PaperSource = paperbin


            ' Page counters and running totals are reset before each copy, because PrintPage keeps
            ' requesting pages until pageNum becomes 0.
            For start = 1 To copys
                J = 0
                I = 0
                pageNum = 1

                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                PrintDocument1.Print()
            Next
            start = 0


        End If

        If K = 2 Then
            Cursor = Cursors.WaitCursor

            ' PrinterSetup's return value replaces copys, then the dialog is shown again.
            copys = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, copys)
            Cursor = Cursors.Default
            GoTo startprint
        End If
        If K = 4 Then

            Cursor = Cursors.WaitCursor
            J = 0
            I = 0
            pageNum = 1

            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0


            alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            aliney = Val(posCompSetup0.TOPaline0) * 3.935
            If doctype < 4 And doctype > -1 Then
                printToT = 6
                If posCompSetup0.AskAmounts0 = "1" Then
                    printToT = MsgBox("Do you wish to show item Prices on Invoice?" & Chr(13) & Chr(13) & "Note this message can be turned off in setup" _
                    , MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Invoice")
                End If
            End If
            ' The preview form reads viewtype, then control returns to the dialog.
            viewtype = doctype
            viewform.ShowDialog()
            Activate()
            BringToFront()
            GoTo startprint
        End If

        If K = 5 Then
            Cursor = Cursors.WaitCursor

            J = 0
            I = 0
            pageNum = 1
            payoptPrn = 0
            If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", vbQuestion + vbYesNo, "Print Conditions") = vbYes Then payoptPrn = 1


            alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            aliney = Val(posCompSetup0.TOPaline0) * 3.935
            ' Conditions use doctype 6, which PrintPage sends to Printbackpage. A pag of 0 from
            ' PrinterSetup ends the call without printing.
            doctype = 6
            pag = PrinterSetup((PrintDocument1), True, False, System.Drawing.Printing.PaperKind.A4, copys)
            If paperbin IsNot Nothing Then PrintDocument1.DefaultPageSettings.PaperSource = paperbin
            If pag = 0 Then Cursor = Cursors.Default : Exit Sub
            For start = 1 To pag
                J = 0
                I = 0
                pageNum = 1
                PrintDocument1.Print()
            Next
            copys = 0
            start = 0
        End If
        ' This switches to doctype 6 and goes back to the dialog, where K is cleared again at
        ' startprint.
        If K = 6 Then
            Cursor = Cursors.WaitCursor
            payoptPrn = 0
            If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", vbQuestion + vbYesNo, "Print Conditions") = vbYes Then payoptPrn = 1

            alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            aliney = Val(posCompSetup0.TOPaline0) * 3.935
            doctype = 6
            K = 3
            GoTo startprint

        End If

        Cursor = Cursors.Default
        Exit Sub
err1:
        MsgBox(" Error in Printing or Printer " & Str(Err().Number) & Err().Description)
        pageNum = 0
        Exit Sub

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' For invoice doctypes with a numeric fax0 above 0, the fax number is put on the clipboard
        ' on every page.
        If doctype < 4 And Val(IvTopRec0.fax0) > 0 Then
            Clipboard.Clear()
            Clipboard.SetText(Trim(IvTopRec0.fax0) & " ") 'add space to escape date label on client

        End If
        If doctype = 0 Then PrintSTDformData(e)
        If doctype = 1 Then PrintcutformData(e)
        If doctype = 2 Then PrintsmallformData(e)
        If doctype = 3 Then PrintlongformData(e)
        If doctype = 4 Then printlist(e)
        If doctype = 6 Then Printbackpage(e)
        ' The job goes on while pageNum is nonzero, so the routine called above decides when
        ' printing ends through pageNum.
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True


    End Sub
#End Region

    ''' <summary>
    ''' Draws a page header box shifted right by w. The caption is centred about w + 390, so a
    ''' caption 200 wide starts at w + 290. The P* font and colour settings are shared fields and
    ''' stay set for later drawing calls.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)

        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        Dim wide As Integer = TextWidth(e, captions)

        PrintText(e, captions, w + 390 - wide / 2, 18, True)

        PFontSize = 8
        PFontBold = False
        PrintText(e, Trim$(HEAD0(1).textdata0), w + 35, 42, True)
        PrintText(e, Format(Now, "Long Date"), w + 735, 42, False)
        PrintText(e, "PAGE" & Str(pageNum), w + 35, 11, True)
    End Sub
End Class
End Namespace
