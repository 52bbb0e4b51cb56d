''' <summary>
''' The till's jobs, run in-process on its own forms and modules over data made in a temporary
''' working folder (Util.fil naming company1, which holds catnames.fil, the setups, a stock file and
''' the customers).
''' </summary>
<Collection("point")>
Public Class PointTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so every test gets its own empty
    ''' folder. The "N" format keeps the Guid to hex digits with no dashes.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "point" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The timer ticks on the UI thread's message loop, so it only fires while a test pumps
    ''' messages (Application.DoEvents or a modal dialog's own loop). That is exactly when a dialog
    ''' could otherwise block the test.
    ''' </summary>
    Private ReadOnly closer As New Timer With {.Interval = 200}
    ''' <summary>
    ''' Shared across test instances, so every test drives the same pointForm. Started sets it on
    ''' first use and reruns its load for each later test.
    ''' </summary>
    Private Shared f As pointForm
    ''' <summary>
    ''' The text the timer types into any PIN prompt. The PIN test switches it between a wrong and
    ''' the right PIN before each check.
    ''' </summary>
    Private pinTry As String = "0000"
    ' True: message boxes are answered with their first button (OK / Yes) instead of being closed.
    Private answerYes As Boolean = False
    ' Fills and confirms the Payform dialog when it shows.
    Private payformFill As Action
    ' The utilform button to press once (else Exit), and the message boxes seen.
    Private utilPick As Button
    ''' <summary>
    ''' Goes up once for each tick that finds a message box open. Because the same tick closes or
    ''' answers the box, one box normally counts once, which the help test relies on after resetting
    ''' it to 0.
    ''' </summary>
    Private boxes As Integer
    ' E-mail dialogs sent (after 3 the next is cancelled: a failed send asks again).
    Private mailTries As Integer

    Public Sub New()
        ' The order matters. The folder must exist and be made current before any relative write,
        ' because every file name below and in the till's own code resolves against the current
        ' directory.
        Directory.CreateDirectory(Path.Combine(dir, "company1"))
        ChDir(dir)
        ' An empty category-name file is enough for the till to find one present.
        File.WriteAllText("company1/catnames.fil", "")
        Utilfile0.serialNum0 = "" : Utilfile0.ComputerNum0 = "1" : Utilfile0.CompanyNum0 = "1" : Utilfile0.memoCompanyNum0 = "1"
        Utilfile0.Bname10 = "My Shop" : Utilfile0.Bpath10 = "company1/"
        ' Util.fil gets Utilfile0 as record 1, with utln as the record length. File number 1 is
        ' opened and closed on the same line, so it is free again for the till's own FileOpen
        ' calls.
        FileOpen(1, "Util.fil", OpenMode.Random, , , utln) : FilePut(1, Utilfile0, 1) : FileClose(1)
        ' NetPath is the prefix the till joins to its file names, the same folder that Bpath10
        ' names in Util.fil.
        NetPath = "company1/" : computer = "1"
        ' Tax default 10 matches the tax of 10 that AddPart gives each part, so a price of 22
        ' carries 2 of tax inside it. The cash category 101 is what the ledger check reads back
        ' after a cash sale.
        AllSetup0 = New AllSetup With {.taxdefault0 = "10", .TaxBeforMarkup0 = "0", .InvPerBook0 = "3000", .AllDaytake0 = "0", .PointsPerDoll0 = "1", .cashcat0 = "101", .cashbank0 = "1", .eftposcat0 = "102", .eftposbank0 = "2"}
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        ' round0 "1" makes cash rounding to 5 cents apply (5.53 becomes 5.55). IDrawPort COM1
        ' makes the drawer bytes land in a plain file named COM1 inside the temp folder, which the
        ' cash-pay test reads.
        posCompSetup0 = New posCompSetup With {.ivprefix0 = "A", .PartFileName0 = "Parts", .logByInv0 = "0", .round0 = "1", .KeepArchives0 = "0", .IDrawPrint0 = "1", .IDrawPort0 = "COM1", .IDrawBaud0 = "9600", .IDocketBrand0 = "0", .poleOn0 = "0"}
        saveone("posSetup1.fil", 0, 1, 17, posCompSetupln)
        ivCompSetup0 = New ivCompSetup With {.ivprefix0 = "A", .ivprelist0 = "A"}
        saveone("invSetup1.fil", 0, 1, 7, compsetupln)
        ' With the PIN and key options off, only tests that set a PIN see the password prompt.
        pinSetup0 = New pinSetup With {.pinPoint0 = "0", .keysOn0 = "0"}
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        ' HAM and NAIL become records 1 and 2 of Parts.Pbr with a stock of 10 each; the first test
        ' checks partarayENDI against this count of 2. HAM at 22 gives round sums, and NAIL at
        ' 5.53 exercises the 5-cent rounding.
        AddPart(1, "HAM", "Claw hammer", "12.00", "22.00", "18.00", "10")
        AddPart(2, "NAIL", "Nails 1kg", "3.00", "5.53", "4.00", "10")
        ' The customer becomes record 2, with 30-day terms and a credit limit of 500, which the
        ' account tests run against.
        AddCust(2, "Smith", "12 High St", "30", "500")
        ' Dialogs are answered so that no test waits on one: message boxes closed (or OK/Yes when
        ' answerYes), the print dialog exited, PIN prompts given pinTry, Payform and the signature filled.
        AddHandler closer.Tick, Sub()
                                    ' Each branch ends the tick with Exit Sub, so a tick answers
                                    ' at most one dialog, checked in this order. utilPick is
                                    ' pressed once and then cleared, so a later utilform in the
                                    ' same test gets Exit.
                                    If Global.My.MyProject.Forms.utilform.Visible Then Call If(utilPick, Global.My.MyProject.Forms.utilform.PExitbut).PerformClick() : utilPick = Nothing : Exit Sub
                                    ' payformFill is cleared after it runs, so a Payform that
                                    ' stays visible (for instance after a refused amount) is not
                                    ' filled a second time.
                                    If payformFill IsNot Nothing AndAlso Global.My.MyProject.Forms.Payform.Visible Then payformFill() : payformFill = Nothing : Exit Sub
                                    If f IsNot Nothing AndAlso f.signPanel.Visible Then f.signOkBut.PerformClick() : Exit Sub
                                    ' The first three e-mail dialogs are sent and the fourth is
                                    ' cancelled. That keeps a send that keeps failing and asking
                                    ' again from looping forever.
                                    If Global.My.MyProject.Forms.EmailForm.Visible Then mailTries += 1 : Call If(mailTries > 3, Global.My.MyProject.Forms.EmailForm.cancelbut, Global.My.MyProject.Forms.EmailForm.sendbut).PerformClick() : Exit Sub
                                    If PasswordForm.Visible Then PasswordForm.PasswordBox.Text = pinTry : PasswordForm.OK_Button.PerformClick() : Exit Sub
                                    ' Application.OpenForms is walked only after every named
                                    ' dialog above has been ruled out for this tick.
                                    For Each w As Form In Application.OpenForms
                                        If w.GetType().Name.Contains("MessageBox") Then boxes += 1
                                        ' With answerYes set, the box's first button is pressed
                                        ' instead of closing it. Exit For stops the walk, since
                                        ' pressing or closing a box changes OpenForms while it is
                                        ' being enumerated.
                                        If w.GetType().Name.Contains("MessageBox") And answerYes Then w.Controls.OfType(Of Button)().First().PerformClick() : Exit For
                                        ' A bare Form is taken to be an InputBox. Closing it, or a
                                        ' message box, or the print preview, cancels it, so the
                                        ' code that opened it carries on with the cancel result.
                                        If w.GetType().Name.Contains("MessageBox") Or TypeOf w Is PrintPreviewDialog Or w.GetType() Is GetType(Form) Then w.Close() : Exit For ' Form: an InputBox
                                    Next
                                End Sub
        ' The timer starts only after every file exists, so no dialog can appear before the
        ' company is on disk.
        closer.Start()
    End Sub

    ''' <summary>
    ''' Writes one part as record n of Parts.Pbr. Tax is always 10, points 1 and link quantity 1. A
    ''' build of "1" marks a kit whose components come from Parts-&lt;n&gt;.bld, and link holds the
    ''' record number of another part that follows this one onto a sale.
    ''' </summary>
    Private Sub AddPart(n As Integer, num As String, name As String, cost As String, retail As String, trade As String, stock As String, Optional build As String = "0", Optional link As String = "0")
        partrec0 = New Partrec With {.partnum0 = num, .partname0 = name, .cost0 = cost, .Retail0 = retail, .Trade0 = trade, .tax0 = "10", .Stock0 = stock, .Build0 = build, .Points0 = "1", .LinkPartrecnum0 = link, .LinkPartQut0 = "1"}
        saveone("Parts.Pbr", 0, n, 1, partln)
    End Sub

    Private Sub AddCust(n As Integer, name As String, add As String, terms As String, limit As String)
        ' Writing customer 2 first puts a cleared record 1 ahead of it, so Anamedata.bw3 has no
        ' gap before the record the tests use.
        If n = 2 Then ClearcustRecord() : saveone("Anamedata.bw3", 0, 1, 10, custln)
        ' The record is cleared first, so fields not set here carry nothing over from the previous
        ' customer loaded into custrec0.
        ClearcustRecord()
        custrec0.name0 = name : custrec0.add0 = add : custrec0.ph0 = "0299998888" : custrec0.term0 = terms : custrec0.CredLimit0 = limit : custrec0.deActive0 = "0" : custrec0.pointBAL0 = "0"
        saveone("Anamedata.bw3", 0, n, 10, custln)
    End Sub

    ''' <summary>
    ''' Reruns pointForm_Load directly on the shared form, so each test's freshly written setup,
    ''' parts and customer files are read again even when the form is already shown. tagCompany is
    ''' set to 0 first. DoEvents lets the queued paint and timer messages run before the test goes
    ''' on.
    ''' </summary>
    Private Function Started() As pointForm
        tagCompany = 0
        If f Is Nothing Then f = Global.My.MyProject.Forms.pointForm
        f.Show()
        f.pointForm_Load(Nothing, Nothing)
        Application.DoEvents()
        Return f
    End Function

    ' A mouse click as Mono gets it: the press, with its release already waiting in the queue.
    Private Sub MouseClick(b As Control)
        Dim msg As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.Msg")
        GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(IntPtr), msg, GetType(IntPtr), GetType(IntPtr)}, Nothing).Invoke(Nothing, {b.Handle, [Enum].ToObject(msg, &H202), IntPtr.Zero, New IntPtr(&HA000A)})
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(b, {Message.Create(b.Handle, &H201, New IntPtr(1), New IntPtr(&HA000A))})
        Application.DoEvents()
    End Sub

    Private ReadOnly Property PasswordForm As PasswordForm
        Get
            Return Global.My.MyProject.Forms.PasswordForm
        End Get
    End Property

    Private ReadOnly Property Setup As setupform
        Get
            Return Global.My.MyProject.Forms.setupform
        End Get
    End Property

    ' A sale of n hammers on account 2, paid as payType.
    Private Function Sold(p As pointForm, payType As String, amount As Decimal, Optional n As Integer = 1) As Boolean
        ' resetpos starts a new empty sale. Account and lay-by sales need customer 2 selected
        ' first, and the quantity must be in qtyBox before addEntry adds the hammer line.
        p.resetpos()
        If payType = "account" Or payType = "layby" Then p.selectCustomer(2)
        p.qtyBox.Text = n.ToString
        p.addEntry("HAM")
        ' paySale's result is passed straight back, so a refused payment reaches the test as
        ' False.
        Return p.paySale(payType, amount)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped first, so no tick runs against forms or files that are being torn
        ' down.
        closer.Stop()
        ' The process leaves the folder before deleting it. A failed delete is ignored, so cleanup
        ' never fails a test.
        ChDir(Path.GetTempPath())
        Try : Directory.Delete(dir, True) : Catch : End Try
    End Sub

    <Fact>
    Public Sub StartOpensAnEmptyCashSaleOnTheCompany()
        Dim p As pointForm = Started()
        Assert.Contains("POS - My Shop", p.Text)
        ' Account 1 is the cash-sale account a fresh start opens on.
        Assert.Equal("1", Trim(PosTop0.actnum0))
        Assert.Equal(0, p.saleList.Items.Count)
        Assert.Equal(2, partarayENDI)
    End Sub

    <Fact>
    Public Sub RingUpAddsLinesAtTheTickedLevelAndKeepsTheSale()
        Dim p As pointForm = Started()
        p.resetpos()
        p.qtyBox.Text = "2"
        p.addEntry("ham")
        ' Each tick sets the price level for the next addEntry only. 2 hammers at retail give 44;
        ' the nail at trade gives 4; the total is 48. RetailCk is ticked again afterwards so later
        ' lines go back to retail.
        p.TradeCk.Checked = True
        p.addEntry("NAIL")
        p.RetailCk.Checked = True
        Assert.Equal(2, p.saleList.Items.Count)
        Assert.Equal(48D, Gtot)
        ' Tax is inside the price: 44 / 11 + 4 / 11.
        Assert.Equal(4.36D, taxtot)
        ' The sale is on file after each change and comes back on the next start.
        p.resetpos()
        p.addEntry("HAM")
        ' Curbot1.pos record 1 holds the current sale's lines as written after the change, which
        ' is what a restart reloads.
        loadone("Curbot1.pos", 0, 1, 27, posbotln)
        Assert.Equal("HAM", Trim(posBot0.posItem0(0).partnum0))
        ' An unknown part number adds no line and reports it in helpLabel.
        p.addEntry("UNKNOWN")
        Assert.Contains("not found", p.helpLabel.Text)
    End Sub

    <Fact>
    Public Sub CashPayNumbersArchivesLogsAndMovesStock()
        ' A first start's setups name no stock file: Parts stays the name after Setup is shown (and is saved).
        posCompSetup0.PartFileName0 = "" : saveone("posSetup1.fil", 0, 1, 17, posCompSetupln)
        Dim p As pointForm = Started()
        ' Showing setupform once runs its load on the blank PartFileName0. The saved file is then
        ' read back at the end of this test.
        Setup.Show() : Application.DoEvents() : Setup.Hide()
        p.resetpos()
        p.addEntry("NAIL")
        Assert.True(p.paySale("cash", 10D))
        ' 5.53 rounds to 5.55 for cash; the change shows and a new sale starts.
        Assert.Equal(Format(4.45D, "c"), p.changeLabel.Text)
        Assert.Equal(0, p.saleList.Items.Count)
        ' The archive files are named by takdate's month and year, and the day-take file by its
        ' full day, month and year.
        Dim mm As String = Format(takdate, "MM-yy")
        Assert.True(File.Exists("company1/" & mm & "_top.arc1"))
        Assert.True(File.Exists("company1/" & mm & "_bot.arc1"))
        Assert.True(File.Exists("company1/DayTake_" & Format(takdate, "dd-MM-yyyy") & ".til1"))
        ' The last sale number lives in PosInvNo.fil as record 1 with a record length of 10. After
        ' the first paid sale it reads 1.
        loadone("PosInvNo.fil", 0, 1, 29, 10)
        Assert.Equal(1, CInt(Val(lastinvNo0.Number0)))
        loadone("Parts.Pbr", 0, 2, 1, partln)
        ' Selling one nail takes its stock from 10 to 9.
        Assert.Equal(9D, CDec(Val(partrec0.Stock0)))
        ' The stock-movement file name carries taxYearF of takdate's month and year.
        Assert.True(File.Exists("company1/Parts" & taxYearF(takdate.Month, takdate.Year) & ".Pbs"))
        loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
        Assert.Equal("Parts", Trim(posCompSetup0.PartFileName0))
        ' The drawer opened on COM1: "UUUUUU" then ESC p 0 25 150.
        Assert.Equal(New Byte() {85, 85, 85, 85, 85, 85, 27, 112, 0, 25, 150}, File.ReadAllBytes("COM1"))
    End Sub

    <Fact>
    Public Sub PayRefusesShortCashAndAccountWithoutCustomer()
        Dim p As pointForm = Started()
        p.resetpos()
        p.addEntry("HAM")
        ' 5 is short of the 22 owed, so the cash pay is refused.
        Assert.False(p.paySale("cash", 5D))
        ' The sale is still on the cash-sale account, so an account pay is refused. Both refusals
        ' leave the line on the sale.
        Assert.False(p.paySale("account", 0D))
        Assert.Equal(1, p.saleList.Items.Count)
    End Sub

    <Fact>
    Public Sub HoldCopiesTheSaleAwayAndLoadBringsItBack()
        Dim p As pointForm = Started()
        p.resetpos()
        p.addEntry("HAM")
        Dim h As Holdform = Global.My.MyProject.Forms.Holdform
        ' Showing Holdform moves the current sale into a held pair of files and empties the till.
        h.Show()
        Application.DoEvents()
        Dim held As String() = Directory.GetFiles("company1", "*.H01")
        Assert.Single(held)
        ' Named by time, today's day-month and customer.
        Assert.Contains("   " & Format(Today, "dd-MM") & "   Cash Sale", held(0))
        ' The held sale is kept as two files that differ only in extension, .H01 and .B01.
        Assert.True(File.Exists(held(0).Replace(".H01", ".B01")))
        Assert.Equal(0, p.saleList.Items.Count)
        ' Loading the selected held sale brings its line back and deletes the held files.
        h.fileListBox2.SetSelected(0, True)
        h.LoadBut.PerformClick()
        Assert.Equal(1, p.saleList.Items.Count)
        Assert.Empty(Directory.GetFiles("company1", "*.H01"))
    End Sub

    <Fact>
    Public Sub AccountSaleGoesToThePosBookAndCountsAsDue()
        Dim p As pointForm = Started()
        ' The Account button opens the pay panel with Account ticked.
        Dim picked As Boolean = False
        ' A separate timer watches for the pay panel. It records whether Account is ticked and
        ' then cancels, so accountBut's click returns before the real sale below.
        Dim look As New Timer With {.Interval = 200}
        AddHandler look.Tick, Sub()
                                  If p.payPanel.Visible Then picked = p.accountOpt.Checked : p.payCancelBut.PerformClick()
                              End Sub
        p.resetpos()
        p.addEntry("HAM")
        look.Start()
        p.accountBut.PerformClick()
        look.Stop()
        Assert.True(picked)
        Assert.True(Sold(p, "account", 0D))
        loadone("Ainvtop.iv3", 0, 1, 20, IvTopLn)
        ' An unpaid account sale is written to the invoice book with status "N" and the hammer's
        ' total of 22.
        Assert.Equal("N", IvTopRec0.Stat0)
        Assert.Equal(22D, CDec(Val(IvTopRec0.invTotal0)))
        ' The customer now owes it; a sale past the credit limit of 500 cannot go on account.
        p.resetpos()
        p.selectCustomer(2)
        Assert.Equal(Format(22D, "c"), p.totbox.Text)
        ' 30 hammers at 22 cost 660. With the 22 already owed that is 682, over the limit of 500,
        ' so the account pay is refused.
        p.qtyBox.Text = "30"
        p.addEntry("HAM")
        Assert.False(p.paySale("account", 0D))
    End Sub

    <Fact>
    Public Sub AccountNeedsTermsOverSevenDaysAndALayByIsSigned()
        Dim p As pointForm = Started()
        ' With MustHave8days0 set, a customer whose terms are 7 days cannot buy on account. The
        ' option is switched off again before the lay-by.
        posCompSetup0.MustHave8days0 = "1"
        AddCust(3, "Jones", "1 Low St", "7", "0")
        p.resetpos()
        p.selectCustomer(3)
        p.addEntry("HAM")
        Assert.False(p.paySale("account", 0D))
        posCompSetup0.MustHave8days0 = "0"
        ' The customer signs for an unpaid sale; the signature is kept for the invoice print.
        posCompSetup0.Sign40 = "1"
        ' A lay-by with 5 paid needs a signature. The constructor's timer presses the sign panel's
        ' OK, and the signature is saved as A0001.gif in a folder named by the first four
        ' characters of the invoice's crdate0.
        Assert.True(Sold(p, "layby", 5D))
        loadone("Ainvtop.iv3", 0, 1, 20, IvTopLn)
        Assert.Equal("L", IvTopRec0.Stat0)
        Assert.True(File.Exists("company1/" & Mid(IvTopRec0.crdate0, 1, 4) & "/A0001.gif"))
    End Sub

    <Fact>
    Public Sub PayingAnOldInvoiceAtTheTillMarksItPartThenFullyPaid()
        Dim p As pointForm = Started()
        ' The account sale becomes invoice A1 for 22. Pre and InvNumber pick the invoice that
        ' loadOldInvToPos brings into the till.
        Sold(p, "account", 0D)
        Pre = "A" : InvNumber = 1
        p.loadOldInvToPos()
        Assert.Equal("1", PosTop0.loadedInv0)
        Assert.Equal(Format(22D, "c"), p.GtotLabel.Text)
        ' Paying 10 of the 22 in cash stores 10 as part paid. It marks the invoice's line at index
        ' PageLen0 with the *PART PAID* text.
        Assert.True(p.paySale("cash", 10D))
        loadInvoice("A", 1)
        Assert.Equal(10D, CDec(Val(IvTopRec0.PartPaid0)))
        Assert.Equal("*PART PAID*", Trim(ivlist0(Val(IvTopRec0.PageLen0)).partnum0))
        Pre = "A" : InvNumber = 1
        p.loadOldInvToPos()
        ' The remaining 12 paid by eftpos settles the invoice, giving status "P" and the *FULLY
        ' PAID* mark.
        Assert.True(p.paySale("eftpos", 12D))
        loadInvoice("A", 1)
        Assert.Equal("P", IvTopRec0.Stat0)
        Assert.Equal("*FULLY PAID*", Trim(ivlist0(Val(IvTopRec0.PageLen0)).partnum0))
    End Sub

    <Fact>
    Public Sub LoggingModesWriteLedgerOrDayRecords()
        Dim p As pointForm = Started()
        Dim led As String = "company1/" & Format(takdate, "MM-yyyy") & ".LG3"
        Dim day As String = "company1/DayTake_" & Format(takdate, "dd-MM-yyyy") & ".til1"
        ' 1: a Ledger record per pay type and an "I" day record.
        posCompSetup0.logByInv0 = "1"
        Sold(p, "cash", 22D)
        ' 320 bytes is the ledger file's size after the one cash sale. It is the baseline that the
        ' mode-2 sale must leave unchanged.
        Assert.Equal(320L, New FileInfo(led).Length)
        Dim rec As LedReccord
        ' The first ledger record is read straight from the file with RCln as its record length.
        FileOpen(1, led, OpenMode.Random, , , RCln) : FileGet(1, rec, 1) : FileClose(1)
        Assert.Equal("101", rec.cat0)
        Assert.Equal(22D, CDec(Val(rec.RecTot0)))
        Loaddaytake(Path.GetFileName(day), DayTaketop, DayTakeLn)
        Assert.Contains(DayTakeAy0, Function(d) d.Stat0 = "I")
        ' 2: a paid cash sale is logged as 0 (day file only).
        posCompSetup0.logByInv0 = "2"
        Sold(p, "cash", 22D)
        Assert.Equal(320L, New FileInfo(led).Length)
        ' Keeping no day takings writes no day record.
        posCompSetup0.KeepDaysTakings0 = "1" : posCompSetup0.logByInv0 = "0"
        ' The day file's size before the sale is kept so the check can show that nothing was added
        ' to it.
        Dim size As Long = New FileInfo(day).Length
        Sold(p, "cash", 22D)
        Assert.Equal(size, New FileInfo(day).Length)
    End Sub

    <Fact>
    Public Sub SaleNumberWrapsAndAFullBookStopsTheSale()
        Dim p As pointForm = Started()
        ' A stored number of 10000000 wraps to 1 when loadPosInvNo reads it back.
        lastinvNo0.Number0 = "10000000"
        saveone("PosInvNo.fil", 0, 1, 29, 10)
        Dim n As Integer
        loadPosInvNo("PosInvNo.fil", n, 10)
        Assert.Equal(1, n)
        ' With one invoice per book, the first account sale uses up the book and the second is
        ' refused.
        AllSetup0.InvPerBook0 = "1"
        Assert.True(Sold(p, "account", 0D))
        Assert.False(Sold(p, "account", 0D))
    End Sub

    <Fact>
    Public Sub StockGoesOutOnSaleAndBackOnReverse()
        Started()
        Dim line As POSLine
        ' The sale line is blanked first, so only the fields set on the next line take part.
        cleanposbot(line)
        line.FileName0 = "Parts" : line.recordNum0 = "1" : line.Qty0 = "3" : line.Sell0 = "22" : line.cost0 = "12" : line.tax0 = "10" : line.TaxBeforMarkup0 = "0"
        ' For a sale ("S") of 3, the last argument 0 takes stock out (10 to 7) and 1 puts it back
        ' (7 to 10).
        AdjustStockAndSales(1, line, "S", 3, 2026, 0)
        loadone("Parts.Pbr", 0, 1, 1, partln)
        Assert.Equal(7D, CDec(Val(partrec0.Stock0)))
        AdjustStockAndSales(1, line, "S", 3, 2026, 1)
        loadone("Parts.Pbr", 0, 1, 1, partln)
        Assert.Equal(10D, CDec(Val(partrec0.Stock0)))
        ' Quotes, estimates and paid documents leave the stock.
        AdjustStockAndSales(1, line, "Q", 3, 2026, 0)
        loadone("Parts.Pbr", 0, 1, 1, partln)
        Assert.Equal(10D, CDec(Val(partrec0.Stock0)))
    End Sub

    <Fact>
    Public Sub TaxAndRounding()
        Dim p As pointForm = Started()
        ' Tax inside a price of 22 at 10%, and after markup when TaxBeforMarkup is set.
        Assert.Equal(2D, GetTaxF(12, 22, 10, 0))
        posCompSetup0.round0 = "1" : posCompSetup0.allto5cent0 = "0"
        ' The second argument chooses cash rounding: 5.53 goes to 5.55 for cash and stays 5.53
        ' otherwise.
        Assert.Equal(5.55D, p.round5(5.53D, True))
        Assert.Equal(5.53D, p.round5(5.53D, False))
        posCompSetup0.allto5cent0 = "1"
        ' With allto5cent0 set, every sale rounds to 5 cents, so 5.52 becomes 5.50 even when it is
        ' not cash.
        Assert.Equal(5.5D, p.round5(5.52D, False))
        ' A tax-exempt sale carries no tax.
        posCompSetup0.allto5cent0 = "0"
        p.resetpos()
        ' The exempt tick must be set before the line is added for taxtot to stay 0.
        p.taxexempCk.Checked = True
        p.addEntry("HAM")
        Assert.Equal(0D, taxtot)
    End Sub

    <Fact>
    Public Sub PinLockedPriceChangeIsRefusedOnAWrongPin()
        Dim p As pointForm = Started()
        pinSetup0.pinChangePos0 = "1234"
        pinTry = "9999"
        ' pinOk("1") opens the password prompt. The timer types pinTry into it, so the wrong PIN
        ' gives False and the right one gives True.
        Assert.False(p.pinOk("1"))
        pinTry = "1234"
        Assert.True(p.pinOk("1"))
        Assert.True(p.pinOk("0"))
    End Sub

    <Fact>
    Public Sub PoleReceiptAndModemBytesReachThePortFiles()
        Started()
        Setup.poleOnCk.Checked = True
        ' The Epson tick (the default) is saved with the port, as the Test Display Pole button does.
        Setup.PolePortCombo.Text = "COM2" : Setup.PoleRateCombo.Text = "9600"
        ' savesetups stores the pole tick, port and rate before displaypole is called, so
        ' displaypole writes to the file named COM2.
        Setup.savesetups()
        Setup.displaypole("Total = $5.55", "Thank you", True)
        ' Each of the two pole lines is padded with spaces and cut to 20 characters, then ended
        ' with a carriage return.
        Assert.Equal(Mid("Total = $5.55" & Space(20), 1, 20) & vbCr & Mid("Thank you" & Space(20), 1, 20) & vbCr, File.ReadAllText("COM2"))
        ' Dialled from the customer screen: a double click on the phone box.
        pinSetup0.PhComPort0 = "COM3" : pinSetup0.PhBaudRate0 = "9600"
        Dim c As custForm = Global.My.MyProject.Forms.custForm
        c.PhBox.Text = "0299998888"
        ' OnMouseDoubleClick is protected, so it is called by reflection with a two-click
        ' left-button event, as a real double click on the phone box would raise.
        GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c.PhBox, {New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)})
        Dim nl As String = Environment.NewLine
        ' The dial command and then the hang-up are written to the COM3 file. Each carries its own
        ' vbCrLf followed by the platform newline.
        Assert.Equal("AT&C1&D2Dt 0299998888;" & vbCrLf & nl & "ATH" & vbCrLf & nl, File.ReadAllText("COM3"))
        Setup.poleCD5520Ck.Checked = True
        Setup.savesetups()
        ' Ticking the other pole model and saving stores pole type "1".
        Assert.Equal("1", posCompSetup0.poleType0)
    End Sub

    <Fact>
    Public Sub SetupsAreSavedFromTheSetupScreen()
        Started()
        Setup.Show()
        Application.DoEvents()
        ' Save Return shows inside the form, and the tab buttons have room for their names.
        Dim saveRect As Drawing.Rectangle = Setup.RectangleToClient(Setup.Button7.RectangleToScreen(Setup.Button7.ClientRectangle))
        Assert.True(saveRect.Right <= Setup.ClientSize.Width And saveRect.Bottom <= Setup.ClientSize.Height)
        Assert.True(TextRenderer.MeasureText(Setup.mainbut.Text, Setup.mainbut.Font).Height <= Setup.mainbut.Height)
        ' The 5-cent tick is saved as round0: unticked gives "0" and ticked gives "1".
        Setup.FiveCentCk.Checked = False
        Setup.savesetups()
        loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
        Assert.Equal("0", posCompSetup0.round0)
        Setup.FiveCentCk.Checked = True
        Setup.savesetups()
        loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
        Assert.Equal("1", posCompSetup0.round0)
        ' A first start's setups name no book: the save keeps the sales on account going to book A.
        Setup.InvBookBox.Text = Chr(0)
        Setup.savesetups()
        Assert.Equal("A", posCompSetup0.ivprefix0)
        Setup.Hide()
    End Sub

    <Fact>
    Public Sub CustomerSelectFillsTheSaleAndRefusesDeactivatedAccounts()
        Dim p As pointForm = Started()
        AddCust(3, "Gone", "1 Old Rd", "30", "0")
        ' Customer 3 is saved as deactivated, so selecting it is refused and the sale stays on
        ' cash account 1.
        custrec0.deActive0 = "1" : saveone("Anamedata.bw3", 0, 3, 10, custln)
        p.resetpos()
        p.selectCustomer(3)
        Assert.Equal("1", Trim(PosTop0.actnum0))
        ' The customer card prefix and account number select the customer too.
        AllSetup0.custCardPre0 = "CC"
        p.addEntry("CC2")
        Assert.Equal("2", Trim(PosTop0.actnum0))
        Assert.Contains("Smith", p.custLabel.Text)
        Assert.Equal(Format(500D, "c"), p.CreditBox.Text)
    End Sub

    <Fact>
    Public Sub EditingACustomerSavesTheRecordMemoAndNotesUnlocked()
        Started()
        Dim c As custInputForm = Global.My.MyProject.Forms.custInputForm
        loadone("Anamedata.bw3", 0, 2, 10, custln)
        ' custrecnum 2 with CUSTNEW 0 makes custInputForm edit record 2. The memo and notes
        ' globals are filled so the form starts from known text.
        custrecnum = 2 : CUSTNEW = 0 : memo0.TextMemo0 = "old memo" : notes0.TextNotes0 = "old notes"
        c.Show()
        Application.DoEvents()
        Assert.Equal("Smith", c.namebox.Text)
        ' A mouse press on the phone box opens the contacts dialog once and leaves the mouse free
        ' (under Mono the press goes on after the box's Enter).
        Dim opened As Integer = 0
        Dim shut As New Timer With {.Interval = 200}
        AddHandler shut.Tick, Sub()
                                  If Global.My.MyProject.Forms.contactform.Visible Then opened += 1 : Global.My.MyProject.Forms.contactform.exitbut.PerformClick()
                              End Sub
        ' XplatUIX11 keeps the mouse state in a private shared field. Setting it to Left makes the
        ' phone box see the button held during the press, and it is set back to None afterwards.
        Dim mouse As Reflection.FieldInfo = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("MouseState", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
        mouse.SetValue(Nothing, MouseButtons.Left)
        shut.Start()
        ' The press goes straight to the TextBox's WndProc. The shut timer counts each contacts
        ' dialog that opens and exits it, so the check can require exactly one.
        GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c.phbox, New Object() {Message.Create(c.phbox.Handle, &H201, New IntPtr(1), New IntPtr(&HA000A))})
        shut.Stop()
        mouse.SetValue(Nothing, MouseButtons.None)
        Assert.Equal(1, opened)
        Assert.False(c.phbox.Capture)
        c.namebox.Text = "Smithers"
        c.memoBox.Text = "rings on Mondays"
        ' OK saves the edited name to record 2 and the memo to record 2 of ANameMemo.bw1, whose
        ' record length is 256.
        c.okbut.PerformClick()
        loadone("Anamedata.bw3", 0, 2, 10, custln)
        Assert.Equal("Smithers", Trim(custrec0.name0))
        ' Boxes left empty are kept blank (not NULs), so the invoice's "To:" line prints the name alone.
        Assert.Equal("", Trim(custrec0.first0))
        Assert.DoesNotContain(vbNullChar, custrec0.fax0 & custrec0.MOB0 & custrec0.spare10 & custrec0.email0 & custrec0.contact0)
        Assert.Equal("0", custrec0.locktag0)
        loadone("ANameMemo.bw1", 0, 2, 11, 256)
        Assert.Equal("rings on Mondays", Trim(memo0.TextMemo0))
    End Sub

    <Fact>
    Public Sub ReceiptGoesToTheDocketPrinterPort()
        Dim p As pointForm = Started()
        ' Docket printing is switched on with COM4, so the receipt text lands in a file named
        ' COM4.
        posCompSetup0.IDockPrint0 = "1" : posCompSetup0.IDocketPort0 = "COM4" : posCompSetup0.IDocketBaud0 = "9600"
        posCompSetup0.Alwaysprint0 = "1" : posCompSetup0.AllToInvoicing0 = "1"
        ' A customer's first name is printed once, before the name.
        loadone("Anamedata.bw3", 0, 2, 10, custln) : custrec0.first0 = "John" : saveone("Anamedata.bw3", 0, 2, 10, custln)
        p.resetpos() : p.selectCustomer(2) : p.addEntry("HAM")
        Assert.True(p.paySale("cash", 22D))
        Dim docket As String = File.ReadAllText("COM4")
        Assert.Contains("Claw hammer", docket)
        Assert.Contains("John  Smith", docket)
        Assert.DoesNotContain("Smith John", docket)
        loadone("Ainvtop.iv3", 0, 1, 20, IvTopLn)
        ' printStat0 "1" marks the invoice as printed. The invoice's own name field keeps the
        ' surname alone.
        Assert.Equal("1", IvTopRec0.printStat0)
        Assert.Equal("Smith", Trim(IvTopRec0.name0))
    End Sub

    <Fact>
    Public Sub A4InvoicePrintsItsPagesInEachLayout()
        Dim p As pointForm = Started()
        Sold(p, "account", 0D)
        Dim l As listForm = Global.My.MyProject.Forms.listForm
        ' Each layout gets its own preview controller, so each pass counts only its own pages,
        ' which should be one.
        For Each layout As String In {"0", "1", "2", "3"}
            Dim pc As New System.Drawing.Printing.PreviewPrintController
            l.PrintDocument1.PrintController = pc
            posCompSetup0.IDockPrint0 = "0" : posCompSetup0.InvLayout0 = layout : posCompSetup0.printBox0 = "1"
            Pre = "A" : InvNumber = 1
            loadInvoice("A", 1)
            p.PrintInvType()
            Assert.Equal(1, pc.GetPreviewPageInfo().Length)
        Next
    End Sub

    <Fact>
    Public Sub ConditionsGoOnANewPageWhenTheLastShownLineIsLowAndHiddenLinesFollow()
        Dim p As pointForm = Started()
        Sold(p, "account", 0D)
        File.WriteAllText("company1/condition.fil", "Goods stay ours until paid.")
        Dim pc As New System.Drawing.Printing.PreviewPrintController
        Global.My.MyProject.Forms.listForm.PrintDocument1.PrintController = pc
        posCompSetup0.IDockPrint0 = "0" : posCompSetup0.InvLayout0 = "0" : posCompSetup0.printBox0 = "1" : posCompSetup0.condPrn0 = "1"
        Pre = "A" : InvNumber = 1
        loadInvoice("A", 1)
        ' 20 shown lines end low on the page, and the two "|" lines after them are not printed.
        For i As Integer = 2 To 22
            ivlist0(i) = ivlist0(1)
        Next
        ivlist0(21).partname0 = "|" & ivlist0(1).partname0 : ivlist0(22).partname0 = ivlist0(21).partname0
        IvTopRec0.PageLen0 = "22"
        p.PrintInvType()
        ' Two pages are expected: the invoice and the conditions, which move to a new page because
        ' the last shown line ends low.
        Assert.Equal(2, pc.GetPreviewPageInfo().Length)
    End Sub

    <Fact>
    Public Sub EndOfDayPostsEachPayTypeToTheLedgerAndClearsTheDay()
        Dim p As pointForm = Started()
        Dim s As setupform = Setup
        ' A preview controller keeps the end-of-day printout off any real printer.
        s.PrintDocument1.PrintController = New System.Drawing.Printing.PreviewPrintController
        ' Setup shown again after the day's sales shows their totals.
        s.Show() : Application.DoEvents() : s.Hide()
        Sold(p, "cash", 22D)
        Sold(p, "eftpos", 22D)
        s.Show()
        Application.DoEvents()
        ' The day total is the two sales of 22, one cash and one eftpos.
        Assert.Equal("44.00", s.daytotalBox.Text)
        ' A mouse click on Log Day Takings as a drawer count box is left (which saves the count) logs the day.
        s.TextBox1.Select()
        ' answerYes lets the timer confirm the end-of-day prompts, and it is turned off again
        ' right after the click.
        answerYes = True
        MouseClick(s.LogDaybut)
        answerYes = False
        s.Hide()
        Dim led As String = "company1/" & datemonth0 & "-" & dateyear0 & ".LG3"
        ' 640 bytes, against the 320 of one cash ledger record in the logging test, fits one
        ' record for each of the two pay types.
        Assert.Equal(640L, New FileInfo(led).Length)
        Assert.Empty(Directory.GetFiles("company1", "DayTake_" & Format(Today, "dd-MM-yyyy") & ".til1"))
        ' Later sales today go to tomorrow's takings.
        Assert.Equal(Today.AddDays(1), takdate)
        ' takdate is a shared global, so it is put back to today to keep later tests posting to
        ' today.
        takdate = Today
    End Sub

    <Fact>
    Public Sub PayingSeveralInvoicesFromTheListPostsOneLedgerRecord()
        Dim p As pointForm = Started()
        Sold(p, "account", 0D)
        Sold(p, "account", 0D)
        Dim l As listForm = Global.My.MyProject.Forms.listForm
        l.Show()
        l.AllActBut.PerformClick()
        l.FormAllCk.Checked = True : l.PayAllCk.Checked = True : l.SalesCk.Checked = True
        l.OkTopBut.PerformClick()
        Application.DoEvents()
        ' Both invoices are selected and the second is focused before PayBut reads the selection.
        l.Listall.Items(0).Selected = True
        l.Listall.Items(1).Selected = True
        l.Listall.Items(1).Focused = True
        ' The fill pays the two invoices of 22 together: 44.00 in cash with 4.00 of tax, which is
        ' twice the 2 inside each.
        payformFill = Sub()
                          Dim pf As Payform = Global.My.MyProject.Forms.Payform
                          pf.cashCk.PerformClick()
                          pf.amtbox.Text = "44.00" : pf.taxbox.Text = "4.00" : pf.personbox.Text = "0" : pf.daybox.Text = dateday0
                          pf.okbut.PerformClick()
                      End Sub
        l.PayBut.PerformClick()
        l.Hide()
        ' Pay as One and Pay as Multiple show inside the form, and the field names have room to draw.
        Dim pay As Payform = Global.My.MyProject.Forms.Payform
        Dim multRect As Drawing.Rectangle = pay.RectangleToClient(pay.multbut.RectangleToScreen(pay.multbut.ClientRectangle))
        Assert.True(multRect.Right <= pay.ClientSize.Width And multRect.Bottom <= pay.ClientSize.Height)
        Assert.True(TextRenderer.MeasureText(pay.banklabel.Text, pay.banklabel.Font).Height <= pay.banklabel.Height - pay.banklabel.Padding.Vertical)
        For n As Integer = 1 To 2
            loadone("Ainvtop.iv3", 0, n, 20, IvTopLn)
            Assert.Equal("P", IvTopRec0.Stat0)
        Next
        ' Both invoices end up "P", yet the ledger holds one record of 320 bytes.
        Assert.Equal(320L, New FileInfo("company1/" & datemonth0 & "-" & dateyear0 & ".LG3").Length)
    End Sub

    <Fact>
    Public Sub ArchivesListTheDaysSalesAndSalesHistoryTheirItems()
        Dim p As pointForm = Started()
        Sold(p, "cash", 22D)
        ' A second cash sale, of a nail, gives the archive two entries.
        p.resetpos() : p.addEntry("NAIL") : p.paySale("cash", 10D)
        Dim a As ArcForm = Global.My.MyProject.Forms.ArcForm
        a.Show()
        Application.DoEvents()
        Assert.Equal(2, a.archall.VirtualListSize)
        answerYes = True
        ' answerYes lets the timer confirm the prompt that the sales button raises.
        a.salesbut.PerformClick()
        answerYes = False
        Dim h As salesForm = Global.My.MyProject.Forms.salesForm
        Assert.Equal(2, h.salesarch.VirtualListSize)
        ' The profit shows inside the form.
        Assert.True(h.RectangleToClient(h.profLabel.RectangleToScreen(h.profLabel.ClientRectangle)).Right <= h.ClientSize.Width)
        ' A print from the preview goes to the document's own controller, not the preview's.
        Dim v As viewform = Global.My.MyProject.Forms.viewform
        Dim pc As New System.Drawing.Printing.PreviewPrintController
        v.totalreport.PrintController = pc
        ' doctype and viewtype 21 with one copy choose the report that viewform previews and
        ' prints.
        doctype = 21 : viewtype = 21 : copys = 1
        v.Show() : Application.DoEvents() : v.PrintPreviewControl1.Refresh()
        v.printreportbut.PerformClick()
        Assert.NotEmpty(pc.GetPreviewPageInfo())
        v.Hide() : h.Hide() : a.Hide()
    End Sub

    <Fact>
    Public Sub KitsLinkedPartsScaleBarcodesAndHotKeysRingUpTheirLines()
        ' The kit is record 3 with build "1". The saw is record 4 and links record 2, the nail.
        ' Part "7" is the part that the scale barcode names.
        AddPart(3, "KIT", "Hammer kit", "20", "30.00", "30.00", "5", "1")
        AddPart(4, "SAW", "Saw", "10", "15.00", "15.00", "5", "0", "2")
        AddPart(5, "7", "Cheese", "1", "1.00", "1.00", "5")
        ' Parts-3.bld gives kit 3 a component of 2 nails, taken from Parts.Pbr record 2.
        FileOpen(1, "company1/Parts-3.bld", OpenMode.Random, , , buildln)
        FilePut(1, New PartBuild With {.partnum0 = "NAIL", .PartQty0 = "2", .Partfilenum0 = "2"}, 1)
        FileClose(1)
        Dim p As pointForm = Started()
        posCompSetup0.buildAskQty0 = "1"
        p.resetpos()
        ' A kit brings its components at 0; their stock goes out with the sale.
        p.addEntry("KIT")
        Assert.Equal("NAIL", Trim(posBot0.posItem0(1).partnum0))
        Assert.Equal(0D, CDec(Val(posBot0.posItem0(1).Sell0)))
        p.paySale("cash", 30D)
        loadone("Parts.Pbr", 0, 2, 1, partln)
        ' The kit sale takes the kit's 2 nails from stock, from 10 to 8.
        Assert.Equal(8D, CDec(Val(partrec0.Stock0)))
        ' A linked part follows its part.
        p.addEntry("SAW")
        Assert.Equal("NAIL", Trim(posBot0.posItem0(1).partnum0))
        Assert.Equal("1", Trim(posBot0.posItem0(1).linkQty0))
        ' Scale barcode: prefix 2, part digit 2, price digits 5-8 in cents.
        posCompSetup0.SBPrefix0 = "2" : posCompSetup0.SBPartStart0 = "2" : posCompSetup0.SBPartEnd0 = "2" : posCompSetup0.SBPriceStart0 = "5" : posCompSetup0.SBPriceEnd0 = "8"
        p.resetpos()
        ' "27001234": prefix "2" at position 1, part "7" at position 2, and price digits 5 to 8,
        ' "1234", read as cents give 12.34.
        p.addEntry("27001234")
        Assert.Equal(12.34D, CDec(Val(posBot0.posItem0(0).Sell0)))
        ' A hot key finds its part by the text it holds.
        hotkey0(1).finddata0 = "HAM" : hotkey0(1).findpartnum0 = "1" : hotkey0(1).findpartdes0 = "0"
        ' The hot-key line follows the scale line, so it is line index 1.
        p.hotKeyPress(1)
        Assert.Equal("HAM", Trim(posBot0.posItem0(1).partnum0))
        ' By description it finds the hammer and the kit, and lists both to choose from.
        hotkey0(1).findpartdes0 = "1"
        p.hotKeyPress(1)
        Assert.Equal(2, p.hotList.Items.Count)
    End Sub
    <Fact>
    Public Sub InvoiceIsEMailedAsAPdfToTheSmtpHost()
        ' The SMTP server listens on a random port so separate runs do not clash. Its mailbox
        ' handler stores each message as a file under mail/new in the test folder.
        Dim port As Integer = New Random().Next(20000, 60000)
        Dim smtp As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & port & " -c aiosmtpd.handlers.Mailbox " & dir & "/mail") With {.UseShellExecute = False})
        Try
            Dim p As pointForm = Started()
            AddCust(3, "Brown", "3 Hill Rd", "30", "0")
            loadone("Anamedata.bw3", 0, 3, 10, custln) : custrec0.email0 = "brown@example.com" : saveone("Anamedata.bw3", 0, 3, 10, custln)
            pinSetup0.EmailSMTP0 = "127.0.0.1:" & port : pinSetup0.EmailAdd0 = "shop@example.com" : pinSetup0.useOutlook0 = "0"
            p.resetpos() : p.selectCustomer(3) : p.addEntry("HAM")
            Assert.True(p.paySale("account", 0D))
            Sold(p, "cash", 22D)
            Directory.CreateDirectory("company1/documents/computer1")
            ' The wait comes before the first send, while the server process started above comes
            ' up.
            Threading.Thread.Sleep(1500)
            loadInvoice("A", 1) : doctype = 0
            answerYes = True
            ' answerYes makes the timer answer prompts with Yes, while the e-mail dialog itself is
            ' sent by the timer's e-mail branch.
            p.emailInvType()
            loadone("Ainvtop.iv3", 0, 1, 20, IvTopLn)
            Assert.Equal("2", IvTopRec0.sentEmail0)
            Dim msg As String = File.ReadAllText(Directory.GetFiles(dir & "/mail/new")(0))
            Assert.Contains("brown@example.com", msg)
            Assert.Contains("Invoice-A1.PDF", msg)
            ' The attachment travels base64 encoded, so the check looks for the encoded form of
            ' the PDF header.
            Assert.Contains("JVBERi0", msg) ' %PDF-
            Assert.True(File.Exists(Directory.GetFiles("company1/documents/computer1", "*.PDF")(0)))
            ' A report: the day's takings, e-mailed from end of day to the default address.
            answerYes = False
            Dim s As setupform = Setup
            s.Show()
            Application.DoEvents()
            posCompSetup0.EmailDefault0 = "boss@example.com"
            fileFillList(s.DayFileList1, NetPath, "DayTake*.til1", 0)
            s.DayFileList1.SetSelected(0, True)
            ' OnClick is protected, so it is raised by reflection to make the list act on the
            ' selected day file.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s.DayFileList1, {EventArgs.Empty})
            ' utilPick makes the timer press E-mail, not Exit, on the print dialog that the view
            ' button opens.
            utilPick = Global.My.MyProject.Forms.utilform.EmailBut
            s.viewdaytakeBut.PerformClick()
            s.Hide()
            ' The report is picked out from the mailbox as the one message sent to the default
            ' address.
            Dim report As String = File.ReadAllText(Directory.GetFiles(dir & "/mail/new").Single(Function(m) File.ReadAllText(m).Contains("boss@")))
            Assert.Contains("DayTake-Till1-Co1-", report)
        Finally
            ' The server is killed in Finally, so it never outlives the test, even when an
            ' assertion fails.
            smtp.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub PrintDialogGivesTheScreenBehindItBack()
        Dim p As pointForm = Started()
        ' The Print choice leaves K at 1. The second dialog has no pick, so the timer presses Exit
        ' and K becomes 0. After each, the till form must be enabled again.
        utilPick = Global.My.MyProject.Forms.utilform.Printbut
        Global.My.MyProject.Forms.utilform.ShowDialog()
        Assert.Equal(1, K)
        Assert.True(p.Enabled)
        Global.My.MyProject.Forms.utilform.ShowDialog()
        Assert.Equal(0, K)
        Assert.True(p.Enabled)
        ' So does the preview's exit.
        Dim v As viewform = Global.My.MyProject.Forms.viewform
        Dim t As New Timer With {.Interval = 300}
        ' The timer stops itself before pressing exit, so it fires only once.
        AddHandler t.Tick, Sub() If v.Visible Then t.Stop() : v.texitbut.PerformClick()
        t.Start()
        doctype = 21 : viewtype = 21 : copys = 1
        v.ShowDialog()
        Assert.True(p.Enabled)
    End Sub

    <Fact>
    Public Sub HelpLaunchFailsWithItsOwnMessageWhenThePageIsMissing()
        Dim p As pointForm = Started()
        boxes = 0
        ' The missing help page raises exactly one message box, and Rub holds the path that was
        ' tried.
        p.helpBut.PerformClick()
        Assert.Equal(1, boxes)
        Assert.Equal(CurDir() & "/help/posview.htm", Rub)
    End Sub

    <Fact>
    Public Sub ConditionsAreSetUpAndTheBackPagePrints()
        Started()
        Dim s As setupform = Setup
        s.Show()
        ' The setup tabs are followed to the conditions page. Exiting it saves the heading and
        ' note to poscondition.fil.
        s.invSetupBut.PerformClick()
        s.CondishBut.PerformClick()
        s.condBox.Text = "Conditions of Sale"
        s.conditNoteBox.Text = "Goods stay ours until paid."
        s.condexitBut.PerformClick()
        Assert.Contains("Goods stay ours until paid.", File.ReadAllText("company1/poscondition.fil"))
        Dim pc As New System.Drawing.Printing.PreviewPrintController
        Global.My.MyProject.Forms.listForm.PrintDocument1.PrintController = pc
        ' The back-page print goes through listForm's document, whose controller was swapped for a
        ' preview, so it makes one page.
        s.BackPrnBut.PerformClick()
        s.mainbut.PerformClick()
        s.Hide()
        Assert.Equal(1, pc.GetPreviewPageInfo().Length)
    End Sub
    <Fact>
    Public Sub HoldAndLoadASaleForACustomerWithASlashInTheName()
        ' Customer 2 is rewritten with a "/" in the name. The held file is named after the
        ' customer, so the hold must still produce exactly one file that loads back.
        AddCust(2, "Smith/Jones", "12 High St", "30", "500")
        Dim p As pointForm = Started()
        p.resetpos()
        p.selectCustomer(2)
        p.addEntry("HAM")
        Dim h As Holdform = Global.My.MyProject.Forms.Holdform
        h.Show()
        Application.DoEvents()
        Dim held As String() = Directory.GetFiles("company1", "*.H01")
        Assert.Single(held)
        h.fileListBox2.SetSelected(0, True)
        h.LoadBut.PerformClick()
        Assert.Equal(1, p.saleList.Items.Count)
        Assert.Empty(Directory.GetFiles("company1", "*.H01"))
    End Sub

    <Fact>
    Public Sub PayingInvoicesRefusesMoreThanTheirTotalAndStampsCashOnABlankType()
        Dim p As pointForm = Started()
        Sold(p, "account", 0D)
        Sold(p, "account", 0D)
        Dim l As listForm = Global.My.MyProject.Forms.listForm
        ' 50.00 is refused for the two invoices of 22.00 by Pay as One and by Pay as Multiple.
        For Each pay As String In {"One 50.00", "Multiple 50.00", "Multiple 44.00"}
            ' The last five characters of each entry are the amount, and the first word chooses
            ' Pay as One or Pay as Multiple.
            Dim multiple As Boolean = pay.StartsWith("Multiple")
            Dim amount As String = pay.Substring(pay.Length - 5)
            l.Show()
            l.AllActBut.PerformClick()
            l.FormAllCk.Checked = True : l.PayAllCk.Checked = True : l.SalesCk.Checked = True
            l.OkTopBut.PerformClick()
            Application.DoEvents()
            l.Listall.Items(0).Selected = True
            l.Listall.Items(1).Selected = True
            l.Listall.Items(1).Focused = True
            payformFill = Sub()
                              ' Cleared at once, so the timer cannot run this fill again while the
                              ' dialog stays open.
                              payformFill = Nothing
                              Dim pf As Payform = Global.My.MyProject.Forms.Payform
                              pf.cashCk.PerformClick()
                              pf.amtbox.Text = amount : pf.taxbox.Text = "4.00" : pf.personbox.Text = "0" : pf.daybox.Text = dateday0 : pf.cqhbox.Text = ""
                              ' Clicked from the dialog's own loop, so the timer can answer the refusal's message box.
                              pf.BeginInvoke(Sub()
                                                 Call If(multiple, pf.multbut, pf.okbut).PerformClick()
                                                 ' If the amount was refused, the dialog is still
                                                 ' visible and is left through its exit button, so
                                                 ' PayBut's call returns.
                                                 If pf.Visible Then pf.exitinbut.PerformClick()
                                             End Sub)
                          End Sub
            l.PayBut.PerformClick()
            l.Hide()
            For n As Integer = 1 To 2
                loadone("Ainvtop.iv3", 0, n, 20, IvTopLn)
                ' 50.00 is more than the 44.00 owed, so neither invoice is paid in part or in
                ' full.
                If amount = "50.00" Then
                    Assert.NotEqual("P", IvTopRec0.Stat0)
                    Assert.Equal(0D, CDec(Val(IvTopRec0.PartPaid0)))
                Else
                    ' Paying exactly 44.00 with the cheque box blank settles both invoices and
                    ' stamps them CASH.
                    Assert.Equal("P", IvTopRec0.Stat0)
                    Assert.Equal("CASH", Trim(IvTopRec0.PaymentType0))
                End If
            Next
        Next
    End Sub

    <Fact>
    Public Sub AQuickClickOnAListArrowStartsTheListTimerAgain()
        Started()
        Dim c As custForm = Global.My.MyProject.Forms.custForm
        c.Show()
        Application.DoEvents()
        Dim ticks As Integer
        ' The handler counts Timer1's ticks, waiting up to 2 seconds for the first.
        Dim counted As EventHandler = Sub() ticks += 1
        AddHandler c.Timer1.Tick, counted
        ' Down pressed and let go at once: the list moves once and its timer runs again.
        MouseClick(c.DnBut)
        Dim until As Date = Now.AddSeconds(2)
        Do While ticks = 0 And Now < until
            Application.DoEvents()
        Loop
        ' The handler is removed so the shared form's timer keeps no link to this test.
        RemoveHandler c.Timer1.Tick, counted
        c.Hide()
        Assert.NotEqual(0, ticks)
    End Sub

    <Fact>
    Public Sub ABlankListBookFallsBackToTheTillBookThenA()
        Started()
        For Each pos As String In {"B", ""}
            ' A blank list book takes the till's book ("B"). When that is blank too, it takes "A".
            ' Using disposes each new listForm.
            ivCompSetup0.ivprelist0 = "" : posCompSetup0.ivprefix0 = pos
            Using l As New listForm
                l.Show()
                Assert.Equal(If(pos = "", "A", pos), ivCompSetup0.ivprelist0)
            End Using
        Next
        ' Selecting a customer for the sale does the same.
        ivCompSetup0.ivprelist0 = "" : CUSTfindList = 0
        Dim c As custForm = Global.My.MyProject.Forms.custForm
        c.Show()
        c.refreshBut.PerformClick()
        Application.DoEvents()
        c.custlist.SelectedIndices.Clear() : c.custlist.Items(1).Focused = True : c.custlist.Items(1).Selected = True
        c.Selectbut.PerformClick()
        Assert.Equal("A", ivCompSetup0.ivprelist0)
    End Sub

    <Fact>
    Public Sub SubFindKeepsTheFirstOfTheCurrentResults()
        Started()
        AddCust(3, "Smithers", "3 Low Rd", "30", "0")
        Dim c As custForm = Global.My.MyProject.Forms.custForm
        c.Show()
        Application.DoEvents()
        c.NameCk.Checked = True
        c.findBut.PerformClick()
        c.findTextBox.Text = "Smith" : c.findLetBox.Text = ""
        ' Name search for the text finds both customers whose names begin with it, records 2 and
        ' 3.
        c.findOkBut.PerformClick()
        Assert.Equal(2, c.custlist.Items.Count)
        c.findBut.PerformClick()
        c.findTextBox.Text = "Smith"
        ' The sub-find searches only within the current two results, and with the same text it
        ' keeps both.
        c.SubFindBut.PerformClick()
        Assert.Equal(2, c.custlist.Items.Count)
        c.Hide()
    End Sub
    <Fact>
    Public Sub EmailedConditionsKeepTheirLastLineAndWriteEachLineOnce()
        Started()
        ' The conditions have two lines split by a lone carriage return and no line end after the
        ' last.
        File.WriteAllText("company1/condition.fil", "Goods stay ours until paid." & vbCr & "Returns within 7 days.")
        Dim l As listForm = Global.My.MyProject.Forms.listForm
        ' emailType 3 builds the HTML message, which must keep the last line. Type 4 builds the
        ' PDF message, which must contain the first line once.
        emailType = 3
        Assert.Contains("Returns within 7 days.", l.GetHTMLMessage())
        emailType = 4
        Assert.Single(Text.RegularExpressions.Regex.Matches(l.GetPdfMessage(), "Goods stay ours"))
    End Sub
End Class
