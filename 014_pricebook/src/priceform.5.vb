' Merges stock records from one or more selected price files into one target price file. The click
' handler checks the selections and loads the target's records into partcopy0 and each source's
' records into parttemp0. It sorts both arrays on the same key, catalog number or part number,
' then walks them together. For each match it calls mergepart, and for a source record with no
' match it can call copypart. mergepart reads the current source record through the shared loop
' counter J, so it only works when called from inside that loop, and it writes each updated record
' and its sales history straight back to the target files. A key handler on the note box moves
' focus with Enter and the arrow keys.
Partial Public Class priceform
    Inherits System.Windows.Forms.Form

    Private Sub mergebut_Click(sender As System.Object, e As System.EventArgs) Handles mergebut.Click
        Dim part As String
        Dim savestart As Integer
        fileListBx1.Focus()
        If (fileListBx1.SelectedIndex = -1) Or (Trim(fileListBx1.Text) = "") Then
            MsgBox("No File was selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        FiletoBox1.Focus()
        ' The target must be a single file, because every source is merged into one TOFILENAME.
        If FiletoBox1.SelectedItems.Count > 1 Then
            MsgBox("More than One 'TO' stock file was selected please select only One! ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Selected File")
            Exit Sub
        End If
        If (FiletoBox1.SelectedIndex = -1) Or (Trim(FiletoBox1.Text) = "") Then
            MsgBox("No File was selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        TOFILENAME = Trim(FiletoBox1.Text)
        ' The last four characters, the extension, are cut off, so "shop.Pbr" becomes "shop".
        ' Source names below go through the same steps, which keeps the same-file comparison
        ' consistent.
        TOFILENAME = BCaseF(Mid(TOFILENAME, 1, Len(TOFILENAME) - 4), 0, 0)
        ' Every source is checked before any file is opened, so a bad selection aborts with
        ' nothing written.
        For Each I In Me.fileListBx1.SelectedIndices
            part = Me.fileListBx1.Items(I).ToString
            part = BCaseF(Mid(part, 1, Len(part) - 4), 0, 0)
            FILENAME = BCaseF(part, 0, 0)
            If (TOFILENAME = FILENAME) Then
                MsgBox("You can not copy to the same stock file! ", MsgBoxStyle.Critical, " BAD SELECTION ")
                Exit Sub
            End If
        Next
        ' keepmarkups is reset on each click. The question is only asked when costs are copied and
        ' sell prices are not, since copying sell prices would overwrite any recalculated ones.
        keepmarkups = 0
        If mergeckBox3.Checked = True And mergeckBox4.Checked = False Then
            If MsgBox("Do you wish to keep Markups and set new sell price from old markups", (MsgBoxStyle.Question + MsgBoxStyle.YesNo), " ") = vbYes Then
                keepmarkups = 1
                If MsgBox("Do you wish to set sell prices to two decimal places? " & Chr(13) & "This may change markups a little bit.", (MsgBoxStyle.Question + MsgBoxStyle.YesNo), " ") = vbYes Then
                    formatdol = C2
                Else
                    formatdol = C4
                End If
            End If
        End If

        For Each Q In Me.fileListBx1.SelectedIndices
            part = Me.fileListBx1.Items(Q).ToString
            part = BCaseF(Mid(part, 1, Len(part) - 4), 0, 0)
            FILENAME = BCaseF(part, 0, 0)

            ' The record count is the file length divided by the record length partln, for example
            ' 5000 bytes / 100 = 50 records.
            FileOpen(2, NetPath & FILENAME & ".Pbr", OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, partln)
            partarayENDI = Format(LOF(2) / partln, "0")
            FileClose(2)

            FileOpen(2, NetPath & TOFILENAME & ".Pbr", OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, partln)
            copyarayENDI = Format(LOF(2) / partln, "0")
            FileClose(2)

            ' The array is sized to hold every target and source record plus ten spare slots.
            ReDim partcopy0(partarayENDI + copyarayENDI + 10)


            Cursor = Cursors.WaitCursor
            ' The records loaded here are copied out of part0 just below, so this load must come
            ' before that copy loop and before the source load that reuses part0.
            LOADpartFile(TOFILENAME & ".Pbr", copyarayENDI, partln)


            Dim salesinfo7o As New System.IO.FileInfo(NetPath & TOFILENAME & taxyear & ".Pbs")
            ' A missing target sales file is created first so the later sales-history writes have
            ' a file to go to.
            If salesinfo7o.Exists = False Then
                MsgBox("Starting new sales file", MsgBoxStyle.Information)

                resetsalesFile(TOFILENAME & ".Pbr", TOFILENAME & taxyear & ".Pbs", 0, 0, saleLn)

            End If

            salesinfo7o = Nothing

            For I = 1 To copyarayENDI
                partcopy0(I) = part0(I)
            Next I

            ' Key 2 is used when matching by catalog number and key 1 when matching by part
            ' number. Source and target must be sorted on the same key for the matching loop
            ' below. Sorting is skipped for zero or one record.
            If mergeckBox1.CheckState = CheckState.Checked Then
                If copyarayENDI > 1 Then
                    ArraySort(partcopy0, 2, 1, copyarayENDI)
                End If
            Else
                If copyarayENDI > 1 Then
                    ArraySort(partcopy0, 1, 1, copyarayENDI)
                End If
            End If


            Cursor = Cursors.WaitCursor
            ' Loading the source overwrites part0, which is why the target's records were already
            ' copied into partcopy0.
            LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
            'reload original data
            'reload the original data
            parttemp0 = part0
            If mergeckBox1.CheckState = CheckState.Checked Then
                If partarayENDI > 1 Then
                    ArraySort(parttemp0, 2, 1, partarayENDI)
                End If
            Else
                If partarayENDI > 1 Then
                    ArraySort(parttemp0, 1, 1, partarayENDI)
                End If
            End If


            Dim salesinfo7 As New System.IO.FileInfo(NetPath & FILENAME & taxyear & ".Pbs")
            If salesinfo7.Exists = False Then
                MsgBox("Starting new sales file", MsgBoxStyle.Information)

                resetsalesFile(FILENAME & ".Pbr", FILENAME & taxyear & ".Pbs", 0, 0, saleLn)

            End If
            salesinfo7 = Nothing
            ' H is where each search through the target starts. savestart holds the position of
            ' the last match, and both are reset for each source file.
            H = 1
            savestart = 1
            Cursor = Cursors.Default
            ' The form is disabled so the DoEvents calls below cannot let the user start a second
            ' merge.
            Me.Enabled = False
            If mergeckBox1.CheckState = CheckState.Checked Then
                For J = 1 To partarayENDI
                    I = I + 1
                    If I > 10 Then
                        countlabel.Text = J.ToString
                        I = 0
                        Application.DoEvents()
                    End If
                    ' A blank catalog number is skipped and the next search starts again from the
                    ' first target record.
                    If Trim(parttemp0(J).catalogNum0) = "" Then
                        H = 1
                        Continue For
                    End If
                    ' The search starts at the last match rather than at 1, which relies on both
                    ' arrays being in the same order. If the target has no records this loop does
                    ' not run, so nothing is merged or copied.
                    For p = H To copyarayENDI
                        If UCase(Trim(partcopy0(p).catalogNum0)) = UCase(Trim(parttemp0(J).catalogNum0)) Then
                            Call mergepart(p)
                            H = p
                            savestart = p
                            Exit For
                        End If
                        ' This is reached only when the last target record also failed to match,
                        ' since the match test comes first. The search position then falls back to
                        ' the last match.
                        If p = copyarayENDI Then
                            presetsales = 6
                            presetcopy = 6
                            If mergeckBox2.CheckState = CheckState.Checked Then
                                Call copypart(0)
                            End If
                            H = savestart
                            p = savestart
                            Exit For
                        End If
                    Next
                Next
            Else
                For J = 1 To partarayENDI
                    I = I + 1
                    If I > 10 Then
                        countlabel.Text = J.ToString
                        I = 0
                        Application.DoEvents()
                    End If
                    ' In part-number mode, blank entries, entries starting with a NUL character
                    ' and the "-LABOUR-" entry are skipped.
                    If Trim(parttemp0(J).partnum0) = "" Or Mid(Trim(parttemp0(J).partnum0), 1, 1) = Chr(0) Or Trim(parttemp0(J).partnum0) = "-LABOUR-" Then
                        H = 1
                        Continue For
                    End If
                    For p = H To copyarayENDI
                        If UCase(Trim(partcopy0(p).partnum0)) = UCase(Trim(parttemp0(J).partnum0)) Then
                            Call mergepart(p)
                            H = p
                            savestart = p
                            Exit For
                        End If
                        If p = copyarayENDI Then
                            presetsales = 6
                            presetcopy = 6
                            If mergeckBox2.CheckState = CheckState.Checked Then
                                Call copypart(0)
                            End If
                            H = savestart
                            p = savestart
                            Exit For
                        End If
                    Next
                Next
            End If
        Next
        Me.Enabled = True
        ' J ends one past the record count of the last source file, so this shows how many records
        ' that file had.
        countlabel.Text = Str(J - 1)
        MsgBox("File copy all done", MsgBoxStyle.Exclamation, " COPY FILE ")
        Return
    End Sub
    ''' <summary>
    ''' Updates target record recnum from the current source record parttemp0(J), following the
    ''' merge check boxes, then saves it to the target file and optionally copies its sales history.
    ''' </summary>
    Private Sub mergepart(recnum As Integer)


        ' Every statement below still runs if an earlier one raises an error.
        On Error Resume Next
        partcopy0(0).Stock0 = "0"
        ' J is the caller's loop counter, so this always takes the source record the caller is on.
        partrec0 = parttemp0(J)
        ' By default the target keeps its own stock. Box 5 takes the source stock, and box 6 adds
        ' both, winning over box 5 when both are checked. With a target of 4 and a source of 3,
        ' the results are 4, 3 and 7.
        temptot = Val(partcopy0(recnum).Stock0)
        If mergeckBox5.CheckState = CheckState.Checked Then
            temptot = Val(partrec0.Stock0)
        End If
        If mergeckBox6.CheckState = CheckState.Checked Then
            temptot = Val(partcopy0(recnum).Stock0) + Val(partrec0.Stock0)
        End If
        ' Box 8 copies the descriptive and layout fields from the source.
        If mergeckBox8.CheckState = CheckState.Checked Then
            partcopy0(recnum).groupNam0 = partrec0.groupNam0
            partcopy0(recnum).partnum0 = partrec0.partnum0
            partcopy0(recnum).partname0 = partrec0.partname0
            partcopy0(recnum).catalogNum0 = partrec0.catalogNum0
            partcopy0(recnum).Points0 = partrec0.Points0
            partcopy0(recnum).Musthave0 = partrec0.Musthave0
            partcopy0(recnum).Build0 = partrec0.Build0
            partcopy0(recnum).AskQut0 = partrec0.AskQut0
            partcopy0(recnum).AskPrice0 = partrec0.AskPrice0
            partcopy0(recnum).AskDiscount0 = partrec0.AskDiscount0
            partcopy0(recnum).AskCostAt0 = partrec0.AskCostAt0
            partcopy0(recnum).RBPoints0 = partrec0.RBPoints0
            partcopy0(recnum).SuppAct0 = partrec0.SuppAct0
            partcopy0(recnum).AddValInStock0 = partrec0.AddValInStock0
            partcopy0(recnum).TaxBeforMarkup0 = partrec0.TaxBeforMarkup0
            partcopy0(recnum).categoryNum0 = partrec0.categoryNum0
            partcopy0(recnum).TempTag0 = partrec0.TempTag0
            partcopy0(recnum).NoPrint0 = partrec0.NoPrint0
            partcopy0(recnum).Documents0 = partrec0.Documents0
            partcopy0(recnum).partpict0 = partrec0.partpict0
            partcopy0(recnum).partnote0 = partrec0.partnote0
            partcopy0(recnum).PartDate0 = partrec0.PartDate0
            partcopy0(recnum).Weight0 = partrec0.Weight0
            partcopy0(recnum).Height0 = partrec0.Height0
            partcopy0(recnum).Width0 = partrec0.Width0
            partcopy0(recnum).Thick0 = partrec0.Thick0
        End If
        ' Box 9 copies the stock-control fields.
        If mergeckBox9.CheckState = CheckState.Checked Then
            partcopy0(recnum).PerPack0 = partrec0.PerPack0
            partcopy0(recnum).minstk0 = partrec0.minstk0
            partcopy0(recnum).NormHeld0 = partrec0.NormHeld0
            partcopy0(recnum).ReOrderAt0 = partrec0.ReOrderAt0
            partcopy0(recnum).bin0 = partrec0.bin0
        End If
        ' Stock is stored as a fixed eight-character field: 7 becomes "7" followed by seven
        ' spaces, and longer values are cut to eight characters.
        partcopy0(recnum).Stock0 = Mid(Trim(Str(temptot)) & "            ", 1, 8)

        If mergeckBox3.CheckState = CheckState.Checked Then
            If keepmarkups = 1 Then
                ' Markups are worked out from the target's old cost and prices before the cost is
                ' overwritten below; reversing that order would compute markups against the new
                ' cost.
                Dim sylbull As Decimal = GetMarkupF(Val(partcopy0(recnum).cost0), Val(partcopy0(recnum).wholeSale0), 0.0, Val(partcopy0(recnum).TaxBeforMarkup0))
                Dim sylBulk As Decimal = GetMarkupF(Val(partcopy0(recnum).cost0), Val(partcopy0(recnum).Bulk0), 0.0, Val(partcopy0(recnum).TaxBeforMarkup0))
                Dim sylTrade As Decimal = GetMarkupF(Val(partcopy0(recnum).cost0), Val(partcopy0(recnum).Trade0), 0.0, Val(partcopy0(recnum).TaxBeforMarkup0))
                Dim sylRetail As Decimal = GetMarkupF(Val(partcopy0(recnum).cost0), Val(partcopy0(recnum).Retail0), 0.0, Val(partcopy0(recnum).TaxBeforMarkup0))
                ' Each new price is the new cost plus the old markup percent: a cost of 10 and a
                ' markup of 50 give 10 + 5 = 15, formatted with the formatdol chosen in the click
                ' handler.
                tot = Val(partrec0.cost0)
                partcopy0(recnum).wholeSale0 = Format(tot + (tot * sylbull / 100), formatdol)
                partcopy0(recnum).Bulk0 = Format(tot + (tot * sylBulk / 100), formatdol)
                partcopy0(recnum).Trade0 = Format(tot + (tot * sylTrade / 100), formatdol)
                partcopy0(recnum).Retail0 = Format(tot + (tot * sylRetail / 100), formatdol)
            End If
            partcopy0(recnum).buy0 = partrec0.buy0
            partcopy0(recnum).cost0 = partrec0.cost0
            partcopy0(recnum).buy20 = partrec0.buy20
            partcopy0(recnum).cost20 = partrec0.cost20
            partcopy0(recnum).PartDate0 = partrec0.PartDate0
        End If
        ' Box 5's sibling, box 4, copies the source sell prices and replaces any prices
        ' recalculated above.
        If mergeckBox4.CheckState = CheckState.Checked Then
            partcopy0(recnum).wholeSale0 = partrec0.wholeSale0
            partcopy0(recnum).Bulk0 = partrec0.Bulk0
            partcopy0(recnum).Trade0 = partrec0.Trade0
            partcopy0(recnum).Retail0 = partrec0.Retail0
            partcopy0(recnum).wholeSale20 = partrec0.wholeSale20
            partcopy0(recnum).bulk20 = partrec0.bulk20
            partcopy0(recnum).Trade20 = partrec0.Trade20
            partcopy0(recnum).Retail20 = partrec0.Retail20
            partcopy0(recnum).PartDate0 = partrec0.PartDate0
        End If
        ' The record is written at the target's own record number, not the source's.
        partrec0 = partcopy0(recnum)
        Call saveone(TOFILENAME & ".Pbr", 0, Val(partrec0.recordNum0), 1, partln)

        ' Sales history is copied for the current tax year and the two before it, each file name
        ' built by subtracting from taxyear. A year whose source sales file is missing or cannot be read
        ' is skipped, so the target keeps its own history for that year.
        If mergeckBox7.CheckState = CheckState.Checked Then
            '//////adjust sales history
            Dim saleENDI As Integer
            ' The source record number comes from parttemp0(J) and the target's from
            ' partcopy0(recnum), because the same part can sit at different positions in the two
            ' files.
            Call loadone(FILENAME & taxyear & ".Pbs", saleENDI, Val(parttemp0(J).recordNum0), 8, saleLn)
            If saleENDI > 0 Then Call saveone(TOFILENAME & taxyear & ".Pbs", 0, Val(partcopy0(recnum).recordNum0), 8, saleLn)
            Call loadone(FILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", saleENDI, Val(parttemp0(J).recordNum0), 8, saleLn)
            If saleENDI > 0 Then Call saveone(TOFILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", 0, Val(partcopy0(recnum).recordNum0), 8, saleLn)
            Call loadone(FILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", saleENDI, Val(parttemp0(J).recordNum0), 8, saleLn)
            If saleENDI > 0 Then Call saveone(TOFILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", 0, Val(partcopy0(recnum).recordNum0), 8, saleLn)
        End If
    End Sub
    Private Sub noteBox2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles noteBox2.KeyDown
        ' Enter and Down move focus forward and Up moves it back, wrapping at the ends.
        ' Suppressing the key stops Enter from reaching the box.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

End Class
