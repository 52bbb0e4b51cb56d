' Shows the ledger's 150 categories in a virtual list view and lets the user pick one or open its
' details for change. The list is split into expenses (numbers 1 to 100) and income (the rest).
' Each time the form becomes visible, it copies cat0 into the working array lcat0, sorts both
' ranges and rebuilds the list around the current catnum. Shared module state drives it: newrec
' chooses which buttons show, catnum carries the chosen category in and out, and sort and
' catlisttype persist between clicks. Both exit paths hide the form instead of closing it, so
' every return to view runs the same setup again.
Namespace WindowsApplication1
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when the form turns visible, not when it is hidden. It rebuilds the list from cat0
    ''' each time, so changes made elsewhere to cat0 show up here.
    ''' </summary>
    Private Sub catform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = False Then Exit Sub
        Me.Enabled = False
        Me.Enabled = True
        Me.Height = 585
        Me.Width = (425)
        If Utilfile0.windowsXP0 = "1" Then catlist.GridLines = False Else catlist.GridLines = True
        ' The category file is read again only when listreturn is 0; otherwise the cat0 already in
        ' memory is used.
        If listreturn = 0 Then LOADFile("catnames.fil", 150, 2, catln)
        For I = 1 To 150
            lcat0(I) = cat0(I)
        Next
        ' When the change panel is still open, the list setup is skipped, so the form comes back
        ' showing the record being edited.
        If changePanel.Visible = False Then
            ' With newrec 1 the note area shows the last entered record; any other value blanks it
            ' here, and the list buttons then fill it with the focused category's summary.
            If newrec = 1 Then
                Me.notetoplabel.Text = "Last Record Entered"
                Me.notelabel.Text = lastrecin
            Else
                Me.notetoplabel.Text = "G.S.T. Codes && Personal"
                Me.notelabel.Text = " "
            End If
            ' A category number up to 100 opens the expense list and anything else opens the
            ' income list. catlisttype records which one, as 0 or 100.
            If catnum <= 100 Then listexpbut_Click(0, e) : catlisttype = 0 Else listincbut_Click(0, e) : catlisttype = 100

            If pinSetup0.catsort0 = "1" Then Me.catsortCk.Checked = True : sort = 1 Else Me.catsortCk.Checked = False : sort = 0

            ' MultiSelect stays off while the list is refilled, so the single focused row chosen
            ' by the list buttons is the only one selected.
            catlist.MultiSelect = False
            If catlisttype = 0 Then
                ' Expense numbers 1 to 100 and income numbers 101 to 150 are sorted as separate
                ' ranges, so the two groups never mix. Each range matches the size of its list,
                ' 100 or 50 rows.
                ArraySort(lcat0, sort, 1, 100)
                ArraySort(lcat0, sort, 101, 150)
                listexpbut_Click(0, e)
            Else
                ArraySort(lcat0, sort, 1, 100)
                ArraySort(lcat0, sort, 101, 150)
                listincbut_Click(0, e)
            End If
            dateLabel.Text = datemonth0 & datedash0 & dateyear0
            ' The date shows yellow when the working date differs from today's date.
            If todayDate0 <> (datemonth0 & datedash0 & dateyear0) Then
                dateLabel.BackColor = Color.Yellow
            Else
                dateLabel.BackColor = Color.White
            End If
            catlist.MultiSelect = True
            pntcodebut.Visible = False : allexpbut.Visible = True : allincbut.Visible = True : allbut.Visible = True
            exitBut.Left = 301 : exitBut.Top = 51
            ' newrec 3 swaps the three select buttons for the print-codes button. newrec 0 or 1
            ' hides every button except exit. newrec 2 keeps the three select buttons and multiple
            ' selection.
            If newrec = 3 Then
                catlist.MultiSelect = False
                pntcodebut.Location = allincbut.Location
                pntcodebut.Visible = True
                exitBut.Location = allexpbut.Location
                allexpbut.Visible = False : allincbut.Visible = False : allbut.Visible = False
            End If
            If newrec < 2 Then
                catlist.MultiSelect = False
                exitBut.Location = allincbut.Location
                pntcodebut.Visible = False : allexpbut.Visible = False : allincbut.Visible = False : allbut.Visible = False
            End If
            exitBut.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Runs once, before the first showing. The print-codes button starts at allbut's position;
    ''' with newrec 3 the setup above moves it to allincbut's position.
    ''' </summary>
    Private Sub catform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        listpanel.Dock = DockStyle.Fill
        Me.Width = listpanel.Width + 6
        Me.Text = CurDir() & "\" & " Ledger" & " - " & bizName
        pntcodebut.Location = allbut.Location
    End Sub
    ''' <summary>
    ''' index 0 fills the group options with expense wording, and any other value uses income
    ''' wording. In this text, "&amp;" marks the access key and "&amp;&amp;" shows a single
    ''' ampersand.
    ''' </summary>
    Public Sub filldottext(ByVal index As Integer)
        If index = 0 Then  '"Expenses"
            dot1.Text = "&GENERAL = General Business Expenses  and  Personal."
            dot2.Text = "&SALES = Cost Of Sales ( Parts Purchase ) "
            dot3.Text = "&CAPITAL = Capital Asset Purchases ( Plant, Equipment )"
            dot4.Text = "O&THER = Miscellaneous Expenses. ( Rental, Shares...)"
            dot5.Text = "&TAXES = Tax Payments ( G.S.T, Income Tax && P.A.Y.G.)"
            basck2.Enabled = True : basck3.Enabled = True
        Else
            dot1.Text = "&GENERAL = General Business Income, Personal Injection."
            dot2.Text = "&SALES = Sales Income of Good and Services.  "
            dot3.Text = "&CAPITAL = Capital Sales ( Plant, Equipment && Vehicles )  "
            dot4.Text = "O&THER = Miscellaneous Income  Eg. Rents, Shares.  "
            dot5.Text = "&TAXES = Tax Returns  ( G.S.T, Income Tax && P.A.Y.G.)"
            ' For income, the options basck2 and basck3 are cleared and locked.
            basck2.Checked = False : basck2.Enabled = False
            basck3.Checked = False : basck3.Enabled = False
        End If
        ' The category number comes from the focused row's text. For example, a row reading "12"
        ' gives catnum 12, which loads record 12 into CATREC0.
        catnum = CInt(Val(catlist.FocusedItem.Text))
        catLabel.Text = Trim(Str(catnum))
        LOADone("catnames.fil", 150, catnum, 3, catln)
        listindex = catlist.FocusedItem.Index
        ' A name beginning with "XXX" is shown as an empty box.
        If Strings.Left(CATREC0.catnam0, 3) = "XXX" Then catnamebox.Text = "" Else catnamebox.Text = Trim(CATREC0.catnam0)
        perbox.Text = Trim(CATREC0.catper0)
        ' catgroup0 values "1" to "5" check the matching option. Any other value leaves the
        ' options as they were.
        If CATREC0.catgroup0 = "1" Then dot1.Checked = True
        If CATREC0.catgroup0 = "2" Then dot2.Checked = True
        If CATREC0.catgroup0 = "3" Then dot3.Checked = True
        If CATREC0.catgroup0 = "4" Then dot4.Checked = True
        If CATREC0.catgroup0 = "5" Then dot5.Checked = True
        gstbox1.Text = Trim(CATREC0.Field10)
        gstbox2.Text = Trim(CATREC0.Field20)
        gstbox3.Text = Trim(CATREC0.Field30)
        gstbox4.Text = Trim(CATREC0.Field40)
        catnamebox.Focus()
    End Sub
    Private Sub changebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles changebut.Click
        listindex = catlist.FocusedItem.Index
        ' The change panel opens only when the focused row is also selected.
        If catlist.Items(listindex).Selected = False Then MsgBox("Category is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub
        changePanel.Visible = True
        changePanel.Enabled = True
        filldottext(catlisttype)
        listpanel.Visible = False
        changePanel.Dock = DockStyle.Fill
        Exit Sub
    End Sub
    Private Sub exitBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitBut.Click
        catlist.Focus()
        wizzck.Checked = False : wizPanel.Visible = False
        pntcodebut.Visible = False : allexpbut.Visible = False : allincbut.Visible = False : allbut.Visible = False
        exitBut.Visible = False
        ' Resetting catnum to 0 makes the next showing open the expense list at its first row.
        catnum = 0
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Leaves catnum set to the focused category for the caller to read. With newrec 2, it tags all
    ''' 150 categories with "1" and flips the sign of listtype before hiding.
    ''' </summary>
    Private Sub allbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles allbut.Click
        listindex = catlist.FocusedItem.Index
        catnum = CInt(Val(catlist.FocusedItem.Text))
        showincexp = 0
        If newrec = 2 Then
            For I = 1 To 150
                cat0(I).tag0 = "1"
            Next
            listtype = -listtype
        End If
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Shows the 50 income rows. Under On Error Resume Next, any failing statement is skipped and
    ''' the method carries on.
    ''' </summary>
    Private Sub listincbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listincbut.Click
        On Error Resume Next
        My.Application.DoEvents()
        catlist.BeginUpdate()
        H = 0
        catlist.VirtualListSize = 50
        catlisttype = 100
        My.Application.DoEvents()
        ' H stays 0 when no row's number matches catnum, so the first row is focused and selected
        ' instead.
        For I = 0 To 49
            If Val(catlist.Items(I).Text) = catnum Then H = I
        Next I
        catlist.EndUpdate()
        catlist.Items(H).Focused = True : catlist.Items(H).Selected = True : catlist.Focus() : catlist.EnsureVisible(H)
        If newrec <> 1 Then
            ' Builds a one-line summary for catnum: the number, group name, the four G.S.T. fields
            ' and the personal percentage. Str gives positive numbers a leading space, so 12
            ' appears as " 12".
            Me.notelabel.Text = Str(catnum) & " = " & group0(Val(cat0(catnum).catgroup0)) & " / " & cat0(catnum).Field10 & " / " & cat0(catnum).Field20 & " / " & cat0(catnum).Field30 & " / " & cat0(catnum).Field40 & " / " & "Personal: " & cat0(catnum).catper0 & " %"
        End If
        Me.ColumnHeader2.Text = " Sorted by Number (click for Name)"
        If sort = 1 Then Me.ColumnHeader2.Text = " Sorted by Name"
    End Sub
    ''' <summary>
    ''' Same as the income list, but it shows 100 rows and searches rows 0 to 99 for catnum.
    ''' </summary>
    Private Sub listexpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listexpbut.Click
        catlisttype = 0
        H = 0
        catlist.VirtualListSize = 100
        catlist.BeginUpdate()
        My.Application.DoEvents()
        For I = 0 To 99
            If Val(catlist.Items(I).Text) = catnum Then H = I
        Next I
        catlist.EndUpdate()
        catlist.Items(H).Focused = True : catlist.Items(H).Selected = True : catlist.Focus() : catlist.EnsureVisible(H)
        If newrec <> 1 Then
            Me.notelabel.Text = Str(catnum) & " = " & group0(Val(cat0(catnum).catgroup0)) & " / " & cat0(catnum).Field10 & " / " & cat0(catnum).Field20 & " / " & cat0(catnum).Field30 & " / " & cat0(catnum).Field40 & " / " & "Personal: " & cat0(catnum).catper0 & " %"
        End If
        Me.ColumnHeader2.Text = " Sorted by Number (click for Name)"
        If sort = 1 Then Me.ColumnHeader2.Text = " Sorted by Name"
    End Sub
    Private Sub listpanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listpanel.MouseEnter
        helpbox.Text = "Help Box : Press [ALT] to see ALT key press options."
    End Sub
    Private Sub catlist_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles catlist.ColumnClick
        ' The clicked column index becomes the sort mode, so the second column (index 1) gives the
        ' mode the header reports as sorted by name. Both ranges are then re-sorted and the
        ' current list is redrawn.
        sort = e.Column
        If catlisttype = 0 Then
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)
            listexpbut_Click(0, e)
        Else
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)
            listincbut_Click(0, e)
        End If
    End Sub
End Class
End Namespace
