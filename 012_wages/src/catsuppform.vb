''' <summary>
''' Shows either the supplier list (catlistType 0) or the category list (catlistType 1) in a virtual
''' ListView, and returns the chosen record number to the caller through custnum or catnum. Each
''' time the form becomes visible, it reloads the data, recolours the form, and calls resetlistall.
''' resetlistall sorts the backing array by the starred column and selects the row whose record
''' number matches listrecnum. RetrieveVirtualItem then builds each row on demand from the sorted
''' array. Column clicks, typed search keys, the scroll buttons and OK/Exit all act on that same
''' array, which the form puts back in key-0 order before handing a supplier choice back.
''' </summary>
Public Class catsuppform
    Private sort As Integer
    Private listrecnum As Integer
    Private listindex As Integer

    Private Sub partinputform_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Utilfile0.windowsXP0 = "1" Then
            listcats.GridLines = False
        Else
            listcats.GridLines = True
        End If
        ' sort is the index of the column the arrays are ordered by; its header carries a leading
        ' "*", which ColumnClick strips and moves to the new column.
        If catlistType <> 0 Then
            sort = Val(pinSetup0.catsort0)
        Else
            sort = 1
        End If
        listcats.Columns(0).Text = "No."
        listcats.Columns(1).Text = "Name"
        listcats.Columns(sort).Text = "*" + listcats.Columns(sort).Text
    End Sub

    Private Sub catsuppform_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Runs only when the form is shown, not when it is hidden, so each showing reloads the
        ' data and preselects the record the caller left in custnum or catnum.
        If Me.Visible Then
            Me.Cursor = Cursors.WaitCursor
            If catlistType = 0 Then
                listrecnum = custnum
                Loadcust("Snamedata.bw3", custendi, custln)
                Me.Text = "                                          SUPPLIERS LIST"
                Me.BackColor = RGB(241, 221, 158)
                okbut.FlatAppearance.BorderColor = RGB(205, 166, 84)
                exitbut.FlatAppearance.BorderColor = RGB(205, 166, 84)
                okbut.FlatAppearance.MouseDownBackColor = RGB(205, 166, 84)
                exitbut.FlatAppearance.MouseDownBackColor = RGB(205, 166, 84)
                okbut.FlatAppearance.MouseOverBackColor = RGB(251, 240, 180)
                exitbut.FlatAppearance.MouseOverBackColor = RGB(251, 240, 180)
                addBut.Visible = True
            End If
            ' Only suppliers can be added from here, so addBut is hidden for categories.
            If catlistType = 1 Then
                listrecnum = catnum
                Dim TS1 As Integer = 150
                LOADFile("catnames.fil", TS1, 2, catln)
                Me.Text = "                                           CATEGORY LIST"
                Me.BackColor = RGB(215, 238, 187)
                okbut.FlatAppearance.BorderColor = Color.Green
                exitbut.FlatAppearance.BorderColor = Color.Green
                okbut.FlatAppearance.MouseDownBackColor = Color.Green
                exitbut.FlatAppearance.MouseDownBackColor = Color.Green
                okbut.FlatAppearance.MouseOverBackColor = Color.Honeydew
                exitbut.FlatAppearance.MouseOverBackColor = Color.Honeydew
                addBut.Visible = False
            End If
            resetlistall()
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Public Sub resetlistall()
        ' Any failing step is skipped and the next one runs, so an empty supplier list (custendi
        ' 0) still reaches EndUpdate even though row 0 cannot be selected.
        On Error Resume Next
        If catlistType = 0 Then
            ' catlistnum is kept from the last showing as a 1-based row; it falls back to row 1
            ' when it is out of range or when no record matches listrecnum below.
            If catlistnum = 0 Or catlistnum > custendi Then catlistnum = 1
            listcats.BeginUpdate()
            listcats.VirtualListSize = custendi
            If custendi > 1 Then
                ArraySort(custaray0, sort, 1, custendi)
            End If
            ' Finds where the remembered record landed after sorting, e.g. record 7 sorted to
            ' position 3 gives catlistnum 3 and listindex 2.
            For I = 1 To custendi
                If listrecnum = Val(custaray0(I).custnum0) Then
                    catlistnum = I
                    Exit For
                End If
            Next
        Else
            ' The categories are sorted in the copy incCat0, so cat0 keeps its own order; the list
            ' always has exactly 100 rows.
            For I = 1 To 100
                incCat0(I) = cat0(I)
            Next
            If catlistnum = 0 Or catlistnum > 100 Then catlistnum = 1
            listcats.BeginUpdate()
            listcats.VirtualListSize = 100
            Call ArraySort(incCat0, sort, 1, 100)
            For I = 1 To 100
                If listrecnum = Val(incCat0(I).catrec0) Then
                    catlistnum = I
                    Exit For
                End If
            Next
        End If
        listindex = catlistnum - 1
        listcats.MultiSelect = False
        listcats.Items(listindex).Focused = True
        listcats.Items(listindex).Selected = True
        listcats.EnsureVisible(listindex)
        listcats.Focus()
        listcats.EndUpdate()
    End Sub
    Private Sub listcats_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles listcats.RetrieveVirtualItem

        ' e.ItemIndex is zero-based while the arrays start at 1, hence every +1.
        If catlistType = 0 Then
            ' The placeholder is written into the array itself, so it stays there after the row is
            ' drawn.
            If Trim(custaray0(e.ItemIndex + 1).name0) = "" Then custaray0(e.ItemIndex + 1).first0 = "( Not Used )"
            ' Val then Format drops leading zeros and spaces from the stored number text.
            e.Item = New ListViewItem(Format(Val(custaray0(e.ItemIndex + 1).custnum0), "0"))
            e.Item.ForeColor = RGB(64, 0, 0)

            ' Even and odd rows get alternating background colours.
            If ((e.ItemIndex + 1) Mod 2 = 0) Then
                e.Item.BackColor = Drawing.Color.FromArgb(250, 245, 220)
            Else
                e.Item.BackColor = Drawing.Color.FromArgb(255, 250, 240)
            End If
            e.Item.SubItems.Add(Trim(custaray0(e.ItemIndex + 1).name0) + " " + Trim(custaray0(e.ItemIndex + 1).first0))
        Else
            e.Item = New ListViewItem(incCat0(e.ItemIndex + 1).catrec0)
            e.Item.ForeColor = RGB(0, 64, 0)
            If ((e.ItemIndex + 1) Mod 2 = 0) Then
                e.Item.BackColor = Drawing.Color.FromArgb(235, 250, 225)
            Else
                e.Item.BackColor = Drawing.Color.FromArgb(243, 255, 233)
            End If
            ' A category named "XXX" is shown with a blank name.
            If Trim(incCat0(e.ItemIndex + 1).catnam0) = "XXX" Then
                e.Item.SubItems.Add(" ")
            Else
                e.Item.SubItems.Add(Trim(incCat0(e.ItemIndex + 1).catnam0))
            End If
        End If
    End Sub
    Private Sub listcats_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles listcats.ColumnClick
        ' Drops the first character, the "*", from the old sort column's header.
        listcats.Columns(sort).Text = Mid(listcats.Columns(sort).Text, 2, Len(listcats.Columns(sort).Text) - 1)
        sort = e.Column
        listcats.Columns(sort).Text = "*" + listcats.Columns(sort).Text
        ' With no focused row, the star moves but the list is not re-sorted until the next
        ' resetlistall.
        If listcats.FocusedItem Is Nothing Then Exit Sub
        ' Remembers the focused record's number, so the same record is reselected after the
        ' re-sort.
        listindex = listcats.FocusedItem.Index
        If catlistType = 0 Then  '0 - suppcat
            listrecnum = Val(custaray0(listindex + 1).custnum0)
        Else                     '1 -- 'categories
            listrecnum = Val(incCat0(listindex + 1).catrec0)
        End If
        Call resetlistall()
        listcats.Focus()
    End Sub
    Private Sub exitbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles exitbut.Click
        If catlistType = 0 And custendi > 1 Then  '0 - suppcat
            ' Restores key-0 order before leaving; custnum and catnum set to 0 tell the caller
            ' nothing was chosen.
            Call ArraySort(custaray0, 0, 1, custendi)   'reset custsort0
        End If
        custnum = 0
        catnum = 0
        listcats.Select()
        Me.Hide()
    End Sub

    Private Sub listcats_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listcats.KeyDown
        Dim k As Integer
        Dim kc As Integer
        Dim found As Boolean
        If e.Alt Then Exit Sub
        If e.KeyData = Keys.Enter Then  'enter
            okbut_Click(0, e)
            Exit Sub
        End If
        ' Space empties the search text; it is then rejected by the key filter below.
        If e.KeyData = Keys.Space Then keysfind = ""
        ' Maps keypad digits to main-row digits, e.g. NumPad5 becomes D5, so both search the same
        ' way.
        If e.KeyValue >= Keys.NumPad0 And e.KeyValue <= Keys.NumPad9 Then kc = e.KeyValue - Keys.NumPad0 + Keys.D0 Else kc = e.KeyValue
        If kc < Keys.D0 Or (kc > Keys.D9 And kc < Keys.A) Or kc > Keys.Z Then Exit Sub

        ' Typed letters and digits build up an upper-case prefix across key presses.
        keysfind = UCase(keysfind & Chr(kc))
        found = False
        e.SuppressKeyPress = True
        Do
            Labelfind.Text = keysfind
            listcats.BeginUpdate()
            H = -1
            ' Matches the first row whose number or upper-cased name starts with the prefix; k
            ' starts at 0, so row 0 is selected when nothing matches.
            For I = H + 1 To listcats.Items.Count - 1
                If Strings.Left(Trim(listcats.Items(I).Text) + Space(30), Len(keysfind)) = keysfind Then
                    H = I : k = I : Exit For
                End If
                If Strings.Left(UCase(listcats.Items(I).SubItems(1).Text), Len(keysfind)) = keysfind Then
                    H = I : k = I : Exit For
                End If
            Next I
            listcats.Items(k).Focused = True
            listcats.Items(k).Selected = True
            listcats.EndUpdate()
            listcats.Focus()
            listcats.EnsureVisible(k)
            ' On a miss the search restarts once with just the last key and beeps; the second pass
            ' always ends the loop.
            If H <> -1 Or found = True Then Exit Do
            keysfind = Chr(kc)  'reset keysfind
            found = True
            Beep()
        Loop

    End Sub

    Private Sub okbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles okbut.Click
        If listcats.FocusedItem Is Nothing Then Exit Sub
        listindex = listcats.FocusedItem.Index
        If catlistType = 0 Then  '0 - suppcat
            listrecnum = Val(custaray0(listindex + 1).custnum0)
            ' When empeeTag is 2, a supplier not tagged "S" needs confirmation; Cancel leaves the
            ' form open, while OK tags that array entry "S".
            If UCase(custaray0(listindex + 1).employtag0) <> "S" And empeeTag = 2 Then
                If MsgBox("This Creditor is not a SUPER Fund " + vbCr + "Press OK to make it a Super Fund. " + vbCr + "Press Cancel to re-select.", vbQuestion + vbOKCancel + vbMsgBoxSetForeground, " SUPER FUND ") = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                custaray0(listindex + 1).employtag0 = "S"  ' chgsuperflag
            End If
            custnum = listrecnum
            If custendi > 1 Then
                ' The record number is read before this re-sort, because the re-sort moves rows
                ' away from listindex.
                Call ArraySort(custaray0, 0, 1, custendi)   'reset custsort0
            End If
        Else  '1 -- 'categories
            listrecnum = Val(incCat0(listindex + 1).catrec0)
            catnum = listrecnum
        End If
        listcats.Select()
        Me.Hide()
    End Sub

    Private Sub listcats_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles listcats.DoubleClick
        okbut_Click(0, e)
    End Sub

    Private Sub addBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles addBut.Click
        ' Hides with custnum set to 1 instead of a chosen record number.
        custnum = 1
        listcats.Select()
        Me.Hide()
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' Each scroll button feeds its key to listcats through keyRepeat while held.
        keyRepeat("{UP}", listcats)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", listcats)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", listcats)
    End Sub
    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", listcats)
    End Sub

    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, DnBut.MouseUp, PDnBut.MouseUp, PUpBut.MouseUp
        ' Releasing or leaving any of the four buttons clears keyrept and gives focus back to the
        ' list.
        keyrept = 0
        listcats.Focus()
    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, PDnBut.MouseLeave, PUpBut.MouseLeave
        keyrept = 0
        listcats.Focus()
    End Sub
    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' OK, Exit and Add all hide without setting DialogResult, so a modal caller always gets
        ' Cancel here; the choice travels only in custnum or catnum.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
