' Drives the category picker and editor: a virtual list view pages through the shared cat0 array,
' showing slots 1 to 100 as the expense list or slots 101 to 150 as the income list, according to
' catlisttype (0 or 100), which is added to each row index. Choosing rows either tags records and
' hides the form, or opens the change panel, where filldottext loads one record into CATREC0 and
' the option controls. The basck check boxes and dot buttons keep each other consistent by
' ticking, clearing and locking, and Buildbut turns their state into four code boxes. catnum,
' listindex and catlisttype are shared between handlers, so the list handler for a type must run
' before any handler that reads them.
Imports VB = Microsoft.VisualBasic

Partial Public Class catform
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Fills the change panel for the focused row. Index 0 gives the expense wording and allows
	''' basck2 and basck3; any other value gives the income wording and clears and locks them. The
	''' record is then read with loadone and copied into the controls, and the wizard boxes are
	''' reset so each record starts with none ticked.
	''' </summary>
	Sub filldottext(ByVal index As Integer)
		If index = 0 Then
			dot1.Text = "&GENERAL = General Business Expenses  and  Personal."
			dot2.Text = "&SALES = Cost Of Sales ( Parts Purchase ) "
			dot3.Text = "&CAPITAL = Capital Asset Purchases ( Plant, Equipment )"
			dot4.Text = "O&THER = Miscellaneous Expenses. ( Rental, Shares...)"
			dot5.Text = "&TAXES = Tax Payments ( G.S.T, Income Tax && P.A.Y.G.)"
			basck2.Enabled = True
			basck3.Enabled = True
		Else
			dot1.Text = "&GENERAL = General Business Income, Personal Injection."
			dot2.Text = "&SALES = Sales Income of Good and Services.  "
			dot3.Text = "&CAPITAL = Capital Sales ( Plant, Equipment && Vehicles )  "
			dot4.Text = "O&THER = Miscellaneous Income  Eg. Rents, Shares.  "
			dot5.Text = "&TAXES = Tax Returns  ( G.S.T, Income Tax && P.A.Y.G.)"
			basck2.Checked = False
			basck2.Enabled = False
			basck3.Checked = False
			basck3.Enabled = False
		End If
		' catnum comes from the row's number text, not its position, because slot order can change
		' after ArraySort; it is also shown in catLabel.
		catnum = Val(catlist.FocusedItem.Text)
		catLabel.Text = Trim(Str(catnum))
		' The fields below are read from CATREC0 after this call, so loadone has to run first for
		' the chosen catnum.
		loadone("catnames.fil", 150, catnum, 3, catln)
		listindex = catlist.FocusedItem.Index
		' A name starting with XXX marks an unused category and shows as an empty box.
		If VB.Left(CATREC0.catnam0, 3) = "XXX" Then
			catnamebox.Text = ""
		Else
			catnamebox.Text = Trim(CATREC0.catnam0)
		End If
		defbankBox.Text = Trim(CATREC0.defBank0)
		' Any bank value that Val reads as 0 is shown as "0".
		If Val(defbankBox.Text) = 0 Then defbankBox.Text = "0"
		perbox.Text = Trim(CATREC0.catper0)
		' Values above 2 are reset to "0", in CATREC0 as well, so the value stays a usable
		' SelectedIndex; the personal prompt below gets the same treatment.
		If Val(CATREC0.asktax0) > 2 Then CATREC0.asktax0 = "0"
		asktaxBox.SelectedIndex = Val(CATREC0.asktax0)
		If Val(CATREC0.askPersonal0) > 2 Then CATREC0.askPersonal0 = "0"
		askpersBox.SelectedIndex = Val(CATREC0.askPersonal0)
		' Only group codes "1" to "5" tick a dot button; any other code leaves the buttons as they
		' were.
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
        ' A focused row that is not also selected is refused, so the editor does not open on a
        ' stale focus.
        listindex = catlist.FocusedItem.Index
        If catlist.Items(listindex).Selected = False Then
            MsgBox("Category is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
		changePanel.Visible = True
		changePanel.Enabled = True
		filldottext(catlisttype)
		listpanel.Visible = False
		changePanel.Dock = DockStyle.Fill
	End Sub
	Private Sub exitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitBut.Click
		'--- exit  -----
		catlist.Focus()
		wizzck.Checked = False
		wizPanel.Visible = False
		pntcodebut.Visible = False
		allexpbut.Visible = False
        allincbut.Visible = False
		allbut.Visible = False
		exitBut.Visible = False
		' catexit = 1 records that the form closed through this button; ArraySort is then called
		' with key 0 over slots 1 to 150 before hiding, as in the other closing handlers.
		catexit = 1
		ArraySort(cat0, 0, 1, 150)
		Me.Hide()
	End Sub

	Private Sub allbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allbut.Click
		listindex = catlist.FocusedItem.Index
		catnum = Val(catlist.FocusedItem.Text)
		' Tags are written only when CredNew is 2; here every slot gets tag "1".
		If CredNew = 2 Then
			For I = 1 To 150
				cat0(I).tag0 = "1"
			Next I
		End If
		ArraySort(cat0, 0, 1, 150)
		Me.Hide()
	End Sub

	Private Sub listincbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listincbut.Click
		catlisttype = 100
		catlist.BeginUpdate()
		H = 0
		' The income list has 50 rows, read from slots 101 to 150 through the offset of 100 set
		' just above.
		catlist.VirtualListSize = 50
		My.Application.DoEvents()

		' Finds the row that shows the current catnum. If none does, H stays 0 and the first row
		' is focused. After a sort, category 103 may sit on any row, so the search is by text.
		For I = 0 To 49
			If Val(catlist.Items(I).Text) = catnum Then H = I
		Next I
		catlist.EndUpdate()
		catlist.Items(H).Focused = True
		catlist.Items(H).Selected = True
		catlist.Focus()
		catlist.EnsureVisible(H)
		' Unless CredNew is 1, a summary of the current category is shown: the group name from
		' group0, the four codes, the personal percent and the default bank.
		If CredNew <> 1 Then
			notelabel.Text = Str(catnum) & " = " & group0(Val(cat0(catnum).catgroup0)) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40) & " / Personal:" & Trim(cat0(catnum).catper0) & "% / Bank " & Trim(cat0(catnum).defBank0)
		End If
		ColumnHeader2.Text = " Categories click here to sort"
		If sort = 1 Then ColumnHeader2.Text = " Categories Sorted"
	End Sub

	Private Sub listexpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listexpbut.Click
		catlisttype = 0
		H = 0
		' The expense list has 100 rows, slots 1 to 100.
		catlist.VirtualListSize = 100
		catlist.BeginUpdate()
		My.Application.DoEvents()

		For I = 0 To 99
			If Val(catlist.Items(I).Text) = catnum Then H = I
		Next I
		catlist.EndUpdate()
		catlist.Items(H).Focused = True
		catlist.Items(H).Selected = True
		catlist.Focus()
		catlist.EnsureVisible(H)
		If CredNew <> 1 Then
			notelabel.Text = Str(catnum) & " = " & group0(Val(cat0(catnum).catgroup0)) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40) & " / Personal:" & Trim(cat0(catnum).catper0) & "% / Bank " & Trim(cat0(catnum).defBank0)
		End If
		ColumnHeader2.Text = " Categories click here to sort"
		If sort = 1 Then ColumnHeader2.Text = " Categories Sorted"
	End Sub

	Private Sub listpanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles listpanel.MouseEnter
		helpbox.Text = "Help Box : Press [ALT] to see ALT key press options."
	End Sub

	Private Sub catlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles catlist.ColumnClick
		' The clicked column becomes the sort key. ArraySort is called on 1 to 100 and on 101 to
		' 150 separately, matching the two slot ranges the lists read, and then the list is
		' rebuilt through the matching list handler.
		sort = e.Column
		If catlisttype = 0 Then
			ArraySort(cat0, sort, 1, 100)
			ArraySort(cat0, sort, 101, 150)
			listexpbut_Click(0, e)
		Else
			ArraySort(cat0, sort, 1, 100)
			ArraySort(cat0, sort, 101, 150)
			listincbut_Click(0, e)
		End If

	End Sub

	Private Sub selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectbut.Click
		listindex = catlist.FocusedItem.Index
        catnum = Val(catlist.FocusedItem.Text)
        ' Only when CredNew is 2 are tags rewritten; all 150 are cleared first, so only the rows
        ' selected now end up tagged. For example, income row 3 tags slot 104.
        If CredNew = 2 Then
            For I = 1 To 150
                cat0(I).tag0 = "0"
            Next I
            ' A tag is set through the row index and the list offset, the same slot the row reads,
            ' because sorting changes which record a slot holds.
            For Each I In catlist.SelectedIndices
                cat0(I + catlisttype + 1).tag0 = "1"
            Next I
        End If
        catlist.Focus()
        ArraySort(cat0, 0, 1, 150)
        Me.Hide()
    End Sub

	Private Sub exitchbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitchbut.Click
		changePanel.Visible = False
		changePanel.Enabled = False
		listpanel.Visible = True
		' Category numbers up to 100 belong to the expense list, higher ones to the income list.
		If catnum < 101 Then
			listexpbut_Click(0, e)
			catlisttype = 0
		Else
			listincbut_Click(0, e)
			catlisttype = 100
		End If
	End Sub
	Private Sub basck6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basck6.Click
		' Ticking basck6 clears and locks every other wizard box. Unticking unlocks them, with
		' basck2 and basck3 returning only for expense categories (catnum below 101).
		If basck6.Checked = False Then
			basck1.Enabled = True
			If catnum < 101 Then basck2.Enabled = True
			If catnum < 101 Then basck3.Enabled = True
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
	Private Sub basck1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basck1.Click
		' basck1 works the same way against basck2 to basck7. On untick, basck6 returns only for
		' income categories, and basck7 stays locked while dot5 is ticked.
		If basck1.Checked = False Then
			If catnum < 101 Then basck2.Enabled = True
			If catnum < 101 Then basck3.Enabled = True
			basck4.Enabled = True
			basck5.Enabled = True
			If catnum > 100 Then basck6.Enabled = True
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
	Private Sub dot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dot5.Click
		' Choosing dot5 forces basck1 on and locks the other boxes, so Buildbut leaves every code
		' box empty for this group.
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
	''' <summary>
	''' Rebuilds the four code boxes from scratch from the wizard ticks and the list type. For
	''' example, income with basck4 and basck5 unticked gives G1, G3, empty, T1.
	''' </summary>
	Private Sub Buildbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buildbut.Click
		gstbox1.Text = ""
		gstbox2.Text = ""
		gstbox3.Text = ""
		gstbox4.Text = ""
		' With basck1 ticked, all four boxes are left empty.
		If basck1.Checked = True Then
		Else
			' basck7 gives GST with G7 for income or G18 for expense, and stops here.
			If basck7.Checked = True Then
				gstbox2.Text = "GST"
				If catlisttype = 100 Then
					gstbox1.Text = "G7"
				Else
					gstbox1.Text = "G18"
				End If
				Exit Sub
			Else
				wizzck.Checked = False
			End If
			' Base code: expense uses G10 for a dot3 category and G11 otherwise; income uses G1,
			' with T1 in the fourth box.
			If catlisttype = 0 Then
				If dot3.Checked = True Then gstbox1.Text = "G10" Else gstbox1.Text = "G11"
			End If
			If catlisttype = 100 Then
				gstbox1.Text = "G1"
				gstbox4.Text = "T1"
			End If
			' basck3, basck2 and basck6 overwrite the first box and skip the remaining codes; for
			' example, expense with basck3 ends as W1 and W2.
			If basck3.Checked = True Then
				gstbox1.Text = "W1"
				gstbox2.Text = "W2"
			ElseIf basck2.Checked = True Then
				gstbox1.Text = "W1"
			ElseIf basck6.Checked = True Then
				gstbox1.Text = "7D"
			Else
				' Otherwise the second box depends on basck4: G13 or G14 for expense, G4 or G3 for
				' income.
				If catlisttype = 0 Then
					If basck4.Checked = True Then
						gstbox2.Text = "G13"
					Else
						gstbox2.Text = "G14"
					End If
				Else
					If basck4.Checked = True Then
						gstbox2.Text = "G4"
					Else
						gstbox2.Text = "G3"
					End If
				End If
				If catlisttype = 0 And basck5.Checked = True Then gstbox3.Text = "G15"
				' For income, the third box gets G3 only when the second box does not already hold
				' it. basck4 and basck5 ticked give G1, G4, G3, T1, while basck5 alone gives G1,
				' G3, empty, T1.
				If catlisttype = 100 And basck5.Checked = True Then
					If Trim(gstbox2.Text) <> "G3" Then gstbox3.Text = "G3"
				End If
			End If
		End If
	End Sub
	''' <summary>
	''' Shared by dot1, dot2 and dot4. basck7 is allowed unless dot5 or basck1 is ticked, and a
	''' positive personal percent ticks basck5 when none of basck1, basck6 or basck7 is ticked.
	''' </summary>
	Private Sub dot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dot4.Click, dot2.Click, dot1.Click
		If dot5.Checked = True Or basck1.Checked = True Then
			basck7.Enabled = False
		Else
			basck7.Enabled = True
		End If
		If Val(perbox.Text) > 0 And basck6.Checked = False And basck7.Checked = False And basck1.Checked = False Then
			basck5.Checked = True
			basck5.Enabled = True
		End If
	End Sub
	Private Sub dot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dot3.Click
		' On the income list, dot3 acts like dot5; elsewhere it applies the same personal-percent
		' rule as the other dot buttons. Afterwards, basck7 is locked and cleared whenever basck1
		' is ticked.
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
		If basck1.Checked = True Then
			basck7.Enabled = False
			basck7.Checked = False
		Else
			basck7.Enabled = True
		End If
	End Sub
	Private Sub basck7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles basck7.Click
		' basck7 mirrors basck1: ticking it clears and locks basck1 to basck6, and unticking
		' unlocks them with the same expense and income limits.
		If basck7.Checked = False Then
			basck1.Enabled = True
			If catnum < 101 Then basck2.Enabled = True
			If catnum < 101 Then basck3.Enabled = True
			basck4.Enabled = True
			basck5.Enabled = True
			If catnum > 100 Then basck6.Enabled = True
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

	Private Sub allexpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allexpbut.Click
		listindex = catlist.FocusedItem.Index
		catnum = Val(catlist.FocusedItem.Text)
		' When CredNew is 2, expense slots 1 to 100 are tagged and income slots are cleared;
		' allincbut below does the reverse.
		If CredNew = 2 Then
			For I = 101 To 150
				cat0(I).tag0 = "0"
			Next I
			For I = 1 To 100
				cat0(I).tag0 = "1"
			Next I
		End If
		ArraySort(cat0, 0, 1, 150)
		Me.Hide()
	End Sub

    Private Sub allincbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allincbut.Click
        listindex = catlist.FocusedItem.Index
        catnum = Val(catlist.FocusedItem.Text)
        If CredNew = 2 Then
            For I = 1 To 100
                cat0(I).tag0 = "0"
            Next I
            For I = 101 To 150
                cat0(I).tag0 = "1"
            Next I
        End If
        ArraySort(cat0, 0, 1, 150)
        Me.Hide()
    End Sub

    Private Sub catlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles catlist.RetrieveVirtualItem
        ' Row i reads slot i + catlisttype + 1, so expense row 0 is slot 1 and income row 0 is
        ' slot 101. Str puts a leading space before positive numbers, which is why later code
        ' trims this text.
        e.Item = New ListViewItem(Str(Val(cat0(e.ItemIndex + catlisttype + 1).catrec0)))
        ' Alternate rows get two shades: green for expense and blue for income.
        If catlisttype = 0 Then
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
        ' Unused "XXX" names show as blank.
        If Trim(cat0(e.ItemIndex + catlisttype + 1).catnam0) = "XXX" Then
            e.Item.SubItems.Add(Space(25))
        Else
            e.Item.SubItems.Add(cat0(e.ItemIndex + catlisttype + 1).catnam0)
        End If
    End Sub

	Private Sub catlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles catlist.MouseEnter
		catlist.Focus()
	End Sub

	Private Sub chokbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chokbut.Click
		' catsave runs before returning to the list, and the list is chosen by catnum in the same
		' way as in exitchbut.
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

	Private Sub chnextbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chnextbut.Click

		' On the last row (99 of the expense list, 49 of the income list), Next acts like OK.
		' Otherwise the record is saved and the next row is focused, and filldottext loads it from
		' the new focus.
		If catlisttype = 0 And listindex = 99 Then
			chokbut_Click(0, e)
			Exit Sub
		End If
		If catlisttype = 100 And listindex = 49 Then
			chokbut_Click(0, e)
			Exit Sub
		End If
		catsave()
		listindex = listindex + 1
		catlist.Items(listindex).Focused = True
		catlist.Items(listindex).Selected = True
		filldottext(catlisttype)

	End Sub

	Private Sub chokprvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chokprvbut.Click

		' Previous mirrors Next, stopping at row 0 of either list.
		If catlisttype = 0 And listindex = 0 Then
			chokbut_Click(0, e)
			Exit Sub
		End If
		If catlisttype = 100 And listindex = 0 Then
			chokbut_Click(0, e)
			Exit Sub
		End If
		catsave()
		listindex = listindex - 1
		catlist.Items(listindex).Focused = True
		catlist.Items(listindex).Selected = True
		filldottext(catlisttype)

	End Sub

	Private Sub catlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles catlist.KeyDown
		Dim s, f As Integer
		' Alt is ignored, Return selects, and other keys build a type-ahead string in keysfind.
		If e.Alt = True Then

		ElseIf e.KeyData = Keys.Return Then
			selectbut_Click(0, e)
		Else
			' Space clears the string; because its code is below 48, the handler then returns
			' without searching.
			If e.KeyData = Keys.Space Then
				keysfind = ""
				helpbox.Text = ""
			End If
			If e.KeyValue < 48 Or e.KeyValue > 122 Then Return
			keysfind = keysfind & VB.Chr(e.KeyValue)
			e.SuppressKeyPress = True
			s = 0
