Imports System.IO

Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 2 prints the list, 3 the stickers, 4 the letters and 5 one contact's card; PrintDocument1_PrintPage
    ''' branches on it.
    ''' </summary>
    Friend doctype As Integer

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Shown as a picker (ShowDialog) the form only hides with no contact picked; as the main
        ' form it ends the program.
        If Me.Modal Then
            ' Clearing custrecnum leaves the caller of ShowDialog with no record number, and
            ' changebut_Click treats any value below 2 as nothing picked.
            custrecnum = 0
            ' The hide fires ModalHide_VisibleChanged, which gives ShowDialog a Cancel result.
            Me.Hide()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub exitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' While a find list is shown, Exit returns to the full list instead of leaving.
        If CUSTfindList > 0 Then
            ' Both find flags are cleared before the rebuild, since a subfind of 1 left over would
            ' make a later find search only the old subset.
            CUSTfindList = 0
            subfind = 0
            ' The VisibleChanged handler is called directly to rebuild the list from the cleared
            ' flags; the form's visibility does not change.
            custForm_VisibleChanged(0, e)
        Else
            texitbut_Click(0, e)
        End If
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Focus goes back to the list first, so the keys keep moving the highlight after the
        ' resize.
        custlist.Focus()
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            ' The normal size is put back by hand from topp, Ht and wt, so those fields must hold
            ' the normal-window bounds.
            Top = topp
            Height = Ht
            Width = wt
        Else
            WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("phone.htm")
    End Sub

    Private Sub custlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles custlist.ColumnClick
        ' An empty list has no focused row to read back, so nothing is sorted.
        If custlist.Items.Count = 0 Then Exit Sub
        ' The "*" marks the sorted column; it moves to the clicked one.
        If Mid(custlist.Columns(csort).Text, 1, 1) = "*" Then custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2)
        ' The "*" marker moves to the clicked column, and csort keeps that column for
        ' resetlistall.
        csort = e.Column
        custlist.Columns(csort).Text = "*" + custlist.Columns(csort).Text
        ' The focused row's record number and type are taken before resetlistall runs; the index
        ' is shifted by one because custtemparay0 starts at 1 while list items start at 0, so item
        ' 0 is custtemparay0(1).
        custlistindex = custlist.FocusedItem.Index
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        credORcust = Val(custtemparay0(custlistnum).ActType0)
        resetlistall()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' One-shot: key and mouse events restart it, so the boxes refresh once the user stops.
        Timer1.Enabled = False
        ' custtempendi is the last filled row of custtemparay0, so an empty list or no focused row
        ' leaves the boxes as they are.
        If custtempendi > 0 And custlist.FocusedItem IsNot Nothing Then
            custlistindex = custlist.FocusedItem.Index
            With custtemparay0(custlistindex + 1)
                mobbox.Text = Trim(.MOB0)
                sparebox.Text = Trim(.spare10)
                codebox.Text = Trim(.code0)
                FaxBox.Text = Trim(.fax0)
                PhBox.Text = Trim(.ph0)
                ' The memo is read only when another contact is highlighted.
                If Val(.custnum0) * 2 + Val(.ActType0) <> lastselected Then
                    ' ActType0 "0" reads the memo from the A file, used for customers; any other
                    ' type reads the S file.
                    If .ActType0 = "0" Then
                        loadone("ANameMemo.bw1", 0, Val(.custnum0), 11, 256)
                    Else
                        loadone("SNameMemo.bw1", 0, Val(.custnum0), 11, 256)
                    End If
                    ' The number and type fold into one key, so a customer and a supplier with the
                    ' same number differ: customer 7 gives 14, supplier 7 gives 15.
                    lastselected = Val(.custnum0) * 2 + Val(.ActType0)
                    MemoLabel.Text = "Memo: " & Trim(memo0.TextMemo0)
                End If
                ' InStr is 1-based, so > 1 needs at least one character before the @; an address
                ' starting with @ or lacking one leaves the button grey.
                If InStr(.email0, "@") > 1 Then Emailbut.BackColor = Color.LawnGreen Else Emailbut.BackColor = Color.LightGray
                ' Any non-zero doc0 lights the document button.
                If Val(.doc0) <> 0 Then DocBut.BackColor = Color.DeepSkyBlue Else DocBut.BackColor = Color.LightGray
            End With
        End If
    End Sub

    Private Sub custlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyDown
        ' Enter acts as a double-click only while listPanel is enabled, that is, while no find,
        ' new, letter or export panel holds it off; SuppressKeyPress keeps the key from the list.
        If e.KeyData = Keys.Enter And listPanel.Enabled Then
            custlist_DoubleClick(sender, e)
            e.SuppressKeyPress = True
        End If
        ' Every key stops the timer, so holding an arrow down does not reload the boxes and memo
        ' at each step.
        Timer1.Enabled = False
    End Sub

    Private Sub custlist_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.KeyUp, custlist.MouseUp
        ' The restarted timer ticks once after the last key or click, and Timer1_Tick then turns
        ' itself off.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' As a picker (ShowDialog) a double-click or Enter picks the contact and closes the form;
    ''' as the main form it opens the contact for a change.
    ''' </summary>
    Private Sub custlist_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custlist.DoubleClick
        ' While a panel has disabled listPanel, a double-click does nothing.
        If Not listPanel.Enabled Then Exit Sub
        If Me.Modal Then
            ' Selectbut_Click's pick is read back through custrecnum and custrec0, as
            ' changebut_Click shows; the hide then ends ShowDialog through
            ' ModalHide_VisibleChanged.
            Selectbut_Click(sender, e)
            Me.Hide()
        Else
            changebut_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all these controls; sender is late-bound, so any control's Tag works, and
    ''' a control with no Tag empties the help box.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.MouseEnter, addbut.MouseEnter,
        changebut.MouseEnter, deletebut.MouseEnter, findBut.MouseEnter, PartfindBut.MouseEnter, printBut.MouseEnter, stickerbut.MouseEnter,
        letterbut.MouseEnter, Emailbut.MouseEnter, DocBut.MouseEnter, selectAllBut.MouseEnter, LastInvBut.MouseEnter, ImExportBut.MouseEnter,
        setupBut.MouseEnter, invbut.MouseEnter, credBut.MouseEnter, ordbut.MouseEnter, abkbut.MouseEnter, pointbut.MouseEnter,
        pricebut.MouseEnter, memoBut.MouseEnter, FirstCk.MouseEnter, NameCk.MouseEnter, AddCk.MouseEnter, cityCk.MouseEnter, PostCk.MouseEnter,
        PhCk.MouseEnter, ContactCk.MouseEnter, SpareCk.MouseEnter, CodeCk.MouseEnter, MobCk.MouseEnter, EmailCk.MouseEnter, noteCk.MouseEnter,
        noteCk.Enter, otherCk.MouseEnter, findTextBox.MouseEnter, findLetBox.MouseEnter, findOkBut.MouseEnter, FindExitBut.MouseEnter,
        SubFindBut.MouseEnter, findsavebut.MouseEnter, findtickBut.MouseEnter, finduntickBut.MouseEnter, HideCk.MouseEnter, DeactivateCK.MouseEnter,
        helpBut.MouseEnter, tmaxbut.MouseEnter, Tminbut.MouseEnter, texitbut.MouseEnter, recentcBut.MouseEnter, recentsBut.MouseEnter,
        Panel4.MouseEnter, LettTopPosBox.MouseEnter, lettLeftPosBox.MouseEnter, PerdollarBox.MouseEnter, PointMessBox.MouseEnter,
        PointsOverBox.MouseEnter, TabOpt.Enter, TabOpt.MouseEnter, commaOpt.Enter, commaOpt.MouseEnter, browseBut.Enter, browseBut.MouseEnter,
        doExportBut.Enter, doExportBut.MouseEnter, filebox.Enter, filebox.MouseEnter, fontTextBox.MouseEnter, fontbut.MouseEnter,
        greetCk.MouseEnter, greetnameBox.MouseEnter, greetwordBox.MouseEnter, headck.Enter, headck.MouseEnter, importExitBut.Enter,
        importExitBut.MouseEnter, landscapeCk.MouseEnter, lettExitBut.MouseEnter, letterPrnBut.MouseEnter, saveBut.MouseEnter, showpointsCk.MouseEnter
        ' The help box shows the Tag of the control being entered.
        helpbox.Text = sender.tag
    End Sub

    Private Sub LettTopPosBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LettTopPosBox.KeyDown,
        lettLeftPosBox.KeyDown, greetwordBox.KeyDown, greetnameBox.KeyDown, PointsOverBox.KeyDown, PerdollarBox.KeyDown, PointMessBox.KeyDown
        ' Enter and the arrows move between the letter boxes.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            ' The tab order decides the next box, and with wrap on, Down from the last box goes
            ' back to the first; Up goes the other way.
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Val reads the leading number and Format "0" rounds it, so "12.6mm" becomes "13" and text
    ''' with no number becomes "0".
    ''' </summary>
    Private Sub LettTopPosBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettTopPosBox.Leave, lettLeftPosBox.Leave
        ' Offsets are whole numbers.
        sender.Text = Format(Val(sender.Text), "0")
    End Sub

    '--------------------------------------------------------------------------- find
    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click
        ' A find started here searches the whole file unless SubFindBut is used.
        subfind = 0
        ' The tool and list panels stay disabled, so only the find panel takes input until
        ' FindExitBut_Click turns them back on.
        toppanel.Enabled = False
        listPanel.Enabled = False
        findPanel.Visible = True
        findPanel.BringToFront()
        ' The spare and code boxes carry the names set up in AllSetup0, and the & makes 7 and 8
        ' their Alt keys.
        SpareCk.Text = "&7 " & Trim(AllSetup0.InvSpareName0)
        CodeCk.Text = "&8 " & Trim(AllSetup0.InvCodeName0)
        ' The old text is selected, so typing replaces it.
        findTextBox.SelectAll()
        findTextBox.Select()
    End Sub

    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Mode 1 needs text and letters, 2 text only, 3 letters only, 4 neither but a type or
    ''' e-mail filter, and 0 lists everything.
    ''' </summary>
    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click
        ' The find panel is closed first, so the list and tool panels are usable again when the
        ' list is rebuilt.
        FindExitBut_Click(sender, e)
        ' Both texts are trimmed and upper-cased, so a box holding only spaces counts as empty in
        ' the mode choice below.
        FindText = UCase(Trim(findTextBox.Text))
        findLett = UCase(Trim(findLetBox.Text))
        ' custtype stays 0 when neither option is checked, and emailtag stays 0 when neither
        ' e-mail box is ticked.
        custtype = 0
        If custOpt.Checked Then custtype = 1
        If suppOpt.Checked Then custtype = 2
        emailtag = 0
        If withAddCk.Checked Then emailtag = 1
        If emCk.Checked Then emailtag = 2
        CUSTfindList = 1
        ' For example, "SMITH" with no letters gives mode 2; both empty with suppOpt checked gives
        ' mode 4; both empty and no filter gives 0, the full list.
        If FindText <> "" And findLett = "" Then CUSTfindList = 2
        If findLett <> "" And FindText = "" Then CUSTfindList = 3
        If FindText = "" And findLett = "" Then
            If custtype > 0 Or emailtag > 0 Then CUSTfindList = 4 Else CUSTfindList = 0
        End If
        ' Only SubFindBut_Click passes SubFindBut as sender, so every other find restarts from the
        ' whole file.
        If sender IsNot SubFindBut Then subfind = 0
        custForm_VisibleChanged(0, e)
    End Sub

    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click
        ' Finds within the list shown, not the whole file (see finddatasub).
        subfind = 1
        ' SubFindBut is passed as sender so findOkBut_Click keeps subfind at 1.
        findOkBut_Click(SubFindBut, e)
    End Sub

    Private Sub findsavebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles findsavebut.Click
        ' Each tick is stored as "1" or "0" in CompSetup0.
        If FirstCk.Checked Then CompSetup0.findFirstName0 = "1" Else CompSetup0.findFirstName0 = "0"
        If NameCk.Checked Then CompSetup0.findName0 = "1" Else CompSetup0.findName0 = "0"
        If AddCk.Checked Then CompSetup0.findAddress0 = "1" Else CompSetup0.findAddress0 = "0"
        If cityCk.Checked Then CompSetup0.findCity0 = "1" Else CompSetup0.findCity0 = "0"
        If PostCk.Checked Then CompSetup0.findPostCode0 = "1" Else CompSetup0.findPostCode0 = "0"
        If PhCk.Checked Then CompSetup0.findPhone0 = "1" Else CompSetup0.findPhone0 = "0"
        If ContactCk.Checked Then CompSetup0.findContact0 = "1" Else CompSetup0.findContact0 = "0"
        If SpareCk.Checked Then CompSetup0.findSpare0 = "1" Else CompSetup0.findSpare0 = "0"
        If CodeCk.Checked Then CompSetup0.findCode0 = "1" Else CompSetup0.findCode0 = "0"
        If MobCk.Checked Then CompSetup0.findmob0 = "1" Else CompSetup0.findmob0 = "0"
        If EmailCk.Checked Then CompSetup0.findemail0 = "1" Else CompSetup0.findemail0 = "0"
        If noteCk.Checked Then CompSetup0.findnote0 = "1" Else CompSetup0.findnote0 = "0"
        If otherCk.Checked Then CompSetup0.findother0 = "1" Else CompSetup0.findother0 = "0"
        ' The whole CompSetup0 record is written to a file named after computer, so each computer
        ' keeps its own find ticks and letter settings.
        saveone("PhSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub findtickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findtickBut.Click, finduntickBut.Click
        ' Both buttons share this handler, and sender decides whether all thirteen boxes are
        ' ticked or cleared.
        Dim tick As Boolean = sender Is findtickBut
        For Each ck As CheckBox In New CheckBox() {FirstCk, NameCk, AddCk, cityCk, PostCk, PhCk, ContactCk, SpareCk, CodeCk, MobCk, EmailCk, noteCk, otherCk}
            ck.Checked = tick
        Next
    End Sub

    ''' <summary>
    ''' MouseUp is used rather than CheckedChanged, so setting the other box's Checked here does not
    ''' fire this handler again.
    ''' </summary>
    Private Sub HideCk_MouseUp(sender As Object, e As MouseEventArgs) Handles HideCk.MouseUp, DeactivateCK.MouseUp
        ' The two boxes stay alike; the list is rebuilt with or without the deactivated contacts.
        If sender Is HideCk Then DeactivateCK.Checked = HideCk.Checked Else HideCk.Checked = DeactivateCK.Checked
        If DeactivateCK.Checked Then DeactivateCK.BackColor = Color.Magenta Else DeactivateCK.BackColor = Color.Transparent
        HideCk.BackColor = DeactivateCK.BackColor
        ' Only a click on DeactivateCK reloads the list; a click on HideCk only mirrors the tick
        ' and colour.
        If sender Is DeactivateCK Then refreshBut_Click(Nothing, e)
    End Sub

    '--------------------------------------------------------------------------- item find
    Private Sub PartfindBut_Click(sender As Object, e As EventArgs) Handles PartfindBut.Click
        ' listPanel is disabled while the item find is open, which also stops Enter and
        ' double-clicks on the list.
        listPanel.Enabled = False
        partfindPanel.Visible = True
        partfindPanel.BringToFront()
        partfindbox.Select()
    End Sub

    Private Sub partfindexitbut_Click(sender As Object, e As EventArgs) Handles partfindexitbut.Click
        partfindPanel.Visible = False
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Counts, per customer, the invoices of each book (one prefix letter each) that hold the
    ''' item text, then lists those customers (mode 5) with the count.
    ''' </summary>
    Private Sub findpartOkBut_Click(sender As Object, e As EventArgs) Handles findpartOkBut.Click
        ' Blank item text beeps and searches nothing.
        If Trim(partfindbox.Text) = "" Then Beep() : Exit Sub
        Cursor = Cursors.WaitCursor
        LoadingLabel.Visible = True
        ' ReDim without Preserve clears every count before the books are scanned, sized to
        ' custaray0's bounds.
        ReDim tagcust(UBound(custaray0))
        ' Each character of the prefix box is one book; "AB" scans book A, then book B, both
        ' adding to the same counts, and a blank box scans none.
        For Each pre As Char In Trim(PrefixpartfindBox.Text)
            ' The item text is trimmed and upper-cased before each scan.
            LOADInvListFile(pre, UCase(Trim(partfindbox.Text)))
        Next
        LoadingLabel.Visible = False
        partfindexitbut_Click(sender, e)
        ' Mode 5 lists the customers counted in tagcust, and subfind 0 makes the rebuild start
        ' from the whole file.
        CUSTfindList = 5
        subfind = 0
        custForm_VisibleChanged(0, e)
        Cursor = Cursors.Default
    End Sub

    '--------------------------------------------------------------------------- add, change, delete
    Private Sub addbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addbut.Click
        ' listPanel stays disabled until ExitNewBut_Click or a new-record button closes the panel.
        listPanel.Enabled = False
        newIvPanel.Visible = True
        newIvPanel.BringToFront()
        newcustBut.Select()
    End Sub

    Private Sub ExitNewBut_Click(sender As Object, e As EventArgs) Handles ExitNewBut.Click
        newIvPanel.Visible = False
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes a "NEW NAME" record into the first free slot of the customer or supplier file and
    ''' opens it in custInputForm.
    ''' </summary>
    Private Sub newcustBut_Click(sender As Object, e As EventArgs) Handles newcustBut.Click, NewsuppBut.Click
        ' The panel is closed before the record is written, so the list is usable again whatever
        ' follows.
        ExitNewBut_Click(sender, e)
        CUSTNEW = 1
        ' H goes into Savenewcust as custendi; a 0 in H after the call stops here, before the
        ' input form opens.
        H = custendi
        If sender Is NewsuppBut Then
            Savenewcust("Snamedata.bw3", H, custrecnum, custln)
            custrec0.ActType0 = "1"
        Else
            Savenewcust("Anamedata.bw3", H, custrecnum, custln)
        End If
        If H = 0 Then Exit Sub
        ' credORcust follows the record type: 0 for a customer and 1 for a supplier, the same
        ' values the recent lists use.
        credORcust = Val(custrec0.ActType0)
        ' A new five-slot contact array (indices 0 to 4) means the new record starts with empty
        ' contact lines.
        contactaray0.cLine0 = New contactline(4) {}
        custInputForm.ShowDialog()
        ' CUSTNEW stays 1 only while custInputForm is open for the new record.
        CUSTNEW = 0
        Me.Activate()
        ' The refresh reloads both name files, so the new record appears in the list.
        refreshBut_Click(sender, e)
    End Sub

    Private Sub changebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles changebut.Click
        custlist.Select()
        ' custrecnum is cleared first, so when Selectbut_Click picks nothing the value stays below
        ' 2 and the change stops; record numbers 0 and 1 are never opened here.
        custrecnum = 0
        Selectbut_Click(sender, e)
        If custrecnum < 2 Then Exit Sub
        credORcust = Val(custrec0.ActType0)
        ' RecentListAadd reads custrec0 and custrecnum, so it must run after Selectbut_Click has
        ' filled them.
        RecentListAadd()
        CUSTNEW = 0
        custInputForm.ShowDialog()
        Me.Activate()
        refreshBut_Click(sender, e)
    End Sub

    Private Sub deletebut_Click(sender As Object, e As EventArgs) Handles deletebut.Click
        custlist.Focus()
        MsgBox("You can not Delete from the Phone Book" & Chr(13) & "as you must check that this Contact" & Chr(13) & "has no Invoices or Bills out standing." & Chr(13) & Chr(13) & "Deleting can be done from Invoicing or Creditors", vbInformation, " DELETE CONTACT ")
    End Sub

    '--------------------------------------------------------------------------- list tools
    Private Sub refreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshBut.Click
        ' The wait cursor covers the full reload and is put back once the handler returns.
        Me.Cursor = Cursors.WaitCursor
        ' custendi 0 makes VisibleChanged reload both name files.
        custendi = 0
        subfind = 0
        custForm_VisibleChanged(sender, e)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The list is virtual, so rows are reached by index up to VirtualListSize - 1; BeginUpdate and
    ''' EndUpdate hold the redraw until every row is selected.
    ''' </summary>
    Private Sub selectAllBut_Click(sender As Object, e As EventArgs) Handles selectAllBut.Click
        custlist.BeginUpdate()
        For I = 0 To custlist.VirtualListSize - 1
            custlist.Items(I).Selected = True
        Next
        custlist.EndUpdate()
        custlist.Focus()
    End Sub

    ''' <summary>
    ''' Shows the last invoice of the highlighted customer from the first book of the list.
    ''' </summary>
    Private Sub LastInvBut_Click(sender As Object, e As EventArgs) Handles LastInvBut.Click
        ' With no highlighted row there is no contact to look up.
        If custlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        With custtemparay0(custlist.FocusedItem.Index + 1)
            ' The book is the first letter of ivprelist0, and the appended "A" makes an empty list
            ' fall back to book A: "" gives "A", while "CB" gives "C".
            Dim book As String = Mid(Trim(ivCompSetup0.ivprelist0) & "A", 1, 1)
            ' Only a customer (ActType0 "0") with a non-zero lastinv0 and an invtop.iv3 file for
            ' that book gets past here.
            If .ActType0 <> "0" Or Val(.lastinv0) = 0 Or Not File.Exists(NetPath & book & "invtop.iv3") Then
                MsgBox("No invoice was found for " & Trim(.name0), vbInformation, "Last Invoice")
                Exit Sub
            End If
            ' The message below is built from IvTopRec0 and ivlist0 after this call.
            loadInvoice(book, Val(.lastinv0))
        End With
        Rub = "Invoice " & Trim(IvTopRec0.IPre0) & Trim(IvTopRec0.recordnum0) & "  " & Trim(IvTopRec0.IDay0) & "/" & Trim(IvTopRec0.IMonth0) & "/" & Trim(IvTopRec0.IYear0) & vbCr & Trim(IvTopRec0.name0) & vbCr
        ' Rows 1 to 80 of ivlist0 are scanned, and rows with a blank part name are skipped.
        For I = 1 To 80
            If Trim(ivlist0(I).partname0) <> "" Then Rub = Rub & Trim(ivlist0(I).Qty0) & "  " & Trim(ivlist0(I).partname0) & "  " & Trim(ivlist0(I).Sell0) & vbCr
        Next
        MsgBox(Rub & "Total " & Trim(IvTopRec0.invTotal0), vbInformation, "Last Invoice")
    End Sub

    Private Sub recentcBut_Click(sender As Object, e As EventArgs) Handles recentcBut.Click, recentsBut.Click
        ' Each button drops down its own list: customers or suppliers.
        If sender Is recentcBut Then recentcList.DroppedDown = True Else recentsList.DroppedDown = True
    End Sub

    Private Sub recentcList_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles recentcList.SelectionChangeCommitted, recentsList.SelectionChangeCommitted
        ' The first five characters hold the record number, e.g. "00042 - Smith" gives 42.
        custrecnum = Val((sender.SelectedItem.ToString + Space(5)).Substring(0, 5))
        ' A blank or non-numeric entry gives 0 and is ignored.
        If custrecnum = 0 Then Exit Sub
        ' credORcust is 0 for the customer list and 1 for the supplier list, and CUSTfindList 0
        ' brings back the full list before the reload.
        If sender Is recentcList Then credORcust = 0 Else credORcust = 1
        CUSTfindList = 0
        refreshBut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Puts the contact in custrec0 at the top of its recent list and saves the list.
    ''' </summary>
    Public Sub RecentListAadd()
        ' Customers (ActType0 "0") use recentcList, and every other type uses recentsList.
        Dim list As ComboBox = recentcList
        If custrec0.ActType0 <> "0" Then list = recentsList
        ' Nothing changes when the contact is already first, so reopening the same contact neither
        ' duplicates it nor rewrites the file.
        If list.Items.Count > 0 AndAlso Val(Mid(list.Items(0).ToString, 1, 5)) = custrecnum Then Exit Sub
        ' An entry is the five-digit number, " - " and the name; 42 and "Smith" give "00042 -
        ' Smith", which recentcList_SelectionChangeCommitted reads back from the first five
        ' characters.
        list.Items.Insert(0, Format(custrecnum, "00000") + " - " + Trim(custrec0.name0))
        ' The list keeps at most 20 entries; the oldest, now at index 20, drops off.
        If list.Items.Count > 20 Then list.Items.RemoveAt(20)
        ' Every entry is rewritten at its 1-based slot, padded or cut to the 35 characters passed
        ' to saveone; after the 8-character "00042 - " prefix, a name keeps at most 27 characters.
        For index As Integer = 1 To list.Items.Count
            If list Is recentcList Then
                rcb0.recentcust0 = (list.Items(index - 1).ToString + Space(35)).Substring(0, 35)
                saveone("recentCust" + computer + ".bw1", 20, index, 32, 35)
            Else
                rsb0.recentsupp0 = (list.Items(index - 1).ToString + Space(35)).Substring(0, 35)
                saveone("recentSupp" + computer + ".bw1", 20, index, 33, 35)
            End If
        Next
    End Sub

    Private Sub PhBox_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PhBox.MouseDoubleClick, mobbox.MouseDoubleClick, FaxBox.MouseDoubleClick
        ' The port and baud rate come from pinSetup0, and the number comes from whichever of the
        ' three boxes was double-clicked.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    '--------------------------------------------------------------------------- scroll buttons
    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        ' The scroll panel and openSBarBut stay opposite, so one of them is always shown after a
        ' click.
        scrollPanel.Visible = Not scrollPanel.Visible
        openSBarBut.Visible = Not scrollPanel.Visible
    End Sub

    ''' <summary>
    ''' Each scroll button moves the highlight as its key would.
    ''' </summary>
    Private Sub upBut_Click(sender As Object, e As EventArgs) Handles upBut.Click, DnBut.Click, PUpBut.Click, PDnBut.Click, PTopBut.Click, PBotBut.Click, LeftBut.Click, RighBut.Click
        ' An empty list has no row to move from.
        If custlist.VirtualListSize = 0 Then Exit Sub
        Dim n As Integer = custlist.FocusedItem.Index
        ' A page is the list's client height over 20 pixels per row, at least 1; a 410-pixel list
        ' pages by 20.
        Dim pg As Integer = Math.Max(1, custlist.ClientSize.Height \ 20)
        If sender Is upBut Or sender Is LeftBut Then n -= 1
        If sender Is DnBut Or sender Is RighBut Then n += 1
        If sender Is PUpBut Then n -= pg
        If sender Is PDnBut Then n += pg
        If sender Is PTopBut Then n = 0
        If sender Is PBotBut Then n = custlist.VirtualListSize - 1
        ' The new row is clamped into the list; PDn from row 95 of 100 with a page of 20 gives
        ' 115, which becomes 99.
        n = Math.Max(0, Math.Min(custlist.VirtualListSize - 1, n))
        ' Clearing the selection first leaves only the new row focused and selected, as a key
        ' press would.
        custlist.SelectedIndices.Clear()
        custlist.Items(n).Focused = True
        custlist.Items(n).Selected = True
        custlist.EnsureVisible(n)
        custlist.Focus()
        ' The timer is restarted so the detail boxes and memo follow the new row.
        Timer1.Enabled = True
    End Sub

    '--------------------------------------------------------------------------- other programs
    Private Sub setupBut_Click(sender As Object, e As EventArgs) Handles setupBut.Click, credBut.Click, abkbut.Click, pointbut.Click, pricebut.Click, ordbut.Click, invbut.Click, memoBut.Click
        ' Each button starts its own program through loadprogram, and exactly one of these tests
        ' matches a given sender.
        If sender Is setupBut Then loadprogram("designer.exe")
        If sender Is credBut Then loadprogram("creditors.exe")
        If sender Is abkbut Then loadprogram("Ledger.exe")
        If sender Is pointbut Then loadprogram("point.exe")
        If sender Is pricebut Then loadprogram("Stock.exe")
        If sender Is ordbut Then loadprogram("Order.exe")
        If sender Is invbut Then loadprogram("Invoice.exe")
        If sender Is memoBut Then loadprogram("MemoMail.exe")
    End Sub

    '--------------------------------------------------------------------------- e-mail
    ''' <summary>
    ''' E-mails the one contact in custrec0 through EmailForm, retrying until it is sent or
    ''' cancelled, then sends the copy to the sender when asked.
    ''' </summary>
    Sub EmailCust()
        EmailForm.lheadCk.Visible = True
        EmailForm.lheadCk.Checked = True
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) + " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) + " "
        ' When no sender address is set up, From falls back to HEAD0(6).
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        ' The address comes from custrec0, so the contact must be loaded before this is called.
        EmailForm.To = custrec0.email0
        EmailForm.Subject = "Mail From " + Trim(HEAD0(1).textdata0)
        ' The message body starts as six blank lines.
        EmailForm.Message = vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf
        Do
            ' Each pass reopens EmailForm with an empty HTML part and the text kept from a failed
            ' try.
            EmailForm.HTMLMessage = " "
            EmailForm.ShowDialog()
            Me.Activate()
            ' Cancel or Ignore ends without sending, and the attachments are dropped.
            If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
                notePanel.Visible = False
                EmailForm.Attachments = Nothing
                Exit Sub
            End If
            notePanel.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the note panel and wait cursor draw before the send blocks.
            Application.DoEvents()
            ' A True (non-zero) answer is a failed send.
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.ToTxt.Text, " ", EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
                MsgBox("ERROR in sending mail please check the " + Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
                notePanel.Visible = False
                Me.Cursor = Cursors.Default
                ' The typed text is carried into the next pass, so a failed send does not lose it.
                EmailForm.Message = EmailForm.MessageTxt.Text
            Else
                Exit Do
            End If
        Loop
        If EmailForm.copyCk.Checked Then
            ' The copy goes from the sender to the sender, with the contact's name and the subject
            ' after "(COPY) Sent:".
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) Sent: " + Trim(custrec0.name0) + " / " + EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
                MsgBox("ERROR in sending email 'COPY' please check " + Rub + " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
            End If
        End If
        ' The attachments are cleared, so the next e-mail starts with none.
        EmailForm.Attachments = Nothing
        notePanel.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    '--------------------------------------------------------------------------- printing
    ''' <summary>
    ''' Shows the pages of doctype in a preview, from which they can be printed.
    ''' </summary>
    Sub printdoc()
        ' The page handlers read J as the next row or contact (0 becomes 1) and pageNum as the
        ' page count.
        J = 0
        pageNum = 1
        ' Mono's preview ignores Landscape (its page is the paper's width by height), so a landscape
        ' letter turns the paper itself, for the preview and the printer alike.
        Dim paper As System.Drawing.Printing.PaperSize = PrintDocument1.PrinterSettings.DefaultPageSettings.PaperSize
        ' A landscape letter swaps the paper's width and height, so 827 by 1169 hundredths of an
        ' inch becomes 1169 by 827; every other document keeps the printer's default paper.
        PrintDocument1.DefaultPageSettings.PaperSize = If(doctype = 4 And landscapeCk.Checked, New System.Drawing.Printing.PaperSize(paper.PaperName, paper.Height, paper.Width), paper)
        Dim pv As New PrintPreviewDialog
        ' Mono keeps the last preview's controller on the document, so a second preview stays blank.
        PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
        ' Mono's preview Print button prints nothing: its tool bar's first button prints here.
        For Each bar As ToolBar In pv.Controls.OfType(Of ToolBar)()
            ' Every ToolBar among the preview's own controls gets previewPrint; a preview with
            ' none gets no handler.
            AddHandler bar.ButtonClick, AddressOf previewPrint
        Next
        pv.Document = PrintDocument1
        ' The size is set before maximising, so it is the size the window returns to when
        ' restored.
        pv.Size = New Size(900, 950)
        pv.WindowState = FormWindowState.Maximized
        pv.ShowDialog()
        ' The preview is disposed each time, so each print builds a new one with fresh handlers.
        pv.Dispose()
        Activate()
    End Sub

    Private Sub previewPrint(sender As Object, e As ToolBarButtonClickEventArgs)
        ' Only the first button prints; the other buttons keep their normal preview action.
        If CType(sender, ToolBar).Buttons.IndexOf(e.Button) <> 0 Then Exit Sub
        ' The preview left its own controller on the document and the page count at the end.
        J = 0
        pageNum = 1
        PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
        ' Print runs PrintPage again from the first page with the same doctype.
        PrintDocument1.Print()
    End Sub

    Private Sub printBut_Click(sender As Object, e As EventArgs) Handles printBut.Click
        custlist.Focus()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        CNT = 0
        ' The question is asked only with two or more rows selected; with one or none, every
        ' listed row prints.
        If custlist.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", vbQuestion + vbYesNo, "More than one Item was selected")
            ' MsgBox returns 6 for Yes, and any other answer is stored as 0, meaning print all
            ' rows.
            If CNT <> 6 Then CNT = 0
        End If
        If MsgBox("Do you wish to Include Contacts as well", vbQuestion + vbYesNo, "Include Contacts") = vbYes Then prContact = 1 Else prContact = 0
        Rub = InputBox("Layout:" & vbCr & "0 = addresses, e-mail and numbers" & vbCr & "1 = e-mail, fax, mobile and phone" & vbCr & "2 = address, mobile and phone" & vbCr & "3 = address and numbers", "Print List", "0")
        ' Cancel returns an empty string and stops here.
        If Rub = "" Then Exit Sub
        ' Any other text is read by Val and clamped to 0 through 3, so "7" gives 3 and "x" gives
        ' 0.
        P = Math.Max(0, Math.Min(3, CInt(Val(Rub))))
        doctype = 2
        printdoc()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Exactly one handler draws the page, chosen by doctype.
        If doctype = 2 Then printlist(e)
        If doctype = 3 Then stickerprint(e)
        If doctype = 4 Then letterprint(e)
        If doctype = 5 Then printcard(e)
        ' pageNum is 0 once a handler has printed its last page, and any other value asks for
        ' another page.
        e.HasMorePages = pageNum <> 0
    End Sub

    Sub PrintTopBox(e As Object, captions As String)
        Dim Z As Integer
        PDrawWidth = 0.5
        PrintRectangle(e, 25, 10, 740, 48, 0, 5)
        PFontName = "times new roman"
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        ' The title is centred on x 395 by taking off half its width, so a 200-wide title starts
        ' at 295.
        Z = TextWidth(e, captions)
        PrintText(e, captions, 395 - Z / 2, 18, True)
        PFontSize = 8
        PFontBold = False
        PrintText(e, Trim(HEAD0(1).textdata0), 35, 42, True)
        PrintText(e, Format(Now, "Long Date"), 755, 42, False)
        ' Str puts a space before a positive number, giving "PAGE 1".
        PrintText(e, "PAGE" & Str(pageNum), 35, 11, True)
    End Sub

    ''' <summary>
    ''' One page of the list in layout P; pageNum tells PrintPage whether another follows.
    ''' </summary>
    Sub printlist(e As Object)
        Dim T As Integer
        ' A J of 0 from printdoc means start at row 1; later pages carry on from the row where the
        ' last page stopped.
        If J = 0 Then J = 1
        ' Any error jumps to fail, which reports the row and sets pageNum to 0, so printing stops
        ' rather than asking for more pages.
        On Error GoTo fail
        ' CNT 6 (Yes to selected only) puts "Selected" before the title.
        If CNT = 6 Then PrintTopBox(e, "Selected " + BCaseF(LCase(Trim(toplabel.Text)))) Else PrintTopBox(e, BCaseF(LCase(Trim(toplabel.Text))))
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        T = 75
        Do Until J > custtempendi
            ' With CNT 6 only selected rows print; J is 1-based and the list items are 0-based.
            If CNT <> 6 OrElse custlist.Items(J - 1).Selected Then PrintListLine(e, T, J)
            J += 1
            ' A page ends once T passes 1050 with rows still left; pageNum goes up so PrintPage
            ' asks for another page, and J already points at the next row.
            If T > 1050 And J <= custtempendi Then
                pageNum += 1
                PrintText(e, "*** MORE ON NEXT PAGE ***", 30, T + 10, True)
                Exit Sub
            End If
        Loop
        ' Reaching here means every row is done, and pageNum 0 ends the document.
        pageNum = 0
        PFontBold = True
        If CNT = 6 Then Rub = "Total Listed =" & Str(custlist.SelectedIndices.Count) Else Rub = "Total Listed =" & Str(custtempendi)
        PrintText(e, Rub, 300, T + 10, False)
        PFontBold = False
        Exit Sub
fail:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub


    ''' <summary>
    ''' One contact's card from custrec0, its contacts, memo and notes, in the list's long layout
    ''' (row 0 of custtemparay0, which the list never shows, holds it).
    ''' </summary>
    Sub printcard(e As Object)
        Dim T As Integer = 75
        PrintTopBox(e, Trim(custrec0.name0) & "  " & Trim(custrec0.first0))
        PFontName = "Arial"
        PFontSize = 8
        ' PrintListLine takes a row index, so the card's record is copied into row 0 first.
        custtemparay0(0) = custrec0
        ' P 0 with prContact 1 gives the long layout with contacts; printBut_Click sets both again
        ' before its own list.
        P = 0 : prContact = 1
        PrintListLine(e, T, 0)
        T += 10
        TextLongprint(e, "Memo: " & Trim(memo0.TextMemo0), 730, 30, T, 3, 13)
        T += 10
        TextLongprint(e, Trim(notes0.TextNotes0), 730, 30, T, 60, 13)
        ' A card is a single page.
        pageNum = 0
    End Sub

    Sub printcust()
        doctype = 5
        printdoc()
    End Sub

    '--------------------------------------------------------------------------- stickers
    Private Sub stickerbut_Click(sender As Object, e As EventArgs) Handles stickerbut.Click
        ' Stickerform builds Sticker0 from the selected rows and then calls printstickers, so at
        ' least one row must be selected.
        If custlist.SelectedIndices.Count < 1 Then Beep() : Exit Sub
        Stickerform.ShowDialog()
        Activate()
    End Sub

    ''' <summary>
    ''' Prints Sticker0(1 .. stickercount), filled by Stickerform.
    ''' </summary>
    Sub printstickers()
        doctype = 3
        printdoc()
    End Sub

    '--------------------------------------------------------------------------- letters
    Private Sub letterbut_Click(sender As Object, e As EventArgs) Handles letterbut.Click
        listPanel.Enabled = False
        letterPanel.Visible = True
        letterPanel.BringToFront()
        letterPrnBut.Select()
    End Sub

    Private Sub lettExitBut_Click(sender As Object, e As EventArgs) Handles lettExitBut.Click
        letterPanel.Visible = False
        listPanel.Enabled = True
        custlist.Focus()
    End Sub

    Private Sub fontbut_Click(sender As Object, e As EventArgs) Handles fontbut.Click
        ' Unlike Stickerform's font button, the chosen size is kept here; saveBut_Click and
        ' letterprint read it back from fontTextBox.Font.
        FontDialog1.Font = fontTextBox.Font
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            fontTextBox.Font = FontDialog1.Font
            fontTextBox.Text = FontDialog1.Font.Name
        End If
    End Sub

    ''' <summary>
    ''' The two ticks' Click events also come here, so the panel colours follow them.
    ''' </summary>
    Private Sub landscapeCk_CheckedChanged(sender As Object, e As EventArgs) Handles landscapeCk.CheckedChanged, greetCk.Click, showpointsCk.Click
        ' The greeting and points boxes are only used while their tick is on.
        greetingPanel.BackColor = If(greetCk.Checked, Color.Honeydew, Color.Transparent)
        pointPanel.BackColor = If(showpointsCk.Checked, Color.Honeydew, Color.Transparent)
    End Sub

    Private Sub saveBut_Click(sender As Object, e As EventArgs) Handles saveBut.Click
        CompSetup0.fontLettName0 = fontTextBox.Font.Name
        ' The size is rounded to a whole number: 10.5 is saved as "10" and 11.5 as "12".
        CompSetup0.lettfontsize0 = CInt(fontTextBox.Font.Size).ToString
        If fontTextBox.Font.Bold Then CompSetup0.lettfontBold0 = "1" Else CompSetup0.lettfontBold0 = "0"
        If fontTextBox.Font.Italic Then CompSetup0.lettfontItalic0 = "1" Else CompSetup0.lettfontItalic0 = "0"
        If landscapeCk.Checked Then CompSetup0.LettLandscape0 = "1" Else CompSetup0.LettLandscape0 = "0"
        CompSetup0.letTOPaline0 = Trim(LettTopPosBox.Text)
        CompSetup0.letLEFTaline0 = Trim(lettLeftPosBox.Text)
        If greetCk.Checked Then CompSetup0.showGreet0 = "1" Else CompSetup0.showGreet0 = "0"
        CompSetup0.greetWord0 = greetwordBox.Text
        CompSetup0.greetName0 = greetnameBox.Text
        If showpointsCk.Checked Then CompSetup0.showPoints0 = "1" Else CompSetup0.showPoints0 = "0"
        CompSetup0.StartPoints0 = Trim(PointsOverBox.Text)
        CompSetup0.PointsPerDoll0 = Trim(PerdollarBox.Text)
        CompSetup0.Pointsmessage0 = PointMessBox.Text
        saveone("PhSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub letterPrnBut_Click(sender As Object, e As EventArgs) Handles letterPrnBut.Click
        ' Letters go only to selected rows, one page each.
        If custlist.SelectedIndices.Count < 1 Then Beep() : Exit Sub
        doctype = 4
        printdoc()
    End Sub

    ''' <summary>
    ''' One letter page for the J-th selected contact: the name and address block, the greeting
    ''' and the points message, in the letter font at the top/left offsets.
    ''' </summary>
    Sub letterprint(e As Object)
        Dim T, L, AC, lh As Integer
        If J = 0 Then J = 1
        ' J counts the selected contacts from 1, SelectedIndices is 0-based and custtemparay0 is
        ' 1-based, so a first selected item at index 4 gives row 5.
        AC = custlist.SelectedIndices(J - 1) + 1
        PFontName = fontTextBox.Font.Name
        PFontSize = CInt(fontTextBox.Font.Size)
        PFontBold = fontTextBox.Font.Bold
        PFontItalic = fontTextBox.Font.Italic
        ' lh is the height of "Ag" in the letter font and serves as one line's step.
        lh = CInt(TextHeight(e, "Ag"))
        ' The top and left offsets come from the boxes as typed, and text with no number gives 0.
        T = Val(LettTopPosBox.Text)
        L = Val(lettLeftPosBox.Text)
        With custtemparay0(AC)
            ' Trimming twice means a missing first name leaves no leading space.
            Rub = Trim(Trim(.first0) & " " & Trim(.name0))
            PrintText(e, Rub, L, T, True) : T += lh
            ' The contact line takes a line only when there is one.
            If Trim(.contact0) <> "" Then PrintText(e, Trim(.contact0), L, T, True) : T += lh
            PrintText(e, Trim(.add0), L, T, True) : T += lh
            ' Three line heights after the city leave two blank lines before the greeting.
            PrintText(e, Trim(.city0) & "  " & Trim(.post0), L, T, True) : T += lh * 3
            If greetCk.Checked Then
                ' With no first name, the greeting uses greetnameBox, so "Dear" and "Customer"
                ' give "Dear Customer,".
                If Trim(.first0) = "" Then Rub = Trim(greetnameBox.Text) Else Rub = Trim(.first0)
                PrintText(e, Trim(greetwordBox.Text) & " " & Rub & ",", L, T, True) : T += lh * 2
            End If
            ' The points line prints only when its tick is on and the balance reaches
            ' PointsOverBox; 250 points at 100 per dollar print "250 points, worth" followed by
            ' 2.5 in the local currency format.
            If showpointsCk.Checked And Val(.pointBAL0) >= Val(PointsOverBox.Text) Then
                Rub = Trim(PointMessBox.Text) & " " & Format(Val(.pointBAL0), "0") & " points, worth " & Format(Val(.pointBAL0) / Val(PerdollarBox.Text), "c")
                PrintText(e, Rub, L, T, True)
            End If
        End With
        J += 1
        ' After the last selected contact pageNum goes to 0; otherwise another page follows for
        ' the next contact.
        If J > custlist.SelectedIndices.Count Then pageNum = 0 Else pageNum += 1
    End Sub

    '--------------------------------------------------------------------------- import / export
    Private Sub ImExportBut_Click(sender As Object, e As EventArgs) Handles ImExportBut.Click
        ' Yes imports, No opens the export panel, and Cancel does nothing.
        Select Case MsgBox("Press YES to Import contacts" & Chr(13) & "Press NO to Export the listed contacts", vbQuestion + vbYesNoCancel, "Import / Export")
            Case MsgBoxResult.Yes
                Importform.ShowDialog()
                ' The lists are reloaded after an import, so the imported contacts show.
                refreshBut_Click(sender, e)
            Case MsgBoxResult.No
                listPanel.Enabled = False
                exportPanel.Visible = True
                exportPanel.BringToFront()
                doExportBut.Select()
        End Select
    End Sub

    Private Sub importExitBut_Click(sender As Object, e As EventArgs) Handles importExitBut.Click
        exportPanel.Visible = False
        listPanel.Enabled = True
        custlist.Focus()
    End Sub

    Private Sub browseBut_Click(sender As Object, e As EventArgs) Handles browseBut.Click
        SaveFileDialog.FileName = Trim(filebox.Text)
        ' Only an OK answer replaces the file name.
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then filebox.Text = SaveFileDialog.FileName
    End Sub

    ''' <summary>
    ''' Writes the selected contacts (all listed ones when one or none is selected), one line
    ''' each, split by tabs or commas.
    ''' </summary>
    Private Sub doExportBut_Click(sender As Object, e As EventArgs) Handles doExportBut.Click
        Dim sep As String = If(TabOpt.Checked, vbTab, ",")
        Dim n As Integer = 0
        ' False overwrites any existing file, and Using closes the writer even when a write fails.
        Using sw As New StreamWriter(Trim(filebox.Text), False)
            If headck.Checked Then sw.WriteLine(String.Join(sep, {"Number", "Name", "First", "Contact", "Address", "City", "Postcode", "Phone", "Mobile", "Fax", "Email", "Code", "Spare"}))
            For I = 1 To custtempendi
                ' With one or no row selected, every listed row is written; with two or more, only
                ' the selected ones.
                If custlist.SelectedIndices.Count > 1 AndAlso Not custlist.SelectedIndices.Contains(I - 1) Then Continue For
                With custtemparay0(I)
                    ' Val and Format drop leading zeros and spaces from the number, so "00042"
                    ' gives "42".
                    Dim f() As String = {Format(Val(.custnum0), "0"), .name0, .first0, .contact0, .add0, .city0, .post0, .ph0, .MOB0, .fax0, .email0, .code0, .spare10}
                    For k As Integer = 0 To f.Length - 1
                        f(k) = Trim(f(k))
                        ' With commas as separators, a field that holds a comma is put in double
                        ' quotes.
                        If sep = "," And InStr(f(k), ",") > 0 Then f(k) = """" & f(k) & """"
                    Next
                    sw.WriteLine(String.Join(sep, f))
                End With
                ' n counts the rows written, for the message below.
                n += 1
            Next
        End Using
        MsgBox(n.ToString & " Contacts have been Exported to " & Trim(filebox.Text), vbInformation, "Export")
        importExitBut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' DialogResult is set only while it is still None, so a result set before the hide is
        ' kept.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
