Imports System.IO
Imports System.Drawing.Printing

''' <summary>
''' The parts of one stock file (FILENAME) in Listall: row i is parttemp0(i + 1). selectOpt says
''' what Enter or a double click does: 0 price list, 1 buy price update one by one, 2 add
''' received stock, 3 stock take, 4 copy one by one into TOFILENAME. The labels show the
''' highlighted part; a click on one changes that value on every selected part.
''' </summary>
Partial Class listForm
    ''' <summary>
    ''' The 1-based place of the next row (ListPage) or label (LabelsPage) to print, carried from
    ''' one page to the next. printtype and BeginPrint set it back to 1.
    ''' </summary>
    Private pageRow As Integer
    ''' <summary>
    ''' Counts the pages of the current run. Header puts the letterhead only on page 1, and puts the
    ''' number on every page.
    ''' </summary>
    Private pageNo As Integer
    ''' <summary>The report of the print menu: 1 list, 2 prices + note, 3 markup, 4 stock value,
    ''' 5 total value, 6 re-order, 7 dead stock, 10 stock difference, 11 client price list,
    ''' 12 part details, 13 sales list, 14 month spread, 16 category GP, 17/18 supplier sales.</summary>
    Private report As Integer
    ''' <summary>The page of hot keys showing (m1-m4 set 0-3).</summary>
    Private hotmenu As Integer

    ''' <summary>
    ''' Sets up the list columns, ties the 40 hot key buttons to one handler and restores the saved
    ''' find ticks.
    ''' </summary>
    Private Sub listForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Listall.Columns.Clear()
        For Each col As String In New String() {"Part Number", "Description", "Catalogue", "Group", "In Stock", "Retail", "Note"}
            ' Description and Note get 260 pixels and the other columns 110. The column order
            ' matches the strings that Listall_RetrieveVirtualItem builds.
            Listall.Columns.Add(col, IIf(col = "Description" Or col = "Note", 260, 110))
        Next
        For n As Integer = 1 To 40
            ' Buttons b1 to b40 share HotKey_Click, which reads the number out of the button's
            ' name to choose the hot key record.
            AddHandler HotKeyPanel.Controls("b" & n.ToString).Click, AddressOf HotKey_Click
        Next
        ' The find ticks saved by savebut ("0"/"1"); a file that never saved them keeps the defaults.
        If InStr("01", CompSetup0.findpartnum0) > 0 Then
            ' This order must match FindTicks and savebut's t(), because index n pairs each saved
            ' value with its box.
            Dim saved() As String = {CompSetup0.findpartnum0, CompSetup0.finddescrip0, CompSetup0.findcatalog0, CompSetup0.findgroup0, CompSetup0.findbackord0, CompSetup0.findbuild0, CompSetup0.findlink0, CompSetup0.findreord0, CompSetup0.findcat0, CompSetup0.findsupp0}
            For n As Integer = 0 To 9
                FindTicks()(n).Checked = (saved(n) = "1")
            Next
        End If
    End Sub

    Private Function FindTicks() As CheckBox()
        ' The order of these ten boxes is the contract between listForm_Load and savebut_Click:
        ' position n is the same find flag in both.
        Return New CheckBox() {partnumCk, descripCk, catalogCk, groupCk, BackOrderCk, BuildCk, linkCk, reordCk, catck, suppck}
    End Function

    ''' <summary>
    ''' Keeps the find ticks in this computer's StkSetup file.
    ''' </summary>
    Private Sub savebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebut.Click
        ' IIf returns an Object, so ToString turns "1" or "0" into the String that ConvertAll
        ' needs.
        Dim t() As String = Array.ConvertAll(FindTicks(), Function(c As CheckBox) IIf(c.Checked, "1", "0").ToString)
        CompSetup0.findpartnum0 = t(0) : CompSetup0.finddescrip0 = t(1) : CompSetup0.findcatalog0 = t(2) : CompSetup0.findgroup0 = t(3)
        CompSetup0.findbackord0 = t(4) : CompSetup0.findbuild0 = t(5) : CompSetup0.findlink0 = t(6) : CompSetup0.findreord0 = t(7)
        CompSetup0.findcat0 = t(8) : CompSetup0.findsupp0 = t(9)
        ' Only the ten find fields change. Every other CompSetup0 field goes back to the file as
        ' it stands in memory.
        saveone("StkSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    ''' <summary>
    ''' A hot key finds its text (finddata0) in the whole file, in the fields it ticks.
    ''' </summary>
    Private Sub HotKey_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The key number comes from the button's name plus the page: for "b17" with hotmenu 1, Mid
        ' gives "17" and the record is 17 + 40 = 57.
        Dim h As hotkey = hotkey0(CInt(Val(Mid(CType(sender, Control).Name, 2))) + hotmenu * 40)
        findBox.Text = Trim(h.finddata0)
        ' Only the first four find flags are set here. The filter ticks keep whatever they held.
        partnumCk.Checked = (h.findpartnum0 = "1") : descripCk.Checked = (h.findpartdes0 = "1")
        catalogCk.Checked = (h.findpartcatalog0 = "1") : groupCk.Checked = (h.findpartgroup0 = "1")
        ' Passing Findallbut as the sender makes the search cover all of part0, not just the
        ' listed parts.
        Findallbut_Click(Findallbut, e)
    End Sub

    ''' <summary>
    ''' m1-m4 turn to a page of 40 hot keys (records 1-40, 41-80, 81-120, 121-160); records
    ''' 161-164 hold the menu captions.
    ''' </summary>
    Private Sub m1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m1.Click, m2.Click, m3.Click, m4.Click
        ' "m3" gives 3 - 1 = 2, the page of records 81 to 120.
        hotmenu = CInt(Val(Mid(CType(sender, Control).Name, 2))) - 1
        FillHotKeys()
    End Sub

    Private Sub FillHotKeys()
        For n As Integer = 1 To 40
            ' The hot keys must be loaded first: the captions come from hotkey0 at n + hotmenu *
            ' 40.
            HotKeyPanel.Controls("b" & n.ToString).Text = Trim(hotkey0(n + hotmenu * 40).caption0)
        Next
        For n As Integer = 1 To 4
            HotKeyPanel.Controls("m" & n.ToString).Text = Trim(hotkey0(160 + n).caption0)
        Next
    End Sub

    Private Sub HotkeyExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HotkeyExit.Click
        HotKeyPanel.Visible = False
    End Sub

    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        scrollPanel.Visible = Not scrollPanel.Visible
    End Sub

    ''' <summary>
    ''' The scroll bar's buttons move the highlight: a row, a page, or to the top or bottom.
    ''' </summary>
    Private Sub Scroll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upBut.Click, DnBut.Click, PUpBut.Click, PDnBut.Click, PTopBut.Click, PBotBut.Click
        ' With an empty list there is no row to select, and the clamp below would come out at -1.
        If temparayENDI = 0 Then Exit Sub
        ' Rows per page are taken as the list height over 18 pixels, and never less than 1: a
        ' 400-pixel list gives 22.
        Dim pageRows As Integer = Math.Max(Listall.ClientSize.Height \ 18, 1)
        ' Top and bottom move by the whole count, so the clamp lands them on the first or last
        ' row.
        Dim moves As New Dictionary(Of Object, Integer) From {{upBut, -1}, {DnBut, 1}, {PUpBut, -pageRows}, {PDnBut, pageRows}, {PTopBut, -temparayENDI}, {PBotBut, temparayENDI}}
        ' listnum is 1-based and the list is 0-based. For listnum 5, page down 22 and 20 parts:
        ' min(max(4 + 22, 0), 19) = 19, the last row.
        Dim n As Integer = Math.Min(Math.Max(listnum - 1 + moves(sender), 0), temparayENDI - 1)
        ' Clearing first leaves only this row selected. The selection change then sets listnum and
        ' fills the labels.
        Listall.SelectedIndices.Clear()
        Listall.SelectedIndices.Add(n)
        Listall.EnsureVisible(n)
    End Sub

    ''' <summary>
    ''' On show: the parts of part0 (loaded by priceform) go into parttemp0, sorted by part
    ''' number; the hot keys of FILENAME.Pbh show when showHkey0 is "1".
    ''' </summary>
    Private Sub listForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged fires on hiding too, and then there is nothing to refresh.
        If Not Me.Visible Then Exit Sub
        ' No wider than the screen, as Windows keeps it, so the Find bar's left end stays in view.
        If Width > Screen.PrimaryScreen.WorkingArea.Width Then SetBounds(0, Top, Screen.PrimaryScreen.WorkingArea.Width, Height)
        ' The list is rebuilt from part0 each time the form shows, so changes that priceform made
        ' there appear.
        FillFromPart0()
        Dim what() As String = {"Price List", "Buy Price Update 1 by 1 (" & PartUpPer.ToString & "%) - Enter on a part", "Add Received Stock - Enter on a part", "Stock Take - Enter on a part", "Copy 1 by 1 to " & TOFILENAME & " - Enter on a part"}
        ' selectOpt is clamped to 0 to 4, so -1 shows the price list title and 7 the copy title.
        toplabel.Text = FILENAME & "  " & what(Math.Min(Math.Max(selectOpt, 0), 4))
        Me.Text = "Stock - " & FILENAME
        HotKeyPanel.Visible = (CompSetup0.showHkey0 = "1")
        If HotKeyPanel.Visible Then
            ' Hot keys are read from the file only when the panel shows, and before FillHotKeys,
            ' which needs them.
            Loadhotkeys(FILENAME & ".Pbh", 0, hotkeyln)
            FillHotKeys()
        End If
    End Sub

    Public Sub FillFromPart0()
        ' The new array drops the old list. The 500 spare entries leave room, and index 0 stays
        ' unused so row i is entry i + 1.
        ReDim parttemp0(partarayENDI + 500)
        temparayENDI = 0
        For n As Integer = 1 To partarayENDI
            ' Skips records whose part number is blank or starts with a NUL, so they never reach
            ' the list.
            If Trim(part0(n).partnum0) <> "" And Mid(Trim(part0(n).partnum0), 1, 1) <> Chr(0) Then
                temparayENDI = temparayENDI + 1
                parttemp0(temparayENDI) = part0(n)
            End If
        Next
        ' A list of 0 or 1 parts needs no sort. The order comes from Partrec.ToString.
        If temparayENDI > 1 Then ArraySort(parttemp0, 1, 1, temparayENDI)
        ShowList()
    End Sub

    ''' <summary>
    ''' Listall is virtual: it holds only a count and asks Listall_RetrieveVirtualItem for each row
    ''' it draws.
    ''' </summary>
    Private Sub ShowList()
        Listall.SelectedIndices.Clear()
        Listall.VirtualListSize = temparayENDI
        ' Invalidate drops rows already drawn from the old array.
        Listall.Invalidate()
        CountLabel.Text = temparayENDI.ToString
        ' Selecting row 0 fires the selection change, which sets listnum and fills the labels.
        If temparayENDI > 0 Then Listall.SelectedIndices.Add(0)
    End Sub

    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem
        ' ItemIndex is 0-based while parttemp0 starts at 1.
        Dim p As Partrec = parttemp0(e.ItemIndex + 1)
        Dim price As Decimal = Val(p.Retail0)
        ' With TaxCk ticked, the Retail column shows the price less the tax that GetTaxF works
        ' out.
        If TaxCk.Checked Then price -= GetTaxF(Val(p.cost0), price, Val(p.tax0), Val(p.TaxBeforMarkup0))
        e.Item = New ListViewItem(New String() {Trim(p.partnum0), Trim(p.partname0), Trim(p.catalogNum0), Trim(p.groupNam0), Trim(p.Stock0), Format(price, "0.00"), Trim(p.partnote0)})
    End Sub

    ''' <summary>
    ''' Shows the highlighted part in the labels (listnum is its place in parttemp0).
    ''' </summary>
    Private Sub Listall_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.SelectedIndexChanged
        ' The event also fires when the selection empties. The labels then keep the last part.
        If Listall.SelectedIndices.Count = 0 Then Exit Sub
        ' With several rows selected, the labels show the first entry of SelectedIndices.
        listnum = Listall.SelectedIndices(0) + 1
        Dim p As Partrec = parttemp0(listnum)
        BuyLabel.Text = Trim(p.buy0) : costLabel.Text = Trim(p.cost0) : taxLabel.Text = Trim(p.tax0)
        wsaleLabel.Text = Trim(p.wholeSale0) : bulkLabel.Text = Trim(p.Bulk0) : tradeLabel.Text = Trim(p.Trade0) : retailLabel.Text = Trim(p.Retail0)
        PackLabel.Text = Trim(p.PerPack0) : NormLabel.Text = Trim(p.NormHeld0) : ReorderLabel.Text = Trim(p.ReOrderAt0)
        OrderLabel.Text = Trim(p.OnOrder0) : bkorderLabel.Text = Trim(p.backord0)
        HeightLabel.Text = Trim(p.Height0) : WidthLabel.Text = Trim(p.Width0) : DepthLabel.Text = Trim(p.Thick0) : WeightLabel.Text = Trim(p.Weight0)
        messageLabel.Text = Trim(p.partnote0)
        catLabel.Text = Trim(p.categoryNum0) : suppLabel.Text = Trim(p.SuppAct0)
        If viewPicCk.Checked Then ShowPicture(p)
    End Sub

    Private Sub ShowPicture(ByVal p As Partrec)
        PictureBox1.Image = Nothing
        ' A blank name or a missing file leaves the picture empty, but the panel still shows.
        If Trim(p.partpict0) <> "" AndAlso File.Exists(NetPath & Trim(p.partpict0)) Then
            ' The file is opened read-only.
            Using fs As New FileStream(NetPath & Trim(p.partpict0), FileMode.Open, FileAccess.Read)
                PictureBox1.Image = Image.FromStream(fs)
            End Using
        End If
        picturePanel.Visible = True
        picturePanel.BringToFront()
    End Sub

    Private Sub viewPicCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles viewPicCk.CheckedChanged
        ' Unticking hides the picture. Ticking shows it for the highlighted part, but only once a
        ' part has been highlighted.
        picturePanel.Visible = viewPicCk.Checked
        If viewPicCk.Checked And listnum > 0 Then ShowPicture(parttemp0(listnum))
    End Sub

    Private Sub TaxCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaxCk.CheckedChanged
        ' Redrawing makes Listall_RetrieveVirtualItem work each price out again, with or without
        ' tax.
        Listall.Invalidate()
    End Sub

    ''' <summary>
    ''' Writes a value into the named field of parttemp0(n) and its record in FILENAME.Pbr; price
    ''' changes are date stamped unless chDatePrice0, quantity changes unless chDateQTY0.
    ''' </summary>
    Private Sub SavePart(ByVal n As Integer, ByVal field As String, ByVal value As String)
        ' Partrec is a Structure, so p is a copy. The change reaches the list, partrec0, the file
        ' and part0 only through the assignments below.
        Dim p As Partrec = parttemp0(n)
        Dim qty As Boolean = False
        ' The seven price fields and the note count as price changes. Every other field name
        ' counts as a quantity.
        Select Case field
            Case "buy0" : p.buy0 = value
            Case "cost0" : p.cost0 = value
            Case "tax0" : p.tax0 = value
            Case "wholeSale0" : p.wholeSale0 = value
            Case "Bulk0" : p.Bulk0 = value
            Case "Trade0" : p.Trade0 = value
            Case "Retail0" : p.Retail0 = value
            Case "partnote0" : p.partnote0 = value
            Case Else
                qty = True
                If field = "PerPack0" Then p.PerPack0 = value
                If field = "NormHeld0" Then p.NormHeld0 = value
                If field = "ReOrderAt0" Then p.ReOrderAt0 = value
                If field = "OnOrder0" Then p.OnOrder0 = value
                If field = "backord0" Then p.backord0 = value
                If field = "Height0" Then p.Height0 = value
                If field = "Width0" Then p.Width0 = value
                If field = "Thick0" Then p.Thick0 = value
                If field = "Weight0" Then p.Weight0 = value
                If field = "Stock0" Then p.Stock0 = value
        End Select
        ' A note change never stamps the date.
        If field <> "partnote0" Then
            ' A setting of "1" turns stamping off. Otherwise PartDate0 gets the month and year.
            If (qty And AllSetup0.chDateQTY0 <> "1") Or (Not qty And AllSetup0.chDatePrice0 <> "1") Then p.PartDate0 = Format(Month(Now), "00") & "-" & Mid(Trim(Str(Year(Now))), 3, 2)
        End If
        parttemp0(n) = p
        partrec0 = p
        ' The part goes back to its own record in FILENAME.Pbr.
        saveone(FILENAME & ".Pbr", 0, CInt(Val(p.recordNum0)), 1, partln)
        ' part0 changes only for a record within the loaded range. That keeps priceform's array
        ' and the next FillFromPart0 in step with the file.
        If Val(p.recordNum0) <= partarayENDI Then part0(CInt(Val(p.recordNum0))) = p
    End Sub

    ''' <summary>
    ''' Each value label edits its own field. qutstockbut edits Stock0 and messbut the note.
    ''' </summary>
    Private Sub ValueLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuyLabel.Click, costLabel.Click, taxLabel.Click, wsaleLabel.Click, bulkLabel.Click, tradeLabel.Click, retailLabel.Click, PackLabel.Click, NormLabel.Click, ReorderLabel.Click, OrderLabel.Click, bkorderLabel.Click, HeightLabel.Click, WidthLabel.Click, DepthLabel.Click, WeightLabel.Click, messageLabel.Click, qutstockbut.Click, messbut.Click
        If Listall.SelectedIndices.Count = 0 Then Exit Sub
        Dim fields As New Dictionary(Of Object, String) From {{BuyLabel, "buy0"}, {costLabel, "cost0"}, {taxLabel, "tax0"}, {wsaleLabel, "wholeSale0"}, {bulkLabel, "Bulk0"}, {tradeLabel, "Trade0"}, {retailLabel, "Retail0"}, {PackLabel, "PerPack0"}, {NormLabel, "NormHeld0"}, {ReorderLabel, "ReOrderAt0"}, {OrderLabel, "OnOrder0"}, {bkorderLabel, "backord0"}, {HeightLabel, "Height0"}, {WidthLabel, "Width0"}, {DepthLabel, "Thick0"}, {WeightLabel, "Weight0"}, {messageLabel, "partnote0"}, {messbut, "partnote0"}, {qutstockbut, "Stock0"}}
        Dim field As String = fields(sender)
        ' The default answer is the label's text. For qutstockbut it is the highlighted part's
        ' stock, since the button shows a caption instead.
        Dim value As String = InputBox("New value for the " & Listall.SelectedIndices.Count.ToString & " selected part(s)", "Change " & field, IIf(sender Is qutstockbut, Trim(parttemp0(listnum).Stock0), CType(sender, Control).Text))
        ' Cancel or an empty answer leaves every part as it was.
        If value = "" Then Exit Sub
        ' Every field except the note takes only numbers. Anything else beeps and changes nothing.
        If field <> "partnote0" And Not IsNumeric(value) Then Beep() : Exit Sub
        ' The same value goes to every selected row. Indices are 0-based, hence n + 1.
        For Each n As Integer In Listall.SelectedIndices
            SavePart(n + 1, field, Trim(value))
        Next
        Listall.Invalidate()
        ' Fills the labels again from the saved part.
        Listall_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Listall_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.DoubleClick
        DoSelectOpt()
    End Sub

    Private Sub Listall_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyDown
        ' SuppressKeyPress keeps Enter from going any further once it has done the job.
        If e.KeyData = Keys.Return Then DoSelectOpt() : e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' The job of Enter on the selected parts, by selectOpt (see the class summary).
    ''' </summary>
    Public Sub DoSelectOpt()
        ' In price list mode (0), Enter and double click do nothing.
        If Listall.SelectedIndices.Count = 0 Or selectOpt = 0 Then Exit Sub
        Dim qty As String = "1"
        If selectOpt = 2 Or selectOpt = 3 Then
            ' Receiving asks for the quantity unless NoAskQuantity0 is "1", in which case it uses
            ' 1. A stock take always asks. One answer serves every selected part.
            If Not (selectOpt = 2 And CompSetup0.NoAskQuantity0 = "1") Then
                ' The default is 1 for receiving, or the highlighted part's stock for a stock
                ' take.
                qty = InputBox(IIf(selectOpt = 2, "Quantity received", "Stock counted"), Trim(parttemp0(listnum).partnum0), IIf(selectOpt = 2, "1", Trim(parttemp0(listnum).Stock0)))
                If Not IsNumeric(qty) Then Exit Sub
            End If
        End If
        For Each n As Integer In Listall.SelectedIndices
            Dim p As Partrec = parttemp0(n + 1)
            Select Case selectOpt
                Case 1
                    ' UpBuyPart changes p. Storing p first lets SavePart, which starts from
                    ' parttemp0, keep all of those changes while it saves the record and stamps
                    ' the price date.
                    UpBuyPart(p, PartUpPer, TwoDesPoints)
                    parttemp0(n + 1) = p
                    SavePart(n + 1, "Retail0", p.Retail0)
                Case 2
                    ' Receiving adds: stock "5" with 3 received saves "8".
                    SavePart(n + 1, "Stock0", (Val(p.Stock0) + Val(qty)).ToString)
                Case 3
                    ' A stock take replaces the stock with the count.
                    SavePart(n + 1, "Stock0", Trim(qty))
                Case 4
                    CopyToFile(n + 1)
            End Select
        Next
        ' Deleting copies can blank parts in part0, so the list is rebuilt from part0 and not just
        ' redrawn.
        If selectOpt = 4 And delpart = 6 Then FillFromPart0()
        Listall.Invalidate()
        ' Fills the labels from the changed parts.
        Listall_SelectedIndexChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Copies parttemp0(n) into TOFILENAME: a part already there (same part number) gets the
    ''' stock added, else it is added at the end. presetcopy 6 copies all the stock, else 1; the
    ''' copied stock leaves the source part, which is deleted (blanked) when delpart is 6 and no
    ''' stock is left. presetsales 6 copies its three years of sales, else a new part gets zeroed
    ''' sales, as copypart does.
    ''' </summary>
    Private Sub CopyToFile(ByVal n As Integer)
        ' src is a copy taken before the stock is saved, so it keeps the old stock for the
        ' deletion test below.
        Dim src As Partrec = parttemp0(n)
        ' presetcopy 6 offers all the stock, 12 for a part with 12. Otherwise it offers 1.
        Dim qty As Decimal = IIf(presetcopy = 6, Val(src.Stock0), 1)
        If CompSetup0.NoAskQuantity0 <> "1" Then
            Dim ans As String = InputBox("Quantity to copy to " & TOFILENAME, Trim(src.partnum0), qty.ToString)
            ' Cancel or a non-number skips only this part. DoSelectOpt goes on with the next
            ' selected part.
            If Not IsNumeric(ans) Then Exit Sub
            qty = Val(ans)
        End If
        Dim k, found, rec As Integer
        For k = 1 To copyarayENDI
            ' The first target part with the same trimmed part number is taken.
            If Trim(partcopy0(k).partnum0) = Trim(src.partnum0) Then found = k : Exit For
        Next
        Dim isnew As Boolean = (found = 0)
        If found > 0 Then
            partrec0 = partcopy0(found)
            ' The copied quantity adds to the target's stock: 4 there plus 3 copied gives "7".
            partrec0.Stock0 = (Val(partrec0.Stock0) + qty).ToString
            rec = CInt(Val(partrec0.recordNum0))
        Else
            ' A new part is appended after the last target part, and its record number becomes its
            ' index in partcopy0.
            copyarayENDI = copyarayENDI + 1
            found = copyarayENDI
            rec = copyarayENDI
            ' The array grows 100 entries at a time once full.
            If found > UBound(partcopy0) Then ReDim Preserve partcopy0(found + 100)
            partrec0 = src
            partrec0.Stock0 = qty.ToString
            partrec0.recordNum0 = rec.ToString
        End If
        partcopy0(found) = partrec0
        ' The part goes to its record in the target .Pbr file.
        saveone(TOFILENAME & ".Pbr", 0, rec, 1, partln)
        ' Covers the tax year and the two before it, so taxyear T uses the sales files for T, T -
        ' 1 and T - 2.
        For y As Integer = 0 To 2
            Dim yr As String = Trim(Str(Val(taxyear) - y))
            ' An existing target part keeps its sales unless presetsales is 6.
            If presetsales <> 6 And Not isnew Then Exit For
            ' Zeroing first means a new part gets zero sales when sales are not copied.
            ReDim salefileRec0.salesmonth0(12)
            For m As Integer = 0 To 12
                salefileRec0.salesmonth0(m).partcost0 = "0" : salefileRec0.salesmonth0(m).partSoldEx0 = "0"
                salefileRec0.salesmonth0(m).partsold0 = "0" : salefileRec0.salesmonth0(m).partsoldQut0 = "0"
            Next
            ' With presetsales 6, the source part's sales for that year are loaded into the zeroed
            ' record before it is written.
            If presetsales = 6 Then loadone(FILENAME & yr & ".Pbs", 0, CInt(Val(src.recordNum0)), 8, saleLn)
            saveone(TOFILENAME & yr & ".Pbs", 0, rec, 8, saleLn)
        Next
        ' The copied quantity leaves the source: 12 less 12 leaves "0".
        SavePart(n, "Stock0", (Val(src.Stock0) - qty).ToString)
        ' When deletion is on and the source has nothing left, clearpart blanks it. It keeps its
        ' record number, so the blank goes back into the same record.
        If delpart = 6 And Val(src.Stock0) - qty <= 0 Then
            clearpart(partrec0)
            partrec0.recordNum0 = src.recordNum0
            parttemp0(n) = partrec0
            saveone(FILENAME & ".Pbr", 0, CInt(Val(src.recordNum0)), 1, partln)
            part0(CInt(Val(src.recordNum0))) = partrec0
        End If
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click, listexitBut.Click
        ' The form is hidden, not closed, so its state is kept for the next VisibleChanged.
        PrintPanel.Visible = False
        findPanel.Visible = False
        Me.Hide()
        priceform.Show()
        priceform.BringToFront()
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Toggles between maximized and normal.
        Me.WindowState = IIf(Me.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("stmain.htm")
    End Sub

    Private Sub Control_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBut.MouseEnter, printBut.MouseEnter, barcodeBut.MouseEnter, listexitBut.MouseEnter, printlistbut.MouseEnter, Findallbut.MouseEnter, listFindbut.MouseEnter
        ' Shows the control's Tag text in the help box.
        helpbox.Text = CType(sender, Control).Tag
    End Sub

    Private Sub barcodeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barcodeBut.Click
        barcodeForm.Show()
        barcodeForm.BringToFront()
    End Sub

    Private Sub refreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshBut.Click
        ' Reloads part0 from the file and rebuilds the list, which also drops any find results.
        LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
        FillFromPart0()
    End Sub

#Region "Find"
    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click
        findPanel.Visible = True
        findPanel.BringToFront()
        findBox.Focus()
    End Sub

    Private Sub exitfindbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitfindbut.Click
        findPanel.Visible = False
    End Sub

    ''' <summary>
    ''' True when the part holds the find text in a ticked field and passes the ticked filters.
    ''' </summary>
    Private Function Matches(ByVal p As Partrec, ByVal text As String) As Boolean
        ' With an empty find text only the filter ticks apply, so an empty find with no ticks
        ' lists every part.
        If text <> "" Then
            Dim hit As Boolean = False
            ' The caller has already uppercased the text. Any ticked field that contains it
            ' counts, but a text with no field ticked matches nothing.
            If groupCk.Checked And InStr(UCase(p.groupNam0), text) > 0 Then hit = True
            If catalogCk.Checked And InStr(UCase(p.catalogNum0), text) > 0 Then hit = True
            If descripCk.Checked And InStr(UCase(p.partname0), text) > 0 Then hit = True
            If partnumCk.Checked And InStr(UCase(p.partnum0), text) > 0 Then hit = True
            If Not hit Then Return False
        End If
        ' The filter ticks must all pass.
        If BackOrderCk.Checked And Val(p.backord0) <= 0 Then Return False
        If BuildCk.Checked And Trim(p.Build0) <> "1" Then Return False
        If linkCk.Checked And Trim(p.LinkPartNum0) = "" Then Return False
        ' Needs a re-order level above 0 and stock at or below it: level 5 passes stock 5 and
        ' fails stock 6, and level 0 never passes.
        If reordCk.Checked And Not (Val(p.ReOrderAt0) > 0 And Val(p.Stock0) <= Val(p.ReOrderAt0)) Then Return False
        ' Category and supplier compare with the labels, which hold the highlighted part's values
        ' or a pick from PickMenu.
        If catck.Checked And Val(p.categoryNum0) <> Val(catLabel.Text) Then Return False
        If suppck.Checked And Val(p.SuppAct0) <> Val(suppLabel.Text) Then Return False
        Return True
    End Function

    ''' <summary>The pick list of catbut (catnames.fil, 64-byte records: number 3, name 25) or
    ''' suppbut (Snamedata.bw3); a pick sets and ticks the filter that Matches uses.</summary>
    Friend PickMenu As New ContextMenuStrip

    Private Sub catbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catbut.Click, suppbut.Click
        ' Tag records which button opened the menu, so Pick_Click knows which filter to set.
        PickMenu.Items.Clear() : PickMenu.Tag = sender
        If sender Is catbut Then
            Dim s As String = ""
            ' Code page 28591 turns each byte into one character, so the 64-byte records line up
            ' with the Mid positions below.
            If File.Exists(NetPath & "catnames.fil") Then s = File.ReadAllText(NetPath & "catnames.fil", System.Text.Encoding.GetEncoding(28591))
            ' Integer division leaves out a short record at the end. Record k = 2 starts at
            ' character 129, with its name at 132.
            For k As Integer = 0 To Len(s) \ 64 - 1
                Dim nam As String = Trim(Mid(s, k * 64 + 4, 25))
                ' Blank names and "XXX" stay off the list.
                If nam <> "" And nam <> "XXX" Then PickMenu.Items.Add(Trim(Mid(s, k * 64 + 1, 3)) & "  " & nam, Nothing, AddressOf Pick_Click)
            Next
        Else
            Loadcust("Snamedata.bw3", custendi, custln)
            For k As Integer = 1 To custendi
                ' Each item begins with its number, which Pick_Click reads back with Val.
                If Trim(custaray0(k).name0) <> "" Then PickMenu.Items.Add(Val(custaray0(k).custnum0) & "  " & Trim(custaray0(k).name0) & " " & Trim(custaray0(k).first0), Nothing, AddressOf Pick_Click)
            Next
        End If
        PickMenu.Show(CType(sender, Control), 0, CType(sender, Control).Height)
    End Sub

    Private Sub Pick_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If PickMenu.Tag Is catbut Then
            ' Val reads the leading number of the item: "7  Paint" gives 7.
            catLabel.Text = Val(sender.Text) : catck.Checked = True
        Else
            suppLabel.Text = Val(sender.Text) : suppck.Checked = True
        End If
    End Sub

    Private Sub Findallbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Findallbut.Click, listFindbut.Click
        ' The text is uppercased once here because Matches uppercases only the fields.
        Dim text As String = UCase(Trim(findBox.Text))
        Dim found(partarayENDI + 500) As Partrec
        Dim cnt As Integer = 0
        ' Find all searches every non-blank part of part0. The list's find button narrows the
        ' parts already listed.
        If sender Is Findallbut Then
            For n As Integer = 1 To partarayENDI
                If Trim(part0(n).partnum0) <> "" AndAlso Matches(part0(n), text) Then cnt += 1 : found(cnt) = part0(n)
            Next
        Else
            For n As Integer = 1 To temparayENDI
                If Matches(parttemp0(n), text) Then cnt += 1 : found(cnt) = parttemp0(n)
            Next
        End If
        ' The results replace the list, keeping index 0 unused.
        parttemp0 = found
        temparayENDI = cnt
        If temparayENDI > 1 Then ArraySort(parttemp0, 1, 1, temparayENDI)
        findLabel.Text = findBox.Text
        findPanel.Visible = False
        ShowList()
    End Sub
