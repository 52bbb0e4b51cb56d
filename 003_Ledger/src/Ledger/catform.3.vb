' Lets the user pick ledger categories from a virtual list and edit one category's settings. The
' list reads its rows from lcat0: expense categories 1 to 100 when catlisttype is 0, and income
' categories 101 to 150 when catlisttype is 100, so catlisttype acts as both a mode flag and a row
' offset. The select buttons store the choice in catnum and showincexp, set tag0 flags on cat0
' when newrec is 2, and hide the form so the caller can read those values. The change panel is
' loaded by filldottext and kept consistent by the radio and checkbox handlers. Buildbut derives
' the four tax code boxes, and chokbut, chnextbut and chokprvbut save through catsave.
Namespace Ledger

Partial Public Class catform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the change panel for the category focused in catlist. Index 0 selects the expense
    ''' wording and any other value the income wording. It must run after the list has focus on a
    ''' row, because both catnum and listindex come from catlist.FocusedItem.
    ''' </summary>
    Public Sub filldottext(ByVal index As Integer) 'from WIZARD .. selectline. 

        If index = 0 Then ' expenses

            dot1.Text = "&GENERAL = General Expenses, Personal, Employee Wages && PAYG."
            dot2.Text = "&SALES = Cost Of Sales ( Parts Purchase ) "
            dot3.Text = "&CAPITAL = Capital Asset Purchases ( Plant, Equipment )"
            dot4.Text = "O&THER = Miscellaneous Expenses. ( Rental, Shares...)"
            dot5.Text = "&TAXES = Tax Payments ( G.S.T, Income Tax && I.A.S.)"
            ' Checkboxes basck2 and basck3 are marked for expenses in the handlers, so they are
            ' enabled only here and are cleared and disabled for income.
            basck2.Enabled = True
            basck3.Enabled = True

        Else ' income 

            dot1.Text = "&GENERAL = General Business Income, Personal Injection."
            dot2.Text = "&SALES = Sales Income of Good and Services.  "
            dot3.Text = "&CAPITAL = Capital Sales ( Plant, Equipment && Vehicles )  "
            dot4.Text = "O&THER = Miscellaneous Income  Eg. Rents, Shares.  "
            dot5.Text = "&TAXES = Tax Refund ( G.S.T, Income Tax && I.A.S.)"
            basck2.Checked = False
            basck2.Enabled = False
            basck3.Checked = False
            basck3.Enabled = False

        End If

        ' Val reads the leading number of the row text, so a row showing " 12" gives catnum 12.
        catnum = Val(catlist.FocusedItem.Text)

        catLabel.Text = Trim(Str(catnum))


        ' Loads the record for catnum into CATREC0. Every field shown below is read from that
        ' record, so the load has to come first.
        loadone("catnames.fil", 150, catnum, 3, catln)
        listindex = catlist.FocusedItem.Index
        ' A name beginning with "XXX" marks an unused slot, and it is shown as an empty name box.
        If Strings.Left(CATREC0.catnam0, 3) = "XXX" Then
            catnamebox.Text = ""
        Else
            catnamebox.Text = Trim(CATREC0.catnam0)
        End If

        defbankBox.Text = Trim(CATREC0.defBank0)
        ' A blank or non-numeric bank gives Val 0, so the box is normalised to "0".
        If Val(defbankBox.Text) = 0 Then defbankBox.Text = "0"
        perbox.Text = Trim(CATREC0.catper0)
        ' A stored value above 2 is reset to "0" before use, which keeps SelectedIndex in the
        ' range 0 to 2. For example, a stored "5" becomes index 0.
        If Val(CATREC0.asktax0) > 2 Then CATREC0.asktax0 = "0"
        asktaxBox.SelectedIndex = Val(CATREC0.asktax0)
        If Val(CATREC0.askPersonal0) > 2 Then CATREC0.askPersonal0 = "0"
        askpersBox.SelectedIndex = Val(CATREC0.askPersonal0)

        ' Group "1" to "5" checks the matching radio dot1 to dot5. Any other value checks none of
        ' them here.
        If CATREC0.catgroup0 = "1" Then dot1.Checked = True
        If CATREC0.catgroup0 = "2" Then dot2.Checked = True
        If CATREC0.catgroup0 = "3" Then dot3.Checked = True
        If CATREC0.catgroup0 = "4" Then dot4.Checked = True
        If CATREC0.catgroup0 = "5" Then dot5.Checked = True

        gstbox1.Text = Trim$(CATREC0.Field10)
        gstbox2.Text = Trim$(CATREC0.Field20)
        gstbox3.Text = Trim$(CATREC0.Field30)
        gstbox4.Text = Trim$(CATREC0.Field40)
        catnamebox.Focus()
        ' Leaves the wizard panel hidden and every basck option unchecked, so Buildbut starts from
        ' a clean state for each record.
        wizzck.Checked = False
        wizPanel.Visible = False
        basck1.Checked = False
        basck2.Checked = False
        basck3.Checked = False
        basck4.Checked = False
        basck5.Checked = False
        basck6.Checked = False
        basck7.Checked = False

    End Sub

    Private Sub changebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changebut.Click

        ' The focused row can differ from the selected rows. Editing is refused unless the focused
        ' row is itself selected.
        listindex = catlist.FocusedItem.Index
        If catlist.Items(listindex).Selected = False Then
            MsgBox("Category is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        changePanel.Visible = True
        changePanel.Enabled = True
        ' The panel is filled while catlisttype still holds the list mode, which picks the expense
        ' or income wording.
        Call filldottext(catlisttype) 'arrow field for select box click. 

        listpanel.Visible = False

        ' The change panel then fills the form in place of the hidden list.
        changePanel.Dock = DockStyle.Fill

    End Sub

    Private Sub exitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitBut.Click

        catlist.Focus()

        ' Closes the wizard and hides the selection buttons before the form is hidden.
        wizzck.Checked = False
        wizPanel.Visible = False

        pntcodebut.Visible = False
        allexpbut.Visible = False
        allincbut.Visible = False
        allbut.Visible = False
        exitBut.Visible = False

        ' Resetting catnum to 0 means the shared value does not keep the focused row after exit.
        catnum = 0
        Me.Hide()
    End Sub

    Private Sub allbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allbut.Click
        listindex = catlist.FocusedItem.Index
        catnum = Val(catlist.FocusedItem.Text)
        ' showincexp 0 is used for "all", against 1 for expense and 2 for income in the other
        ' select buttons.
        showincexp = 0
        ' When newrec is 2 (multi-select mode), every category from 1 to 150 is tagged.
        If newrec = 2 Then
            For I = 1 To 150
                cat0(I).tag0 = "1"
            Next I
            listtype = -listtype
        End If
        Me.Hide()

    End Sub

    Private Sub listincbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listincbut.Click
        'list the income categories. 
        On Error Resume Next
        My.Application.DoEvents()
        catlist.BeginUpdate()
        H = 0
        ' There are 50 income rows, numbered 101 to 150 in lcat0.
        catlist.VirtualListSize = 50
        ' catlisttype is set before any row is read, so RetrieveVirtualItem adds the income offset
        ' of 100 to every index.
        catlisttype = 100

        My.Application.DoEvents()


        ' Each catlist.Items(I) read raises RetrieveVirtualItem. H ends at the last row whose
        ' number equals catnum, or stays 0 when none matches, so focus then falls on the first
        ' row.
        For I = 0 To 49
            If Val(catlist.Items(I).Text) = catnum Then

                H = I
            End If
        Next I
        catlist.EndUpdate()


        catlist.Items(H).Focused = True
        catlist.Items(H).Selected = True
        catlist.Focus()

        catlist.EnsureVisible(H)

        ' When newrec is not 1, a one-line summary is built from cat0(catnum): the group name, the
        ' four tax codes, the personal percentage and the default bank.
        If Not newrec = 1 Then NOTELABEL.Text = Str(catnum) + " = " + group0(Val(cat0(catnum).catgroup0)) + " / " + Trim$(cat0(catnum).Field10) + " / " + Trim$(cat0(catnum).Field20) + " / " + Trim$(cat0(catnum).Field30) + " / " + Trim$(cat0(catnum).Field40) + " / Personal:" + Trim$(cat0(catnum).catper0) + "% / Bank " + Trim$(cat0(catnum).defBank0)
        ColumnHeader2.Text = " Sorted by Number (click for Name)"
        ' Column 1 is the name column, so sort 1 means the rows are sorted by name.
        If sort = 1 Then ColumnHeader2.Text = " Sorted by Name"
    End Sub

    Private Sub listexpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listexpbut.Click


        ' Expense mode sets offset 0 and 100 rows, and then finds the row of catnum the same way
        ' listincbut does.
        catlisttype = 0
        H = 0
        catlist.VirtualListSize = 100
        catlist.BeginUpdate()
        My.Application.DoEvents()
        For I = 0 To 99
            If Val(catlist.Items(I).Text) = catnum Then
                H = I
            End If
        Next I
        catlist.EndUpdate()
        catlist.Items(H).Focused = True
        catlist.Items(H).Selected = True
        catlist.Focus()
        catlist.EnsureVisible(H)
        If Not newrec = 1 Then NOTELABEL.Text = Str(catnum) + " = " + group0(Val(cat0(catnum).catgroup0)) + " / " + Trim$(cat0(catnum).Field10) + " / " + Trim$(cat0(catnum).Field20) + " / " + Trim$(cat0(catnum).Field30) + " / " + Trim$(cat0(catnum).Field40) + " / Personal:" + Trim$(cat0(catnum).catper0) + "% / Bank " + Trim$(cat0(catnum).defBank0)
        ColumnHeader2.Text = " Sorted by Number (click for Name)"
        If sort = 1 Then ColumnHeader2.Text = " Sorted by Name"
    End Sub

    Private Sub listpanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles listpanel.MouseEnter
        helpbox.Text = "Help Box : " + "Press [ALT] to see ALT key press options."
    End Sub

    Private Sub catlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles catlist.ColumnClick
        ' The clicked column index becomes the sort key: 0 sorts by number, 1 by name.
        sort = e.Column
        If catlisttype = 0 Then
            ' The two ranges are sorted separately, so expense entries 1 to 100 and income entries
            ' 101 to 150 never swap places. Both are sorted whichever list is showing.
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)

            ' Re-listing redraws the virtual rows from the re-sorted lcat0 and re-focuses catnum.
            listexpbut_Click(0, e)

        Else
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)
            listincbut_Click(0, e)
        End If

    End Sub

    Private Sub selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectbut.Click

        listindex = catlist.FocusedItem.Index
        catnum = Val(catlist.FocusedItem.Text)
        ' The two tests cover every value: 100 or below gives 1 (expense), and 101 or above gives
        ' 2 (income).
        If catnum < 101 Then showincexp = 1 ' expenditure.
        If catnum > 100 Then showincexp = 2 ' income

        ' In multi-select mode, all tags are cleared first, and then only the categories whose
        ' numbers appear in the selected rows are tagged.
        If newrec = 2 Then
            For I = 1 To 150
                cat0(I).tag0 = "0"
            Next I

            For Each I In catlist.SelectedIndices
                cat0(Val(catlist.Items(I).Text)).tag0 = "1"
            Next I

        End If

        catlist.Focus()

        Me.Hide()
    End Sub

    Private Sub exitchbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitchbut.Click
        changePanel.Visible = False
        changePanel.Enabled = False
        listpanel.Visible = True
        ' Returns to the list that matches catnum's range. For example, catnum 120 reopens the
        ' income list.
        If catnum < 101 Then
            listexpbut_Click(0, e)
            catlisttype = 0
        Else
            listincbut_Click(0, e)
            catlisttype = 100
        End If
    End Sub

    Private Sub basck6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basck6.Click


        ' Unchecking basck6 re-enables the other options. basck2 and basck3 come back only for
        ' expense categories (catnum up to 100).
        If Not basck6.Checked = True Then
            basck1.Enabled = True ' non wage
            If catnum < 101 Then basck2.Enabled = True  ' cost of sales. expenses
            If catnum < 101 Then basck3.Enabled = True ' asset purchase. expenses
            basck4.Enabled = True ' pay bill. both
            basck5.Enabled = True ' wage. 
            basck7.Enabled = True '  non report
            Exit Sub
        End If

        ' Checking basck6 makes it exclusive: every other option except basck6 is cleared and
        ' disabled.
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


    End Sub

    Private Sub basck1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basck1.Click

        ' Unchecking basck1 re-enables the options. basck6 is offered only for income (catnum
        ' above 100), and basck7 stays disabled while the taxes group dot5 is chosen.
        If Not basck1.Checked = True Then
            ' needs to be clicked again to continue...
            If catnum < 101 Then basck2.Enabled = True ' cost of sales. expenses
            If catnum < 101 Then basck3.Enabled = True ' asset purchase. expenses
            basck4.Enabled = True ' pay bill. both  
            basck5.Enabled = True ' wage.
            If catnum > 100 Then basck6.Enabled = True 'income

            If dot5.Checked = True Then
                basck7.Enabled = False

            Else
                basck7.Enabled = True
            End If
        Else

            ' Checking basck1 clears and disables every other option, so basck1 stands alone.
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
    ''' Shared by groups 1, 2 and 4. basck7 is unavailable while the taxes group or basck1 is
    ''' active.
    ''' </summary>
    Private Sub dot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dot2.Click, dot1.Click, dot4.Click
        If dot5.Checked = True Or basck1.Checked = True Then
            basck7.Enabled = False
        Else
            basck7.Enabled = True
        End If

        ' A personal percentage above zero turns basck5 on automatically, unless basck6, basck7 or
        ' basck1 is already checked. For example, perbox "50" with none of those checked sets
        ' basck5.
        If Val(perbox.Text) > 0 And basck6.Checked = False And basck7.Checked = False And basck1.Checked = False Then
            basck5.Checked = True
            basck5.Enabled = True
        End If
    End Sub

    Private Sub dot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dot3.Click
        ' The capital group in income mode forces basck1 alone, matching what dot5 does for the
        ' taxes group.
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

            ' Outside that case, the same personal-percentage rule as dot1_Click applies.
            If Val(perbox.Text) > 0 And basck6.Checked = False And basck7.Checked = False And basck1.Checked = False Then
                basck5.Checked = True
                basck5.Enabled = True
            End If

        End If

        ' Runs after either branch, so basck7 always ends disabled and unchecked while basck1 is
        ' checked.
        If basck1.Checked = True Then
            basck7.Enabled = False
            basck7.Checked = False
        Else
            basck7.Enabled = True
        End If

    End Sub

    Private Sub dot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dot5.Click
        ' Choosing the taxes group forces basck1 and clears and disables the other options, apart
        ' from basck6, which is left as it is.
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

    Private Sub basck7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basck7.Click

        ' Unchecking basck7 re-enables the other options, with basck6 only for income categories.
        If Not basck7.Checked = True Then
            basck1.Enabled = True ' non wage
            basck2.Enabled = True  ' cost of sales. expenses
            basck3.Enabled = True ' asset purchase. expenses
            basck4.Enabled = True ' pay bill. both
            basck5.Enabled = True ' wage. 
            If catnum > 100 Then basck6.Enabled = True ' sales income 


            Exit Sub

        End If

        ' Checking basck7 clears and disables all other options, so it stands alone.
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

    End Sub

    Private Sub Buildbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buildbut.Click
        ' All four code boxes are cleared first, so with basck1 checked every box ends empty.
        gstbox1.Text = ""
        gstbox2.Text = ""
        gstbox3.Text = ""
        gstbox4.Text = ""

        If basck1.Checked = True Then Exit Sub


        ' basck7 gives "GST" with G7 for income or G18 for expense, and nothing else.
        If basck7.Checked = True Then
            gstbox2.Text = "GST"
            If catlisttype = 100 Then
                gstbox1.Text = "G7"
            Else
                gstbox1.Text = "G18"
            End If
            Exit Sub
        End If

        wizzck.Checked = False

        ' The first code depends on the mode. For expense it is G10 for the capital group and G11
        ' otherwise. For income it is G1, plus T1 in the fourth box.
        If catlisttype = 0 Then
            If dot3.Checked = True Then
                gstbox1.Text = "G10" 'G10  capital 
            Else
                gstbox1.Text = "G11" 'G11  non-capital
            End If
        End If


        If catlisttype = 100 Then
            gstbox1.Text = "G1" 'g1 sales
            gstbox4.Text = "T1"

        End If

        ' basck3 is tested before basck2, so if both are checked the result is W1 and W2. The
        ' income T1 set above is kept on these early exits.
        If basck3.Checked = True Then
            gstbox1.Text = "W1" 'w1
            gstbox2.Text = "W2" 'w2

            Exit Sub
        End If

        If basck2.Checked = True Then
            gstbox1.Text = "W1" 'w1 only
            Exit Sub
        End If



        ' basck6 replaces the first code with 7D and stops before the second and third boxes are
        ' built.
        If basck6.Checked = True Then
            gstbox1.Text = "7D" 'only for wages
            Exit Sub

        End If

        ' The second code comes from basck4: expense gives G13 when checked and G14 when not, and
        ' income gives G4 when checked and G3 when not.
        If catlisttype = 0 Then
            If basck4.Checked = True Then
                gstbox2.Text = "G13" 'G13  capital
            Else
                gstbox2.Text = "G14" 'G14  non-capital
            End If
        Else
            If basck4.Checked = True Then
                gstbox2.Text = "G4" 'g4
            Else
                gstbox2.Text = "G3" 'g3
            End If
        End If

        ' Worked example: an expense in the capital group with basck4 and basck5 checked gives
        ' G10, G13 and G15.
        If catlisttype = 0 And basck5.Checked = True Then
            gstbox3.Text = "G15" ' G15
        End If

        ' For income, G3 goes in the third box only when the second is not already G3, which
        ' happens only when basck4 is checked. For example: G1, G4, G3, T1.
        If catlisttype = 100 And basck5.Checked = True Then
            If Not Trim(gstbox2.Text) = "G3" Then
                gstbox3.Text = "G3" 'g3
            End If
        End If


    End Sub

    Private Sub allexpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allexpbut.Click

        listindex = catlist.FocusedItem.Index
        catnum = Val(catlist.FocusedItem.Text)

        ' Tags expense categories 1 to 100 and untags 101 to 150 in multi-select mode. allincbut
        ' does the reverse.
        showincexp = 1


        If newrec = 2 Then

            For I = 101 To 150
                cat0(I).tag0 = "0"
            Next I

            For I = 1 To 100
                cat0(I).tag0 = "1"
            Next I

        End If

        Me.Hide()

    End Sub

    Private Sub allincbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allincbut.Click

        listindex = catlist.FocusedItem.Index
        catnum = Val(catlist.FocusedItem.Text)
        showincexp = 2


        If newrec = 2 Then
            For I = 1 To 100
                cat0(I).tag0 = "0"
            Next I
            For I = 101 To 150
                cat0(I).tag0 = "1"
            Next I
        End If

        Me.Hide()
    End Sub

    ''' <summary>
    ''' Supplies row e.ItemIndex on demand. The lcat0 index is the row plus catlisttype plus 1, so
    ''' income row 0 reads lcat0(101).
    ''' </summary>
    Private Sub catlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles catlist.RetrieveVirtualItem

        'e.Item is the ListViewItem to draw.

        On Error Resume Next
        ' The row text is the category number, passed through Val and Str, so it carries a leading
        ' space for positive numbers.
        e.Item = New ListViewItem(Str(Val(lcat0(e.ItemIndex + catlisttype + 1).catrec0)))
        If catlisttype = 0 Then
            ' Rows alternate between two background shades by parity, with different pairs for the
            ' expense and income lists.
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

        ' An "XXX" name marks an empty slot, and it is shown as 25 spaces so the name column stays
        ' blank.
        If Trim(lcat0(e.ItemIndex + catlisttype + 1).catnam0) = "XXX" Then
            e.Item.SubItems.Add(Space(25))
        Else
            e.Item.SubItems.Add(lcat0(e.ItemIndex + catlisttype + 1).catnam0)

        End If

    End Sub

    Private Sub catlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles catlist.MouseEnter
        catlist.Focus()
    End Sub

    Private Sub chokbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chokbut.Click
        ' Saves the edited category first, then returns to the list for catnum's range.
        Call catsave()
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

    Private Sub chnextbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chnextbut.Click
        ' On the last row (index 99 for expense, 49 for income), the record is saved and the panel
        ' closes instead of moving past the end of the list.
        If catlisttype = 0 And listindex = 99 Then 'expense end
            chokbut_Click(0, e)
        ElseIf catlisttype = 100 And listindex = 49 Then    'income.
            chokbut_Click(0, e)
        Else
            ' Otherwise the record is saved before listindex moves, so the edits go to the current
            ' category before filldottext loads the next one.
            Call catsave()
            listindex = listindex + 1
            catlist.Items(listindex).Focused = True
            catlist.Items(listindex).Selected = True
            catnum = Val(catlist.FocusedItem.Text)
            Call filldottext(catlisttype) 'arrow field for select box click. 
        End If

    End Sub

    Private Sub chokprvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chokprvbut.Click
        ' On the first row in either mode, the record is saved and the panel closes. Otherwise it
        ' saves, steps back one row and reloads.
        If catlisttype = 0 And listindex = 0 Then 'expense end
            chokbut_Click(0, e)
        ElseIf catlisttype = 100 And listindex = 0 Then    'income.
            chokbut_Click(0, e)
        Else
            Call catsave()
            listindex = listindex - 1
            catlist.Items(listindex).Focused = True
            catlist.Items(listindex).Selected = True
            catnum = Val(catlist.FocusedItem.Text)
            Call filldottext(catlisttype) 'arrow field for select box click. 
        End If
    End Sub

    Private Sub catlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles catlist.KeyDown

        ' Alt-key combinations are left to the form's menu shortcuts.
        If e.Alt = True Then Exit Sub


        If e.KeyData = Keys.Enter Then
            selectbut_Click(0, e)
        Else

            ' Space clears the search buffer. Its key code, 32, is below 48, so the handler then
            ' ends.
            If e.KeyData = Keys.Space Then
                keysfind = ""
                helpbox.Text = ""
            End If

            ' Only key codes from 48 to 122 extend the search.
            If e.KeyValue < 48 Or e.KeyValue > 122 Then Exit Sub
            Dim secondgo As Integer
            Dim secondgo2 As Integer

            ' The typed character is appended to keysfind in upper case. Suppressing the key stops
            ' the list doing its own handling of the keystroke.
            keysfind = UCase(keysfind & Chr(e.KeyValue))
            e.SuppressKeyPress = True
            secondgo = 0

            Do
                helpbox.Text = keysfind
                catlist.BeginUpdate()
                H = -1
                ' Finds the first row whose number text, or whose upper-cased name, starts with
                ' keysfind.
                For I = H + 1 To catlist.Items.Count - 1
                    If Strings.Left(Trim$(catlist.Items(I).Text) + Space(30), Len(keysfind)) = keysfind Then
                        H = I
                        secondgo2 = I
                        Exit For
                    End If

                    If Strings.Left(UCase(catlist.Items(I).SubItems(1).Text), Len(keysfind)) = keysfind Then
                        H = I
                        secondgo2 = I
                        Exit For
                    End If
                Next I

                ' secondgo2 starts at 0 on each key press, so when nothing matches the first row
                ' is focused.
                catlist.Items(secondgo2).Focused = True
                catlist.Items(secondgo2).Selected = True
                catlist.EndUpdate()
                catlist.Focus()

                catlist.EnsureVisible(secondgo2)
                ' On a first failed pass, the buffer restarts with only the new key, a beep sounds
                ' and the search runs once more. For example, "ABQ" with no match retries with
                ' "Q". A second failure ends the loop.
                If H = -1 And secondgo = 0 Then
                    keysfind = Chr(e.KeyValue)
                    secondgo = 1
                    Beep()
                Else
                    Exit Do
                End If

            Loop

        End If

    End Sub

    ''' <summary>
    ''' Returns 1 when the trimmed text is blank or one of the listed report codes, and 0 for
    ''' anything else.
    ''' </summary>
    Private Function codecheckF(ByVal txt As String) As Integer
        codecheckF = 0
        If Trim(txt) = "" Then
            codecheckF = 1
            Exit Function
        End If

        If Trim(txt) = "G1" Then
            codecheckF = 1 'g1 = 1
            Exit Function
        End If
        If Trim(txt) = "G2" Then
            codecheckF = 1 'g2 = 1
            Exit Function
        End If
        If Trim(txt) = "G3" Then
            codecheckF = 1 'g3 = 1
            Exit Function
        End If
        If Trim(txt) = "G4" Then
            codecheckF = 1 'g4 = 1
            Exit Function
        End If
        If Trim(txt) = "G7" Then
            codecheckF = 1 'g7 = 1
            Exit Function
        End If
        If Trim(txt) = "G10" Then
            codecheckF = 1 'g10 = 1
            Exit Function
        End If
        If Trim(txt) = "G11" Then
            codecheckF = 1 'g11 = 1
            Exit Function
        End If
        If Trim(txt) = "G13" Then
            codecheckF = 1 'g13 = 1
            Exit Function
        End If
        If Trim(txt) = "G14" Then
            codecheckF = 1 'g14 = 1
            Exit Function
        End If
        If Trim(txt) = "G15" Then
            codecheckF = 1 'g15 = 1
            Exit Function
        End If
        If Trim(txt) = "G18" Then
            codecheckF = 1 'g18 = 1
            Exit Function
        End If
        If Trim(txt) = "G21" Then
            codecheckF = 1 'g21 = 1
            Exit Function
        End If
        If Trim(txt) = "7D" Then
            codecheckF = 1 'd7 = 1
            Exit Function
        End If
        If Trim(txt) = "W1" Then
            codecheckF = 1 'w1 = 1
            Exit Function
        End If
        If Trim(txt) = "W2" Then
            codecheckF = 1 'w2= 1
            Exit Function
        End If
        If Trim(txt) = "W3" Then
            codecheckF = 1 'w3= 1
            Exit Function
        End If
        If Trim(txt) = "W4" Then
            codecheckF = 1 'w4= 1
            Exit Function
        End If
        If Trim(txt) = "W5" Then
            codecheckF = 1 'w5= 1
            Exit Function
        End If


        If Trim(txt) = "T1" Then
            codecheckF = 1 't1= 1
            Exit Function
        End If
        If Trim(txt) = "T2" Then
            codecheckF = 1 't2= 1
            Exit Function
        End If
        If Trim(txt) = "T7" Then
            codecheckF = 1 't7= 1
            Exit Function
        End If


        If Trim(txt) = "F1" Then
            codecheckF = 1 'f1 = 1
            Exit Function
        End If

        If Trim(txt) = "1C" Then
            codecheckF = 1 '1c = 1
            Exit Function
        End If
        If Trim(txt) = "1D" Then
            codecheckF = 1 '1d = 1
            Exit Function
        End If
        If Trim(txt) = "1E" Then
            codecheckF = 1 '1e = 1
            Exit Function
        End If
        If Trim(txt) = "1F" Then
            codecheckF = 1 '1f = 1
            Exit Function
        End If

        If Trim(txt) = "GST" Then
            codecheckF = 1 'gst = 1
            Exit Function
        End If


    End Function


End Class

End Namespace
