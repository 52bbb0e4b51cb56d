' Sets up the invoice list window and refreshes its contents. On load it sizes the window from
' screen and setup values, chooses a book prefix and a book filter, and sets the unpaid checkbox.
' Each time the form is shown it refills the salesperson list and reapplies the filter. It then
' either hands off to the unpaid-invoice view or rebuilds the list through resetlistall. The state
' it shares lives in module-level variables such as IvAray0, IvArayEndi and listallnum.
Option Strict Off
Option Explicit On

Namespace Point
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub listForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\" & " POS - " & bizName

        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' Centres the form vertically. For example, a working height of 1000 and Ht of 700 give a
        ' top of 150.
        topp = (Hgt - Ht) / 2

        ' Screens shorter than 780 pixels override the centring and pin the form near the top.
        If Hgt < 780 Then topp = 5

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
        If pinSetup0.scrollbut0 = "1" Then scrollPanel.Visible = True : openSBarBut.Visible = False

        ' A blank prefix, or one starting with a NUL character, falls back to the POS prefix and
        ' then to "A". OrElse skips Asc when the text is blank.
        If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then ivCompSetup0.ivprelist0 = posCompSetup0.ivprefix0
        If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then ivCompSetup0.ivprelist0 = "A"
        bookBox.Text = ivCompSetup0.ivprelist0

        ' All three boxes are cleared first so that only the handler picked by listbooktype0 acts.
        ' Values other than 0, 1 or 2 call no handler.
        BookAllCk.Checked = False
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = False

        If Val(posCompSetup0.listbooktype0) = 0 Then BookAllCk_Click(Nothing, Nothing)
        If Val(posCompSetup0.listbooktype0) = 1 Then CurrentBkCk_Click(Nothing, Nothing)
        If Val(posCompSetup0.listbooktype0) = 2 Then EnteredBkCk_Click(Nothing, Nothing)

        If posCompSetup0.listunpaidCk0 = "1" Then LoadunpaidCk.Checked = True Else LoadunpaidCk.Checked = False 'keepunpaid0 
    End Sub

    Private Sub listForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also hides the keypad and skips the refresh.
        If Me.Visible = False Then keypad.Visible = False : Exit Sub

        salesCombo.Items.Clear()
        ' Adds slots 1 to 50 of User0 as "number - name", including any empty slots.
        I = 1
        Do
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)

            I = I + 1
        Loop Until I > 50

        If Val(posCompSetup0.listbooktype0) = 0 Then BookAllCk_Click(Nothing, Nothing)
        If Val(posCompSetup0.listbooktype0) = 1 Then CurrentBkCk_Click(Nothing, Nothing)
        If Val(posCompSetup0.listbooktype0) = 2 Then EnteredBkCk_Click(Nothing, Nothing)

        listPanel.Enabled = True
        totalPanel.Visible = True

        Call resetlistall()

        findBox.Text = ""

        ' In unpaid mode the work passes to npaidBut_Click for all accounts, and the reset below
        ' is skipped.
        If LoadunpaidCk.Checked = True Then custrecnum = 0 : toptext = "Invoices for All Accounts" : npaidBut_Click(Nothing, Nothing) : Listall.Focus() : Exit Sub

        ' Otherwise the row count is set to zero, so resetlistall shows an empty list.
        IvArayEndi = 0
        Call resetlistall()
        Listall.Focus()
    End Sub

    Sub resetlistall()
        ' Any error is skipped, so a failed row lookup on an empty list does not stop the method.
        On Error Resume Next

        LoadingLabel.Visible = True
        LoadingLabel.Text = " Sorting List "
        LoadingLabel.Refresh()

        Cursor = Cursors.WaitCursor

        ' An out-of-range position resets to the first row. For example, 12 with 10 entries
        ' becomes 1.
        If listallnum = 0 Or listallnum > IvArayEndi Then listallnum = 1

        Listall.BeginUpdate()

        'SORT THE FILE
        If IvArayEndi > 1 Then ArraySort(IvAray0, sort, 1, IvArayEndi)

        For I = 1 To IvArayEndi

            ' The row matching InvNumber and Pre is selected after sorting. If none matches, the
            ' clamped position is kept.
            If InvNumber = Val(IvAray0(I).recordnum0) And Pre = IvAray0(I).IPre0 Then listallnum = I : Exit For
            LoadingLabel.Refresh()
        Next I
        Listall.VirtualListSize = IvArayEndi
        ' The array is 1-based and the list rows are 0-based.
        listallindex = listallnum - 1

        ' Multi-select is switched off while the row is selected, so only that one row ends up
        ' selected.
        Listall.MultiSelect = False
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True

        NotPaidLabel.BackColor = Color.Lavender
        PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender

        NotPaidLabel.Text = Format(listNPaid, "currency")
        PaidLabel.Text = Format(listpaid, "currency")
        totLabel.Text = Format(listtot, "currency")

        Cursor = Cursors.Default

        LoadingLabel.Visible = False
        LoadingLabel.Refresh()

        Listall.EndUpdate()

        Timer1.Enabled = True
    End Sub

End Class
End Namespace