nextkey:
			helpbox.Text = keysfind
			catlist.BeginUpdate()
			H = -1
			' The search starts from the first row and matches either the trimmed number or the
			' upper-cased name against keysfind. For example, the keys 1 then 2 give "12", which
			' finds the first row whose number starts with 12.
			For I = H + 1 To catlist.Items.Count - 1
				If VB.Left(Trim(catlist.Items(I).Text) & VB.Space(30), Len(keysfind)) = keysfind Then
					H = I
					f = I
					Exit For
				ElseIf UCase(VB.Left(catlist.Items(I).SubItems(1).Text, Len(keysfind))) = keysfind Then
					H = I
					f = I
					Exit For
				End If
			Next
			' f starts at 0 and is left unchanged on a miss, so when nothing matches, the first
			' row is focused.
			catlist.Items(f).Focused = True
			catlist.Items(f).Selected = True
			catlist.EndUpdate()
			catlist.Focus()
			catlist.EnsureVisible(f)
			' On a first miss, the string restarts from this key alone, a beep sounds and the
			' search runs once more; s prevents a second retry.
			If H = -1 And s = 0 Then
				keysfind = VB.Chr(e.KeyValue)
				s = 1
				Beep()
				GoTo nextkey
			End If
		End If
	End Sub

End Class