#End Region

#Region "Print"
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        PrintPanel.Visible = True
        PrintPanel.BringToFront()
    End Sub

    Private Sub exitprintbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitprintbut.Click
        PrintPanel.Visible = False
    End Sub

    ''' <summary>
    ''' The print menu's buttons: each prints the listed parts as its report.
    ''' </summary>
    Private Sub ReportBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printlistbut.Click, PrintNoteBut.Click, printmarkBut.Click, StkValueBut.Click, totvalueBut.Click, orderbut.Click, deadBut.Click, diffBut.Click, clientbut.Click, partprnBut.Click, PartsSalesBut.Click, salesSpredBut.Click, printCatGpBut.Click, sales1suppBut.Click, grafhsalessupplierBut.Click, salesAllGraphBut.Click, grafhsalescatBut.Click
        Dim reports As New Dictionary(Of Object, Integer) From {{printlistbut, 1}, {PrintNoteBut, 2}, {printmarkBut, 3}, {StkValueBut, 4}, {totvalueBut, 5}, {orderbut, 6}, {deadBut, 7}, {diffBut, 10}, {clientbut, 11}, {partprnBut, 12}, {PartsSalesBut, 13}, {salesSpredBut, 14}, {printCatGpBut, 16}, {sales1suppBut, 17}, {grafhsalessupplierBut, 18}, {salesAllGraphBut, 20}, {grafhsalescatBut, 21}}
        report = reports(sender)
        ' The graphs first add up the sales of the listed parts into salearay0.
        If report = 20 Or report = 21 Then
            ' The graphs of priceform, over the listed parts only.
            ReDim salearay0(150)
            For k As Integer = 0 To 150
                ReDim salearay0(k).salemonth0(12)
            Next
            For y As Integer = 0 To 2
                For n As Integer = 1 To temparayENDI
                    LoadSales(n, y)
                    ' Report 20 puts each year back into slot 0, 1 or 2. Report 21 uses the part's
                    ' category, so each category slot adds up all three years, and a category
                    ' outside 0 to 150 is left out.
                    Dim slot As Integer = IIf(report = 20, y, CInt(Val(parttemp0(n).categoryNum0)))
                    If slot < 0 Or slot > 150 Then Continue For
                    For m As Integer = 0 To 12
                        salearay0(slot).salemonth0(m).cost += Val(salefileRec0.salesmonth0(m).partcost0)
                        salearay0(slot).salemonth0(m).SoldEx += Val(salefileRec0.salesmonth0(m).partSoldEx0)
                    Next
                Next
            Next
            doctype = report
        Else
            ' 30 falls to Case Else in PrintPage, which prints ListPage for report.
            doctype = 30
        End If
        ' Reports always print portrait.
        landPort = False
        printtype()
    End Sub

    ''' <summary>
    ''' Loads the sales of parttemp0(n) for the tax year yearsBack years before this one into
    ''' salefileRec0 (zeros when the file or record is missing).
    ''' </summary>
    Private Sub LoadSales(ByVal n As Integer, ByVal yearsBack As Integer)
        ReDim salefileRec0.salesmonth0(12)
        ' The year's sales file is FILENAME, then Val(taxyear) less yearsBack, then ".Pbs". The
        ' part's record number picks the record.
        loadone(FILENAME & Trim(Str(Val(taxyear) - yearsBack)) & ".Pbs", 0, CInt(Val(parttemp0(n).recordNum0)), 8, saleLn)
    End Sub

    Private Function SelectedYearBack() As Integer
        ' YearOPT2 goes one year back and YearOPT3 two. Any other choice is the current year.
        If YearOPT2.Checked Then Return 1
        If YearOPT3.Checked Then Return 2
        Return 0
    End Function

    Private Function SelectedMonth() As Integer
        ' With the year ticked, or with no month chosen, month 0 is used.
        If yearCK.Checked Then Return 0
        For m As Integer = 1 To 12
            Dim r As RadioButton = CType(monthPanel.Controls("monthOPT" & m.ToString), RadioButton)
            If r IsNot Nothing AndAlso r.Checked Then Return m
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Prints PrintDocument1 as doctype says, through utilform's print panel: print, printer
    ''' setup then print, or preview.
    ''' </summary>
    Public Sub printtype()
        utilform.resetPanel.Visible = False
        ' Clearing K first means closing the dialog without a choice prints nothing. 1 prints, 2
        ' sets the printer up first and 4 previews.
        utilform.K = 0
        utilform.ShowDialog()
        Dim K As Integer = utilform.K
        ' A new run always starts at the first row and page.
        pageRow = 1 : pageNo = 0
        PrintDocument1.DefaultPageSettings.Landscape = landPort
        If K = 2 Then
            ' A return of 0 from PrinterSetup means nothing gets printed.
            If Printing.PrinterSetup(PrintDocument1, True, landPort) = 0 Then Exit Sub
            K = 1
        End If
        If K = 1 Then
            PrintDocument1.Print()
        ElseIf K = 4 Then
            Dim view As New PrintPreviewDialog
            ' Mono's preview leaves its own controller on the document: a later preview shows no
            ' page and a later Print goes nowhere, so the document gets its controller back.
            Dim keep As PrintController = PrintDocument1.PrintController
            view.Document = PrintDocument1
            view.WindowState = FormWindowState.Maximized
            view.Size = Screen.PrimaryScreen.WorkingArea.Size
            view.ShowDialog()
            view.Dispose()
            PrintDocument1.PrintController = keep
        End If
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' A preview runs the pages once, so each run must start again from the first row.
        pageRow = 1 : pageNo = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        pageNo += 1
        ' Each page starts from the same default font, because the page routines change size and
        ' bold as they go.
        PFontName = "Arial" : PFontSize = 9 : PFontBold = False : PForeColor = Color.Black
        Select Case doctype
            ' Each array is indexed like fname, from 1.
            Case 8 : FileTotalsPage(e, "Stock Value of Files", New String() {"File", "Stock x Cost", "Held x Cost", "Stock x Wholesale", "Stock x Retail"}, New Decimal()() {stk, Held, whole, retal})
            Case 9 : FileTotalsPage(e, "Sales of Files (cost / sold ex tax) for tax years " & taxyear & ", " & (Val(taxyear) - 1).ToString & ", " & (Val(taxyear) - 2).ToString, New String() {"File", "Cost " & taxyear, "Sold ex", "Cost -1", "Sold ex -1", "Cost -2", "Sold ex -2"}, New Decimal()() {cost, exsold, cost2, exsold2, cost3, exsold3})
            Case 15 : LabelsPage(e)
            Case 20 : GraphPage(e, "Cost and Sales by month - " & FILENAME, New Integer() {0, 1, 2}, New String() {taxyear, (Val(taxyear) - 1).ToString, (Val(taxyear) - 2).ToString})
            Case 21
                Dim cats As New List(Of Integer), names As New List(Of String)
                ' Only categories 101 to 150 that have sales in month 0 get a graph.
                For k As Integer = 101 To 150
                    If salearay0(k).salemonth0 IsNot Nothing AndAlso salearay0(k).salemonth0(0).SoldEx <> 0 Then cats.Add(k) : names.Add("Cat " & k.ToString)
                Next
                GraphPage(e, "Sales by category - " & FILENAME, cats.ToArray, names.ToArray)
            Case Else : ListPage(e)
        End Select
    End Sub

    ''' <summary>
    ''' Returns in y the line where the body starts.
    ''' </summary>
    Private Sub Header(ByVal e As PrintPageEventArgs, ByVal title As String, ByRef y As Integer)
        Dim x As Integer = e.MarginBounds.Left
        y = e.MarginBounds.Top
        ' The letterhead goes on page 1 only, and only when it is ticked and loaded.
        If pageNo = 1 And letterheadCk.Checked And HEAD0(1).textdata0 IsNot Nothing Then
            PFontSize = 14 : PFontBold = True
            PrintText(e, Trim(HEAD0(1).textdata0), x, y) : y += 28
        End If
        PFontSize = 12 : PFontBold = True
        PrintText(e, title, x, y)
        PFontSize = 8 : PFontBold = False
        PrintText(e, Format(Now, "dd/MM/yyyy") & "  Page " & pageNo.ToString, e.MarginBounds.Right, y, False)
        y += 26
        PFontSize = 9
    End Sub

    ''' <summary>
    ''' doctypes 8 and 9: one row per file of fname(1..selec) with its totals, then the totals.
    ''' </summary>
    Private Sub FileTotalsPage(ByVal e As PrintPageEventArgs, ByVal title As String, ByVal heads() As String, ByVal cols()() As Decimal)
        Dim y As Integer
        Header(e, title, y)
        Dim x0 As Integer = e.MarginBounds.Left
        ' The file name column takes 160 pixels and the others share the rest: 700 wide with 5
        ' headings gives (700 - 160) / 4 = 135, which puts the last column at the right margin.
        Dim colw As Integer = CInt((e.MarginBounds.Width - 160) / (heads.Length - 1))
        PFontBold = True
        For c As Integer = 0 To heads.Length - 1
            If c = 0 Then PrintText(e, heads(c), x0, y) Else PrintText(e, heads(c), x0 + 160 + c * colw, y, False)
        Next
        PFontBold = False
        y += 20
        Dim sums(heads.Length - 1) As Decimal
        For r As Integer = 1 To selec
            PrintText(e, fname(r), x0, y)
            For c As Integer = 1 To heads.Length - 1
                PrintText(e, Format(cols(c - 1)(r), "#,##0.00"), x0 + 160 + c * colw, y, False)
                ' The total for column c sits at sums(c), and sums(0) stays unused.
                sums(c) += cols(c - 1)(r)
            Next
            y += 18
        Next
        PrintLine(e, x0, y, e.MarginBounds.Right, y) : y += 4
        PFontBold = True
        PrintText(e, "Totals", x0, y)
        For c As Integer = 1 To heads.Length - 1
            PrintText(e, Format(sums(c), "#,##0.00"), x0 + 160 + c * colw, y, False)
        Next
        ' The table always prints on one page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' doctypes 20 and 21: bars of cost and sales ex tax for each slot of salearay0, by month
    ''' (20) or by category for the year (21).
    ''' </summary>
    Private Sub GraphPage(ByVal e As PrintPageEventArgs, ByVal title As String, ByVal slots() As Integer, ByVal names() As String)
        Dim y As Integer
        Header(e, title, y)
        Dim g As Graphics = e.Graphics
        ' Starting the scale at 1 keeps the bar sums from dividing by zero when every value is
        ' zero.
        Dim maxv As Decimal = 1
        For Each s As Integer In slots
            For m As Integer = 0 To 12
                maxv = Math.Max(maxv, Math.Max(salearay0(s).salemonth0(m).SoldEx, salearay0(s).salemonth0(m).cost))
            Next
        Next
        Dim left As Integer = e.MarginBounds.Left
        Dim h As Integer = 120
        For i As Integer = 0 To slots.Length - 1
            Dim s As Integer = slots(i)
            PFontBold = True
            PrintText(e, names(i) & "   cost " & Format(salearay0(s).salemonth0(0).cost, "#,##0.00") & "   sold ex tax " & Format(salearay0(s).salemonth0(0).SoldEx, "#,##0.00"), left, y)
            PFontBold = False
            y += 18
            Dim base As Integer = y + h
            For m As Integer = 1 To 12
                ' Each month takes 50 pixels: a grey cost bar 20 wide, a 2-pixel gap, and a black
                ' sales bar 20 wide.
                Dim bx As Integer = left + (m - 1) * 50
                ' A bar's height is its value over the scale times 120: cost 500 with a maximum of
                ' 2000 is 30 pixels.
                Dim hc As Integer = CInt(salearay0(s).salemonth0(m).cost / maxv * h)
                Dim hs As Integer = CInt(salearay0(s).salemonth0(m).SoldEx / maxv * h)
                g.FillRectangle(Brushes.Gray, bx, base - hc, 20, hc)
                g.FillRectangle(Brushes.Black, bx + 22, base - hs, 20, hs)
                PrintText(e, m.ToString, bx + 10, base + 2)
            Next
            y = base + 24
            ' Stops adding graphs once less than one graph's height is left above the bottom
            ' margin.
            If y > e.MarginBounds.Bottom - h Then Exit For
        Next
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' doctype 15: barcode0(1..stickercount) as labels on the sticker geometry, NumColumns across,
    ''' from row startrow; the bars come from barcodeForm.bcodeBox. stkPageTop/Left have the setup's
    ''' alinex/aliney taken off, which PrintText adds back, so the bars and boxes add them too.
    ''' </summary>
    Private Sub LabelsPage(ByVal e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        ' Display units for a printer are hundredths of an inch, the unit of the sticker geometry.
        g.PageUnit = GraphicsUnit.Display
        Dim cols As Integer = Math.Max(NumColumns, 1)
        ' startrow lets the first sheet begin lower down: row 3 with 3 across starts at slot 6.
        Dim slot As Integer = (startrow - 1) * cols
        Dim n As Integer
        For n = pageRow To stickercount
            ' Slot 7 with 3 across is column 1 of row 2, both counted from 0.
            Dim c As Integer = slot Mod cols
            Dim r As Integer = slot \ cols
            Dim x As Integer = stkPageLeft + c * stkWidth + LeftMargin
            Dim y As Integer = stkPageTop + r * stkHeight
            ' A label whose bottom would pass the page height plus PageLenAdj waits for the next
            ' page.
            If y + stkHeight > e.PageBounds.Height + stkPageLenAdj Then Exit For
            PFontSize = 8 : PFontBold = False
            If CompSetup0.ShowBusName0 = "1" Then PrintText(e, Trim(HEAD0(1).textdata0), x, y + BusNameTop)
            ' The bars come from bcodeBox once its text is set to the part number.
            barcodeForm.bcodeBox.TextToEncode = barcode0(n).Bpartnum0
            ' The bars fill the sticker width inside its margins and half its height.
            If barcodeForm.bcodeBox.Picture IsNot Nothing Then g.DrawImage(barcodeForm.bcodeBox.Picture, x + alinex, y + BarcodeTop + aliney, stkWidth - LeftMargin - rightMargin, CInt(stkHeight / 2))
            If CompSetup0.showDescription0 <> "0" Then PrintText(e, barcode0(n).Bpartname0, x, y + DescriptionTop)
            If CompSetup0.showPrice0 <> "0" Then PrintText(e, Format(Val(barcode0(n).BRetail0), "C"), x + PriceLeft, y + PriceTop)
            If Trim(barcode0(n).Bnote0) <> "" Then PrintText(e, barcode0(n).Bnote0, x, y + notetop)
            If barcodeForm.showboxCk.Checked Then g.DrawRectangle(Pens.Black, x - LeftMargin + alinex, y + aliney, stkWidth, stkHeight)
            slot += 1
        Next
        ' n is the first label not printed, so the next page starts there. A new page starts at
        ' slot 0 because startrow goes back to 1.
        pageRow = n
        startrow = 1
        e.HasMorePages = (n <= stickercount)
    End Sub

    ''' <summary>
    ''' The print menu's list reports over the listed parts (parttemp0(1..temparayENDI)).
    ''' </summary>
    Private Sub ListPage(ByVal e As PrintPageEventArgs)
        Dim titles As New Dictionary(Of Integer, String) From {{1, "Price List"}, {2, "Prices + Note"}, {3, "Markup Stats"}, {4, "Stock Value"}, {5, "Total Value"}, {6, "Re-Order List"}, {7, "Dead Stock"}, {10, "Stock Difference"}, {11, "Price List"}, {12, "Part Details"}, {13, "Sales List"}, {14, "Month Sales Spread"}, {16, "GP Category Sales totals"}, {17, "Supplier Sales"}, {18, "Suppliers Total Sales"}}
        Dim heads() As String
        Select Case report
            Case 2 : heads = {"Part No", "Description", "Retail", "Note"}
            Case 3 : heads = {"Part No", "Description", "Cost", "W %", "B %", "T %", "R %"}
            Case 4, 5 : heads = {"Part No", "Description", "Stock", "Cost", "Value", "Retail Value"}
            Case 6 : heads = {"Part No", "Description", "Stock", "Re-Order", "On Order", "Supplier"}
            Case 7 : heads = {"Part No", "Description", "Stock", "Sold Qty", "Cost"}
            Case 10 : heads = {"Part No", "Description", "Old Stock", "Stock", "Difference"}
            Case 11
                Dim h As New List(Of String) From {"Part No", "Description"}
                If wholesaleCk.Checked Then h.Add("Wholesale")
                If bulkCk.Checked Then h.Add("Bulk")
                If TradeCk.Checked Then h.Add("Trade")
                If RetailCk.Checked Then h.Add("Retail")
                heads = h.ToArray
            Case 12 : heads = {"Field", "Value"}
            Case 13, 17 : heads = {"Part No", "Description", "Qty", "Cost", "Sold ex", "GP"}
            Case 14 : heads = {"Part No", "Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
            Case 16 : heads = {"Category", "Cost", "Sold ex", "GP"}
            Case 18 : heads = {"Supplier", "Cost", "Sold ex", "GP"}
            Case Else : heads = {"Part No", "Description", "Stock", "Retail"}
        End Select
        Dim rows As New List(Of String())
        Dim sums As New Dictionary(Of String, Decimal())
        ' Part Details prints only the highlighted part.
        Dim first As Integer = 1, last As Integer = temparayENDI
        If report = 12 Then first = listnum : last = listnum
        For n As Integer = first To last
            Dim p As Partrec = parttemp0(n)
            Dim cost As Decimal = Val(p.cost0), tax As Decimal = Val(p.tax0), tb As Decimal = Val(p.TaxBeforMarkup0)
            Dim sold As salerec = Nothing
            ' Sales load only for the sales reports. sold is the chosen month, or month 0.
            If report = 7 Or report = 13 Or report = 14 Or report >= 16 Then
                LoadSales(n, SelectedYearBack)
                sold = salefileRec0.salesmonth0(SelectedMonth)
            End If
            Select Case report
                Case 2 : rows.Add({Trim(p.partnum0), Trim(p.partname0), Trim(p.Retail0), Trim(p.partnote0)})
                Case 3 : rows.Add({Trim(p.partnum0), Trim(p.partname0), Format(cost, "0.00"), Format(GetMarkupF(cost, Val(p.wholeSale0), tax, tb), "0.0"), Format(GetMarkupF(cost, Val(p.Bulk0), tax, tb), "0.0"), Format(GetMarkupF(cost, Val(p.Trade0), tax, tb), "0.0"), Format(GetMarkupF(cost, Val(p.Retail0), tax, tb), "0.0")})
                Case 4, 5 : rows.Add({Trim(p.partnum0), Trim(p.partname0), Trim(p.Stock0), Format(cost, "0.00"), Format(Val(p.Stock0) * cost, "0.00"), Format(Val(p.Stock0) * Val(p.Retail0), "0.00")})
                Case 6
                    If Val(p.ReOrderAt0) > 0 And Val(p.Stock0) <= Val(p.ReOrderAt0) Then rows.Add({Trim(p.partnum0), Trim(p.partname0), Trim(p.Stock0), Trim(p.ReOrderAt0), Trim(p.OnOrder0), Trim(p.SuppAct0)})
                Case 7
                    ' Dead stock lists parts that sold nothing in the chosen period.
                    If Val(sold.partsoldQut0) <= 0 Then rows.Add({Trim(p.partnum0), Trim(p.partname0), Trim(p.Stock0), Trim(sold.partsoldQut0), Format(cost, "0.00")})
                Case 10 : rows.Add({Trim(p.partnum0), Trim(p.partname0), Trim(p.oldStock0), Trim(p.Stock0), (Val(p.Stock0) - Val(p.oldStock0)).ToString})
                Case 11
                    Dim r As New List(Of String) From {Trim(p.partnum0), Trim(p.partname0)}
                    If wholesaleCk.Checked Then r.Add(Trim(p.wholeSale0))
                    If bulkCk.Checked Then r.Add(Trim(p.Bulk0))
                    If TradeCk.Checked Then r.Add(Trim(p.Trade0))
                    If RetailCk.Checked Then r.Add(Trim(p.Retail0))
                    rows.Add(r.ToArray)
                Case 12
                    For Each f As Reflection.FieldInfo In GetType(Partrec).GetFields
                        rows.Add({f.Name, Trim(CStr(f.GetValue(p)))})
                    Next
                Case 13, 17
                    ' Report 17 keeps only parts with the same supplier as the highlighted part.
                    If report = 13 Or Val(p.SuppAct0) = Val(parttemp0(listnum).SuppAct0) Then rows.Add({Trim(p.partnum0), Trim(p.partname0), Trim(sold.partsoldQut0), Trim(sold.partcost0), Trim(sold.partSoldEx0), Format(Val(sold.partSoldEx0) - Val(sold.partcost0), "0.00")})
                Case 14
                    Dim r As New List(Of String) From {Trim(p.partnum0)}
                    For m As Integer = 1 To 12
                        r.Add(Trim(salefileRec0.salesmonth0(m).partsoldQut0))
                    Next
                    rows.Add(r.ToArray)
                Case 16, 18
                    ' Reports 16 and 18 sum each category or supplier. The sums become rows after
                    ' the loop, in the order each key first appeared.
                    Dim key As String = IIf(report = 16, Trim(p.categoryNum0), Trim(p.SuppAct0))
                    If Not sums.ContainsKey(key) Then sums(key) = New Decimal(1) {}
                    sums(key)(0) += Val(sold.partcost0) : sums(key)(1) += Val(sold.partSoldEx0)
                Case Else : rows.Add({Trim(p.partnum0), Trim(p.partname0), Trim(p.Stock0), Trim(p.Retail0)})
            End Select
        Next
        For Each kv As KeyValuePair(Of String, Decimal()) In sums
            rows.Add({kv.Key, Format(kv.Value(0), "0.00"), Format(kv.Value(1), "0.00"), Format(kv.Value(1) - kv.Value(0), "0.00")})
        Next
        ' Total Value: only the totals of the Value and Retail Value columns of the listed parts.
        If report = 5 Then rows = New List(Of String()) From {New String() {"Totals", "", "", "", Format(rows.Sum(Function(r) CDec(Val(r(4)))), "0.00"), Format(rows.Sum(Function(r) CDec(Val(r(5)))), "0.00")}}
        Dim y As Integer
        Header(e, titles(report) & " - " & FILENAME, y)
        Dim x0 As Integer = e.MarginBounds.Left
        ' When the second heading is Description, that column gets 220 pixels.
        Dim wide As Integer = IIf(heads.Length > 1 AndAlso heads(1) = "Description", 220, 90)
        ' The first column is 110 wide and the rest share what is left: 700 wide with 6 headings
        ' and a description gives (700 - 110 - 220) / 4, which CInt rounds to 92.
        Dim colw As Integer = CInt((e.MarginBounds.Width - 110 - IIf(wide = 220, 220, 0)) / Math.Max(heads.Length - IIf(wide = 220, 2, 1), 1))
        Dim xs(heads.Length - 1) As Integer
        xs(0) = x0
        For c As Integer = 1 To heads.Length - 1
            ' With a description, the columns start at x0, x0 + 110, x0 + 330, x0 + 422 and so on.
            xs(c) = xs(c - 1) + IIf(c = 1, 110, IIf(c = 2 And wide = 220, 220, colw))
        Next
        PFontBold = True
        For c As Integer = 0 To heads.Length - 1
            PrintText(e, heads(c), xs(c), y)
        Next
        PFontBold = False
        y += 18
        Dim i As Integer
        ' The rows are built again on every page, so parttemp0 must not change while printing.
        For i = pageRow To rows.Count
            For c As Integer = 0 To Math.Min(heads.Length, rows(i - 1).Length) - 1
                PrintText(e, rows(i - 1)(c), xs(c), y)
            Next
            y += 16
            ' Exit For skips the loop's own step, so adding 1 here makes the next page begin after
            ' the row just printed and not repeat it.
            If y > e.MarginBounds.Bottom Then i += 1 : Exit For
        Next
        pageRow = i
        ' A loop that runs to the end leaves i at rows.Count + 1, which ends the printout.
        e.HasMorePages = (i <= rows.Count)
    End Sub
#End Region
End Class
