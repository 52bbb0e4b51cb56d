' Customer lookup window for the POS program. Load sizes and places the form from pinSetup0 flags
' and ticks the search-field checkboxes from posCompSetup0. Each time the form becomes visible it
' reloads customer and setup records, fills the recent list, runs finddatasub and rebuilds the
' list. The list view is virtual: resetlistall sorts custtemparay0 and sets VirtualListSize, and
' RetrieveVirtualItem builds each row on demand from that 1-based array. Shared variables
' custlistnum, custrecnum, csort and CUSTfindList carry the selected row, sort column and search
' mode between the handlers.
Namespace Point
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    Private Sub custForm_Load(ByVal sender As System.Object,
           ByVal e As System.EventArgs) Handles MyBase.Load

        ' The caption is the current directory, then "\ ", then "POS - " and bizName.
        Dim title As String = CurDir() + "\ " + "POS - " + bizName
        Me.Text = title

        Hgt = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Size.Height
        ' topp is half the spare working-area height, e.g. Hgt 1040 and Ht 800 give 120; on
        ' screens under 780 pixels high the form is pinned at 5 instead.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5

        ' MaxList0 "1" wins and maximizes; otherwise Maxheight0 "1" stretches the form to the
        ' working height less 20, and any other value uses Ht at topp.
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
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
        ' The scroll panel is shown only when scrollbut0 is "1", and its opener button is then
        ' hidden.
        If pinSetup0.scrollbut0 = "1" Then
            Me.scrollPanel.Visible = True
            Me.openSBarBut.Visible = False
        End If

        Me.BringToFront()

        ' Each find flag ticks its checkbox only when it is exactly "1"; a blank or any other
        ' value unticks it.
        If posCompSetup0.findFirstName0 = "1" Then
            FirstCk.Checked = True
        Else
            FirstCk.Checked = False
        End If

        If posCompSetup0.findName0 = "1" Then
            NameCk.Checked = True
        Else
            NameCk.Checked = False
        End If

        If posCompSetup0.findAddress0 = "1" Then
            AddCk.Checked = True
        Else
            AddCk.Checked = False
        End If

        If posCompSetup0.findCity0 = "1" Then
            cityCk.Checked = True
        Else
            cityCk.Checked = False
        End If

        If posCompSetup0.findPostCode0 = "1" Then
            PostCk.Checked = True
        Else
            PostCk.Checked = False
        End If

        If posCompSetup0.findPhone0 = "1" Then
            PhCk.Checked = True
        Else
            PhCk.Checked = False
        End If

        If posCompSetup0.findContact0 = "1" Then
            ContactCk.Checked = True
        Else
            ContactCk.Checked = False
        End If

        If posCompSetup0.findSpare0 = "1" Then
            SpareCk.Checked = True
        Else
            SpareCk.Checked = False
        End If

        If posCompSetup0.findCode0 = "1" Then
            CodeCk.Checked = True
        Else
            CodeCk.Checked = False
        End If

        If posCompSetup0.findmob0 = "1" Then
            MobCk.Checked = True
        Else
            MobCk.Checked = False
        End If

        If posCompSetup0.findemail0 = "1" Then
            EmailCk.Checked = True
        Else
            EmailCk.Checked = False
        End If

        If posCompSetup0.findnote0 = "1" Then
            noteCk.Checked = True
        Else
            noteCk.Checked = False
        End If

        If posCompSetup0.findother0 = "1" Then
            otherCk.Checked = True
        Else
            otherCk.Checked = False
        End If

        ' Flips listPanel between 54 and 180: taller than 100 becomes 54, otherwise 180.
        ' VisibleChanged sets the height again from the key flags.
        If listPanel.Height > 100 Then
            Me.listPanel.Height = 54
        Else
            Me.listPanel.Height = 180
        End If

        Me.findPanel.Top = 117
        Me.findPanel.Left = 276

        ' Due and overDue are resized to indices 0 and 1 and their contents dropped.
        ReDim Due(1)
        ReDim overDue(1)
    End Sub

    Public Sub custForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Work runs only when the form is becoming visible, not when it hides.
        If Me.Visible = False Then Exit Sub

        ' Loadcust runs only when H, as left by the loadone call, is greater than custendi.
        loadone("Anamedata.bw3", H, 0, 0, custln)
        If H > custendi Then Loadcust("Anamedata.bw3", custendi, custln)

        loadone("AllSetup.fil", 0, 1, 6, SUln)

        ' A blank code or spare caption gets default text and is saved straight back, so the
        ' labels below never show empty; the file may be saved twice if both are blank.
        If Trim(AllSetup0.InvCodeName0) = "" Then
            AllSetup0.InvCodeName0 = "     Code Field"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        If Trim(AllSetup0.InvSpareName0) = "" Then
            AllSetup0.InvSpareName0 = "    Spare field"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        Me.CodeLabel.Text = Trim(AllSetup0.InvCodeName0)
        Me.spareLabel.Text = Trim(AllSetup0.InvSpareName0)

        Me.listPanel.Visible = True
        ' The panel stays disabled while the list is rebuilt and is re-enabled after resetlistall.
        Me.listPanel.Enabled = False
        Me.totalPanel.Visible = True
        Me.listPanel.Visible = True

        Me.CountLabel.Text = Str(custtempendi)

        ' The recent list is filled from 20 records of the per-computer file only when it holds
        ' fewer than two items, so later shows do not add duplicates.
        If Me.recentList.Items.Count < 2 Then
            Me.recentList.Items.Clear()
            For I = 1 To 20
                loadone("recentCust" + computer + ".bw1", 20, I, 32, 35)
                Me.recentList.Items.Add(rcb0.recentcust0 + " ")
            Next
        End If

        ' resetlistall reads custtemparay0 and custtempendi, so whatever finddatasub leaves there
        ' is what the list shows.
        finddatasub()

        resetlistall()
        Me.listPanel.Enabled = True
        custlist.Focus()
        Timer1.Enabled = True

        ' Either keysOn0 or autoKeys0 equal to 1 gives the tall 180 panel; otherwise it is 54.
        If Val(pinSetup0.keysOn0) = 1 Or Val(pinSetup0.autoKeys0) = 1 Then
            Me.listPanel.Height = 180
        Else
            Me.listPanel.Height = 54
        End If

        ' The flag is cleared before the add dialog opens, so the next show does not open it
        ' again.
        If custeditTag = 1 Then
            custeditTag = 0
            addbut_Click(Nothing, Nothing)
        End If

    End Sub


    Sub resetlistall()
        ' Errors are passed over, so with custtempendi at 0 the row access at Items(custlistindex)
        ' fails quietly instead of stopping the form.
        On Error Resume Next
        ' An out-of-range row number falls back to the first row.
        If custlistnum = 0 Or custlistnum > custtempendi Then
            custlistnum = 1
        End If
        custlist.BeginUpdate()

        If custtempendi > 1 Then
            ' Sorts rows 1 to custtempendi by column csort; a single row needs no sort.
            ArraySort(custtemparay0, csort, 1, custtempendi)
        End If

        ' After sorting, the row whose custnum0 equals custrecnum becomes current, so the
        ' selection follows the same customer; if none matches, custlistnum is kept.
        For I = 1 To custtempendi
            If custrecnum = Val(custtemparay0(I).custnum0) Then custlistnum = I : Exit For
        Next
        custlist.VirtualListSize = custtempendi
        custlistindex = custlistnum - 1
        ' MultiSelect is off while the row is selected so only that one row ends up selected, then
        ' switched back on.
        custlist.MultiSelect = False
        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)

        custlist.MultiSelect = True
        custlist.EndUpdate()
        CountLabel.Text = Str(custtempendi)
        custlist.Focus()
    End Sub

    Private Sub custlist_RetrieveVirtualItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles custlist.RetrieveVirtualItem

        ' ItemIndex is 0-based and the array 1-based, so row 0 reads custtemparay0(1).
        e.Item = New ListViewItem(Format(Val(custtemparay0(e.ItemIndex + 1).custnum0), "0"))
        ' deActive0 of 1 draws the row in magenta.
        If Val(custtemparay0(e.ItemIndex + 1).deActive0) = 1 Then
            e.Item.ForeColor = System.Drawing.Color.Magenta
        Else
            e.Item.ForeColor = RGB(64, 0, 0)
        End If

        ' Even rows are white; odd rows are cream, or pink when CUSTfindList is nonzero, so a
        ' search result list looks different from the full list.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            If CUSTfindList = 0 Then
                e.Item.BackColor = Color.FromArgb(250, 245, 220)
            Else
                e.Item.BackColor = Color.FromArgb(255, 225, 225)
            End If
        End If

        ' LINK0 above 1 puts "# " before the name; other rows get two spaces so names line up.
        If Val(custtemparay0(e.ItemIndex + 1).LINK0) > 1 Then
            e.Item.SubItems.Add("# " + Trim(custtemparay0(e.ItemIndex + 1).name0) + "  " + Trim(custtemparay0(e.ItemIndex + 1).first0))
        Else
            e.Item.SubItems.Add("  " + Trim(custtemparay0(e.ItemIndex + 1).name0) + "  " + Trim(custtemparay0(e.ItemIndex + 1).first0))
        End If
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).add0) + " " + Trim(custtemparay0(e.ItemIndex + 1).city0) + " " + Trim(custtemparay0(e.ItemIndex + 1).post0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).Dadd0) + " " + Trim(custtemparay0(e.ItemIndex + 1).Dcity0) + " " + Trim(custtemparay0(e.ItemIndex + 1).Dpost0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).email0))
        e.Item.SubItems.Add(Format(Val(custtemparay0(e.ItemIndex + 1).pointBAL0), "0"))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).rate0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).term0) + Trim(custtemparay0(e.ItemIndex + 1).md0))
        e.Item.SubItems.Add(Str(e.ItemIndex + 1))

    End Sub

    Private Sub custlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles custlist.ColumnClick
        If custlist.Items.Count = 0 Then Exit Sub
        ' Drops the first character, the "*" marker, from the old sort header and puts it on the
        ' clicked one; clicking the same column strips and re-adds it.
        custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
        csort = e.Column
        custlist.Columns(csort).Text = "*" + custlist.Columns(csort).Text

        custlistindex = custlist.FocusedItem.Index

        If custlist.Items.Count < 1 Then
            Beep()
        Else
            custlistindex = custlist.FocusedItem.Index
            custlistnum = custlistindex + 1
            ' Keeps the focused customer's number so resetlistall can find it again after the new
            ' sort; 0 becomes 1.
            custrecnum = Val(custtemparay0(custlistnum).custnum0)
            If custrecnum = 0 Then custrecnum = 1
            resetlistall()
        End If
    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' The title-bar exit button behaves exactly like the main exit button.
        exitbut_Click(0, e)

    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click

        custlist.Focus()

        ' Each click cycles: maximized goes back to Ht; a form shrunk more than 2 pixels returns
        ' to Ht; a form already taller than Ht, or any screen under 780, maximizes; otherwise it
        ' stretches to the working height less 20. E.g. on a 1040 screen from Ht: 1020, then
        ' maximized, then Ht.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt

        ElseIf (Me.Height < Ht - 2 Or Me.Width < wt - 2) Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        Else
            If (Me.Height > Ht + 1 And Me.WindowState <> FormWindowState.Maximized) Or Hgt < 780 Then
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt

            End If
        End If
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click

        ' With a search list active, exit clears the search and reruns the visible handler to show
        ' the full list, keeping the form open.
        If CUSTfindList > 0 Then
            CUSTfindList = 0 : subfind = 0
            custForm_VisibleChanged(0, e)
            Exit Sub
        End If

        ' A plain exit leaves custrecnum at 0 before hiding.
        custrecnum = 0
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' A DialogResult already set elsewhere is kept; only None is replaced.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
