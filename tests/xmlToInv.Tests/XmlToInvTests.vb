Imports System.Drawing.Printing
Imports xmlToInv

''' <summary>
''' xmlToInv's jobs, run in-process on its main form over data made in a temporary working folder
''' (Util.fil naming company1, which holds catnames.fil, customers, a stock file and the orders).
''' </summary>
<Collection("xmlToInv")>
Public Class XmlToInvTests
    Implements IDisposable
    ''' <summary>
    ''' Each test object gets its own temporary folder, named with a GUID in its 32-digit "N" form.
    ''' xUnit builds a new object for every test, so each test starts on freshly written files, and
    ''' Dispose deletes the folder afterwards.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "x2i" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' This is a Windows Forms timer, so its Tick runs on the UI thread. A modal message box or
    ''' dialog keeps pumping messages, so CloseDialogs still runs while a clicked button is blocked
    ''' inside one.
    ''' </summary>
    Private ReadOnly closer As New Timer With {.Interval = 200}
    Private ReadOnly C As String
    ''' <summary>Texts of the message boxes closed so far; Answer is the button pressed in them.</summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' CloseDialogs clicks the button with this text. Tests set "Cancel" to refuse a confirmation.
    ''' CloseDialogs itself sets "Open" after typing a file name, and that value stays until a test
    ''' puts "OK" back.
    ''' </summary>
    Private Answer As String = "OK"
    ''' <summary>A file typed into the next file dialog.</summary>
    Private Browse As String = ""
    ''' <summary>
    ''' Counts how many times CloseDialogs has met a print preview dialog; each one is closed on the
    ''' tick that finds it.
    ''' </summary>
    Private Previewed As Integer
    ''' <summary>
    ''' The StartPage read back from each preview after asking for page 9, so the recorded value
    ''' shows how far the pages that preview holds reach.
    ''' </summary>
    Private ReadOnly PreviewStart As New List(Of Integer)
    ''' <summary>
    ''' Page images captured at the end of every print job, in order. Tests clear the list between
    ''' jobs when they count pages per job.
    ''' </summary>
    Private ReadOnly Pages As New List(Of Image)

    ''' <summary>
    ''' Builds one company in the temporary folder: Util.fil pointing at company1, the setup files,
    ''' three customers with a blank cash customer first, two stock parts, an empty sales file for
    ''' the year, and invoice settings. XML-In gets two orders whose extensions differ only in case,
    ''' plus one text file.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(dir, "company1/XML-In"))
        ' Every relative path used here resolves inside the temporary folder from this point on,
        ' including "Util.fil" and the "company1/" prefix.
        ChDir(dir)
        C = "company1/"
        File.WriteAllText(C & "catnames.fil", "")
        ' These are program-wide variables assigned without a qualifier, so they outlive a test.
        ' They are reset so one test's counters cannot leak into the next.
        tagCompany = 0 : custendi = 0 : subfind = 0 : partarayENDI = 0 : P = 0 : J = 0 : exportboxs = 0
        Utilfile0 = New Utilfil With {.ComputerNum0 = "1", .CompanyNum0 = "1", .memoCompanyNum0 = "1", .Bname10 = "My Business", .Bpath10 = "company1"}
        FileOpen(1, "Util.fil", OpenMode.Random, , , utln) : FilePut(1, Utilfile0, 1) : FileClose(1)
        NetPath = C
        AllSetup0 = New AllSetup With {.taxdefault0 = "10", .startmonth0 = "7"}
        ' loaddate runs once AllSetup0 holds start month 7, and before taxyear is used below to
        ' name the sales file.
        loaddate()
        Put("AllSetup.fil", AllSetup0, SUln)
        Layout("0")
        ' Record 1 is the all-blank customer, which the quote test expects to come back as "**
        ' Cash Sale **" for an unknown code. Acme is record 2 with code 4001, the code PO_1 bills
        ' to.
        Dim cash As New cust, acme As New cust With {.name0 = "Acme Hardware", .code0 = "4001", .add0 = "1 Main St", .city0 = "Brisbane", .post0 = "4000", .term0 = "30"}
        FileOpen(1, C & "Anamedata.bw3", OpenMode.Random, , , custln) : FilePut(1, Spaced(cash), 1) : FilePut(1, Spaced(acme), 2) : FilePut(1, Spaced(New cust With {.name0 = "Beta", .code0 = "5002"}), 3) : FileClose(1)
        ' 448 is the stock record length, repeated in Stock(). BOLT10 is record 1 with 100 in
        ' stock and NUT10 is record 2 with 50.
        FileOpen(1, C & "STOCK.Pbr", OpenMode.Random, , , 448)
        FilePut(1, Spaced(New Partrec With {.partnum0 = "BOLT10", .partname0 = "Bolt", .cost0 = "1.00", .tax0 = "10", .Stock0 = "100"}), 1)
        FilePut(1, Spaced(New Partrec With {.partnum0 = "NUT10", .partname0 = "Nut", .cost0 = "0.50", .tax0 = "10", .Stock0 = "50"}), 2)
        FileClose(1)
        ' Two blank sales records already exist for this year. Only the first-start test deletes
        ' the file to see the program make it again.
        File.WriteAllText(C & "STOCK" & taxyear & ".Pbs", Space(2 * saleLn))
        Settings("1", "0", "0")
        ' PO_1 bills the known code 4001 with 3 lines. web77.XML bills 9999, which no customer
        ' has. notes.txt is not XML and must stay out of both lists.
        File.WriteAllText(C & "XML-In/PO_1.xml", Order("A12", "4001", 3))
        File.WriteAllText(C & "XML-In/web77.XML", Order("W77", "9999", 1))
        File.WriteAllText(C & "XML-In/notes.txt", "not an order")
        ' Message boxes and previews are answered (closed) so that no test waits on one.
        AddHandler closer.Tick, AddressOf CloseDialogs
        ' The timer starts before any form is shown, so even the first message box of a startup is
        ' answered.
        closer.Start()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, yielding a button before the buttons nested inside it.
    ''' This finds buttons that sit inside panels of a dialog.
    ''' </summary>
    Private Shared Iterator Function Buttons(ByVal c As Control) As IEnumerable(Of Button)
        For Each k As Control In c.Controls
            If TypeOf k Is Button Then Yield CType(k, Button)
            For Each b In Buttons(k)
                Yield b
            Next
        Next
    End Function

    ''' <summary>
    ''' Same walk as Buttons, for combo boxes.
    ''' </summary>
    Private Shared Iterator Function Boxes(ByVal c As Control) As IEnumerable(Of ComboBox)
        For Each k As Control In c.Controls
            If TypeOf k Is ComboBox Then Yield CType(k, ComboBox)
            For Each b In Boxes(k)
                Yield b
            Next
        Next
    End Function

    ''' <summary>
    ''' Handles at most one form per tick: every branch that acts ends in Exit Sub, and the main
    ''' form is skipped. A stack of dialogs is therefore closed one per 200 ms.
    ''' </summary>
    Private Sub CloseDialogs()
        ' The newest dialog first: a file dialog may show a message box of its own.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse()
            If TypeOf f Is mainform Then Continue For
            If TypeOf f Is PrintPreviewDialog Then
                Previewed += 1
                ' StartPage cannot pass the pages the preview holds.
                Dim c As PrintPreviewControl = f.Controls.OfType(Of PrintPreviewControl)().First()
                ' Rows 0 and Refresh come before asking for page 9, so the StartPage read back is
                ' the value the control allowed.
                c.Rows = 0 : c.Refresh() : c.StartPage = 9 : PreviewStart.Add(c.StartPage)
            End If
            ' File dialogs are recognised only by the type name DialogForm. The name is typed into
            ' the first editable combo and Browse is cleared so it is typed once. Nothing is
            ' clicked on this tick; the next tick finds Answer "Open" and presses that button.
            If Browse <> "" AndAlso f.GetType().Name = "DialogForm" Then
                For Each box As ComboBox In Boxes(f)
                    If box.DropDownStyle = ComboBoxStyle.DropDown Then box.Text = Browse : Browse = "" : Exit For
                Next
                Answer = "Open"
                Exit Sub
            End If
            ' Message box forms keep their text in a non-public instance field read here by
            ' reflection. Forms without that field add nothing to Messages.
            Dim t = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If t IsNot Nothing Then Messages.Add(CStr(t.GetValue(f)))
            For Each b As Control In Buttons(f)
                ' BeginInvoke queues the click to run after this Tick handler returns, not inside
                ' it. When no button carries the Answer text, the form is closed instead.
                If b.Text = Answer Then f.BeginInvoke(New Action(AddressOf CType(b, Button).PerformClick)) : Exit Sub
            Next
            f.Close()
            Exit Sub
        Next
    End Sub

    ''' <summary>The record with its unset text fields blank, as the suite's programs write them.</summary>
    Private Shared Function Spaced(ByVal rec As ValueType) As ValueType
        For Each fi In rec.GetType().GetFields()
            If fi.FieldType Is GetType(String) AndAlso fi.GetValue(rec) Is Nothing Then fi.SetValue(rec, " ")
        Next
        Return rec
    End Function

    ''' <summary>
    ''' Always writes record 1 of a company file, with the record length the caller gives.
    ''' </summary>
    Private Sub Put(ByVal name As String, ByVal value As ValueType, ByVal ln As Integer)
        FileOpen(1, C & name, OpenMode.Random, , , ln) : FilePut(1, Spaced(value), 1) : FileClose(1)
    End Sub

    Private Sub Layout(ByVal invLayout As String)
        ' Printing on, the XML option on, condition printing off; only the layout number varies
        ' between tests.
        Put("invSetup1.fil", New ivCompSetup With {.printBox0 = "1", .InvLayout0 = invLayout, .useXML20 = "1", .condPrn0 = "0"}, compsetupln)
    End Sub

    ''' <summary>xmlUtilfil.fil: document kind flags, prefix A, stock file STOCK, print/kill/docket ticks.</summary>
    Private Sub Settings(ByVal inv As String, ByVal job As String, ByVal quote As String, Optional ByVal printOrd As String = "0", Optional ByVal kill As String = "0", Optional ByVal docket As String = "0")
        ' The first three arguments fill the invoice, job and quote kind flags in that order. The
        ' stock file is STOCK and the prefix is "A", which is why the program's documents are read
        ' back as Ainvtop.iv3 and Ainvbot2.iv4. The record length is utln, the same as Util.fil.
        Put("xmlUtilfil.fil", New xmlUtilfil With {.Invtyp0 = inv, .Jobtyp0 = job, .Qottyp0 = quote, .printord0 = printOrd, .killord0 = kill, .devdock0 = docket, .xmlPrefix0 = "A", .xmlstockfile0 = "STOCK"}, utln)
    End Sub

    ''' <summary>
    ''' Line i asks for 2 units: BOLT10 when i is odd, NUT10 when even. Its third identification
    ''' value "Line i" comes back as the line's part name. For 3 lines that is BOLT, NUT and BOLT,
    ''' so 4 bolts and 2 nuts, which leaves stock at 96 and 48.
    ''' </summary>
    Private Shared Function Order(ByVal id As String, ByVal code As String, ByVal lines As Integer) As String
        Dim s As String = "<order><sh:CreationDateAndTime>2026-12-14T09:30:00</sh:CreationDateAndTime><orderIdentification><uniqueCreatorIdentification>" & id &
            "</uniqueCreatorIdentification></orderIdentification><billTo><gln>93</gln><additionalPartyIdentification><additionalPartyIdentificationValue>" & code &
            "</additionalPartyIdentificationValue></additionalPartyIdentification></billTo><shipToNonCommercial><name>Site</name><streetAddressOne>5 Dock Rd</streetAddressOne><city>Cairns</city><postalCode>4870</postalCode></shipToNonCommercial>"
        For i As Integer = 1 To lines
            Dim part As String = IIf(i Mod 2 = 1, "BOLT10", "NUT10")
            s &= "<multiShipmentOrderLineItem number=""" & i & """><value>2</value><additionalTradeItemIdentificationValue>" & part & "</additionalTradeItemIdentificationValue>" &
                "<additionalTradeItemIdentificationValue>S" & i & "</additionalTradeItemIdentificationValue><additionalTradeItemIdentificationValue>Line " & i &
                "</additionalTradeItemIdentificationValue><netPrice><monetaryAmount>5.50</monetaryAmount></netPrice><netAmount><monetaryAmount>11.00</monetaryAmount></netAmount></multiShipmentOrderLineItem>"
        Next
        ' Each line is 11.00, so the total is 11 times the count: 3 lines give 33, which the
        ' invoice test expects as "33.00".
        Return s & "<totalMonetaryAmountOfOrder><monetaryAmount>" & 11 * lines & "</monetaryAmount></totalMonetaryAmountOfOrder></order>"
    End Function

    ''' <summary>The main form as the program starts it, printing into a preview (pages kept in Pages).</summary>
    Private Function Started() As mainform
        Dim f As New mainform
        ' With a PreviewPrintController every print job renders page images instead of reaching a
        ' printer.
        f.PrintDoc1.PrintController = New PreviewPrintController
        Dim printed As Integer
        ' The page counter restarts with each print job.
        AddHandler f.PrintDoc1.BeginPrint, Sub(s, e) printed = 0
        ' A document that never ends is cut off after 9 pages.
        AddHandler f.PrintDoc1.PrintPage, Sub(s, e)
                                               printed += 1
                                               ' Registered after the form is built, so it runs
                                               ' after any PrintPage handler the form attaches
                                               ' during construction and has the last say. On the
                                               ' ninth page HasMorePages becomes False, so a job
                                               ' never exceeds 9 pages.
                                               If printed > 8 Then e.HasMorePages = False
                                           End Sub
        AddHandler f.PrintDoc1.EndPrint, Sub(s, e)
                                             ' Pages are captured only while the preview
                                             ' controller set above is still in place.
                                             If TypeOf f.PrintDoc1.PrintController IsNot PreviewPrintController Then Exit Sub
                                             For Each pg In CType(f.PrintDoc1.PrintController, PreviewPrintController).GetPreviewPageInfo()
                                                 Pages.Add(pg.Image)
                                             Next
                                         End Sub
        f.Show()
        ' Lets the form's load work run, such as filling the order lists, before the test uses it.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub SelectOrder(ByVal f As mainform, ByVal name As String)
        f.fileListBox1.ClearSelected()
        ' IndexOf gives -1 for a name not in the list, and SetSelected then throws. A misspelt
        ' order name fails the test at once.
        f.fileListBox1.SetSelected(f.fileListBox1.Items.IndexOf(name), True)
    End Sub

    ''' <summary>
    ''' Reads record n of the invoice header file, whose "A" comes from the prefix in Settings.
    ''' </summary>
    Private Function TopRecord(ByVal n As Integer) As InvTop
        Dim r As New InvTop
        FileOpen(1, C & "Ainvtop.iv3", OpenMode.Random, , , IvTopLn) : FileGet(1, r, n) : FileClose(1)
        Return r
    End Function

    Private Function Stock(ByVal n As Integer) As Double
        Dim r As New Partrec
        FileOpen(1, C & "STOCK.Pbr", OpenMode.Random, , , 448) : FileGet(1, r, n) : FileClose(1)
        ' Val gives 0 for blank or non-numeric stock text.
        Return Val(r.Stock0)
    End Function

    ''' <summary>True when the page has ink in the band of rows y1-y2 (hundredths of an inch).</summary>
    Private Shared Function Inked(ByVal pg As Image, ByVal y1 As Integer, ByVal y2 As Integer) As Boolean
        Dim b As New Bitmap(pg)
        For y As Integer = y1 * b.Height \ 1169 To Math.Min(y2 * b.Height \ 1169, b.Height - 1) Step 2
            For x As Integer = 0 To b.Width - 1 Step 2
                If b.GetPixel(x, y).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' The timer stops first so no tick touches forms being disposed. OpenForms is copied because
    ''' disposing a form changes it. The working directory moves out before the folder is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Stop()
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Dispose()
        Next
        ChDir(Path.GetTempPath())
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub StartListsTheOrdersOfBothFoldersWhateverTheCaseOfXml()
        ' The XML folder holds orders already sent and fills the second list.
        Directory.CreateDirectory(C & "XML")
        File.WriteAllText(C & "XML/sent1.xml", "<order/>")
        Dim f = Started()
        Assert.Equal({"PO_1.xml", "web77.XML"}, f.fileListBox1.Items.Cast(Of String))
        Assert.Equal({"sent1.xml"}, f.fileListBx2.Items.Cast(Of String))
        Assert.True(f.OptCk1.Checked)
        Assert.Equal("A", f.prefixBox.Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub MakeInvoiceSavesTheDocumentTakesStockPrintsAndDeletesTheOrder()
        ' Print, delete-after and docket are all on. Acme is record 2, and 3 lines total 33.00.
        ' Tax of 3.00 is the 10% included in 33 (33 / 11). Two pages print.
        Settings("1", "0", "0", "1", "1", "1")
        Dim f = Started()
        SelectOrder(f, "PO_1.xml")
        f.makeBut.PerformClick()
        Dim r = TopRecord(1)
        Assert.Equal(("N", "2", "Acme Hardware", "A12", "3", "33.00", "5 Dock Rd", "1"), (r.Stat0, Trim(r.Actnum0), Trim(r.name0), Trim(r.order0), Trim(r.PageLen0), Trim(r.invTotal0), Trim(r.Dadd0).Substring(5), r.add2tag0))
        Assert.Equal("3.00", Trim(r.invtaxtot0))
        Assert.Equal((96.0, 48.0), (Stock(1), Stock(2)))
        ' 13 slots of record 1 (BOLT10) are read at once. Slot 0 and the current month's slot must
        ' both count the 4 bolts.
        Dim sales(12) As salerec
        FileOpen(1, C & "STOCK" & taxyear & ".Pbs", OpenMode.Random, , , saleLn) : FileGet(1, sales, 1) : FileClose(1)
        Assert.Equal(4, Val(sales(0).partsoldQut0))
        Assert.Equal(4, Val(sales(CInt(datemonth0)).partsoldQut0))
        Assert.False(File.Exists(C & "XML-In/PO_1.xml"))
        Assert.Equal({"web77.XML"}, f.fileListBox1.Items.Cast(Of String))
        Assert.Equal(2, Pages.Count)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ALongOrderKeepsLines21To80InTheSecondLinesFile()
        File.WriteAllText(C & "XML-In/PO_2.xml", Order("A13", "4001", 50))
        Dim f = Started()
        SelectOrder(f, "PO_2.xml")
        f.makeBut.PerformClick()
        Dim r = TopRecord(1)
        Assert.Equal(("50", "1"), (Trim(r.PageLen0), Trim(r.Page2recnum0)))
        Dim lines(59) As InvLine
        FileOpen(1, C & "Ainvbot2.iv4", OpenMode.Random, , , Ivbot2Ln) : FileGet(1, lines, 1) : FileClose(1)
        Assert.Equal(("Line 21", "Line 50"), (Trim(lines(0).partname0), Trim(lines(29).partname0)))
        Assert.Equal(100.0 - 50, Stock(1))
    End Sub

    <Fact>
    Public Sub QuoteLeavesStockAloneAndAnOrderWithoutCustomerGoesToCashSale()
        ' Only the quote kind is set and delete is off. web77's code 9999 matches no customer, so
        ' the quote goes to record 1.
        Settings("0", "0", "1")
        Dim f = Started()
        SelectOrder(f, "web77.XML")
        f.makeBut.PerformClick()
        Dim r = TopRecord(1)
        Assert.Equal(("Q", "1", "** Cash Sale **", "1"), (r.Stat0, Trim(r.Actnum0), Trim(r.name0), Trim(r.PageLen0)))
        Assert.Equal(100.0, Stock(1))
        Assert.True(File.Exists(C & "XML-In/web77.XML"))
    End Sub

    <Theory>
    <InlineData("0")>
    <InlineData("1")>
    <InlineData("2")>
    <InlineData("3")>
    Public Sub EachInvoiceLayoutPrintsTheDocketOnOnePage(ByVal invLayout As String)
        ' Job kind with docket printing, for layouts 0 to 3. Each must give a single page with ink
        ' between 3.95 and 4.40 inches down.
        Layout(invLayout)
        Settings("0", "1", "0", "0", "0", "1")
        Dim f = Started()
        SelectOrder(f, "PO_1.xml")
        f.makeBut.PerformClick()
        Assert.Equal("J", TopRecord(1).Stat0)
        Assert.Equal(1, Pages.Count)
        Assert.True(Inked(Pages(0), 395, 440))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PrintSelectedPrintsTheOrderWithBarcodesOnASecondPageWhenLong()
        ' The print button prints the order itself, whatever the kind settings are. A 3-line order
        ' fits one page, while 50 lines need two, and both final pages carry ink in the 900–1060
        ' band.
        File.WriteAllText(C & "XML-In/PO_2.xml", Order("A13", "4001", 50))
        Dim f = Started()
        SelectOrder(f, "PO_1.xml")
        f.PrintBut.PerformClick()
        Assert.Equal(1, Pages.Count)
        Assert.True(Inked(Pages(0), 900, 1060))
        Pages.Clear()
        SelectOrder(f, "PO_2.xml")
        f.PrintBut.PerformClick()
        Assert.Equal(2, Pages.Count)
        Assert.True(Inked(Pages(1), 900, 1060))
        ' The order number's barcode (right half, row 900) is kept for the second page.
        Dim pg As New Bitmap(Pages(1))
        ' Only the right half of page 2 is checked, so ink on the left cannot satisfy it.
        Assert.True(Inked(pg.Clone(New Rectangle(pg.Width \ 2, 0, pg.Width \ 2, pg.Height), pg.PixelFormat), 900, 960))
        Assert.Empty(Messages)
    End Sub

    <Theory>
    <InlineData("</additionalPartyIdentificationValue>", "")>
    <InlineData("</order>", "<additionalOrderInstruction><longText>Ring first</additionalOrderInstruction></order>")>
    Public Sub AnOrderWithAPartyOrTextTagLeftOpenStillPrints(ByVal tag As String, ByVal written As String)
        ' The first case drops the closing tag of the customer code. The second adds a longText
        ' element that is never closed.
        File.WriteAllText(C & "XML-In/PO_4.xml", Order("A15", "4001", 2).Replace(tag, written))
        Dim f = Started()
        SelectOrder(f, "PO_4.xml")
        ' A page that never ends is stopped: a font of size 0 makes its next line fail.
        Dim hung As Boolean = False
        ' A thread-pool timer fires once after 15 seconds, only if the click has not returned by
        ' then. Disposing it right after the click keeps a normal run from ever setting hung.
        Dim guard As New Threading.Timer(Sub()
                                             hung = True : Global.Printing.PFontSize = 0
                                         End Sub, Nothing, 15000, Threading.Timeout.Infinite)
        f.PrintBut.PerformClick()
        guard.Dispose()
        Assert.False(hung)
        Assert.Equal(1, Pages.Count)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub TermsBoxGoesOnANewPageWhenTheLastShownLineIsLowAndHiddenLinesFollow()
        ' Condition printing is on with the heading "Terms", and its text comes from
        ' condition.fil.
        Put("invSetup1.fil", New ivCompSetup With {.printBox0 = "1", .InvLayout0 = "0", .useXML20 = "1", .condPrn0 = "1", .condition0 = "Terms"}, compsetupln)
        File.WriteAllText(C & "condition.fil", "Pay in 30 days")
        Settings("1", "0", "0", "0", "0", "1")
        ' 22 shown lines end low on the page, and the two "|" lines after them are not printed.
        File.WriteAllText(C & "XML-In/PO_3.xml", Order("A14", "4001", 24).Replace(">Line 23<", ">|Line 23<").Replace(">Line 24<", ">|Line 24<"))
        Dim f = Started()
        SelectOrder(f, "PO_3.xml")
        f.makeBut.PerformClick()
        Assert.Equal(2, Pages.Count)
    End Sub

    <Fact>
    Public Sub ViewOrderShowsThePreviewAndAsksForASelection()
        Dim f = Started()
        ' With nothing selected, the only message expected is the selection prompt.
        f.viewBut.PerformClick()
        Assert.Equal({"No File was selected"}, Messages)
        SelectOrder(f, "PO_1.xml")
        f.viewBut.PerformClick()
        Assert.True(Previewed > 0)
        ' A two-page order viewed twice shows its second page both times.
        File.WriteAllText(C & "XML-In/PO_2.xml", Order("A13", "4001", 50))
        ' Refresh brings PO_2 into the list before it is selected.
        f.refreshBut.PerformClick()
        PreviewStart.Clear()
        SelectOrder(f, "PO_2.xml")
        f.viewBut.PerformClick()
        f.viewBut.PerformClick()
        Assert.Equal(2, PreviewStart.Count) : Assert.True(PreviewStart(0) > 1) : Assert.Equal(PreviewStart(0), PreviewStart(1))
    End Sub

    <Fact>
    Public Sub DeleteSelectedDeletesOnlyWhenConfirmed()
        Dim f = Started()
        ' Selects both XML orders; the text file is not listed, so deleting never reaches it.
        f.selectBut.PerformClick()
        Assert.Equal(2, f.fileListBox1.SelectedIndices.Count)
        ' The first deletion is refused at its confirmation, so the files must remain.
        Answer = "Cancel"
        f.DelBut.PerformClick()
        Assert.True(File.Exists(C & "XML-In/PO_1.xml"))
        Answer = "OK"
        f.DelBut.PerformClick()
        Assert.Empty(f.fileListBox1.Items)
        Assert.False(File.Exists(C & "XML-In/web77.XML"))
        Assert.True(File.Exists(C & "XML-In/notes.txt"))
    End Sub

    <Fact>
    Public Sub RefreshPicksUpNewOrders()
        Dim f = Started()
        File.WriteAllText(C & "XML-In/PO_9.XML", "<order/>")
        f.refreshBut.PerformClick()
        Assert.Contains("PO_9.XML", f.fileListBox1.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub OutsideProgramsThatAreMissingFailWithTheirMessage()
        Dim f = Started()
        ' The global folder setting now points at the temporary folder, where no ftpsync.exe
        ' exists. The five buttons must each fail with their own message, in the order clicked.
        xmlUtilfil0.Infile0 = dir & "/"
        f.Button1.PerformClick()
        f.Button2.PerformClick()
        f.explorerBut1.PerformClick()
        f.explorerBut2.PerformClick()
        f.invloadbut.PerformClick()
        Dim ftp As String = "PROGRAM FILE COULD NOT LOAD " & dir & "/ftpsync.exe"
        Assert.Equal({ftp, ftp, "PROGRAM FILE COULD NOT LOAD explorer.exe", "PROGRAM FILE COULD NOT LOAD explorer.exe", "PROGRAM FILE COULD NOT LOAD Invoice.exe"}, Messages)
    End Sub

    <Fact>
    Public Sub SetFtpsyncFolderKeepsTheChosenFolder()
        Dim f = Started()
        Directory.CreateDirectory(dir & "/tools")
        File.WriteAllText(dir & "/tools/ftpsync.exe", "")
        xmlUtilfil0.Infile0 = dir & "/"
        ' CloseDialogs types this path into the file dialog and then presses Open. The saved
        ' folder is the file's folder with a trailing "/". The working directory must still be the
        ' temporary folder, since every relative path depends on it.
        Browse = dir & "/tools/ftpsync.exe"
        f.BrowseBut1.PerformClick()
        Answer = "OK"
        Dim saved As New xmlUtilfil
        FileOpen(1, C & "xmlUtilfil.fil", OpenMode.Random, , , utln) : FileGet(1, saved, 1) : FileClose(1)
        Assert.Equal(dir & "/tools/", Trim(saved.Infile0))
        Assert.Equal(dir, CurDir())
    End Sub

    <Fact>
    Public Sub SettingsAreSavedOnChangeAndRestoredAtStart()
        Dim f = Started()
        ' Choosing the quote option clears the invoice flag saved as "1" at setup.
        f.OptCk3.Checked = True
        f.pntCk.Checked = True
        f.devdockCh.Checked = True
        f.prefixBox.Text = "B"
        ' Moving focus from the prefix box to the stock file box, then pumping messages, lets the
        ' prefix change be saved before closing.
        f.prefixBox.Focus()
        f.stockfileBox.Focus()
        Application.DoEvents()
        f.Close()
        Dim saved As New xmlUtilfil
        FileOpen(1, C & "xmlUtilfil.fil", OpenMode.Random, , , utln) : FileGet(1, saved, 1) : FileClose(1)
        Assert.Equal(("0", "0", "1", "1", "0", "1", "B", "STOCK"), (saved.Invtyp0, saved.Jobtyp0, saved.Qottyp0, saved.printord0, saved.killord0, saved.devdock0, saved.xmlPrefix0, Trim(saved.xmlstockfile0)))
        ' The settings file stays at exactly one record of utln bytes.
        Assert.Equal(utln, CInt(FileLen(C & "xmlUtilfil.fil")))
        f = Started()
        Assert.True(f.OptCk3.Checked And f.pntCk.Checked And f.devdockCh.Checked And Not f.KillCk.Checked)
        Assert.Equal("B", f.prefixBox.Text)
    End Sub

    <Fact>
    Public Sub FirstStartOfTheYearMakesTheSalesFileOnce()
        ' Without this year's sales file the first start must make it and say so once. The second
        ' start finds the file and adds no message.
        File.Delete(C & "STOCK" & taxyear & ".Pbs")
        Started().Close()
        Assert.Equal({"Starting a new Sales file for this year. This may take a minute or two "}, Messages)
        Assert.Equal(2 * saleLn, CInt(FileLen(C & "STOCK" & taxyear & ".Pbs")))
        Started()
        Assert.Single(Messages)
    End Sub

    <Theory>
    <InlineData("N", 0, "0", "Tax Invoice")>
    <InlineData("N", 0, "1", "Invoice")>
    <InlineData("J", 0, "0", "Job Card")>
    <InlineData("Q", 0, "0", "Quotation")>
    <InlineData("P", 0, "0", "Tax Invoice Receipt")>
    <InlineData("N", 1, "0", "Delivery Docket")>
    <InlineData("N", 2, "0", "Pick Slip")>
    Public Sub InvoiceStatusGivesTheTitle(ByVal stat As String, ByVal pp As Integer, ByVal taxBefore As String, ByVal title As String)
        ' InvoiceStatus picks the title into Rub from the status letter, the page kind P, and
        ' whether tax comes before markup. The form is disposed without ever being shown.
        IvTopRec0 = New InvTop With {.Stat0 = stat}
        AllSetup0.TaxBeforMarkup0 = taxBefore
        P = pp
        Dim ivname As String = ""
        Using f As New mainform
            f.InvoiceStatus(ivname)
        End Using
        Assert.Equal(title, Rub)
    End Sub

    <Fact>
    Public Sub ANegativeBalanceIsACreditNote()
        ' A negative total turns a normal invoice into a credit note, changing both the document
        ' name and the title.
        IvTopRec0 = New InvTop With {.Stat0 = "N", .invTotal0 = "-5"}
        Dim ivname As String = ""
        Using f As New mainform
            f.InvoiceStatus(ivname)
        End Using
        Assert.Equal(("Credit", "Adjustment Credit Note"), (ivname, Rub))
    End Sub
End Class
