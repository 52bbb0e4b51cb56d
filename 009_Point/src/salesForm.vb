' Shows archived sales lines in a virtual ListView and lets the user filter, sort, total, search
' and print them, and open the invoice a line came from. Whenever the form becomes visible or a
' filter option is clicked, salesForm_VisibleChanged copies matching rows from the shared parch0
' array into the 1-based temp0 array. In collate mode it first merges repeated stock parts. It
' also adds up the sales total, profit and average gross-profit figures. resetarchall then sorts
' temp0 by the starred column, restores the previously focused record and sizes the list, whose
' rows archall_RetrieveVirtualItem builds on demand. printarch keeps its place in the shared J and
' pageNum so a further call resumes where the last page stopped, and Timer1 runs once after
' navigation to show the bin of the focused stock part.
Namespace Point
Public Class salesForm
    ''' <summary>
    ''' sort is the ListView column temp0 is ordered by, and its header carries a leading star;
    ''' recnum holds the linkQty0 of the row to select again after the list is rebuilt or re-sorted.
    ''' </summary>
    Dim sort As Integer, taglink As String, archage As String, recnum As Integer
    ''' <summary>
    ''' repeat marks that the previous type-ahead attempt found no match; binloc and instock carry
    ''' one row's bin and stock text from printarch to PrintarchLine for the bin listing.
    ''' </summary>
    Dim repeat As Integer, binloc As String, instock As String
    ''' <summary>
    ''' rf is set when the mouse leaves the list and cleared by arch_MouseEnter or by entering the
    ''' total panel or top label.
    ''' </summary>
    Dim pag As Integer, start As Integer, z As Color = Nothing, rf As Integer = 0
    ''' <summary>
    ''' Hgt is the working-area height and topp the top that centres a window of the default Ht by
    ''' wt size; both feed the load and maximise logic.
    ''' </summary>
    Dim Hgt As Integer, topp As Integer, wt As Integer = 1024, Ht As Integer = 730
    '
    Private Sub salesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = CurDir() & "\ POS - " & bizName
        archtype = 1
        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' Centres the default 730-high window, e.g. on a 1040-high working area topp = (1040 -
        ' 730) / 2 = 155. Below 780 there is too little room, so the window sits 5 from the top.
        topp = (Hgt - Ht) / 2
        If Hgt < Int(780) Then
            topp = 5
        End If
        ' Setup choices: MaxList0 opens maximised, Maxheight0 uses the full height less 20 at the
        ' default width, otherwise the centred default size is used.
        If pinSetup0.MaxList0 = "1" Then
            WindowState = FormWindowState.Maximized
        Else
            If pinSetup0.Maxheight0 = "1" Then
                Top = 5
                Height = Hgt - Int(20)
                Width = wt
            Else
                Top = topp
                Height = Ht
                Width = wt
            End If
        End If
        ' The scroll panel can start open; openSBarBut is hidden then because it only serves to
        ' reopen a hidden panel.
        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub
    '
    Private Sub salesForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Rebuilds temp0 and the totals from parch0 each time the form is shown; allOpt_Click also
        ' calls it directly after a filter option changes.
        On Error Resume Next
        If Not Visible Then Exit Sub
        Refresh()
        ' archPanel stays disabled while rows are rebuilt and each case enables it again at its
        ' end.
        archPanel.Enabled = False
        totalPanel.Visible = True
        ' temp0 is 1-based like parch0, so salesarchendi + 2 slots hold every row even when the
        ' filter drops none.
        ReDim temp0(salesarchendi + 2)
        ' The radio options pick the filter: 1 every line, 2 lines with no FileName0 (entered by
        ' hand), 3 lines that have a FileName0 (stock parts).
        If allOpt.Checked Then
            archtype = 1
        End If
        If OtherOpt.Checked Then
            archtype = 2
        End If
        If PartsOpt.Checked Then
            archtype = 3
        End If
        Dim oldpartnum As String, oldfile0 As String
        Dim temptot As Decimal, tempcost As Decimal, temptax As Decimal, tempqty As Decimal
        Dim CNT As Integer
        '
        If CollateCk.Checked Then
            SLoadingLabel.Visible = True
            SLoadingLabel.Refresh()
            Cursor = Cursors.WaitCursor
            archtype = 4
            If salesarchendi > 1 Then
                ArraySort(parch0, 1, 1, salesarchendi)
            Else
                archtype = 3
            End If
            SLoadingLabel.Visible = False
            SLoadingLabel.Refresh()
            Cursor = Cursors.Default
        End If
        ' Each header text keeps a leading marker character (a star or a space) because the
        ' sorting code always removes the first character before starring the new column; these
        ' lines also restore the headers that case 4 renamed.
        If sort = 6 Then
            salesarch.Columns.Item(6).Text = "* Sale No."
        Else
            salesarch.Columns.Item(6).Text = "  Sale No."
        End If
        If sort = 7 Then
            salesarch.Columns.Item(7).Text = "*Invoice"
        Else
            salesarch.Columns.Item(7).Text = "  Invoice "
        End If
        ' Enabled here and disabled again only in collate mode, whose merged rows do not belong to
        ' a single invoice.
        LoadIvbut.Enabled = True
        '
        Select Case archtype
            ' Every row is copied. Per row, Sarctot adds Sell0 * Qty0, subtot is the sell price
            ' less the tax GetTaxF returns, profit adds (subtot - cost) * qty and the GP
            ' percentage is summed for averaging. Example: sell 11, tax 1, cost 5, qty 2 adds 22
            ' to the total, (10 - 5) * 2 = 10 to profit and 50 to the GP sum.
            Case 1 'Sales History items everything 
                toplabel.Text = "Sales History items in Selected Invoices"
                tempENDI = 0
                Sarctot = 0
                SarchProf = 0
                SarchGP = 0
                subSarctot = 0
                subSarchProf = 0
                subSarchGP = 0
                CNT = 0
                For I = 1 To salesarchendi
                    tempENDI = tempENDI + 1
                    temp0(tempENDI) = parch0(I)
                    ' A priced line with zero quantity is counted as one unit, stored as the text
                    ' "1 ".
                    If Val(temp0(tempENDI).Qty0) = 0 And (Val(temp0(tempENDI).Sell0) <> 0) Then
                        temp0(tempENDI).Qty0 = "1 "
                    End If
                    Sarctot = Sarctot + (Val(temp0(tempENDI).Sell0) * Val(temp0(tempENDI).Qty0))
                    tax = GetTaxF(Val(temp0(tempENDI).cost0), Val(temp0(tempENDI).Sell0), Val(temp0(tempENDI).tax0), Val(temp0(tempENDI).TaxBeforMarkup0))
                    subtot = Val(temp0(tempENDI).Sell0) - tax
                    ' A row whose sell price equals its tax has a zero subtotal and is left out of
                    ' profit, GP and CNT, which keeps the GP division from dividing by zero.
                    If subtot <> 0 Then
                        SarchProf = SarchProf + ((subtot - Val(temp0(tempENDI).cost0)) * Val(temp0(tempENDI).Qty0))
                        SarchGP = SarchGP + (((subtot - Val(temp0(tempENDI).cost0)) / subtot) * 100)
                        CNT = CNT + 1
                    End If
                Next
                ' SarchGP becomes the plain average of per-row GP percentages over the counted
                ' rows, not total profit over total sales; it stays 0 when no row was counted.
                If (CNT) Then
                    SarchGP = SarchGP / CNT
                End If
                resetarchall()
                archPanel.Enabled = True
            Case 2 'Sales History items expect parts any thing entered manualy
                tempENDI = 0
                Sarctot = 0
                SarchProf = 0
                SarchGP = 0
                subSarctot = 0
                subSarchProf = 0
                subSarchGP = 0
                CNT = 0
                For I = 1 To salesarchendi
                    ' Same totals as case 1, restricted to rows without a FileName0.
                    If (Trim(parch0(I).FileName0) = "") Then
                        tempENDI = tempENDI + 1
                        temp0(tempENDI) = parch0(I)
                        If Val(temp0(tempENDI).Qty0) = 0 And (Val(temp0(tempENDI).Sell0) <> 0) Then
                            temp0(tempENDI).Qty0 = "1 "
                        End If
                        Sarctot = Sarctot + (Val(temp0(tempENDI).Sell0) * Val(temp0(tempENDI).Qty0))
                        tax = GetTaxF(Val(temp0(tempENDI).cost0), Val(temp0(tempENDI).Sell0), Val(temp0(tempENDI).tax0), Val(temp0(tempENDI).TaxBeforMarkup0))
                        subtot = Val(temp0(tempENDI).Sell0) - tax
                        If subtot <> 0 Then
                            SarchProf = SarchProf + ((subtot - Val(temp0(tempENDI).cost0)) * Val(temp0(tempENDI).Qty0))
                            SarchGP = SarchGP + (((subtot - Val(temp0(tempENDI).cost0)) / subtot) * 100)
                            CNT = CNT + 1
                        End If
                    End If
                Next
                If (CNT) Then
                    SarchGP = SarchGP / CNT
                End If
                toplabel.Text = "Sales History items Other than Parts in Selected Invoices"
                resetarchall()
                archPanel.Enabled = True
            Case 3 ' 
                tempENDI = 0
                Sarctot = 0
                SarchProf = 0
                SarchGP = 0
                subSarctot = 0
                subSarchProf = 0
                subSarchGP = 0
                CNT = 0
                For I = 1 To salesarchendi
                    ' Same totals as case 1, restricted to rows that have a FileName0.
                    If (Trim(parch0(I).FileName0) <> "") Then
                        tempENDI = tempENDI + 1
                        temp0(tempENDI) = parch0(I)
                        If Val(temp0(tempENDI).Qty0) = 0 And (Val(temp0(tempENDI).Sell0) <> 0) Then
                            temp0(tempENDI).Qty0 = "1 "
                        End If
                        Sarctot = Sarctot + (Val(temp0(tempENDI).Sell0) * Val(temp0(tempENDI).Qty0))
                        tax = GetTaxF(Val(temp0(tempENDI).cost0), Val(temp0(tempENDI).Sell0), Val(temp0(tempENDI).tax0), Val(temp0(tempENDI).TaxBeforMarkup0))
                        subtot = Val(temp0(tempENDI).Sell0) - tax
                        If subtot <> 0 Then
                            SarchProf = SarchProf + ((subtot - Val(temp0(tempENDI).cost0)) * Val(temp0(tempENDI).Qty0))
                            SarchGP = SarchGP + (((subtot - Val(temp0(tempENDI).cost0)) / subtot) * 100)
                            CNT = CNT + 1
                        End If
                    End If
                Next
                If (CNT) Then
                    SarchGP = SarchGP / CNT
                End If
                toplabel.Text = "Sales History Stock Parts in Selected Invoices"
                resetarchall()
                archPanel.Enabled = True
            Case 4 ' 
                LoadIvbut.Enabled = False
                ' Removes the star from the current sort column, forces sorting to column 1 and
                ' relabels columns 6 and 7, which in this mode show each merged row's GP%
                ' (posInvRecnum0) and profit (Retail0).
                salesarch.Columns.Item(sort).Text = Mid(salesarch.Columns.Item(sort).Text, 2, Len(salesarch.Columns.Item(sort).Text) - 1)
                sort = 1
                salesarch.Columns.Item(6).Text = "G.Profit%"
                salesarch.Columns.Item(7).Text = "Profit$  "
                salesarch.Columns.Item(1).Text = "*" & salesarch.Columns.Item(sort).Text
                tempENDI = 0
                Sarctot = 0
                SarchProf = 0
                SarchGP = 0
                subSarctot = 0
                subSarchProf = 0
                subSarchGP = 0
                CNT = 0
                oldfile0 = ""
                oldpartnum = ""
                For I = 1 To salesarchendi
                    If (Trim(parch0(I).FileName0) <> "") Then
                        ' A new temp0 row starts at the first stock row and whenever FileName0 or
                        ' partnum0 differs from the previous stock row; otherwise the row is
                        ' folded into the current one. Rows without a FileName0 are skipped and do
                        ' not break a run.
                        If (Trim(parch0(I).FileName0) <> oldfile0 Or (Trim(parch0(I).partnum0) <> oldpartnum)) Then
                            oldfile0 = Trim(parch0(I).FileName0)
                            oldpartnum = Trim(parch0(I).partnum0)
                            tempENDI = tempENDI + 1
                            temp0(tempENDI) = parch0(I)
                            ' The default quantity is written to parch0 as well as temp0, so it
                            ' stays in the shared array for later passes.
                            If Val(parch0(I).Qty0) = 0 And (Val(parch0(I).Sell0) <> 0) Then
                                parch0(I).Qty0 = "1 "
                                temp0(tempENDI).Qty0 = "1 "
                            End If
                            ' temptot, tempcost, temptax and tempqty start the running sums of
                            ' sell total, cost total, tax total and units for this merged row.
                            temptot = Val(parch0(I).Sell0) * Val(parch0(I).Qty0)
                            tempcost = Val(parch0(I).cost0) * Val(parch0(I).Qty0)
                            tax = GetTaxF(Val(parch0(I).cost0), Val(parch0(I).Sell0), Val(parch0(I).tax0), Val(parch0(I).TaxBeforMarkup0))
                            temptax = (tax * Val(parch0(I).Qty0))
                            tempqty = Val(parch0(I).Qty0)
                            Sarctot = Sarctot + (Val(parch0(I).Sell0) * Val(parch0(I).Qty0))
                            subtot = Val(parch0(I).Sell0) - tax
                            If subtot <> 0 Then
                                SarchProf = SarchProf + ((subtot - Val(parch0(I).cost0)) * Val(parch0(I).Qty0))
                                SarchGP = SarchGP + (((subtot - Val(parch0(I).cost0)) / subtot) * 100)
                                CNT = CNT + 1
                            End If
                            If subtot <> 0 Then
                                ' GP% and profit of a one-row group go into posInvRecnum0 and
                                ' Retail0, the fields that RetrieveVirtualItem and PrintarchLine
                                ' show in the last two columns in this mode.
                                temp0(tempENDI).posInvRecnum0 = Format(((subtot - Val(parch0(I).cost0)) / subtot) * 100, "0.00")
                            Else
                                temp0(tempENDI).posInvRecnum0 = "0"
                            End If
                            temp0(tempENDI).Retail0 = ((subtot - Val(parch0(I).cost0)) * Val(parch0(I).Qty0)).ToString
                            temp0(tempENDI).spare0 = " "
                        Else
                            If Val(parch0(I).Qty0) = 0 And (Val(parch0(I).Sell0) <> 0) Then
                                parch0(I).Qty0 = "1 "
                            End If
                            temptot = temptot + (Val(parch0(I).Sell0) * Val(parch0(I).Qty0))
                            tempcost = tempcost + (Val(parch0(I).cost0) * Val(parch0(I).Qty0))
                            tax = GetTaxF(Val(parch0(I).cost0), Val(parch0(I).Sell0), Val(parch0(I).tax0), Val(parch0(I).TaxBeforMarkup0))
                            temptax = temptax + (tax * Val(parch0(I).Qty0))
                            tempqty = tempqty + Val(parch0(I).Qty0)
                            ' The merged row shows per-unit averages. Example: rows sell 11 qty 2
                            ' cost 5 tax 1 and sell 22 qty 1 cost 10 tax 2 give temptot 44,
                            ' tempcost 20, temptax 4 and tempqty 3, so Sell0 = 44/3, cost0 = 20/3
                            ' and tax0 = (4/3) / (44/3 - 4/3) * 100 = 10, the tax as a percentage
                            ' of the pre-tax price.
                            If tempqty <> 0 Then
                                temp0(tempENDI).Sell0 = (temptot / (tempqty)).ToString
                                temp0(tempENDI).cost0 = (tempcost / (tempqty)).ToString
                                tot = temptax / tempqty
                                temp0(tempENDI).tax0 = Format(((tot / ((temptot / (tempqty)) - tot)) * 100), "0.##")
                                temp0(tempENDI).Qty0 = (tempqty).ToString
                            End If
                            ' Grand totals still add each source row on its own, so they equal the
                            ' uncollated parts totals.
                            Sarctot = Sarctot + (Val(parch0(I).Sell0) * Val(parch0(I).Qty0))
                            subtot = Val(parch0(I).Sell0) - tax
                            If subtot <> 0 Then
                                SarchProf = SarchProf + ((subtot - Val(parch0(I).cost0)) * Val(parch0(I).Qty0))
                                SarchGP = SarchGP + (((subtot - Val(parch0(I).cost0)) / subtot) * 100)
                                CNT = CNT + 1
                            End If
                            ' GP and profit of the merged row use the group sums; in the example
                            ' subtot = 44 - 4 = 40, GP = (40 - 20) / 40 * 100 = 50.00 and profit
                            ' is 20.
                            subtot = temptot - temptax
                            If subtot <> 0 Then
                                temp0(tempENDI).posInvRecnum0 = Format(((subtot - tempcost) / subtot) * 100, "0.00")
                            End If
                            temp0(tempENDI).Retail0 = (subtot - tempcost).ToString
                            temp0(tempENDI).spare0 = " "
                        End If
                    End If
                Next
                If (CNT) Then
                    SarchGP = SarchGP / CNT
                End If
                toplabel.Text = "Collated Sales History Stock Parts in Selected Invoices"
                resetarchall()
                archPanel.Enabled = True
        End Select
        ' The count is of rows placed in temp0, so in collate mode it counts merged rows.
        countLabel.Text = tempENDI.ToString
        salesarch.Focus()
    End Sub
    '
    Sub resetarchall()
        ' Sorts temp0 on the current column, reselects the remembered record, sizes the virtual
        ' list and shows the totals. On Error Resume Next lets the remaining steps run when
        ' selecting a row fails, as when temp0 is empty.
        On Error Resume Next
        SLoadingLabel.Visible = True
        SLoadingLabel.Refresh()
        Cursor = Cursors.WaitCursor
        ' Sarchnum falls back to the first row when it is unset or past the end of the new list.
        If Sarchnum = 0 Or Sarchnum > tempENDI Then
            Sarchnum = 1
        End If
        salesarch.BeginUpdate()
        If tempENDI > 1 Then
            ' temp0 is sorted on the key numbered by sort, over its 1-based range.
            ArraySort(temp0, sort, 1, tempENDI)
        End If
        ' Looks for the row whose linkQty0 equals recnum so the record focused before a rebuild or
        ' re-sort stays selected; without a match the clamped Sarchnum is kept.
        For I = 1 To tempENDI
            If recnum = Val(temp0(I).linkQty0) Then
                Sarchnum = I
                Exit For
            End If
        Next I
        ' Setting VirtualListSize makes the ListView fetch rows through
        ' archall_RetrieveVirtualItem, which reads temp0, so temp0 must be filled and sorted
        ' before this line.
        salesarch.VirtualListSize = tempENDI
        Sarchindex = Sarchnum - 1
        ' Single selection is on while the row is focused and selected, and multiple selection is
        ' turned back on afterwards for tagging.
        salesarch.MultiSelect = False
        salesarch.Items(Sarchindex).Focused = True
        salesarch.Items(Sarchindex).Selected = True
        salesarch.EnsureVisible(Sarchindex)
        salesarch.Focus()
        salesarch.MultiSelect = True
        profLabel.Text = Format(SarchProf, "currency")
        GpLabel.Text = Format(SarchGP, "0.00")
        totLabel.Text = Format(Sarctot, "currency")
        salesarch.EndUpdate()
        SLoadingLabel.Visible = False
        ' Resets the labels to whole-list totals in their normal colour.
        nottagbut_Click(Nothing, Nothing)
        Cursor = Cursors.Default
        ' Starts the one-shot bin lookup for the selected row.
        Timer1.Enabled = True
    End Sub
    '
    Private Sub archall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles salesarch.RetrieveVirtualItem
        ' ListView indices are 0-based and temp0 is 1-based, hence ItemIndex + 1. Column 0 shows
        ' linkQty0 as a number.
        e.Item = New ListViewItem(Val(temp0(e.ItemIndex + 1).linkQty0).ToString())
        ' Row colours alternate, counting from 1: even rows white, odd rows light green.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = System.Drawing.Color.FromArgb(243, 255, 233)
        End If
        ' Stock parts show part number and name in separate columns; hand-entered lines leave the
        ' part column blank and show part number and name joined.
        If (Trim(temp0(e.ItemIndex + 1).FileName0) <> "") Then
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partnum0))
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partname0))
        Else
            e.Item.SubItems.Add(" ")
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partnum0 & temp0(e.ItemIndex + 1).partname0))
        End If
        e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).Sell0), "currency"))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).Qty0))
        ' Column 5 is the line total, unit sell times quantity.
        e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).Sell0) * Val(temp0(e.ItemIndex + 1).Qty0), "currency"))
        e.Item.SubItems.Add((Val(temp0(e.ItemIndex + 1).posInvRecnum0).ToString()))
        ' In collate mode Retail0 holds a profit number and is formatted as currency; in other
        ' modes it is shown as stored.
        If archtype = 4 Then
            e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).Retail0), "c"))
        Else
            e.Item.SubItems.Add(temp0(e.ItemIndex + 1).Retail0)
        End If
    End Sub
    '
    Private Sub arch_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles salesarch.ColumnClick
        ' Does nothing on an empty list. Otherwise it moves the star to the clicked column, keeps
        ' the focused row's linkQty0 in recnum and re-sorts through resetarchall, which reselects
        ' that record.
        If salesarch.Items.Count = 0 Then Exit Sub
        salesarch.Columns.Item(sort).Text = Mid(salesarch.Columns.Item(sort).Text, 2, Len(salesarch.Columns.Item(sort).Text) - 1)
        sort = e.Column
        salesarch.Columns.Item(sort).Text = "*" & salesarch.Columns.Item(sort).Text
        Sarchindex = salesarch.FocusedItem.Index
        Sarchnum = Sarchindex + 1
        recnum = Val(temp0(Sarchnum).linkQty0)
        resetarchall()
        salesarch.Focus()
    End Sub
    '
    Private Sub arch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesarch.MouseEnter
        ' When the WindowsXP setting is 1, the list is redrawn on the first entry after the mouse
        ' left it; clearing rf limits this to one redraw per leave.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            salesarch.Refresh()
            rf = 0
        End If
        salesarch.Focus()
        helpbox.Text = sender.tag
    End Sub
    '
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Stopping the bin timer first means it cannot tick while the form is hidden; ArcForm is
        ' shown in its place.
        Timer1.Enabled = False
        ArcForm.Show()
        Hide()
    End Sub
    '
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        salesarch.Focus()
        ' Cycles the size. Maximised returns to the default size. A window more than 2 smaller
        ' than default also returns to default. A window taller than default, or any window on a
        ' screen under 780 high, is maximised. A default-sized window grows to full height. With a
        ' 1000-high working area, repeated clicks go from 730 high to 980, then maximised, then
        ' back to 730.
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Top = topp
            Height = Ht
            Width = wt
        ElseIf Height < (Ht - Int(2)) Or Width < (wt - Int(2)) Then
            Top = topp
            Height = Ht
            Width = wt
        ElseIf (Height) > (Ht + 1) And Not (WindowState = FormWindowState.Maximized) Or (Hgt < Int(780)) Then
            WindowState = FormWindowState.Maximized
        Else
            Top = 5
            Height = Hgt - Int(20)
            Width = wt
        End If
    End Sub
    '
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' Behaves like the title-bar exit button.
        texitbut_Click(0, e)
    End Sub
    '
    Private Sub nottagbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nottagbut.Click
        ' Honeydew labels mean the totals cover the whole list; taggedbut_Click turns them yellow
        ' for totals of the selected rows only.
        profLabel.BackColor = System.Drawing.Color.Honeydew
        GpLabel.BackColor = System.Drawing.Color.Honeydew
        totLabel.BackColor = System.Drawing.Color.Honeydew
        profLabel.Text = Format(SarchProf, "currency")
        GpLabel.Text = Format(SarchGP, "0.00")
        totLabel.Text = Format(Sarctot, "currency")
        salesarch.Focus()
    End Sub
    '
    Private Sub taggedbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taggedbut.Click
        profLabel.BackColor = System.Drawing.Color.Yellow
        GpLabel.BackColor = System.Drawing.Color.Yellow
        totLabel.BackColor = System.Drawing.Color.Yellow
        I = 0
        subSarctot = 0
        subSarchGP = 0
        subSarchProf = 0
        ' Totals over the selected rows only, with the same formulas as the full list;
        ' SelectedIndices are 0-based, so I + 1 addresses temp0.
        For Each I In salesarch.SelectedIndices
            subSarctot = subSarctot + (Val(temp0(I + 1).Sell0) * Val(temp0(I + 1).Qty0))
            tax = GetTaxF(Val(temp0(I + 1).cost0), Val(temp0(I + 1).Sell0), Val(temp0(I + 1).tax0), Val(temp0(I + 1).TaxBeforMarkup0))
            subtot = Val(temp0(I + 1).Sell0) - tax
            If subtot <> 0 Then
                subSarchProf = subSarchProf + ((subtot - Val(temp0(I + 1).cost0)) * Val(temp0(I + 1).Qty0))
                subSarchGP = subSarchGP + (((subtot - Val(temp0(I + 1).cost0)) / subtot) * 100)
            End If
        Next
        ' The GP sum is divided by the number of selected rows, including any skipped for a zero
        ' subtotal, whereas SarchGP is divided only by counted rows.
        If salesarch.SelectedIndices.Count > 0 Then
            subSarchGP = subSarchGP / salesarch.SelectedIndices.Count
        End If
        profLabel.Text = Format(subSarchProf, "currency")
        GpLabel.Text = Format(subSarchGP, "0.00")
        totLabel.Text = Format(subSarctot, "currency")
        salesarch.Focus()
    End Sub
    '
    Private Sub archall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesarch.Click
        ' A click in the list goes back to whole-list totals, so tagged totals stay on screen only
        ' until the list is used again.
        nottagbut_Click(0, e)
    End Sub
    '
    Private Sub archall_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesarch.DoubleClick
        ' A double-click opens the invoice of the row.
        nottagbut_Click(0, e)
        LoadIvbut_Click(0, e)
    End Sub
    '
    Private Sub arch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles salesarch.KeyDown
        ' Every key restores whole-list totals and Enter opens the invoice. Up and Down clear the
        ' type-ahead buffer and return with Timer1 untouched; other keys stop the timer until
        ' salesarch_KeyUp restarts it.
        nottagbut_Click(0, e)
        If e.KeyData = Keys.Enter Then
            LoadIvbut_Click(0, e)
        End If
        If e.KeyData = Keys.Up Then
            keysfind = ""
            Exit Sub
        End If
        If e.KeyData = Keys.Down Then
            keysfind = ""
            Exit Sub
        End If
        Timer1.Enabled = False
    End Sub
    '
    Private Sub salesarch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles salesarch.KeyPress
        ' Type-ahead search on part numbers. Printable characters (32 to 126) extend keysfind, and
        ' the first temp0 row whose partnum0 starts with it, ignoring case, is selected; any other
        ' key clears the buffer.
        Do
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                Exit Sub
            Else
                keysfind = keysfind & e.KeyChar
                For I = 1 To tempENDI
                    If (Mid(UCase(temp0(I).partnum0), 1, Len(keysfind)) = UCase(keysfind)) Then
                        Sarchnum = I
                        repeat = 0
                        Exit For
                    End If
                Next
                If I = (tempENDI + 1) Then
                    If repeat = 1 Then
                        keysfind = ""
                        Beep()
                        repeat = 0
                        Exit Sub
                    End If
                    Beep()
                    keysfind = ""
                    repeat = 1
                    Continue Do
                End If
            End If
            Exit Do
        Loop
        e.KeyChar = ""
        ' Selects, focuses and scrolls to the found row the same way resetarchall does.
        Sarchindex = Sarchnum - 1
        salesarch.MultiSelect = False
        salesarch.Items(Sarchindex).Focused = True
        salesarch.Items(Sarchindex).Selected = True
        salesarch.EnsureVisible(Sarchindex)
        salesarch.Focus()
        salesarch.MultiSelect = True
    End Sub
    '
    Private Sub LoadIvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadIvbut.Click
        salesarch.Select()
        ' An invoice can only open for exactly one selected row outside collate mode, because a
        ' merged row does not belong to one invoice.
        If archtype = 4 Then
            MsgBox("Can not show Invoice in Collate mode ", MsgBoxStyle.Critical, "Can Not Show ")
            Exit Sub
        End If
        If salesarch.Items.Count = 0 Then
            MsgBox("No Items In arch ", MsgBoxStyle.Critical, "Can Not Show ")
            Exit Sub
        End If
        If salesarch.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Can Not Show ")
            Exit Sub
        Else
            If salesarch.SelectedIndices.Count > 1 Then
                MsgBox("More then one Item was Highlighted please reselect!", MsgBoxStyle.Critical, "Can Not Show ")
                Exit Sub
            End If
        End If
        Sarchindex = salesarch.FocusedItem.Index
        Sarchnum = Sarchindex + 1
        '
        recnum = Val(temp0(Sarchnum).linkQty0)
        InvNumber = Val(temp0(Sarchnum).posInvRecnum0)
        archiveRecnum = InvNumber
        ' Loads the invoice header from the month's top archive, named by the two-digit month, a
        ' dash, the last two digits of the year, "_top.arc" and the till number.
        loadone(aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2) & "_top.arc" & atill, 0, archiveRecnum, 28, postopln)
        ' Clears all 80 bottom lines before loading so lines of an earlier invoice are not left
        ' behind when this one has fewer.
        For I = 0 To 79
            cleanposbot(posBot0.posItem0(I))
        Next
        getArchiveBotLines(aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2), archiveRecnum, atill.ToString, poslineLn)
        loadPosToInvoicingREC(PosTop0, posBot0, 1)
        doctype = Val(posCompSetup0.InvLayout0)
        viewtype = doctype
        J = 0
        I = 0
        pageNum = 1
        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        ' For layouts 0 to 3, printToT defaults to 6, the MsgBox Yes result, which is the same
        ' answer the price question returns when the AskAmounts setting makes it ask.
        If doctype < 4 And doctype > -1 Then
            printToT = 6
            If posCompSetup0.AskAmounts0 = "1" Then
                printToT = MsgBox("Do you wish to show item Prices on Invoice?" & vbCr & vbCr & "Note this message can be turned off in setup", MsgBoxStyle.Question + vbYesNo, "Print Invoice")
            End If
        End If
        '
        viewform.nextBut.Visible = False
        ' viewform is modal; the form comes back to the front once it closes.
        viewform.ShowDialog()
        BringToFront()
    End Sub
    '
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub
    '
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.MouseEnter, texitbut.MouseEnter, tmaxbut.MouseEnter, helpBut.MouseEnter, printBut.MouseEnter, LoadIvbut.MouseEnter, exitbut.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter, helpbox.MouseEnter, PartsOpt.MouseEnter, allOpt.MouseEnter, OtherOpt.MouseEnter, CollateCk.MouseEnter, quickBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    '
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        salesarch.Select()
        If salesarch.Items.Count = 0 Then
            MsgBox("No Items In arch ")
            Exit Sub
        End If
        ' CNT = 6 (Yes) later makes printarch print only selected rows and total them with the
        ' subtotals taggedbut_Click computes here; with one row or none selected, or on No, all
        ' rows print. doctype 21 selects the plain listing.
        CNT = 0
        If salesarch.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & _
                         "Press NO to print All items.", MsgBoxStyle.Question + vbYesNo, "More than one Item was selected")
            If Not (CNT = 6) Then
                CNT = 0
            End If
            taggedbut_Click(0, e)
        End If
        doctype = 21
        viewform.nextBut.Visible = False
        setupform.printtype()
        Activate()
        BringToFront()
    End Sub
    ''' <summary>
    ''' Draws the page header shifted right by w: a box, the caption centred on w + 390 by
    ''' subtracting half its measured width, the HEAD0(1) text and the page number on the left and
    ''' today's long date at w + 735.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        Dim Startp As Integer
        PDrawWidth = 0.5!
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        Startp = TextWidth(e, captions)
        PrintText(e, captions, (w + 390) - (Startp / 2), 18, True)
        PFontSize = 8
        PFontBold = False
        PrintText(e, Trim(HEAD0(1).textdata0), w + 35, 42, True)
        PrintText(e, Format(Now, "Long Date"), w + 735, 42, False)
        PrintText(e, "PAGE" & Str(pageNum), w + 35, 11, True)
    End Sub
    '
    Sub printarch(ByVal e)
        Dim T As Integer, D As Integer
        Dim ok As String
        ' Prints one page per call. J, shared with the caller, is the next temp0 row and persists
        ' between calls, with 0 taken as the first row. The last two column titles depend on the
        ' mode: GP% and Profit for a collated doctype 21 listing, Bin and InStock for doctype 22,
        ' Index and Invoice otherwise.
        If J = 0 Then
            J = 1
        End If
        On Error GoTo ERROR1
        Rub = toplabel.Text
        ' CNT = 6 means only selected rows are printed, and the title says so.
        If CNT = 6 Then Rub = "Selected " & Rub
        PrintTopBox(e, Rub, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        D = 5
        T = 70
        PrintText(e, "Part/Barcode", 10, T, True)
        PrintText(e, "Description", 200, T, True)
        PrintText(e, "Unit Sell+T", 383, T, True)
        PrintText(e, "Qty Sold", 470, T, True)
        PrintText(e, "Total+Tax", 550, T, True)
        If archtype = 4 And doctype = 21 Then
            PrintText(e, "G.Profit%", 623, T, True)
            PrintText(e, "Profit $", 705, T, True)
        ElseIf doctype = 22 Then
            PrintText(e, "Bin", 630, T, True)
            PrintText(e, "InStock", 690, T, True)
        Else
            PrintText(e, "Index", 630, T, True)
            PrintText(e, "Invoice", 690, T, True)
        End If
        ' The heavy rule at y 90 is where the vertical column rules drawn at ENDPAGE begin.
        T = T + 20
        PDrawWidth = 1.5!
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 1.0!
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        T = T + 5
        PFontSize = 8
        binloc = ""
        If CNT = 6 Then
            Do While Not (J > tempENDI)
                ' Selected-only pass: a row prints only if ListView item J - 1 is selected.
                If salesarch.Items.Item(J - 1).Selected Then
                    If doctype = 22 Then
                        If Trim(temp0(J).partnum0) <> "" And Trim(temp0(J).FileName0) <> "" Then
                            ' The part lookup runs under Resume Next so a failed load does not end
                            ' the page. A record whose part number differs from the row's is
                            ' reported as Not found, and hand-entered lines get None and 0.
                            On Error Resume Next
                            loadone(Trim(temp0(J).FileName0) & ".Pbr", 0, Val(temp0(J).recordNum0), 1, partln)
                            If UCase(Trim(partrec0.partnum0)) = UCase(Trim(temp0(J).partnum0)) Then
                                binloc = partrec0.bin0
                                instock = partrec0.Stock0
                            Else
                                binloc = "Not found"
                                instock = "Not found"
                            End If
                        Else
                            binloc = "None "
                            instock = "0"
                        End If
                        On Error GoTo ERROR1
                    End If
                    PrintarchLine(e, T, J)
                    ' Past y 1050 the page is full. J is advanced here because the GoTo skips the
                    ' increment at the bottom of the loop, and pageNum above 0 marks that rows
                    ' remain.
                    If T > 1050 Then
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo ENDPAGE
                    End If
                End If
                J = J + 1
            Loop
        Else
            Do While Not (J > tempENDI)
                If doctype = 22 Then
                    If Trim(temp0(J).partnum0) <> "" And Trim(temp0(J).FileName0) <> "" Then
                        On Error Resume Next
                        loadone(Trim(temp0(J).FileName0) & ".Pbr", 0, Val(temp0(J).recordNum0), 1, partln)
                        If UCase(Trim(partrec0.partnum0)) = UCase(Trim(temp0(J).partnum0)) Then
                            binloc = partrec0.bin0
                            instock = partrec0.Stock0
                        Else
                            binloc = "Not found"
                            instock = "Not found"
                        End If
                    Else
                        binloc = "None "
                        instock = "0"
                    End If
                    On Error GoTo ERROR1
                End If
                PrintarchLine(e, T, J)
                ' In this pass J is advanced before the page check, so an overflow jumps with J
                ' already on the next row.
                J = J + 1
                If T > 1050 Then
                    pageNum = pageNum + 1
                    GoTo ENDPAGE
                End If
            Loop
        End If
        T = T + 5
        PDrawWidth = 1.0!
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 1.0!
        ' All rows are printed; pageNum 0 makes ENDPAGE print the totals instead of the
        ' continuation note.
        pageNum = 0
ENDPAGE:
        PDrawWidth = 1.0!
        ' Vertical rules run from the heading rule at 90 down to the current line on every page.
        PrintLine(e, 0, 90, 0, T)
        PDrawWidth = 0.25!
        PrintLine(e, 380, 90, 380, T)
        PrintLine(e, 455, 90, 455, T)
        PrintLine(e, 535, 90, 535, T)
        PrintLine(e, 625, 90, 625, T)
        PrintLine(e, 680, 90, 680, T)
        PDrawWidth = 1.0!
        PrintLine(e, 765, 90, 765, T)
        If pageNum > 0 Then
            PDrawWidth = 0.25!
            PrintLine(e, 0, T, 765, T)
            T = T + 10
            ok = "*** MORE ON NEXT PAGE ***"
            PrintText(e, ok, 5, T, True)
        Else
            PrintLine(e, 0, T, 765, T)
            PDrawWidth = 0.25!
            T = T + 10
            PFontBold = True
            ' The totals row uses the selected-row subtotals when CNT is 6 and whole-list totals
            ' otherwise; GP% and profit appear only for the collated doctype 21 listing.
            If CNT = 6 Then
                ok = Format(subSarctot, "currency")
                PrintText(e, ok, 623, T, False)
                If archtype = 4 And doctype = 21 Then
                    ok = Format(subSarchGP, "0.00")
                    PrintText(e, ok, 673, T, False)
                    ok = Format(subSarchProf, "currency")
                    PrintText(e, ok, 763, T, False)
                End If
            Else
                ok = Format(Sarctot, "currency")
                PrintText(e, ok, 623, T, False)
                If archtype = 4 And doctype = 21 Then
                    ok = Format(SarchGP, "0.00")
                    PrintText(e, ok, 673, T, False)
                    ok = Format(SarchProf, "currency")
                    PrintText(e, ok, 763, T, False)
                End If
            End If
            PFontBold = False
        End If
        Exit Sub
ERROR1:
        ' Any print error reports the row number and resets pageNum to 0, as at the end of the
        ' list.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
    '
    Private Sub PrintarchLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        ' Prints temp0 row AC at height T and moves T down 13. T is ByRef, so printarch sees the
        ' new height for its page-full check; stock parts print part number and name apart,
        ' hand-entered lines joined.
        Dim ok As String
        If Trim(temp0(AC).FileName0) <> "" Then
            ok = Trim(temp0(AC).partnum0)
            PrintText(e, ok, 7, T, True)
            TextLongprint(e, Trim(temp0(AC).partname0), 255, 125, T, (1), 0, 0)
        Else
            ok = Trim(temp0(AC).partnum0 & temp0(AC).partname0)
            PrintText(e, ok, 7, T, True)
        End If
        ok = Format(Val(temp0(AC).Sell0), "currency")
        PrintText(e, ok, 455, T, False)
        ok = Trim(temp0(AC).Qty0)
        PrintText(e, ok, 532, T, False)
        ok = Format(Val(temp0(AC).Sell0) * Val(temp0(AC).Qty0), "currency")
        PrintText(e, ok, 623, T, False)
        ' The last two columns follow the titles chosen in printarch: GP% and profit, the bin and
        ' stock from printarch's lookup, or posInvRecnum0 and Retail0.
        If archtype = 4 And doctype = 21 Then
            ok = Format(Val(temp0(AC).posInvRecnum0), "0.00")
            PrintText(e, ok, 673, T, False)
            ok = Format(Val(temp0(AC).Retail0), "c")
            PrintText(e, ok, 763, T, False)
        Else
            If doctype = 22 Then
                PrintText(e, binloc, 678, T, False)
                ok = Trim(instock)
                PrintText(e, ok, 695, T, True)
            Else
                ok = Val(temp0(AC).posInvRecnum0).ToString()
                PrintText(e, ok, 673, T, False)
                ok = Trim(temp0(AC).Retail0)
                PrintText(e, ok, 695, T, True)
            End If
        End If
        T = T + 13
    End Sub
    '
    Private Sub arch_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles salesarch.MouseClick
        ' A right-click opens the row's invoice; every click re-arms the bin lookup timer.
        If e.Button = Windows.Forms.MouseButtons.Right Then LoadIvbut_Click(" ", e)
        Timer1.Enabled = True
    End Sub
    '
    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("possales.htm")
    End Sub
    '
    Private Sub archForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes back to ArcForm and F1 opens help, with the key suppressed in both cases.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
    End Sub
    '
    Private Sub arch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesarch.MouseLeave
        ' Flags that the list needs a redraw when the mouse comes back, which arch_MouseEnter does
        ' when the WindowsXP setting is 1.
        rf = 1
    End Sub
    '
    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub
    '
    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub
    '
    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Enter, texitbut.Enter, tmaxbut.Enter, helpBut.Enter, printBut.Enter, LoadIvbut.Enter, exitbut.Enter, taggedbut.Enter, nottagbut.Enter, quickBut.Enter
        helpbox.Text = sender.tag
    End Sub
    '
    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles profLabel.MouseEnter, GpLabel.MouseEnter, totLabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    '
    Private Sub allOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allOpt.Click, CollateCk.Click, OtherOpt.Click, PartsOpt.Click
        ' Shared by the three filter options and the collate box. Collating is offered only in
        ' parts mode, and leaving parts mode also unchecks it, so VisibleChanged never sees
        ' collate with another filter; the list is then rebuilt.
        salesarch.Select()
        If PartsOpt.Checked Then
            CollateCk.Enabled = True
        Else
            CollateCk.Enabled = False
            If CollateCk.Checked Then
                CollateCk.Checked = False
            End If
        End If
        salesForm_VisibleChanged(sender, e)
    End Sub
    '
    Private Sub quickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quickBut.Click
        salesarch.Select()
        ' Shows pointForm, closes ArcForm and hides this form.
        pointForm.Show()
        ArcForm.Close()
        Hide()
    End Sub
    '
    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        ' Toggles the scroll panel; openSBarBut is visible only while the panel is hidden.
        If scrollPanel.Visible Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub
    '
    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        salesarch.Focus()
        ' Sends Home to the focused list to jump to the first row.
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub
    '
    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        salesarch.Focus()
        ' Sends End to the focused list to jump to the last row.
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub
    '
    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' keyRepeat receives the key, the list and Timer1; the MouseUp and MouseLeave handlers
        ' clear keyrept.
        keyRepeat("{UP}", salesarch, Timer1)
    End Sub
    '
    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", salesarch, Timer1)
    End Sub
    '
    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", salesarch, Timer1)
    End Sub
    '
    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", salesarch, Timer1)
    End Sub
    '
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, DnBut.MouseUp, PDnBut.MouseUp, PUpBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp
        ' Clears keyrept, shared with keyRepeat, when the button is released or the pointer
        ' leaves, and returns focus to the list.
        keyrept = 0
        salesarch.Focus()
    End Sub
    '
    Private Sub upBut_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, PDnBut.MouseLeave, PUpBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave
        keyrept = 0
        salesarch.Focus()
    End Sub
    '
    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", salesarch, Timer1)
    End Sub
    '
    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", salesarch, Timer1)
    End Sub
    '
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' One-shot lookup that disables itself, then shows the bin of the focused row. The part
        ' record is read from FileName0 & ".Pbr" at recordNum0 and used only if its part number
        ' matches the row, ignoring case; hand-entered lines show None. Resume Next covers a list
        ' with no focused item.
        On Error Resume Next
        Timer1.Enabled = False
        If tempENDI > 0 Then
            Sarchindex = salesarch.FocusedItem.Index
            Sarchnum = Sarchindex + 1
            If Trim(temp0(Sarchnum).partnum0) <> "" And Trim(temp0(Sarchnum).FileName0) <> "" Then
                loadone(Trim(temp0(Sarchnum).FileName0) & ".Pbr", 0, Val(temp0(Sarchnum).recordNum0), 1, partln)
                If UCase(Trim(partrec0.partnum0)) = UCase(Trim(temp0(Sarchnum).partnum0)) Then
                    BinBox.Text = partrec0.bin0
                Else
                    BinBox.Text = "Not found "
                End If
            Else
                BinBox.Text = "None "
            End If
        End If
    End Sub
    '
    Private Sub salesarch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles salesarch.KeyUp
        ' Restarts the bin lookup after any key, which arch_KeyDown may have stopped.
        Timer1.Enabled = True
    End Sub
    '
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same flow as printBut with doctype 22, the listing whose last columns show each part's
        ' bin and stock, looked up row by row in printarch.
        salesarch.Select()
        If salesarch.Items.Count = 0 Then
            MsgBox("No Items In arch ")
            Exit Sub
        End If
        CNT = 0
        If salesarch.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & _
                         "Press NO to print All items.", MsgBoxStyle.Question + vbYesNo, "More than one Item was selected")
            If Not (CNT = 6) Then
                CNT = 0
            End If
            taggedbut_Click(0, e)
        End If
        doctype = 22
        viewform.nextBut.Visible = False
        setupform.printtype()
        Activate()
        BringToFront()
    End Sub
End Class
End Namespace
