' Category picker dialog. When the form is shown or hidden, it copies entries 101 to 150 of the
' shared cat0 array into incCat0, sorts them by the chosen column and serves them to a virtual
' list view, then selects the row whose record number matches catnum. OK, Enter or a double-click
' writes the focused row's record number back into catnum and hides the form; Exit or Escape sets
' catnum to 0 instead. Typed keys search both columns. The arrow buttons call keyRepeat while
' held, and releasing or leaving them clears keyrept.
Option Explicit On

Namespace Point
Public Class catsuppform

    ''' <summary>
    ''' Column index passed to ArraySort, starting at 0. ColumnClick assumes the current sort
    ''' column's header starts with a one-character marker, which it strips before marking the new
    ''' column with "*".
    ''' </summary>
    Private sort As Integer
    ''' <summary>
    ''' One-based row of the selection in incCat0; 0 or a value above 50 is reset to 1.
    ''' </summary>
    Private catlistnum As Integer
    Private listindex As Integer
    ''' <summary>
    ''' Record number that resetlistall reselects after a reload or resort.
    ''' </summary>
    Private listrecnum As Integer
    ''' <summary>
    ''' Only elements 1 to 50 are used; element 0 stays empty.
    ''' </summary>
    Private incCat0(50) As catarray

    Private Sub partinputform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Utilfile0.windowsXP0 = "1" Then
            listcats.GridLines = False
        Else
            listcats.GridLines = True
        End If
    End Sub

    Private Sub catsuppform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ' Each time the form appears, the preselected record is the caller's current catnum.
            listrecnum = catnum
            LOADFile("catnames.fil", 150, 2, catln)
            Me.Text = "                                           CATEGORY LIST"
            Me.BackColor = RGB(215, 238, 187)
            okbut.FlatAppearance.BorderColor = Color.Green
            exitbut.FlatAppearance.BorderColor = Color.Green
            okbut.FlatAppearance.MouseDownBackColor = Color.Green
            exitbut.FlatAppearance.MouseDownBackColor = Color.Green
            okbut.FlatAppearance.MouseOverBackColor = Color.Honeydew
            exitbut.FlatAppearance.MouseOverBackColor = Color.Honeydew
        End If
        ' Runs on hide as well as show, since it sits outside the If.
        resetlistall()
    End Sub

    Sub resetlistall()
        ' Any runtime error below is skipped and the next statement runs.
        On Error Resume Next
        For I = 1 To 50
            incCat0(I) = cat0(I + 100)
        Next I

        If catlistnum = 0 Or catlistnum > 50 Then
            catlistnum = 1
        End If
        listcats.BeginUpdate()
        listcats.VirtualListSize = 50
        ArraySort(incCat0, sort, 1, 50)
        ' Searching after the sort keeps the remembered record selected whatever the order. For
        ' example, if record 105 lands third, catlistnum becomes 3 and listindex 2. With no match,
        ' catlistnum keeps its earlier value.
        For I = 1 To 50
            If listrecnum = Val(incCat0(I).catrec0) Then
                catlistnum = I
                Exit For
            End If
        Next
        listindex = catlistnum - 1
        listcats.MultiSelect = False
        listcats.Items.Item(listindex).Focused = True
        listcats.Items.Item(listindex).Selected = True
        listcats.EnsureVisible(listindex)
        listcats.Focus()
        listcats.EndUpdate()
    End Sub

    Private Sub listcats_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles listcats.RetrieveVirtualItem
        ' The view asks for rows by 0-based index while the array is 1-based, hence the +1. Column
        ' one holds the record number text and column two the name.
        e.Item = New ListViewItem(incCat0(e.ItemIndex + 1).catrec0)
        e.Item.ForeColor = RGB(0, 64, 0)
        ' Even one-based rows get the darker shade.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(235, 250, 225)
        Else
            e.Item.BackColor = Color.FromArgb(243, 255, 233)
        End If
        ' Names of "XXX" are shown as a blank cell.
        If Trim(incCat0(e.ItemIndex + 1).catnam0) = "XXX" Then
            e.Item.SubItems.Add(" ")
        Else
            e.Item.SubItems.Add(Trim(incCat0(e.ItemIndex + 1).catnam0))
        End If
    End Sub

    Private Sub listcats_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles listcats.ColumnClick
        listcats.Columns(sort).Text = Mid(listcats.Columns(sort).Text, 2, Len(listcats.Columns(sort).Text) - 1)
        sort = e.Column
        listcats.Columns(sort).Text = "*" & listcats.Columns(sort).Text
        ' The focused record is saved before resorting so resetlistall reselects it in its new
        ' position.
        listindex = listcats.FocusedItem.Index
        listrecnum = Val(incCat0(listindex + 1).catrec0)
        resetlistall()
        listcats.Focus()
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' A catnum of 0 tells the caller nothing was chosen.
        catnum = 0
        Me.Hide()
    End Sub

    Private Sub listcats_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listcats.KeyDown
        If e.Alt = True Then
            Exit Sub
        End If
        Dim found, t As Integer
        If e.KeyData = Keys.Enter Then
            okbut_Click(0, e)
        Else
            ' Space clears the search buffer and then leaves by the next test, since its key value
            ' is below D0.
            If e.KeyData = Keys.Space Then keysfind = ""
            ' Only key values from D0 (48) to 122 extend the search.
            If e.KeyValue < Keys.D0 Or e.KeyValue > 122 Then Exit Sub
            keysfind = UCase(keysfind & Chr(e.KeyValue))
            t = 0
            e.SuppressKeyPress = True
            Do
                Labelfind.Text = keysfind
                listcats.BeginUpdate()
                H = -1
                For I = H + 1 To listcats.Items.Count - 1
                    ' Column one is trimmed and padded before the prefix test, and column two is
                    ' upper-cased. The first row matching either column wins.
                    If Strings.Left(Trim(listcats.Items(I).Text) & Space(30), Len(keysfind)) = keysfind Then
                        H = I
                        found = I
                        Exit For
                    End If
                    If Strings.Left(UCase(listcats.Items(I).SubItems(1).Text), Len(keysfind)) = keysfind Then
                        H = I
                        found = I
                        Exit For
                    End If
                Next
                listcats.Items(found).Focused = True
                listcats.Items(found).Selected = True
                listcats.EndUpdate()
                listcats.Focus()
                listcats.EnsureVisible(found)
                ' If the buffer matched nothing, it restarts as just the last key, beeps and
                ' searches once more; t = 1 ends the loop after that pass. If both passes fail,
                ' found keeps its initial 0, so row 0 is selected.
                If H <> -1 Or t = 1 Then
                    Exit Do
                End If
                keysfind = Chr(e.KeyValue)
                t = 1
                Beep()
            Loop
        End If
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        listindex = listcats.FocusedItem.Index
        listrecnum = Val(incCat0(listindex + 1).catrec0)
        ' The caller reads its choice from catnum.
        catnum = listrecnum
        Me.Hide()
    End Sub

    Private Sub listcats_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listcats.DoubleClick
        ' A double-click behaves exactly like OK.
        okbut_Click(0, e)
    End Sub

    Private Sub catsuppform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            exitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' Pressing a button hands keyRepeat a key name with the list as target. The MouseUp and
        ' MouseLeave handlers below clear keyrept and return focus to the list.
        keyRepeat("{UP}", listcats, Nothing)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", listcats, Nothing)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", listcats, Nothing)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", listcats, Nothing)
    End Sub

    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, DnBut.MouseUp, PDnBut.MouseUp, PUpBut.MouseUp
        keyrept = 0
        listcats.Focus()
    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, PDnBut.MouseLeave, PUpBut.MouseLeave
        keyrept = 0
        listcats.Focus()
    End Sub
    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Both OK and Exit only hide the form, so either way a modal caller gets Cancel and must
        ' read catnum to learn the choice.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
End Namespace
