' Lists the records of Snamedata.bw3 in a virtual ListView and lets the user add or change them.
' Load sets the window size and the search checkboxes from setup flags. Each time the form is
' shown, VisibleChanged reloads the list and repairs blank captions, then calls finddatasub and
' resetlistall to sort and reselect the current record. custlist_RetrieveVirtualItem builds rows
' on demand from the 1-based custtemparay0, while ListView indexes start at 0. Add and change set
' CUSTNEW, custendi or custrecnum before opening custInputForm modally.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form


    Private Sub custForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title joins the current directory with bizName.
        Me.Text = CurDir() & "\ Creditors - " & bizName

        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' This centres the form vertically, so Hgt 1040 and Ht 700 give topp 170; screens under
        ' 780 pixels high use 5 instead.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5

        ' MaxList0 "1" wins over Maxheight0; Maxheight0 "1" keeps width wt but fills the working
        ' height less 20 pixels.
        If pinSetup0.MaxList0 = "1" Then
            WindowState = FormWindowState.Maximized
        Else
            If pinSetup0.Maxheight0 = "1" Then
                Top = 5
                Height = Hgt - 20
                Width = wt
            Else

                Top = topp
                Height = Ht
                Width = wt
            End If

        End If


        ' The scroll panel is switched on only for "1"; any other value leaves the designer
        ' settings.
        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If

        ' Each search checkbox follows its CompSetup0 flag and is ticked only when the flag is
        ' exactly "1".
        If CompSetup0.findFirstName0 = "1" Then
            FirstCk.Checked = True
        Else
            FirstCk.Checked = False
        End If


        If CompSetup0.findName0 = "1" Then
            NameCk.Checked = True
        Else
            NameCk.Checked = False
        End If

        If CompSetup0.findAddress0 = "1" Then
            AddCk.Checked = True
        Else
            AddCk.Checked = False
        End If

        If CompSetup0.findCity0 = "1" Then
            cityCk.Checked = True
        Else
            cityCk.Checked = False
        End If

        If CompSetup0.findPostCode0 = "1" Then
            PostCk.Checked = True
        Else
            PostCk.Checked = False
        End If


        If CompSetup0.findPhone0 = "1" Then
            PhCk.Checked = True
        Else
            PhCk.Checked = False
        End If


        If CompSetup0.findContact0 = "1" Then
            ContactCk.Checked = True
        Else
            ContactCk.Checked = False
        End If


        If CompSetup0.findSpare0 = "1" Then
            SpareCk.Checked = True
        Else
            SpareCk.Checked = False
        End If


        If CompSetup0.findCode0 = "1" Then
            CodeCk.Checked = True
        Else
            CodeCk.Checked = False
        End If


        If CompSetup0.findmob0 = "1" Then
            MobCk.Checked = True
        Else
            MobCk.Checked = False
        End If

        If CompSetup0.findemail0 = "1" Then
            EmailCk.Checked = True
        Else
            EmailCk.Checked = False
        End If

        ' These panels sit at fixed pixel positions whatever the window size.
        notePanel.Top = 243
        notePanel.Left = 362

        findPanel.Top = 157
        findPanel.Left = 276

    End Sub


    Public Sub custForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The handler also fires when the form is hidden, so it does nothing then.
        If Visible = False Then
            Return
        End If

        loadone("Snamedata.bw3", H, 0, 0, custln)

        ' The list is reloaded up to custendi only when H exceeds it and no sub-find is active
        ' (subfind 0).
        If H > custendi And subfind = 0 Then
            Loadcust("Snamedata.bw3", custendi, custln)
        End If

        loadone("AllSetup.fil", 0, 1, 6, SUln)

        ' A blank caption gets default text and is written back, so later showings keep that text.
        If Trim(AllSetup0.OrdCodeName0) = "" Then
            AllSetup0.OrdCodeName0 = "     Code Field"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        If Trim(AllSetup0.OrdSpareName0) = "" Then
            AllSetup0.OrdSpareName0 = "    Spare field"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        CodeLabel.Text = Trim(AllSetup0.OrdCodeName0)
        spareLabel.Text = Trim(AllSetup0.OrdSpareName0)

        listPanel.Visible = True
        ' The list stays disabled while it is rebuilt and is enabled again after resetlistall.
        listPanel.Enabled = False
        totalPanel.Visible = True
        listPanel.Visible = True

        CountLabel.Text = Str(custtempendi)


        ' The recent list is filled once, from 20 entries of a file named per computer; any later
        ' count of 2 or more skips the reload.
        If recentList.Items.Count < 2 Then

            recentList.Items.Clear()

            For I = 1 To 20

                loadone("recentSupp" & computer & ".bw1", 20, I, 32, 35)

                recentList.Items.Add(rcb0.recentcust0 & " ")

            Next

        End If
        finddatasub()

        resetlistall()

        listPanel.Enabled = True
        custlist.Focus()
        Timer1.Enabled = True
    End Sub

    Public Sub resetlistall()
        ' Any failing step, such as selecting an item in an empty list, is skipped and the next
        ' line runs.
        On Error Resume Next

        ' A position of 0 or past the end resets to the first row.
        If custlistnum = 0 Or custlistnum > custtempendi Then custlistnum = 1

        custlist.BeginUpdate()

        If custtempendi > 1 Then
            ' This sorts the 1-based range on column csort; a single entry needs no sort.
            ArraySort(custtemparay0, csort, 1, custtempendi)
        End If

        ' After the sort, the row holding custrecnum is found so the same record stays selected;
        ' with no match, custlistnum keeps its earlier value.
        For I = 1 To custtempendi

            If custrecnum = Val(custtemparay0(I).custnum0) Then
                custlistnum = I
                Exit For
            End If
        Next

        ' Setting VirtualListSize makes the ListView ask RetrieveVirtualItem for each row it
        ' shows.
        custlist.VirtualListSize = custtempendi

        custlistindex = custlistnum - 1

        ' MultiSelect is off while selecting, so only this one row ends up selected.
        custlist.MultiSelect = False

        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True

        custlist.EnsureVisible(custlistindex)
        custlist.MultiSelect = True
        custlist.EndUpdate()

        CountLabel.Text = Str(custtempendi)
        custlist.Focus()

    End Sub

    Private Sub custlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles custlist.RetrieveVirtualItem

        ' ItemIndex is 0-based and the array 1-based, so ItemIndex 4 reads element 5.
        e.Item = New ListViewItem(Format(Val(custtemparay0(e.ItemIndex + 1).custnum0), "0"))


        ' Records flagged deActive0 = 1 show in magenta, others in dark green.
        If Val(custtemparay0(e.ItemIndex + 1).deActive0) = 1 Then
            e.Item.ForeColor = Color.Magenta
        Else
            e.Item.ForeColor = RGB(0, 64, 0)
        End If

        ' Even rows (1-based) are white; odd rows are cream in the normal list and pink while
        ' CUSTfindList is non-zero.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else

            If CUSTfindList = 0 Then
                e.Item.BackColor = Color.FromArgb(250, 245, 220)
            Else
                e.Item.BackColor = Color.FromArgb(255, 225, 225)
            End If
        End If

        ' A LINK0 value above 1 puts "# " before the name.
        If Val(custtemparay0(e.ItemIndex + 1).LINK0) > 1 Then
            e.Item.SubItems.Add("# " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))
        Else
            e.Item.SubItems.Add("  " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))
        End If

        ' Tag "E" shows as E, "C" shows as RC, and any other tag shows blank.
        If custtemparay0(e.ItemIndex + 1).employtag0 <> "E" Then

            If custtemparay0(e.ItemIndex + 1).employtag0 <> "C" Then
                e.Item.SubItems.Add(" ")
            Else
                e.Item.SubItems.Add("RC")
            End If
        Else
            e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).employtag0))
        End If


        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).add0) & " " & Trim(custtemparay0(e.ItemIndex + 1).city0) & " " & Trim(custtemparay0(e.ItemIndex + 1).post0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).Dadd0) & " " & Trim(custtemparay0(e.ItemIndex + 1).Dcity0) & " " & Trim(custtemparay0(e.ItemIndex + 1).Dpost0))

        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).email0))
        ' The balance is shown as currency and the last column shows the 1-based row number.
        e.Item.SubItems.Add(Format(Val(custtemparay0(e.ItemIndex + 1).pointBAL0), "currency"))
        e.Item.SubItems.Add(Str(e.ItemIndex + 1))

    End Sub

    Private Sub custlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles custlist.ColumnClick

        If custlist.Items.Count = 0 Then
            Exit Sub
        End If

        ' This drops the first character, the "*" marker, from the old sort column's header before
        ' the new column gets one.
        custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)

        csort = e.Column

        custlist.Columns(csort).Text = "*" + custlist.Columns(csort).Text
        ' The focused row's record number is kept so resetlistall can find it again after sorting.
        custlistindex = custlist.FocusedItem.Index

        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If

        custlistindex = custlist.FocusedItem.Index
        custlistnum = custlistindex + 1

        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A record number of 0 is treated as record 1.
        If custrecnum = 0 Then custrecnum = 1
        resetlistall()

    End Sub


    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Hiding this form fires VisibleChanged, which returns at once.
        credform.Show()
        Me.Hide()
    End Sub


    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        custlist.Focus()


        ' Each click steps through sizes: maximized goes to the stored Ht by wt; a smaller window
        ' is restored to it; a taller one or a small screen is maximized; otherwise Maxheight0
        ' without MaxList0 gives full height.
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Top = topp
            Height = Ht
            Width = wt
            Exit Sub
        End If

        If Me.Height < (Ht - 2) Or Me.Width < (wt - 2) Then
            Top = topp
            Height = Ht
            Width = wt
            Exit Sub
        End If


        If (Me.Height > (Ht + 1) And WindowState <> FormWindowState.Maximized) Or Hgt < 780 Then
            WindowState = FormWindowState.Maximized

            Exit Sub
        End If

        If Val(pinSetup0.Maxheight0) > 0 And Val(pinSetup0.MaxList0) = 0 Then
            Top = 5
            Height = Hgt - 20
            Width = wt
            Exit Sub
        End If

        WindowState = FormWindowState.Maximized

    End Sub


    Private Sub exitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' In find mode, exit clears the find flags and re-runs the show handler to bring back the
        ' full list; otherwise it returns to credform.
        If CUSTfindList > 0 Then
            CUSTfindList = 0
            subfind = 0
            custForm_VisibleChanged(0, e)
        Else
            texitbut_Click(0, e)
        End If
    End Sub

    Private Sub addbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addbut.Click
        custlist.Select()

        CUSTNEW = 1

        ' H starts at the current record count and goes to Savenewcust; a zero H afterwards stops
        ' before the input form opens.
        H = custendi


        Savenewcust("Snamedata.bw3", H, custrecnum, custln)

        If H = 0 Then Exit Sub

        ' The contact array gets five fresh empty lines, indexes 0 to 4.
        contactaray0.cLine0 = New contactline(4) {}

        custendi = H

        custInputForm.ShowDialog()

        Me.Activate()
        Me.BringToFront()

    End Sub

    Private Sub changebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles changebut.Click
        custlist.Select()

        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If

        custlistindex = custlist.FocusedItem.Index

        ' Exactly one row must be selected, and it must be the focused row.
        If custlist.Items(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        custlistnum = custlistindex + 1

        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        If custrecnum = 0 Then custrecnum = 1

        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)

        If custrec0.locktag0 = "1" Then
            ' MsgBox returns 2 for Cancel, which stops the edit; OK goes on despite the lock tag.
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information)

            If I = 2 Then
                Exit Sub
            End If
        End If

        ' The record is tagged in use and saved only when its name is not blank.
        custrec0.locktag0 = "1"

        If Trim(custrec0.name0) <> "" Then saveone("Snamedata.bw3", 0, custrecnum, 10, custln)

        ' Memo, note, bank and contact data are read by the same record number from their own
        ' files, using different record sizes.
        loadone("SNameMemo.bw1", 0, custrecnum, 11, 256)

        loadone("SNameNote.bw1", 0, custrecnum, 12, 2000)

        loadone("SNamebank.bw1", 0, custrecnum, 14, 128)

        contactaray0.cLine0 = New contactline(4) {}

        loadone("SNamecont.bw1", 0, custrecnum, 13, 750)

        ' CUSTNEW 0 marks an edit rather than a new record.
        CUSTNEW = 0

        RecentListAadd()

        ' An audit line with the date, user and record name is added to the year's audit file.
        loadfiletext(NetPath & dateyear0 & "C.aud", dateyear0 & "-" & datemonth0 & "-" & dateday0 & " - " & Trim(User0(UH + 1).username0) & " - Change " & Trim(custrec0.first0) & " " & Trim(custrec0.name0) & vbCrLf, 1, 1)

        ' ShowDialog blocks until the input form closes.
        custInputForm.ShowDialog()

        Me.BringToFront()

    End Sub

End Class
