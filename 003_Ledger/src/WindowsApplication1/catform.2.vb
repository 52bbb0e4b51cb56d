' Drives a category form that both picks categories from a virtual list and edits each category's
' code settings. Codes 1–100 are the expense group and 101–150 the income group, and catlisttype
' (0 or 100) offsets list rows into lcat0. The selection buttons store catnum, listindex and
' showincexp, and when newrec is 2 they retag cat0 before hiding the form so a caller can read
' them. In the edit panel the check boxes and option buttons enable or clear one another, Buildbut
' turns their state into up to four code strings, and the save and navigation buttons call catsave
' and filldottext to step through the list.
Namespace WindowsApplication1
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    Private Sub selectbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles selectbut.Click
        ' Takes the row from FocusedItem, so a row must have focus before this runs. The code
        ' comes from Val of the row text.
        listindex = catlist.FocusedItem.Index
        catnum = Val(catlist.FocusedItem.Text)    '---- Category code
        ' Codes up to 100 give showincexp 1 and codes from 101 give 2, so code 105 gives 2. Text
        ' that Val cannot read gives 0, which falls in group 1.
        If catnum < 101 Then showincexp = 1
        If catnum > 100 Then showincexp = 2
        ' When newrec is 2 the tags are rebuilt from the multi-selection. All tags from 1 to 150
        ' are cleared, then each selected row's code is set to "1", so a selected row "105" sets
        ' cat0(105).
        If newrec = 2 Then
            For I = 1 To 150  ' Set to Zero
                cat0(I).tag0 = "0"
            Next
            For Each I In catlist.SelectedIndices
                cat0(Val(catlist.Items(I).Text)).tag0 = "1"

            Next
        End If
        catlist.Focus()
        ' The form is hidden rather than closed, so the values set above stay readable.
        Me.Hide()
    End Sub

    '-------------     EDIT PANEL   ---------------
    Private Sub exitchbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitchbut.Click
        ' Leaves the edit panel without calling catsave, unlike chokbut. It then reloads the list
        ' for the group that catnum belongs to and sets catlisttype to match.
        changePanel.Visible = False
        changePanel.Enabled = False
        listpanel.Visible = True
        If catnum < 101 Then
            listexpbut_Click(0, e)
            catlisttype = 0
        Else
            listincbut_Click(0, e)
            catlisttype = 100
        End If
    End Sub

    ''' <summary>
    ''' Checking basck6 clears and disables basck1–5 and basck7. Unchecking it re-enables them, but
    ''' basck2 and basck3 only for codes up to 100, so they stay off for income categories.
    ''' </summary>
    Private Sub basck6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basck6.Click  ' Yes-Bas-Exp
        If basck6.Checked = False Then
            basck1.Enabled = True
            If catnum < 101 Then
                basck2.Enabled = True
            End If

            If catnum < 101 Then
                basck3.Enabled = True
            End If

            basck4.Enabled = True
            basck5.Enabled = True
            basck7.Enabled = True
        Else
            basck1.Checked = False
            basck1.Enabled = False
            basck2.Checked = False
            basck2.Enabled = False
            basck3.Checked = False
            basck3.Enabled = False
            basck4.Checked = False
            basck4.Enabled = False
            basck5.Checked = False
            basck5.Enabled = False
            basck7.Checked = False
            basck7.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Checking basck1 clears and disables every other basck box. When unchecked, basck6 returns
    ''' only for codes above 100, and basck7 stays disabled while dot5 is checked.
    ''' </summary>
    Private Sub basck1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basck1.Click  ' 1 Yes-Bas
        If basck1.Checked = False Then '' OK
            If catnum < 101 Then
                basck2.Enabled = True
            End If

            If catnum < 101 Then
                basck3.Enabled = True
            End If

            basck4.Enabled = True
            basck5.Enabled = True
            If catnum > 100 Then
                basck6.Enabled = True
            End If

            If dot5.Checked = True Then
                basck7.Enabled = False
            Else
                basck7.Enabled = True
            End If
        Else
            basck2.Checked = False
            basck2.Enabled = False
            basck3.Checked = False
            basck3.Enabled = False
            basck4.Checked = False
            basck4.Enabled = False
            basck5.Checked = False
            basck5.Enabled = False
            basck6.Checked = False
            basck6.Enabled = False
            basck7.Checked = False
            basck7.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves dot1, dot2 and dot4.
    ''' </summary>
    Private Sub dot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dot2.Click, dot1.Click, dot4.Click

        If dot5.Checked = True Or basck1.Checked = True Then
            basck7.Enabled = False       '-- GST Yes/Excl for Bas Exclusion
        Else
            basck7.Enabled = True       '-- GST
        End If

        ' basck5 is checked when perbox holds a positive number and none of basck6, basck7 or
        ' basck1 is checked. Example: "10" with all three clear checks basck5, while blank or "0"
        ' leaves it alone.
        If Val(perbox.Text) > 0 And basck6.Checked = False And basck7.Checked = False And basck1.Checked = False Then
            basck5.Checked = True
            basck5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' On the income list, checking dot3 forces basck1 on and clears every other box except basck6.
    ''' Otherwise it applies the same basck5 rule as dot1.
    ''' </summary>
    Private Sub dot3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dot3.Click
        '--- allow BAS Exclusion
        If dot3.Checked = True And catlisttype = 100 Then
            basck2.Checked = False
            basck2.Enabled = False
            basck3.Checked = False
            basck3.Enabled = False
            basck4.Checked = False
            basck4.Enabled = False
            basck5.Checked = False
            basck5.Enabled = False
            basck7.Checked = False
            basck7.Enabled = False
            basck1.Checked = True
            basck1.Enabled = True

        Else
            If Val(perbox.Text) > 0 And basck6.Checked = False And basck7.Checked = False And basck1.Checked = False Then
                basck5.Checked = True
                basck5.Enabled = True
            End If

        End If
        '--- GST Yes/Excl for Bas Exclusion
        If basck1.Checked = True Then
            ' After either branch, basck1 decides whether basck7 can be used.
            basck7.Enabled = False   '-- GST not selectable
            basck7.Checked = False
        Else
            basck7.Enabled = True   '-- GST Yes/Excl Set unchecked
        End If
    End Sub


    Private Sub dot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dot5.Click
        ' Checking dot5 forces basck1 on and clears the rest except basck6. Unchecking does
        ' nothing here, so re-enabling is left to the other handlers.
        If dot5.Checked = True Then
            basck2.Checked = False
            basck2.Enabled = False
            basck3.Checked = False
            basck3.Enabled = False
            basck4.Checked = False
            basck4.Enabled = False
            basck5.Checked = False
            basck5.Enabled = False
            basck7.Checked = False
            basck7.Enabled = False
            basck1.Checked = True
            basck1.Enabled = True
        End If
    End Sub

    Private Sub basck7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basck7.Click  ' 7 GST
        ' basck7 excludes basck1–6. When it is cleared, basck2 and basck3 come back for any
        ' catnum, unlike in the basck1 and basck6 handlers.
        If basck7.Checked = False Then  '' OK
            basck1.Enabled = True
            basck2.Enabled = True
            basck3.Enabled = True
            basck4.Enabled = True
            basck5.Enabled = True
            If catnum > 100 Then
                basck6.Enabled = True
            End If
        Else
            basck1.Checked = False
            basck1.Enabled = False
            basck2.Checked = False
            basck2.Enabled = False
            basck3.Checked = False
            basck3.Enabled = False
            basck4.Checked = False
            basck4.Enabled = False
            basck5.Checked = False
            basck5.Enabled = False
            basck6.Checked = False
            basck6.Enabled = False
        End If
    End Sub

    Private Sub Buildbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buildbut.Click
        ' All four boxes are cleared first, so they only hold what this run sets. A checked basck1
        ' leaves all four empty.
        gstbox1.Text = ""
        gstbox2.Text = ""
        gstbox3.Text = ""
        gstbox4.Text = ""

        If basck1.Checked = True Then
        ElseIf basck7.Checked = True Then
            gstbox2.Text = "GST"
            If catlisttype = 100 Then
                gstbox1.Text = "G7"
            Else
                gstbox1.Text = "G18"
            End If
        Else
            ' wizzck is cleared only on this non-basck7 path.
            wizzck.Checked = False
            If catlisttype = 0 Then
                If dot3.Checked = True Then gstbox1.Text = "G10" Else gstbox1.Text = "G11"
            End If

            If catlisttype = 100 Then
                ' For income this replaces the default, and T1 goes in gstbox4. Later branches may
                ' overwrite gstbox1 but never clear gstbox4.
                gstbox1.Text = "G1"    '------------------> Income / Credit
                gstbox4.Text = "T1"
            End If

            ' Priority is basck3, then basck2, then basck6. Example: an income category with
            ' basck2 gives gstbox1 "W1", an empty gstbox2 and gstbox4 "T1".
            If basck3.Checked = True Then
                gstbox1.Text = "W1"
                gstbox2.Text = "W2"
            ElseIf basck2.Checked = True Then
                gstbox1.Text = "W1"
            ElseIf basck6.Checked = True Then '-- Yes - Bas katego = 7D
                gstbox1.Text = "7D"
            Else
                If catlisttype = 0 Then '--- Expenses only
                    ' Example: an expense with dot3 clear, basck4 clear and basck5 checked yields
                    ' G11, G14 and G15 in boxes 1–3.
                    If basck4.Checked = True Then gstbox2.Text = "G13" Else gstbox2.Text = "G14"
                Else
                    If basck4.Checked = True Then gstbox2.Text = "G4" Else gstbox2.Text = "G3"
                End If

                If catlisttype = 0 And basck5.Checked = True Then gstbox3.Text = "G15"
                If catlisttype = 100 And basck5.Checked = True Then
                    ' gstbox2 here is G4 or G3, so G3 lands in gstbox3 only when gstbox2 is G4.
                    ' This keeps the same code out of both boxes.
                    If Trim(gstbox2.Text) <> "G3" Then
                        gstbox3.Text = "G3"
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' When newrec is 2, every expense code 1–100 is tagged and 101–150 cleared, whatever rows are
    ''' selected.
    ''' </summary>
    Private Sub allexpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allexpbut.Click
        listindex = catlist.FocusedItem.Index
        catnum = Val(catlist.FocusedItem.Text)   '---- Category code
        showincexp = 1
        If newrec = 2 Then
            For I = 101 To 150  ' Set to Zero
                cat0(I).tag0 = "0"
            Next
            For I = 1 To 100
                cat0(I).tag0 = "1"
            Next
        End If
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Mirror of allexpbut: tags 101–150, clears 1–100 and sets showincexp to 2.
    ''' </summary>
    Private Sub allincbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allincbut.Click
        listindex = catlist.FocusedItem.Index
        catnum = Val(catlist.FocusedItem.Text)   '---- Category code
        showincexp = 2
        If newrec = 2 Then
            For I = 1 To 100  ' Set to Zero
                cat0(I).tag0 = "0"
            Next
            For I = 101 To 150
                cat0(I).tag0 = "1"
            Next
        End If
        Me.Hide()
    End Sub

    Private Sub catlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles catlist.RetrieveVirtualItem
        On Error Resume Next
        ' Row index plus catlisttype plus 1 gives the lcat0 slot. Expense row 0 reads lcat0(1),
        ' and income row 0 reads lcat0(101).
        e.Item = New ListViewItem(Val(lcat0(e.ItemIndex + catlisttype + 1).catrec0))
        If catlisttype = 0 Then
            ' Alternating rows get two close shades, green for expenses and blue for income.
            If (e.ItemIndex + 1) Mod 2 = 0 Then
                e.Item.BackColor = Color.FromArgb(215, 238, 187)
            Else
                e.Item.BackColor = Color.FromArgb(210, 228, 182)
            End If

        Else
            If (e.ItemIndex + 1) Mod 2 = 0 Then
                e.Item.BackColor = Color.FromArgb(192, 192, 255)
            Else
                e.Item.BackColor = Color.FromArgb(187, 185, 240)
            End If
        End If
        ' A name of "XXX" is shown as 25 spaces, so such rows keep a blank name column.
        If Trim(lcat0(e.ItemIndex + catlisttype + 1).catnam0) = "XXX" Then
            e.Item.SubItems.Add(Space(25))
        Else
            e.Item.SubItems.Add(lcat0(e.ItemIndex + catlisttype + 1).catnam0)
        End If
    End Sub

    Private Sub catlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles catlist.MouseEnter
        ' Focusing on mouse entry lets the type-ahead search in catlist_KeyDown receive keys
        ' without a click.
        catlist.Focus()
    End Sub

    Private Sub chokbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chokbut.Click
        ' catsave runs before the panel closes, and the list is then redrawn for the category's
        ' group.
        catsave()
        changePanel.Visible = False
        changePanel.Enabled = False
        listpanel.Visible = True
        If catnum < 101 Then
            listexpbut_Click(0, e)
            catlisttype = 0
        Else
            listincbut_Click(0, e)
            catlisttype = 100
        End If
    End Sub

    Private Sub chnextbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chnextbut.Click   ' Save and Next
        ' The last index is 99 for expenses and 49 for income, so at the end the record is saved
        ' and the panel closed. Example: income row 42 saves, moves to 43 and refills the fields
        ' through filldottext.
        If catlisttype = 0 And listindex = 99 Then
            chokbut_Click(0, e)
        ElseIf catlisttype = 100 And listindex = 49 Then
            chokbut_Click(0, e)
        Else
            catsave()
            listindex = listindex + 1
            catlist.Items(listindex).Focused = True
            catlist.Items(listindex).Selected = True
            catnum = Val(catlist.FocusedItem.Text)   '---- Category code
            filldottext(catlisttype)
        End If
    End Sub

    Private Sub chokprvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chokprvbut.Click   ' Save and PREVious
        ' At row 0 in either group, the record is saved and the panel closed instead of stepping
        ' back.
        If catlisttype = 0 And listindex = 0 Then
            chokbut_Click(0, e)
        ElseIf catlisttype = 100 And listindex = 0 Then
            chokbut_Click(0, e)
        Else
            catsave()
            listindex = listindex - 1
            catlist.Items(listindex).Focused = True
            catlist.Items(listindex).Selected = True
            catnum = Val(catlist.FocusedItem.Text)   '---- Category code
            filldottext(catlisttype)
        End If
    End Sub

    Private Sub catlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles catlist.KeyDown
        ' Alt combinations are ignored, Enter acts as Select, and Space clears the search buffer.
        If e.Alt = True Then Exit Sub

        If e.KeyData = Keys.Enter Then
            selectbut_Click(0, e)
            Exit Sub
        ElseIf e.KeyData = Keys.Space Then
            keysfind = ""
            helpbox.Text = ""
        End If

        ' Only key values 48–122 extend the buffer, which is uppercased. SuppressKeyPress keeps
        ' the ListView from running its own key handling.
        If e.KeyValue < 48 Or e.KeyValue > 122 Then Exit Sub
        '-------- if Pressed List key then select LETTER
        keysfind = UCase(keysfind & Chr(e.KeyValue))
        e.SuppressKeyPress = True

        Dim iFound As Integer
        Dim Nowrap As Integer ' Test code for no wrap search

        Nowrap = 0

        Do While True

            helpbox.Text = keysfind

            catlist.BeginUpdate()

            ' Each pass scans from row 0 and matches the buffer against the start of the code text
            ' or the uppercased name. The code is padded with spaces, so a buffer longer than the
            ' code simply fails to match.
            H = -1
            For I = H + 1 To catlist.Items.Count - 1
                If Left(Trim(catlist.Items(I).Text) & Space(30), Len(keysfind)) = keysfind Then
                    H = I
                    iFound = I
                    Exit For
                ElseIf Left(UCase(catlist.Items(I).SubItems(1).Text), Len(keysfind)) = keysfind Then
                    H = I
                    iFound = I
                    Exit For
                End If
            Next

            catlist.Items(iFound).Focused = True
            catlist.Items(iFound).Selected = True
            catlist.EndUpdate()
            catlist.Focus()

            catlist.EnsureVisible(iFound)  ' causes problems: presses Enter to remove FOCUS

            ' If nothing matches on the first pass, the buffer restarts from the last key alone
            ' and one more search runs. Nowrap stops a third pass.
            If H = -1 And Nowrap = 0 Then ' Still Not found

                keysfind = Chr(e.KeyValue)

                Nowrap = 1

                Beep()

            Else

                Exit Do

            End If

        Loop

    End Sub

    ''' <summary>
    ''' Returns 1 for blank text or for a fixed set of trimmed codes, and 0 otherwise. Every string
    ''' Buildbut writes into the gst boxes is in this set.
    ''' </summary>
    Private Function codecheckF(ByVal txt As String) As Integer
        codecheckF = 0
        If Trim(txt) = "" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G1" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G2" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G3" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G4" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G7" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G10" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G11" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G13" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G14" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G15" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G18" Then
            codecheckF = 1
        ElseIf Trim(txt) = "G21" Then
            codecheckF = 1
        ElseIf Trim(txt) = "7D" Then
            codecheckF = 1
        ElseIf Trim(txt) = "W1" Then
            codecheckF = 1
        ElseIf Trim(txt) = "W2" Then
            codecheckF = 1
        ElseIf Trim(txt) = "W3" Then
            codecheckF = 1
        ElseIf Trim(txt) = "W4" Then
            codecheckF = 1
        ElseIf Trim(txt) = "W5" Then
            codecheckF = 1
        ElseIf Trim(txt) = "T1" Then
            codecheckF = 1
        ElseIf Trim(txt) = "T2" Then
            codecheckF = 1
        ElseIf Trim(txt) = "T7" Then
            codecheckF = 1
        ElseIf Trim(txt) = "F1" Then
            codecheckF = 1
        ElseIf Trim(txt) = "1C" Then
            codecheckF = 1
        ElseIf Trim(txt) = "1D" Then
            codecheckF = 1
        ElseIf Trim(txt) = "1E" Then
            codecheckF = 1
        ElseIf Trim(txt) = "1F" Then
            codecheckF = 1
        ElseIf Trim(txt) = "GST" Then
            codecheckF = 1
        End If
    End Function

End Class
End Namespace
