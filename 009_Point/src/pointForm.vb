Imports System.IO

Namespace Point
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    ' The company, PIN and licence part of the load runs once; Holdform calls the load again to
    ' reload the held sale.
    Private loadedOnce As Integer = 0
    Private payDone As Integer = 0

    Public Sub pointForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim count As Integer
        If loadedOnce = 0 Then
            ' Util.fil is read first because every later path choice comes from Utilfile0, and the
            ' computer number taken from it names this till's own files (pinSetup, Curtop, Curbot
            ' and the hold files).
            loadNoPath("Util.fil", 0, 1, 2, utln)
            computer = Trim(Utilfile0.ComputerNum0)
            ' A zero, blank or non-numeric company number becomes 1, so the first branch below
            ' then matches; numbers outside 1-10 match no branch and leave the network path and
            ' bizName as they were.
            If Val(Utilfile0.CompanyNum0) = 0 Then Utilfile0.CompanyNum0 = "1"
            ' Once tagCompany is 1 this method never chooses the network path again, even on later
            ' calls.
            If tagCompany = 0 Then
                If Val(Utilfile0.CompanyNum0) = 1 Then LoadNetPath(Trim(Utilfile0.Bpath10)) : bizName = Trim(Utilfile0.Bname10)
                If Val(Utilfile0.CompanyNum0) = 2 Then LoadNetPath(Trim(Utilfile0.Bpath20)) : bizName = Trim(Utilfile0.Bname20)
                If Val(Utilfile0.CompanyNum0) = 3 Then LoadNetPath(Trim(Utilfile0.Bpath30)) : bizName = Trim(Utilfile0.Bname30)
                If Val(Utilfile0.CompanyNum0) = 4 Then LoadNetPath(Trim(Utilfile0.Bpath40)) : bizName = Trim(Utilfile0.Bname40)
                If Val(Utilfile0.CompanyNum0) = 5 Then LoadNetPath(Trim(Utilfile0.Bpath50)) : bizName = Trim(Utilfile0.Bname50)
                If Val(Utilfile0.CompanyNum0) = 6 Then LoadNetPath(Trim(Utilfile0.Bpath60)) : bizName = Trim(Utilfile0.Bname60)
                If Val(Utilfile0.CompanyNum0) = 7 Then LoadNetPath(Trim(Utilfile0.Bpath70)) : bizName = Trim(Utilfile0.Bname70)
                If Val(Utilfile0.CompanyNum0) = 8 Then LoadNetPath(Trim(Utilfile0.Bpath80)) : bizName = Trim(Utilfile0.Bname80)
                If Val(Utilfile0.CompanyNum0) = 9 Then LoadNetPath(Trim(Utilfile0.Bpath90)) : bizName = Trim(Utilfile0.Bname90)
                If Val(Utilfile0.CompanyNum0) = 10 Then LoadNetPath(Trim(Utilfile0.Bpath100)) : bizName = Trim(Utilfile0.Bname100)
                tagCompany = 1
            End If
            ' With no memo company set, the memo path follows the sale company. The user names
            ' file below is read from memoPath, so it can come from a different folder than
            ' NetPath.
            If Val(Utilfile0.memoCompanyNum0) = 0 Then Utilfile0.memoCompanyNum0 = Utilfile0.CompanyNum0
            If Val(Utilfile0.memoCompanyNum0) = 1 Then memoPath = Trim(Utilfile0.Bpath10)
            If Val(Utilfile0.memoCompanyNum0) = 2 Then memoPath = Trim(Utilfile0.Bpath20)
            If Val(Utilfile0.memoCompanyNum0) = 3 Then memoPath = Trim(Utilfile0.Bpath30)
            If Val(Utilfile0.memoCompanyNum0) = 4 Then memoPath = Trim(Utilfile0.Bpath40)
            If Val(Utilfile0.memoCompanyNum0) = 5 Then memoPath = Trim(Utilfile0.Bpath50)
            If Val(Utilfile0.memoCompanyNum0) = 6 Then memoPath = Trim(Utilfile0.Bpath60)
            If Val(Utilfile0.memoCompanyNum0) = 7 Then memoPath = Trim(Utilfile0.Bpath70)
            If Val(Utilfile0.memoCompanyNum0) = 8 Then memoPath = Trim(Utilfile0.Bpath80)
            If Val(Utilfile0.memoCompanyNum0) = 9 Then memoPath = Trim(Utilfile0.Bpath90)
            If Val(Utilfile0.memoCompanyNum0) = 10 Then memoPath = Trim(Utilfile0.Bpath100)

            loadone("AllSetup.fil", 0, 1, 6, SUln)
            ' A blank serial, or one whose first character is a null character, is replaced by
            ' "Trial" before its first three characters are used.
            If Trim(Utilfile0.serialNum0) = vbNullString Or Mid(Utilfile0.serialNum0, 1, 1) = vbNullChar Then
                Utilfile0.serialNum0 = "Trial"
            End If
            Printing.PUP(Mid(Utilfile0.serialNum0, 1, 3), D, 4)
            LOADHEAD()
            loaddate()
            LOADFile("catnames.fil", 150, 2, catln)
            LOADFile("bank.fil", 40, 8, bkln)
            LOADuser(memoPath & "UserName6.fil", count, 4, Userln)
            loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
            ' Any non-zero pinPoint0 in this till's PIN setup asks for the point-of-sale PIN
            ' before loading goes on. password 9 tells PasswordForm which PIN to check, and a 0
            ' left in password after the dialog ends the program.
            If Val(pinSetup0.pinPoint0) <> 0 Then
                PasswordForm.Label2.Text = "Bizz Wizz Point of Sale Pin"
                password = 9
                PasswordForm.ShowDialog()
                If password = 0 Then End
            End If
            ' Set only after the PIN step, because a refused PIN has already ended the program at
            ' End.
            loadedOnce = 1
        End If
        Text = CurDir() & "\ POS - " & bizName
        titleLabel.Text = Text

        ' invSetup, posSetup and AllSetup, and the setup screen's ticks the drawer and pole read.
        setupform.loadsetups()
        ' CF is the price format for every sale line; line totals always use two decimals. For
        ' example, 1.2345 shows as 1.2345 when Calc4Dec0 is 1 and as 1.23 otherwise, and 1.2 shows
        ' as 1.20 either way.
        If Val(posCompSetup0.Calc4Dec0) = 1 Then CF = "0.00##" Else CF = "0.00"
        ' The appended space keeps Asc from failing on an empty prefix. A prefix whose first
        ' character is below "0", or above "Z" after upper-casing, becomes "A". An empty prefix
        ' gives a space (32) and so becomes "A", "#" (35) becomes "A", and "b" upper-cases to "B"
        ' (66) and is kept.
        If Asc(posCompSetup0.ivprefix0 & " ") < 48 Or Asc(UCase(posCompSetup0.ivprefix0 & " ")) > 90 Then posCompSetup0.ivprefix0 = "A"
        ' The list of books that callworker2 totals falls back to the POS prefix alone when it is
        ' blank or starts with a null character.
        If Trim(ivCompSetup0.ivprelist0) = "" Or Asc(ivCompSetup0.ivprelist0 & " ") = 0 Then ivCompSetup0.ivprelist0 = posCompSetup0.ivprefix0
        ' The takings date comes from AllSetup when AllDaytake0 is 1, and from this POS setup
        ' otherwise. It must be stored as yyyy/MM/dd; an unparsable or past date becomes today, so
        ' takdate is never earlier than today once the form has loaded.
        If Val(AllSetup0.AllDaytake0) = 1 Then Rub = AllSetup0.takdate0 Else Rub = posCompSetup0.takdate0
        If Not Date.TryParseExact(Trim(Rub), "yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, takdate) Then takdate = Today
        If takdate < Today Then takdate = Today
        ' These fixed sizes are relied on by the rest of the form: posItem0 has rows 0-79, and
        ' every loop over the sale lines runs 0 To 79.
        ReDim posBot0.posItem0(79)
        ReDim IvBot10.line0(19)
        ReDim IvBot20.line0(59)
        ReDim Due(0)
        ReDim overDue(0)
        ReDim contactaray0.cLine0(4)
        ' The part file named in setup gives its parts (.Pbr) and hot keys (.Pbh). partarayENDI is
        ' the upper bound that findPart, addPart and hotKeyPress loop to.
        LOADpartFile(Trim(posCompSetup0.PartFileName0) & ".Pbr", partarayENDI, partln)
        Loadhotkeys(Trim(posCompSetup0.PartFileName0) & ".Pbh", 0, hotln)

        ' A sale left open on this till is restored only when both its Curtop and Curbot files
        ' exist. Because saveCurrent rewrites them after each change, the restored sale matches
        ' the last screen; if either file is missing the till starts an empty cash sale.
        If File.Exists(NetPath & "Curtop" & computer & ".pos") And File.Exists(NetPath & "Curbot" & computer & ".pos") Then
            loadone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
            loadone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        Else
            resetpos()
        End If
        ' The customers (the invoice list and the customer screen read them by account number).
        If File.Exists(NetPath & "Anamedata.bw3") Then Loadcust("Anamedata.bw3", custendi, custln) Else ReDim custaray0(500) : ReDim custtemparay0(500)
        ' For a restored account sale, that customer's record is read again so custrec0 goes with
        ' PosTop0.actnum0; account 1 and below is the cash sale.
        If Val(PosTop0.actnum0) > 1 Then loadone("Anamedata.bw3", 0, Val(PosTop0.actnum0), 10, custln)

        salesCombo.Items.Clear()
        ' The staff list always has 50 entries, numbered 01-50 from User0(1) to User0(50). A staff
        ' number is its list index plus one.
        For I = 1 To 50
            salesCombo.Items.Add(Format(I, "00") & " - " & Trim(User0(I).username0))
        Next
        ' Clamped so any stored staff value lands in the list. For example, "0" or blank gives
        ' index 0 (staff 01), and "75" gives index 49 (staff 50).
        salesCombo.SelectedIndex = Math.Max(0, Math.Min(49, CInt(Val(PosTop0.Staff0)) - 1))
        ' taxempt0 "2" means exempt; resetpos writes "0" and taxexempCk_Click writes "1" for a
        ' sale that is not exempt.
        taxexempCk.Checked = (PosTop0.taxempt0 = "2")

        bookBox.Text = Trim(ivCompSetup0.ivprelist0)
        fillHotKeys()
        ' Held sales are files named *.H plus this till's two-digit number (till 3 looks for
        ' *.H03), kept in NetPath or in the current folder when NetPath is empty. The hold button
        ' is highlighted when any such file exists.
        Dim holds As String() = Directory.GetFiles(If(NetPath = "", CurDir(), NetPath), "*.H" & Format(Val(computer), "00"))
        If holds.Length > 0 Then onholdbut.BackgroundImage = My.Resources.butinorg Else onholdbut.BackgroundImage = Nothing
        If pinSetup0.keysOn0 = "1" Then loadkeys(Me, 500)
        ' chkbutOpt0 "1" disables both the cheque and the account button. The quick pay and cash
        ' out buttons show only when their setup flags are "1".
        chequeBut.Enabled = (posCompSetup0.chkbutOpt0 <> "1")
        accountBut.Enabled = (posCompSetup0.chkbutOpt0 <> "1")
        laybyBut.Visible = (posCompSetup0.hidelayby0 <> "1")
        quickCashBut.Visible = (posCompSetup0.QCashCk0 = "1")
        quickEftBut.Visible = (posCompSetup0.QCashCk0 = "1")
        cashoutBut.Visible = (posCompSetup0.CashOutCk0 = "1")
        showSale()
        entryBox.Select()
    End Sub

    ''' <summary>Empty cash sale on screen and in PosTop0/posBot0.</summary>
    Public Sub resetpos()
        ' Clears the header and all 80 lines, then sets up a cash sale on this till. custrecnum,
        ' stopcredit, creditBal, cashout and Pre go back to their cash-sale values so that the
        ' next payment does not reuse the last customer, credit check, cash out or invoice book.
        cleanpostop()
        ReDim posBot0.posItem0(79)
        For Row As Integer = 0 To 79
            cleanposbot(posBot0.posItem0(Row))
        Next
        PosTop0.actnum0 = "1"
        PosTop0.Name0 = "Cash Sale"
        ' "P" is the paid status; paySale changes it only for account ("N") and lay-by ("L")
        ' sales.
        PosTop0.Stat0 = "P"
        PosTop0.loadedInv0 = "0"
        PosTop0.Tillnum0 = computer
        PosTop0.day0 = dateday0 : PosTop0.month0 = datemonth0 : PosTop0.year0 = dateyear0
        ' SelectedIndex is -1 while the combo is empty, as when the first load calls resetpos
        ' before filling the staff list, and the staff number is then left unchanged.
        If salesCombo.SelectedIndex >= 0 Then PosTop0.Staff0 = (salesCombo.SelectedIndex + 1).ToString
        PosTop0.taxempt0 = "0"
        custrecnum = 1
        stopcredit = 0
        creditBal = 0
        cashout = 0
        ' A blank Pre means the sale has no invoice book, which logSale, printStatDone and
        ' emailBut all test for.
        Pre = " "
        ClearcustRecord()
        taxexempCk.Checked = False
        duebox.Text = " " : oduebox.Text = " " : totbox.Text = " " : CreditBox.Text = "0"
        duecntLab.Text = "" : ovDueLb.Text = "" : totLb.Text = ""
        ppaylabel.Visible = False
        hotList.Visible = False
        showSale()
    End Sub

    ' Lines, totals and customer of PosTop0/posBot0 on screen.
    Sub showSale()
        ' A row counts as a line when it has a name or a non-zero price. getTotals, addLine and
        ' lastLine use the same test, so a named line at price 0, such as a kit component, still
        ' shows and still counts.
        saleList.Items.Clear()
        For Row As Integer = 0 To 79
            With posBot0.posItem0(Row)
                If Trim(.partname0) <> "" Or Val(.Sell0) <> 0 Then
                    Dim item As New ListViewItem(Trim(.partnum0))
                    item.SubItems.Add(Trim(.partname0))
                    item.SubItems.Add(Val(.Qty0).ToString)
                    item.SubItems.Add(Format(Val(.Sell0), CF))
                    item.SubItems.Add(Format(Val(.Sell0) * Val(.Qty0), "0.00"))
                    ' Tag keeps the posBot0 row number, which can differ from the list position
                    ' when uncounted rows come first. The delete, quantity and price buttons read
                    ' it to find the row.
                    item.Tag = Row
                    saleList.Items.Add(item)
                End If
            End With
        Next
        ' Run before the labels so that Gtot and taxtot reflect the lines just listed.
        getTotals()
        custLabel.Text = Trim(PosTop0.Name0) & "  " & Trim(PosTop0.add0) & " " & Trim(PosTop0.city0)
        GtotLabel.Text = Format(Gtot, "c")
        taxtotLabel.Text = Format(taxtot, "c")
        ' This only ever shows the part-paid label; resetpos is what hides it again.
        If PosTop0.loadedInv0 = "1" Then
            ppaylabel.Text = "Invoice " & Trim(PosTop0.invoiceNo0) & " paid " & Format(Val(PosTop0.partpaid0), "c")
            ppaylabel.Visible = True
        End If
    End Sub

    ''' <summary>Sale total (Gtot, less any part payment of a loaded invoice), tax, cost and points.</summary>
    Sub getTotals()
        ' Each counted line adds sell × qty to the total, GetTaxF's tax × qty to the tax, and cost
        ' × qty × link qty (1 when blank) to the cost. It adds sell × qty × PointsPerDoll0 to the
        ' points when the line is flagged. For example, 3 at 2.50 with cost 1.00 and link qty 2
        ' gives 7.50 sold and 6.00 cost.
        Gtot = 0 : taxtot = 0 : costTot = 0 : PointsTot = 0
        For Row As Integer = 0 To 79
            With posBot0.posItem0(Row)
                If Trim(.partname0) <> "" Or Val(.Sell0) <> 0 Then
                    Gtot += Val(.Sell0) * Val(.Qty0)
                    taxtot += GetTaxF(Val(.cost0), Val(.Sell0), Val(.tax0), Val(.TaxBeforMarkup0)) * Val(.Qty0)
                    costTot += Val(.cost0) * Val(.Qty0) * If(Val(.linkQty0) <> 0, Val(.linkQty0), 1)
                    If .Points0 = "1" Then PointsTot += Val(.Sell0) * Val(.Qty0) * Val(AllSetup0.PointsPerDoll0)
                End If
            End With
        Next
        ' Totals are rounded to cents and stored in the header before any part payment is taken
        ' off, so total0 holds the whole sale and Gtot what is left to pay. For example, a loaded
        ' invoice of 100.00 with 40.00 already paid gives total0 100 and Gtot 60.
        Gtot = Val(Format(Gtot, "0.00"))
        taxtot = Val(Format(taxtot, "0.00"))
        PosTop0.total0 = Gtot.ToString
        PosTop0.tottax0 = taxtot.ToString
        PosTop0.cost0 = costTot.ToString
        PosTop0.points0 = PointsTot.ToString
        If PosTop0.loadedInv0 = "1" Then Gtot = Gtot - Val(PosTop0.partpaid0)
    End Sub

    ''' <summary>Cash sales round to 5c when round0 is set, every sale when allto5cent0 is set.</summary>
    Function round5(ByVal amount As Decimal, ByVal cashSale As Boolean) As Decimal
        ' Rounds to the nearest 5 cents by working in twentieths. For example, 12.37 × 20 = 247.4
        ' rounds to 247, giving 12.35; 12.375 × 20 = 247.5 rounds away from zero to 248, giving
        ' 12.40.
        If posCompSetup0.allto5cent0 = "1" Or (cashSale And posCompSetup0.round0 = "1") Then
            Return Math.Round(amount * 20, MidpointRounding.AwayFromZero) / 20
        End If
        Return amount
    End Function

    Sub saveCurrent()
        ' Writes the open sale's header and lines to this till's Curtop and Curbot files, the pair
        ' pointForm_Load restores. Every change to the sale calls it, so the files follow the
        ' screen.
        saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
        saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
    End Sub

    ' ------------------------------------------------------------------------------ ring up

    Private Sub entryBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles entryBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress keeps the Enter from reaching the box. F5 opens the pay panel
            ' straight from the entry box.
            e.SuppressKeyPress = True
            addEntry(entryBox.Text)
            entryBox.Text = ""
        End If
        If e.KeyCode = Keys.F5 Then payBut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' A part number, catalogue number, scale barcode (SBPrefix0, part and price digits) or
    ''' customer card (custCardPre0 and account number) entered at the till.
    ''' </summary>
    Public Sub addEntry(ByVal entry As String)
        ' Tests run in order: customer card prefix (ignoring case), then scale barcode prefix
        ' (matching case), then the part lookup. An entry starting with the card prefix is
        ' therefore never looked up as a part.
        entry = Trim(entry)
        If entry = "" Then Exit Sub
        Dim qty As Decimal = 1
        ' A non-zero quantity box sets this entry's quantity. It goes back to 1 only after a part
        ' is added, so a failed lookup keeps the typed quantity.
        If Val(qtyBox.Text) <> 0 Then qty = Val(qtyBox.Text)
        Dim pre As String = Trim(AllSetup0.custCardPre0)
        ' The entry must be longer than the prefix, and the digits after the prefix are the
        ' account number. With prefix "C", the entry "C0042" selects account 42.
        If pre <> "" And entry.Length > pre.Length And entry.StartsWith(pre, StringComparison.OrdinalIgnoreCase) Then
            selectCustomer(CInt(Val(entry.Substring(pre.Length))))
            Exit Sub
        End If
        ' -1 means no price was read from the entry, so addPart uses the level price instead.
        Dim price As Decimal = -1
        pre = Trim(posCompSetup0.SBPrefix0)
        ' Positions are 1-based as Mid counts them. With the part at positions 2-6 and the price
        ' at 7-11, "201234006504" gives part Val("01234") = "1234" and price 650 / 100 = 6.50; Val
        ' drops the part number's leading zeros.
        If pre <> "" And Val(posCompSetup0.SBPartEnd0) > 0 And entry.StartsWith(pre) Then
            Dim partStart As Integer = CInt(Val(posCompSetup0.SBPartStart0)), partEnd As Integer = CInt(Val(posCompSetup0.SBPartEnd0))
            Dim priceStart As Integer = CInt(Val(posCompSetup0.SBPriceStart0)), priceEnd As Integer = CInt(Val(posCompSetup0.SBPriceEnd0))
            price = Val(Mid(entry, priceStart, priceEnd - priceStart + 1)) / 100
            entry = CStr(Val(Mid(entry, partStart, partEnd - partStart + 1)))
        End If
        Dim idx As Integer = findPart(entry)
        ' findPart returns 0 for no match; the typed quantity stays for the next try.
        If idx = 0 Then
            Beep()
            helpLabel.Text = entry & " was not found"
            Exit Sub
        End If
        addPart(idx, qty, price)
        qtyBox.Text = "1"
    End Sub

    ''' <summary>Index in part0 of the part with this part number, or else catalogue number; 0 when none.</summary>
    Function findPart(ByVal entry As String) As Integer
        ' Part numbers are searched across the whole list before any catalogue number, so a part
        ' number wins over another part's matching catalogue number. Case and the stored value's
        ' surrounding spaces are ignored, and index 0 is never searched.
        For K As Integer = 1 To partarayENDI
            If String.Compare(Trim(part0(K).partnum0), entry, True) = 0 Then Return K
        Next
        For K As Integer = 1 To partarayENDI
            If String.Compare(Trim(part0(K).catalogNum0), entry, True) = 0 Then Return K
        Next
        Return 0
    End Function

    ''' <summary>Price of the part at the ticked level; retail where that level has none.</summary>
    Friend Function levelPrice(ByVal p As Partrec) As Decimal
        ' Checks run whole, bulk, then trade, so if several boxes were ticked the last of these
        ' wins. A zero or blank price at that level falls back to retail; for example, trade
        ' ticked with Trade0 blank gives Retail0.
        Dim price As Decimal = 0
        If WholeCk.Checked Then price = Val(p.wholeSale0)
        If bulkCk.Checked Then price = Val(p.Bulk0)
        If TradeCk.Checked Then price = Val(p.Trade0)
        If price = 0 Then price = Val(p.Retail0)
        Return price
    End Function

    ''' <summary>
    ''' Adds part0(idx) as a sale line (price -1 = the level price), then its kit components
    ''' at 0 and its linked part; saves the sale.
    ''' </summary>
    Public Sub addPart(ByVal idx As Integer, ByVal qty As Decimal, ByVal price As Decimal)
        Dim p As Partrec = part0(idx)
        ' Prompts come in this order: quantity, then price behind the price PIN, then discount
        ' behind the discount PIN. A zero quantity or a refused PIN drops the part before any line
        ' is written.
        If price < 0 Then price = levelPrice(p)
        If p.AskQut0 = "1" Or posCompSetup0.IAskQut0 = "1" Then qty = Val(InputBox("Quantity of " & Trim(p.partname0), "Quantity", qty.ToString))
        If qty = 0 Then Exit Sub
        If p.AskPrice0 = "1" Or posCompSetup0.IAskPrice0 = "1" Then
            If Not pinOk(posCompSetup0.pricePinLock0) Then Exit Sub
            price = Val(InputBox("Price of " & Trim(p.partname0), "Price", Format(price, CF)))
        End If
        If p.AskDiscount0 = "1" Or posCompSetup0.IAskDis0 = "1" Then
            If Not pinOk(posCompSetup0.dissPinLock0) Then Exit Sub
            ' The discount is a percentage off the price already chosen; 10 on 20.00 gives 18.00.
            price = price * (1 - Val(InputBox("Discount % on " & Trim(p.partname0), "Discount", "0")) / 100)
        End If
        ' addLine fails only when all 80 rows are in use, and the kit and link lines are then not
        ' tried.
        If Not addLine(p, qty, price, 0) Then Exit Sub
        ' Build0 "1" marks a kit, whose components are read from "<part file>-<record
        ' number>.bld". Each component with a record from 1 to partarayENDI is added at price 0
        ' with its own quantity times the quantity sold; 2 per kit with 3 kits gives 6.
        If p.Build0 = "1" Then
            Dim endi As Integer
            Loadbuild(Trim(posCompSetup0.PartFileName0) & "-" & Val(p.recordNum0).ToString & ".bld", endi, buildln)
            For K As Integer = 1 To endi
                Dim rc As Integer = CInt(Val(PartBuild0(K).Partfilenum0))
                If rc > 0 And rc <= partarayENDI Then
                    Dim kitQty As Decimal = Val(PartBuild0(K).PartQty0)
                    ' The stored component quantity is asked for again unless buildAskQty0 is "1".
                    If posCompSetup0.buildAskQty0 <> "1" Then kitQty = Val(InputBox("Quantity of " & Trim(part0(rc).partname0), "Kit", kitQty.ToString))
                    addLine(part0(rc), kitQty * qty, 0, 0)
                End If
            Next
        End If
        ' A linked part is added at the same quantity, priced at its level price times
        ' LinkPartQut0 (blank counts as 1). The link qty is stored on the line so getTotals
        ' multiplies its cost as well; link qty 4 at 0.50 gives a line priced 2.00.
        Dim linkRec As Integer = CInt(Val(p.LinkPartrecnum0))
        If linkRec > 0 And linkRec <= partarayENDI Then
            Dim linkQty As Decimal = Val(p.LinkPartQut0)
            If linkQty = 0 Then linkQty = 1
            addLine(part0(linkRec), qty, levelPrice(part0(linkRec)) * linkQty, linkQty)
        End If
        ' The pole shows price × qty after the prompts and discount; addLine's 5-cent rounding
        ' comes later.
        If posCompSetup0.itemsOnPole0 = "1" And posCompSetup0.poleOn0 = "1" Then
            setupform.displaypole(Trim(p.partname0), Format(price * qty, "c"), False)
        End If
        showSale()
        saveCurrent()
    End Sub

    Friend Function addLine(ByVal p As Partrec, ByVal qty As Decimal, ByVal price As Decimal, ByVal linkQty As Decimal) As Boolean
        ' Uses the first free row, so rows cleared by deleteBut, which shifts lines up, are filled
        ' in order. All 80 rows in use gives a message and False.
        Dim Row As Integer = 0
        While Row < 80 AndAlso (Trim(posBot0.posItem0(Row).partname0) <> "" Or Val(posBot0.posItem0(Row).Sell0) <> 0)
            Row += 1
        End While
        If Row = 80 Then
            MsgBox("A sale holds at most 80 lines.", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' The tax rate is the part's own rate, replaced by the default when autotax0 is "1". A
        ' tax-exempt sale gets 0, which overrides both.
        Dim rate As Decimal = Val(p.tax0)
        If posCompSetup0.autotax0 = "1" Then rate = Val(AllSetup0.taxdefault0)
        If taxexempCk.Checked Then rate = 0
        ' With allto5cent0 set, each line price is rounded to 5 cents before it is stored, using
        ' the same arithmetic as round5.
        If posCompSetup0.allto5cent0 = "1" Then price = Math.Round(price * 20, MidpointRounding.AwayFromZero) / 20
        With posBot0.posItem0(Row)
            .recordNum0 = p.recordNum0
            .FileName0 = Trim(posCompSetup0.PartFileName0)
            .Qty0 = qty.ToString
            .partnum0 = p.partnum0
            .partname0 = p.partname0
            .Points0 = p.Points0
            .cost0 = Val(p.cost0).ToString
            .tax0 = rate.ToString
            ' Sell0 is stored in format CF and the other amounts as plain numbers; every reader
            ' turns them back with Val.
            .Sell0 = Format(price, CF)
            .Retail0 = p.Retail0
            .Bulk0 = p.Bulk0
            .Trade0 = p.Trade0
            .Wholesale0 = p.wholeSale0
            ' getTotals passes this flag to GetTaxF along with cost, price and rate.
            .TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0
            ' A space keeps the field blank. Val of a space is 0, which getTotals takes as a
            ' multiplier of 1.
            If linkQty <> 0 Then .linkQty0 = linkQty.ToString Else .linkQty0 = " "
        End With
        Return True
    End Function

    ''' <summary>True when no PIN lock is set ("1") or PIN 14 is given.</summary>
    Function pinOk(ByVal lock As String) As Boolean
        ' Any lock value other than "1" means unlocked. Otherwise PasswordForm opens modally with
        ' password 14, and a 0 left in password afterwards means the PIN was refused.
        If lock <> "1" Then Return True
        password = 14
        PasswordForm.ShowDialog()
        Return password <> 0
    End Function

    Private Sub deleteBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles deleteBut.Click
        If saleList.SelectedItems.Count = 0 Then Beep() : Exit Sub
        If Not pinOk(posCompSetup0.editPinLock0) Then Exit Sub
        ' Tag gives the posBot0 row. Every later row moves up one and the last row is cleared, so
        ' the lines stay packed in order; deleting row 2 moves rows 3-79 to 2-78 and empties row
        ' 79.
        Dim Row As Integer = CInt(saleList.SelectedItems(0).Tag)
        For K As Integer = Row To 78
            posBot0.posItem0(K) = posBot0.posItem0(K + 1)
        Next
        cleanposbot(posBot0.posItem0(79))
        showSale()
        saveCurrent()
    End Sub

    Private Sub qtyEditBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles qtyEditBut.Click
        If saleList.SelectedItems.Count = 0 Then Beep() : Exit Sub
        If Not pinOk(posCompSetup0.editPinLock0) Then Exit Sub
        Dim Row As Integer = CInt(saleList.SelectedItems(0).Tag)
        ' An empty answer (Cancel) leaves the line unchanged. A negative quantity makes the line a
        ' refund and always asks for the PIN through pinOk("1"), even when editing is not locked.
        Dim qty As String = InputBox("Quantity (negative for a refund)", "Line", Val(posBot0.posItem0(Row).Qty0).ToString)
        If qty = "" Then Exit Sub
        If Val(qty) < 0 And Not pinOk("1") Then Exit Sub
        posBot0.posItem0(Row).Qty0 = Val(qty).ToString
        showSale()
        saveCurrent()
    End Sub

    Private Sub priceEditBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles priceEditBut.Click
        If saleList.SelectedItems.Count = 0 Then Beep() : Exit Sub
        If Not pinOk(posCompSetup0.pricePinLock0) Then Exit Sub
        Dim Row As Integer = CInt(saleList.SelectedItems(0).Tag)
        ' An empty answer leaves the price; any other answer is stored as Val of it in format CF.
        Dim price As String = InputBox("Price", "Line", Format(Val(posBot0.posItem0(Row).Sell0), CF))
        If price = "" Then Exit Sub
        posBot0.posItem0(Row).Sell0 = Format(Val(price), CF)
        showSale()
        saveCurrent()
    End Sub

    Private Sub discountBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles discountBut.Click
        If Not pinOk(posCompSetup0.dissPinLock0) Then Exit Sub
        ' A zero or blank answer changes nothing. Otherwise the percentage comes off every row's
        ' price, and empty rows stay at 0 so they remain uncounted; 10 turns 5.00 into 4.50.
        Dim discount As Decimal = Val(InputBox("Discount % on the whole sale", "Discount", "0"))
        If discount = 0 Then Exit Sub
        For Row As Integer = 0 To 79
            posBot0.posItem0(Row).Sell0 = Format(Val(posBot0.posItem0(Row).Sell0) * (1 - discount / 100), CF)
        Next
        showSale()
        saveCurrent()
    End Sub

    Private Sub cashoutBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cashoutBut.Click
        ' Only a positive amount is kept; anything else clears cashout and adds no line. The
        ' amount becomes a sale line, so it is part of Gtot and paid with the sale.
        cashout = Val(InputBox("Cash out amount", "Cash Out", "0"))
        If cashout <= 0 Then cashout = 0 : Exit Sub
        Dim p As Partrec
        p.partnum0 = "- CASH OUT -"
        p.partname0 = "Cash Out"
        p.recordNum0 = " "
        addLine(p, 1, cashout, 0)
        ' lastLine is taken as the row addLine just filled. Its blank file name keeps paySale's
        ' stock loop, which skips lines with no file name, from moving stock for it.
        posBot0.posItem0(lastLine()).FileName0 = " "
        PosTop0.cashout0 = cashout.ToString
        showSale()
        saveCurrent()
    End Sub

    Function lastLine() As Integer
        ' Scans down from row 79 to the highest counted line, and returns 0 when no row is
        ' counted.
        Dim Row As Integer = 79
        While Row > 0 AndAlso Trim(posBot0.posItem0(Row).partname0) = "" And Val(posBot0.posItem0(Row).Sell0) = 0
            Row -= 1
        End While
        Return Row
    End Function

    Private Sub level_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RetailCk.CheckedChanged, TradeCk.CheckedChanged, bulkCk.CheckedChanged, WholeCk.CheckedChanged
        ' Only returns focus to the entry box. The price level is read as each part is added, so
        ' lines already in the sale keep their prices.
        entryBox.Select()
    End Sub

    Private Sub taxexempCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxexempCk.Click
        ' A tick sets "2" and an untick "1". Only a tick rewrites line rates, setting each to 0.
        If taxexempCk.Checked Then PosTop0.taxempt0 = "2" Else PosTop0.taxempt0 = "1"
        For Row As Integer = 0 To 79
            If taxexempCk.Checked Then posBot0.posItem0(Row).tax0 = "0"
        Next
        showSale()
        saveCurrent()
    End Sub

    Private Sub salesCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.SelectedIndexChanged
        ' The staff number is the list index plus one; choosing a name also closes the staff
        ' panel.
        PosTop0.Staff0 = (salesCombo.SelectedIndex + 1).ToString
        staffPanel.Visible = False
    End Sub

    ' ------------------------------------------------------------------------------ customer

    ''' <summary>The sale's customer from Anamedata.bw3 record num (1 = cash).</summary>
    Public Sub selectCustomer(ByVal num As Integer)
        ' Account 1 and below, including 0 from a card with no digits, returns the sale to cash
        ' and blanks the customer fields.
        If num <= 1 Then
            custrecnum = 1 : ClearcustRecord()
            PosTop0.actnum0 = "1" : PosTop0.Name0 = "Cash Sale" : PosTop0.add0 = " " : PosTop0.city0 = " " : PosTop0.post0 = " " : PosTop0.ph0 = " "
            showSale() : saveCurrent()
            Exit Sub
        End If
        Dim endi As Integer
        ' endi comes back from loadone and is compared with num as the number of customer records.
        ' A number past it is refused before custrec0 is used.
        loadone("Anamedata.bw3", endi, num, 10, custln)
        If num > endi Then Beep() : helpLabel.Text = "Account " & num & " was not found" : Exit Sub
        If custrec0.deActive0 = "1" Then
            MsgBox("Deactivated Accounts can not be Selected to do a Sale!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        custrecnum = num
        ' Shows the customer's credit limit; callworker2 uses the same CredLimit0 for the credit
        ' stop.
        CreditBox.Text = Format(Val(custrec0.CredLimit0), "c")
        fillCustomer()
        ' Runs after fillCustomer so that the totals it reads, and the credit check, cover this
        ' customer and the sale as it now stands.
        callworker2()
    End Sub

    ' custrec0 into the sale.
    Sub fillCustomer()
        PosTop0.actnum0 = custrecnum.ToString
        PosTop0.Name0 = custrec0.name0
        PosTop0.add0 = custrec0.add0
        PosTop0.city0 = custrec0.city0
        PosTop0.post0 = custrec0.post0
        PosTop0.ph0 = custrec0.ph0
        ' A customer with nogstTag0 "1" ticks the exemption box and runs the click handler, which
        ' zeroes the line rates. The handler is called directly because setting Checked in code
        ' does not raise Click.
        If custrec0.nogstTag0 = "1" Then taxexempCk.Checked = True : taxexempCk_Click(Nothing, Nothing)
        showSale()
        saveCurrent()
    End Sub

    Private Sub custBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles custBut.Click
        custForm.ShowDialog()
        ' After the dialog, a custrecnum above 1 fills the sale from custrec0 as it stands;
        ' otherwise the sale goes back to cash.
        If custrecnum > 1 Then fillCustomer() Else selectCustomer(1)
    End Sub

    ''' <summary>
    ''' Due, overdue and total owed by the sale's customer over the books in ivprelist0; the sale
    ''' cannot go on account (stopcredit 1) when that and the sale pass a credit limit.
    ''' </summary>
    Public Sub callworker2()
        Dim endi As Integer
        ' Due, overdue and their counts are reset, then LOADInvDueTotals reads each book letter's
        ' invtop.iv3 for custrecnum, skipping spaces. "AB" reads Ainvtop.iv3 then Binvtop.iv3, and
        ' the boxes show Due(0), overDue(0) and the counts afterwards.
        Due(0) = 0 : overDue(0) = 0 : Duecnt = 0 : Ovduecnt = 0
        For Each bk As Char In Trim(ivCompSetup0.ivprelist0)
            If bk <> " "c Then LOADInvDueTotals(bk & "invtop.iv3", endi, custrecnum, IvTopLn)
        Next
        duebox.Text = Format(Due(0), "c")
        oduebox.Text = Format(overDue(0), "c")
        totbox.Text = Format(Due(0) + overDue(0), "c")
        duecntLab.Text = Duecnt.ToString
        ovDueLb.Text = Ovduecnt.ToString
        totLb.Text = (Duecnt + Ovduecnt).ToString
        bookBox.Text = Trim(ivCompSetup0.ivprelist0)
        creditBal = Due(0) + overDue(0)
        getTotals()
        ' A limit of 0 or blank means no limit. Otherwise money owed plus this sale's Gtot above
        ' the limit sets stopcredit; limit 500, owed 420 and a sale of 90 make 510, which stops
        ' the sale.
        stopcredit = 0
        If Val(custrec0.CredLimit0) > 0 And creditBal + Gtot > Val(custrec0.CredLimit0) Then stopcredit = 1
    End Sub

    Private Sub findwebbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles findwebbut.Click
        ' Builds a web search from the customer's name and address; "&" and spaces become "+" so
        ' they do not split the query string.
        Dim q As String = Trim(PosTop0.Name0) & " " & Trim(PosTop0.add0) & " " & Trim(PosTop0.city0) & " " & Trim(PosTop0.post0)
        loadprogramNoDir("https://www.google.com/search?q=" & Trim(q).Replace("&", "+").Replace(" ", "+"))
    End Sub

    ' ------------------------------------------------------------------------------ old invoices

    ''' <summary>
    ''' IvTopRec0 and its lines (Pre/InvNumber set by listForm) into the sale; the balance
    ''' invTotal0 - PartPaid0 is left to pay.
    ''' </summary>
    Public Sub loadOldInvToPos()
        ' resetpos blanks Pre, so the book and number chosen in listForm are kept across it and
        ' restored before the invoice is read.
        Dim keepPre As String = Pre, keepNo As Integer = InvNumber
        resetpos()
        Pre = keepPre : InvNumber = keepNo
        loadInvoice(Pre, InvNumber)
        ' Joins the book letter and number, so "A" and 123 give "A123"; paySale splits it back
        ' into the first character and Val of the rest.
        PosTop0.invoiceNo0 = Pre & InvNumber.ToString
        PosTop0.Name0 = IvTopRec0.name0
        PosTop0.add0 = IvTopRec0.add0
        PosTop0.city0 = IvTopRec0.city0
        PosTop0.post0 = IvTopRec0.post0
        PosTop0.ph0 = IvTopRec0.ph0
        PosTop0.actnum0 = IvTopRec0.Actnum0
        PosTop0.Stat0 = IvTopRec0.Stat0
        PosTop0.orderNo0 = IvTopRec0.order0
        PosTop0.partpaid0 = Val(IvTopRec0.PartPaid0).ToString
        ' loadedInv0 "1" marks an old invoice being paid. getTotals then takes off the part
        ' payment, and paySale refuses account and lay-by, accepts a short tender and moves no
        ' stock.
        PosTop0.loadedInv0 = "1"
        custrecnum = CInt(Val(IvTopRec0.Actnum0))
        Dim Row As Integer = 0
        For K As Integer = 1 To 80
            Dim ln As InvLine = ivlist0(K)
            If Trim(ln.partname0) <> "" Or Val(ln.Sell0) <> 0 Then
                With posBot0.posItem0(Row)
                    .partnum0 = ln.partnum0
                    .partname0 = ln.partname0
                    .Qty0 = Val(ln.Qty0).ToString
                    .Sell0 = Val(ln.Sell0).ToString
                    .cost0 = Val(ln.cost0).ToString
                    .tax0 = Val(ln.tax0).ToString
                    .TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0
                    .FileName0 = " "
                End With
                Row += 1
            End If
        Next
        ' The invoice's own totals stand; the lines only show what was sold.
        showSale()
        ' Written after showSale, because its getTotals call replaces total0 and tottax0 with the
        ' sums of the lines.
        PosTop0.total0 = Val(IvTopRec0.invTotal0).ToString
        PosTop0.tottax0 = Val(IvTopRec0.invtaxtot0).ToString
        Gtot = Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)
        GtotLabel.Text = Format(Gtot, "c")
        saveCurrent()
        Show()
        BringToFront()
    End Sub

    ' ------------------------------------------------------------------------------ pay

    ''' <summary>Shows the pay panel with the balance and waits until it is paid or cancelled.</summary>
    Public Sub payBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles payBut.Click
        ' A zero total with no lines only beeps. For a loaded invoice the balance is total0 less
        ' partpaid0.
        getTotals()
        If Gtot = 0 And saleList.Items.Count = 0 Then Beep() : Exit Sub
        If PosTop0.loadedInv0 = "1" Then Gtot = Val(PosTop0.total0) - Val(PosTop0.partpaid0)
        ' The tender box proposes the balance rounded as for cash.
        tenderBox.Text = Format(round5(Gtot, True), "0.00")
        ' When opened by the account, lay-by or cheque button, the option that button ticked is
        ' kept; any other caller starts on cash.
        If Not (sender Is accountBut Or sender Is laybyBut Or sender Is chequeBut) Then cashOpt.Checked = True
        payPanel.Visible = True
        payPanel.BringToFront()
        tenderBox.Select()
        payDone = 0
        ' A message loop waits until the panel is hidden (paid, cancelled or Escape) or the form
        ' is hidden, so the caller resumes only after the payment is settled. The 20 ms sleep
        ' keeps the loop from taking the whole processor.
        While payPanel.Visible And Visible
            Application.DoEvents()
            System.Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Sub tenderBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tenderBox.KeyDown
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : payOkBut_Click(sender, e)
        If e.KeyCode = Keys.Escape Then e.SuppressKeyPress = True : payPanel.Visible = False
    End Sub

    Private Sub payCancelBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles payCancelBut.Click
        payPanel.Visible = False
    End Sub

    Private Sub payOkBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles payOkBut.Click
        ' The last ticked option in this list sets the type, and cash is used when none is ticked.
        ' The panel hides only when paySale accepts, so a refused payment keeps it open for
        ' another try.
        Dim payType As String = "cash"
        If chequeOpt.Checked Then payType = "cheque"
        If eftposOpt.Checked Then payType = "eftpos"
        If card1Opt.Checked Then payType = "card1"
        If card2Opt.Checked Then payType = "card2"
        If card3Opt.Checked Then payType = "card3"
        If card4Opt.Checked Then payType = "card4"
        If card5Opt.Checked Then payType = "card5"
        If accountOpt.Checked Then payType = "account"
        If laybyOpt.Checked Then payType = "layby"
        If paySale(payType, Val(tenderBox.Text)) Then payPanel.Visible = False
    End Sub

    Private Sub quickCashBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles quickCashBut.Click, quickEftBut.Click
        getTotals()
        ' Pays at once with no panel: cash tenders exactly the 5-cent rounded total and EFTPOS the
        ' total, so neither gives change.
        If sender Is quickCashBut Then paySale("cash", round5(Gtot, True)) Else paySale("eftpos", Gtot)
    End Sub

    Private Sub accountBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles accountBut.Click, laybyBut.Click, chequeBut.Click
        ' Ticks the matching option. When the panel is closed, it opens it through payBut_Click,
        ' which returns only once the panel closes, and then ticks the option again.
        If sender Is accountBut Then accountOpt.Checked = True
        If sender Is laybyBut Then laybyOpt.Checked = True
        If sender Is chequeBut Then chequeOpt.Checked = True
        If Not payPanel.Visible Then
            Dim opt As RadioButton = If(sender Is accountBut, accountOpt, If(sender Is laybyBut, laybyOpt, chequeOpt))
            payBut_Click(sender, e)
            opt.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Pays the sale on screen: payType cash, cheque, eftpos, card1-5, account or layby, amount
    ''' tendered (the deposit for a lay-by, 0 on account). Numbers it, archives it, moves the
    ''' stock, logs it per logByInv0, prints, opens the drawer, shows the total on the pole and
    ''' starts an empty sale. False when the sale cannot be paid so.
    ''' </summary>
    Public Function paySale(ByVal payType As String, ByVal amount As Decimal) As Boolean
        ' Steps run in this order: checks, payment fields, numbering, archive, stock, log, points,
        ' print, drawer, pole, then an empty sale. False comes only from the checks and a full
        ' invoice book, before any invoice, archive, stock or log call.
        Dim onAccount As Boolean = (payType = "account" Or payType = "layby")
        getTotals()
        Dim total As Decimal = Gtot
        Dim loaded As Boolean = (PosTop0.loadedInv0 = "1")
        If onAccount Then
            ' Account and lay-by sales need a customer numbered above 1 and a fresh sale; a loaded
            ' invoice cannot be put back on account.
            If Val(PosTop0.actnum0) <= 1 Or loaded Then
                MsgBox("Select an account customer first.", MsgBoxStyle.Exclamation) : Return False
            End If
            loadone("Anamedata.bw3", 0, Val(PosTop0.actnum0), 10, custln)
            ' With MustHave8days0 set, terms of 7 days or less are refused: a term of 7 is refused
            ' and 8 is accepted.
            If posCompSetup0.MustHave8days0 = "1" And Val(custrec0.term0) <= 7 Then
                MsgBox("This account needs terms of more than 7 days.", MsgBoxStyle.Exclamation) : Return False
            End If
            If posCompSetup0.AddAndPhSet0 = "1" And (Trim(custrec0.add0) = "" Or Trim(custrec0.ph0) = "") Then
                MsgBox("This account needs an address and phone number.", MsgBoxStyle.Exclamation) : Return False
            End If
            ' Recomputes what the customer owes and the credit stop against this sale before
            ' testing it.
            callworker2()
            If stopcredit = 1 Then
                MsgBox("This sale would pass the account's credit limit.", MsgBoxStyle.Exclamation) : Return False
            End If
            ' Nothing is tendered on account, while a lay-by keeps the amount as its deposit.
            If payType = "account" Then amount = 0
        Else
            ' Only cash is rounded to 5 cents here, unless allto5cent0 rounds every sale. A short
            ' tender is accepted only for a loaded invoice, which may be part paid.
            total = round5(total, payType = "cash")
            If amount < total And Not loaded Then
                MsgBox("The amount tendered is less than the sale.", MsgBoxStyle.Exclamation) : Return False
            End If
        End If
        ' The order number is asked when AskOrderNo0 is "1"; with OrderOnlyUnpaid0 "1", only
        ' account and lay-by sales are asked.
        If posCompSetup0.AskOrderNo0 = "1" And (posCompSetup0.OrderOnlyUnpaid0 <> "1" Or onAccount) Then
            PosTop0.orderNo0 = InputBox("Order number", "Order", Trim(PosTop0.orderNo0))
        End If
        If payType = "cheque" And posCompSetup0.AskchequeNo0 = "1" Then PosTop0.chequeNo0 = InputBox("Cheque number", "Cheque", "")

        Dim paid As Decimal
        ' Cash, account and lay-by record at most the total, and the rest of a cash tender is
        ' change; other types record the full total. A loaded invoice records the tender up to the
        ' balance. Cash 50.00 on 42.35 records 42.35 with 7.65 change, and a 20.00 deposit on
        ' 100.00 records 20.00.
        If payType = "cash" Or onAccount Then paid = Math.Min(amount, total) Else paid = total
        If loaded Then paid = Math.Min(amount, total)
        ' All pay fields are blanked to ten spaces so that only the chosen type carries the
        ' amount; lay-by deposits go in the cash field.
        PosTop0.cash0 = Space(10) : PosTop0.Cheque0 = Space(10) : PosTop0.eftpos0 = Space(10)
        PosTop0.card10 = Space(10) : PosTop0.card20 = Space(10) : PosTop0.card30 = Space(10) : PosTop0.card40 = Space(10) : PosTop0.card50 = Space(10)
        Select Case payType
            Case "cash", "layby" : PosTop0.cash0 = paid.ToString
            Case "cheque" : PosTop0.Cheque0 = paid.ToString
            Case "eftpos" : PosTop0.eftpos0 = paid.ToString
            Case "card1" : PosTop0.card10 = paid.ToString
            Case "card2" : PosTop0.card20 = paid.ToString
            Case "card3" : PosTop0.card30 = paid.ToString
            Case "card4" : PosTop0.card40 = paid.ToString
            Case "card5" : PosTop0.card50 = paid.ToString
        End Select
        PosTop0.tended0 = amount.ToString
        PosTop0.cashout0 = cashout.ToString
        ' The sale is dated by the takings date, not the clock; only the time comes from Now.
        PosTop0.day0 = Format(takdate, "dd")
        PosTop0.month0 = Format(takdate, "MM")
        PosTop0.year0 = Format(takdate, "yyyy")
        PosTop0.ivtime0 = Format(Now, "HH:mm")
        PosTop0.Tillnum0 = computer
        ' The rate letter follows the same order as levelPrice, so the last ticked of whole, bulk
        ' and trade wins.
        PosTop0.rate0 = "R"
        If WholeCk.Checked Then PosTop0.rate0 = "W"
        If bulkCk.Checked Then PosTop0.rate0 = "B"
        If TradeCk.Checked Then PosTop0.rate0 = "T"
        If taxexempCk.Checked Then PosTop0.taxempt0 = "2"
        PosTop0.Staff0 = (salesCombo.SelectedIndex + 1).ToString
        ' A new sale becomes N with nothing paid on account, L with the deposit paid for a lay-by,
        ' or P with the whole total paid. A loaded invoice keeps its status and part payment.
        If Not loaded Then
            PosTop0.total0 = total.ToString
            If payType = "account" Then PosTop0.Stat0 = "N" : PosTop0.partpaid0 = "0"
            If payType = "layby" Then PosTop0.Stat0 = "L" : PosTop0.partpaid0 = paid.ToString
            If Not onAccount Then PosTop0.Stat0 = "P" : PosTop0.partpaid0 = total.ToString
        End If
        paidamt = paid
        temptot = total
        tendedtot = amount
        ivPartPaid = Val(PosTop0.partpaid0)

        ' The number: this till's own run, or a slot in the POS book for Invoicing.
        Dim invNo As Integer
        loadPosInvNo("PosInvNo.fil", invNo, 10)
        Dim toInvoicing As Boolean = onAccount Or posCompSetup0.AllToInvoicing0 = "1"
        ' A loaded invoice is updated in its own book. PageLen0 is raised by one and that ivlist0
        ' line gets the payment note. Old plus new payments reaching invTotal0 mark it P and reset
        ' PartPaid0; 40 paid plus 60 now on 100 is fully paid, while 40 plus 30 leaves PartPaid0
        ' at 70.00.
        If loaded Then
            Pre = Mid(Trim(PosTop0.invoiceNo0) & " ", 1, 1)
            InvNumber = CInt(Val(Mid(Trim(PosTop0.invoiceNo0), 2)))
            loadInvoice(Pre, InvNumber)
            oldInvPartPaid = Val(IvTopRec0.PartPaid0)
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            If oldInvPartPaid + paid >= Val(IvTopRec0.invTotal0) Then
                IvTopRec0.Stat0 = "P"
                IvTopRec0.PartPaid0 = "0.00"
                ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*FULLY PAID* "
            Else
                IvTopRec0.PartPaid0 = Format(oldInvPartPaid + paid, "0.00")
                ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*PART PAID* "
            End If
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(paid, "c") & " on " & Format(takdate, "dd-MM-yyyy") & " by " & payType & " - Till " & computer
            IvTopRec0.PaymentType0 = payType
            saveInvoice(Pre, InvNumber)
        ElseIf toInvoicing Then
            ' Account and lay-by sales, or every sale when AllToInvoicing0 is "1", take the first
            ' empty record of the POS book as the invoice number. A result of 0 means the book has
            ' no free record, and the payment is refused.
            Pre = Trim(posCompSetup0.ivprefix0)
            Dim rc As Integer
            cleanInvTop(IvTopRec0)
            FindEmptyInvoice(Pre & "invtop.iv3", 0, rc, IvTopLn)
            If rc = 0 Then
                MsgBox("The invoice book " & Pre & " is full; change the book in setup.", MsgBoxStyle.Critical) : Return False
            End If
            InvNumber = rc
            PosTop0.invoiceNo0 = Pre & rc.ToString
            loadPosToInvoicingREC(PosTop0, posBot0)
            saveInvoice(Pre, InvNumber)
            ' Unpaid invoices are signed when Sign40 is "1"; the folder year is the first four
            ' characters of crdate0.
            If posCompSetup0.Sign40 = "1" And PosTop0.Stat0 <> "P" Then askSignature(Mid(IvTopRec0.crdate0, 1, 4))
        Else
            ' Any other sale keeps the till number read from PosInvNo.fil, and the blank Pre marks
            ' it as no invoice for logSale and printStatDone.
            Pre = " "
            PosTop0.invoiceNo0 = invNo.ToString
        End If

        ' KeepArchives0 "1" skips the archive; otherwise the sale is filed by the takings date's
        ' month and two-digit year, and its day.
        If posCompSetup0.KeepArchives0 <> "1" Then saveArchive(Format(takdate, "MM") & "-" & Format(takdate, "yy"), Format(takdate, "dd"))
        ' Stock leaves with each sold line ("S"; the paid status "P" would leave stock as it is).
        If Not loaded Then
            ' Only lines with both a name and a part file name move stock, so the cash out line is
            ' skipped.
            For Row As Integer = 0 To 79
                If Trim(posBot0.posItem0(Row).partname0) <> "" And Trim(posBot0.posItem0(Row).FileName0) <> "" Then
                    AdjustStockAndSales(1, posBot0.posItem0(Row), "S", takdate.Month, takdate.Year, 0)
                End If
            Next
        End If
        logSale(payType, paid)
        ' The points worked out by getTotals at the start are added to the account customer's
        ' balance and written back.
        If Val(PosTop0.actnum0) > 1 And PointsTot <> 0 Then
            loadone("Anamedata.bw3", 0, Val(PosTop0.actnum0), 10, custln)
            custrec0.pointBAL0 = (Val(custrec0.pointBAL0) + PointsTot).ToString
            saveone("Anamedata.bw3", 0, Val(PosTop0.actnum0), 10, custln)
        End If

        ' For an invoice, the saved record is read back to print; for a till sale,
        ' loadPosToInvoicingREC is given the sale with a third argument of 1.
        If posCompSetup0.Alwaysprint0 = "1" Or (onAccount And posCompSetup0.AlwaysPrintAccount0 = "1") Then
            If toInvoicing Or loaded Then loadone(Pre & "invtop.iv3", 0, InvNumber, 20, IvTopLn) Else loadPosToInvoicingREC(PosTop0, posBot0, 1)
            PrintInvType()
        End If
        ' The drawer opens for cash, cheque, EFTPOS and lay-by. Card types skip it when
        ' StopDrawCards0 is "1", and account sales never open it.
        If Not (posCompSetup0.StopDrawCards0 = "1" And Mid(payType, 1, 4) = "card") And Not onAccount Or payType = "layby" Then setupform.draw()
        ' The pole timer is stopped so the total and change stay shown; it is started again below,
        ' and its tick brings back the idle message.
        TimerPole.Enabled = False
        If posCompSetup0.poleOn0 = "1" Then setupform.displaypole("Total = " & Format(total, "c"), "Change " & Format(amount - paid, "c"), False)

        ' Account sales give no change. A lay-by gives none either, because paid equals the
        ' deposit tendered.
        Dim change As Decimal = amount - paid
        If onAccount Then change = 0
        ' resetpos comes before the labels because its showSale call rewrites GtotLabel. The last
        ' sale's total and change are then left on screen over the empty sale.
        resetpos()
        changeLabel.Text = Format(change, "c")
        GtotLabel.Text = Format(total, "c")
        saveCurrent()
        TimerPole.Enabled = True
        entryBox.Select()
        Return True
    End Function

    ''' <summary>
    ''' The customer signs an unpaid sale with the mouse; the drawing is kept as
    ''' NetPath/<year>/<Pre><number 0000>.gif, the file the invoice print reads.
    ''' </summary>
    Sub askSignature(ByVal year As String)
        ' signBox_MouseMove draws on a fresh white bitmap the size of the box. Once OK hides the
        ' panel, the drawing is saved with the invoice number padded to four digits; book A,
        ' invoice 57 gives A0057.gif.
        signBox.Image = New Bitmap(signBox.Width, signBox.Height)
        Using g As Graphics = Graphics.FromImage(signBox.Image)
            g.Clear(Color.White)
        End Using
        signPanel.Visible = True
        signPanel.BringToFront()
        While signPanel.Visible And Visible
            Application.DoEvents()
            System.Threading.Thread.Sleep(20)
        End While
        Directory.CreateDirectory(NetPath & year)
        signBox.Image.Save(NetPath & year & "/" & Pre & Format(InvNumber, "0000") & ".gif", Imaging.ImageFormat.Gif)
    End Sub

    ''' <summary>
    ''' The last mouse point and whether a stroke is under way. The first move with the left button
    ''' only records the point, and later moves draw a line from it; releasing the button ends the
    ''' stroke.
    ''' </summary>
    Private signLast As System.Drawing.Point
    Private signDown As Boolean

    Private Sub signBox_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles signBox.MouseMove
        If e.Button <> MouseButtons.Left Then signDown = False : Exit Sub
        If signDown Then
            Using g As Graphics = Graphics.FromImage(signBox.Image)
                g.DrawLine(New Pen(Color.Black, 2), signLast, e.Location)
            End Using
            signBox.Invalidate()
        End If
        signLast = e.Location
        signDown = True
    End Sub

    Private Sub signOkBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles signOkBut.Click
        signPanel.Visible = False
    End Sub

    ''' <summary>
    ''' The day record and Ledger records of a paid sale: logByInv0 0 day file only ("T"), 1 a Ledger
    ''' record per pay type and an "I" day record, 2 invoices as 1 and paid cash sales as 0.
    ''' KeepDaysTakings0 1 keeps no day record.
    ''' </summary>
    Sub logSale(ByVal payType As String, ByVal paid As Decimal)
        ' Mode 2 is decided per sale, so invoices (Pre not blank) log as mode 1 and till sales as
        ' mode 0.
        Dim mode As Integer = CInt(Val(posCompSetup0.logByInv0))
        Dim isInvoice As Boolean = (Trim(Pre) <> "")
        If mode = 2 Then mode = If(isInvoice, 1, 0)
        If mode = 1 Then
            ' The Ledger file is named by the takings month and year. A record is written for each
            ' non-zero pay field, which after paySale's blanking is the one type used.
            filedate0 = Format(takdate, "MM") & "-" & Format(takdate, "yyyy")
            If Val(PosTop0.cash0) <> 0 Then saveinvToLedger(filedate0, AllSetup0.cashcat0, AllSetup0.cashbank0, PosTop0.cash0, "Cash")
            If Val(PosTop0.Cheque0) <> 0 Then saveinvToLedger(filedate0, AllSetup0.chequecat0, AllSetup0.chequebank0, PosTop0.Cheque0, "Cheque")
            If Val(PosTop0.eftpos0) <> 0 Then saveinvToLedger(filedate0, AllSetup0.eftposcat0, AllSetup0.eftposbank0, PosTop0.eftpos0, "Eftpos")
            If Val(PosTop0.card10) <> 0 Then saveinvToLedger(filedate0, AllSetup0.card1cat0, AllSetup0.card1bank0, PosTop0.card10, Trim(AllSetup0.card1name0))
            If Val(PosTop0.card20) <> 0 Then saveinvToLedger(filedate0, AllSetup0.card2cat0, AllSetup0.card2bank0, PosTop0.card20, Trim(AllSetup0.card2name0))
            If Val(PosTop0.card30) <> 0 Then saveinvToLedger(filedate0, AllSetup0.card3cat0, AllSetup0.card3bank0, PosTop0.card30, Trim(AllSetup0.card3name0))
            If Val(PosTop0.card40) <> 0 Then saveinvToLedger(filedate0, AllSetup0.card4cat0, AllSetup0.card4bank0, PosTop0.card40, Trim(AllSetup0.card4name0))
            If Val(PosTop0.card50) <> 0 Then saveinvToLedger(filedate0, AllSetup0.card5cat0, AllSetup0.card5bank0, PosTop0.card50, Trim(AllSetup0.card5name0))
        End If
        If posCompSetup0.KeepDaysTakings0 = "1" Then Exit Sub
        If mode = 1 Then saveDayTake("I") Else saveDayTake("T")
    End Sub

    ''' <summary>
    ''' Prints the current invoice (IvTopRec0) at once: a docket when IDockPrint0 is 1 (per
    ''' IusePrinterOpt0: 0 all, 1 paid only, 2 ask), else A4 in InvLayout0; two copies where
    ''' IxTwo0, Printlaybyx20 or PrintAccountx20 apply.
    ''' </summary>
    Public Sub PrintInvType()
        ' Each rule can only raise the copies to 2, never lower them back.
        copys = 1
        If posCompSetup0.IxTwo0 = "1" Then copys = 2
        If posCompSetup0.Printlaybyx20 = "1" And UCase(IvTopRec0.Stat0) = "L" Then copys = 2
        If posCompSetup0.PrintAccountx20 = "1" And UCase(IvTopRec0.Stat0) = "N" Then copys = 2
        Dim docket As Boolean = (posCompSetup0.IDockPrint0 = "1")
        ' IusePrinterOpt0 1 sends anything not paid to A4, and 2 asks each time. A docket is
        ' document type 32 printed by setupform; A4 uses the InvLayout0 type through listForm.
        If docket And posCompSetup0.IusePrinterOpt0 = "1" And UCase(IvTopRec0.Stat0) <> "P" Then docket = False
        If docket And posCompSetup0.IusePrinterOpt0 = "2" Then
            docket = (MsgBox("Print a docket? (No prints A4)", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print") = MsgBoxResult.Yes)
        End If
        If docket Then
            doctype = 32
            setupform.PrintPosType()
        Else
            doctype = CInt(Val(posCompSetup0.InvLayout0))
            listForm.printtype(1)
        End If
        ' Marks the invoice as printed; till sales have no record, so nothing is marked for them.
        printStatDone()
    End Sub

    Sub printStatDone()
        ' Till sales (blank Pre) and number 0 have no invoice record to mark.
        If Trim(Pre) = "" Or InvNumber = 0 Then Exit Sub
        loadone(Pre & "invtop.iv3", 0, InvNumber, 20, IvTopLn)
        IvTopRec0.printStat0 = "1"
        saveone(Pre & "invtop.iv3", 0, InvNumber, 20, IvTopLn)
    End Sub

    ''' <summary>E-mails the current invoice: a PDF attachment (Yes) or an HTML body (No).</summary>
    Public Sub emailInvType()
        ' Cancel sends nothing. emailType is 1 for the body or 2 for a PDF, plus 2 when condPrn0
        ' is "1", giving 3 or 4. The PDF is exported only for 2 and 4 before emailRemit.
        Dim ans As MsgBoxResult = MsgBox("Send the invoice as a PDF attachment?" & vbCr & "No sends it in the e-mail's body.", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "E-mail")
        If ans = MsgBoxResult.Cancel Then Exit Sub
        If ans = MsgBoxResult.Yes Then emailType = 2 Else emailType = 1
        If posCompSetup0.condPrn0 = "1" Then emailType += 2
        If emailType = 2 Or emailType = 4 Then listForm.exportToEmail()
        listForm.emailRemit()
    End Sub

    ' ------------------------------------------------------------------------------ hot keys

    Sub fillHotKeys()
        ' Buttons named b<n> show key n + hotmenu × 40, so b5 on the second menu (hotmenu 1) shows
        ' key 45. Buttons named m<n> show menu captions stored at key 160 + n.
        For Each c As Control In hotPanel.Controls
            Dim n As Integer = CInt(Val(Mid(c.Name, 2)))
            If c.Name.StartsWith("b") And n > 0 Then c.Text = Trim(hotkey0(n + hotmenu * 40).caption0)
            If c.Name.StartsWith("m") And n > 0 Then c.Text = Trim(hotkey0(160 + n).caption0)
        Next
    End Sub

    ''' <summary>Hot key n (1-160): adds the one part it finds, or lists several.</summary>
    Public Sub hotKeyPress(ByVal n As Integer)
        ' A part matches when any enabled test passes: exact part number, catalogue number or
        ' group ignoring case, or the text anywhere in the name or note. A single match is added
        ' at the level price unless fullList0 is "1"; otherwise the matches are listed for a
        ' double-click.
        Dim h As hotkey = hotkey0(n)
        Dim find As String = UCase(Trim(h.finddata0))
        If find = "" Then Beep() : Exit Sub
        Dim found As New List(Of Integer)
        For K As Integer = 1 To partarayENDI
            With part0(K)
                If (h.findpartnum0 = "1" And UCase(Trim(.partnum0)) = find) Or
                   (h.findpartdes0 = "1" And InStr(UCase(.partname0), find) > 0) Or
                   (h.findpartcatalog0 = "1" And UCase(Trim(.catalogNum0)) = find) Or
                   (h.findpartgroup0 = "1" And UCase(Trim(.groupNam0)) = find) Or
                   (h.findpartnote0 = "1" And InStr(UCase(.partnote0), find) > 0) Then found.Add(K)
            End With
        Next
        If found.Count = 0 Then Beep() : helpLabel.Text = find & " was not found" : Exit Sub
        If found.Count = 1 And h.fullList0 <> "1" Then
            addPart(found(0), 1, -1)
            Exit Sub
        End If
        hotList.Items.Clear()
        For Each K As Integer In found
            ' Tag keeps the part0 index that hotList_DoubleClick passes to addPart.
            hotList.Items.Add(New ListViewItem({Trim(part0(K).partnum0), Trim(part0(K).partname0), Format(levelPrice(part0(K)), CF)}) With {.Tag = K})
        Next
        hotList.Visible = True
        hotList.BringToFront()
    End Sub

    Private Sub hotList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles hotList.DoubleClick
        If hotList.SelectedItems.Count = 0 Then Exit Sub
        hotList.Visible = False
        addPart(CInt(hotList.SelectedItems(0).Tag), 1, -1)
    End Sub

    Private Sub hotBut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The number is taken from the control name after its first letter. Menu button m<n>
        ' selects menu n - 1 and relabels the keys, and any other button presses key n on the
        ' current menu.
        Dim n As Integer = CInt(Val(Mid(CType(sender, Control).Name, 2)))
        If CType(sender, Control).Name.StartsWith("m") Then
            hotmenu = n - 1
            fillHotKeys()
        Else
            hotKeyPress(n + hotmenu * 40)
        End If
    End Sub

    Private Sub hotEditBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hotEditBut.Click
        If posCompSetup0.hotPinLock0 = "1" Then
            password = 18
            PasswordForm.ShowDialog()
            If password = 0 Then Exit Sub
        End If
        ' Keys are picked by their place on the shown menu (1-40) and stored as record n + hotmenu
        ' × 40 of the .Pbh file. The caption defaults to the find text.
        Dim n As Integer = CInt(Val(InputBox("Hot key number (1-40) on this menu", "Hot keys", "1")))
        If n < 1 Or n > 40 Then Exit Sub
        n = n + hotmenu * 40
        Dim find As String = InputBox("Part number, description or group to find", "Hot key " & n, Trim(hotkey0(n).finddata0))
        If find = "" Then Exit Sub
        hotkey0(n).finddata0 = find
        hotkey0(n).caption0 = InputBox("Caption", "Hot key " & n, find)
        hotkeynum = n
        saveone(Trim(posCompSetup0.PartFileName0) & ".Pbh", 0, n, 25, hotln)
        fillHotKeys()
    End Sub

    ' ------------------------------------------------------------------------------ menu

    Private Sub onholdbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles onholdbut.Click
        Holdform.Show()
        Holdform.BringToFront()
    End Sub

    Private Sub listBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles listBut.Click
        listForm.Show()
        listForm.BringToFront()
    End Sub

    Private Sub arcBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles arcBut.Click
        ' The archive screen asks for PIN 17 only when ArchPinLock0 is "1", while setup always
        ' asks for PIN 18.
        If posCompSetup0.ArchPinLock0 = "1" Then
            password = 17
            PasswordForm.ShowDialog()
            If password = 0 Then Exit Sub
        End If
        ArcForm.Show()
        ArcForm.BringToFront()
    End Sub

    Private Sub setupBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles setupBut.Click
        password = 18
        PasswordForm.ShowDialog()
        If password = 0 Then Exit Sub
        setupform.Show()
        setupform.BringToFront()
    End Sub

    Private Sub keybut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles keybut.Click
        loadkeys(Me, 500)
    End Sub

    Private Sub emailBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles emailBut.Click
        ' Only a sale with an invoice book and number can be e-mailed; the record is read from its
        ' book before the mail is built.
        If Trim(Pre) = "" Or InvNumber = 0 Then Beep() : Exit Sub
        loadone(Pre & "invtop.iv3", 0, InvNumber, 20, IvTopLn)
        emailInvType()
    End Sub

    Private Sub staffBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles staffBut.Click
        staffPanel.Visible = Not staffPanel.Visible
        staffPanel.BringToFront()
    End Sub

    Private Sub newSaleBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles newSaleBut.Click
        ' Asks only when lines are shown; the cleared sale is saved so that a reload does not
        ' bring the old one back.
        If saleList.Items.Count > 0 Then
            If MsgBox("Clear this sale?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "New sale") <> MsgBoxResult.Yes Then Exit Sub
        End If
        resetpos()
        saveCurrent()
    End Sub

    Private Sub TimerPole_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerPole.Tick
        ' A one-shot timer: it stops itself and puts the setup message and business name on the
        ' pole.
        TimerPole.Enabled = False
        If posCompSetup0.poleOn0 = "1" Then setupform.displaypole(Trim(posCompSetup0.poleMess0), bizName, True)
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("posview.htm")
    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Saved before closing so that the next load restores this sale.
        saveCurrent()
        Close()
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If WindowState = FormWindowState.Maximized Then WindowState = FormWindowState.Normal Else WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

End Class
End Namespace
