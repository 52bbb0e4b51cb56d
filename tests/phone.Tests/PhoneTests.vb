Imports System.Drawing.Printing
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The phone book's jobs, run in-process on its own forms and modules over data made in a temporary
''' working folder (Util.fil naming company1, which holds catnames.fil, the settings and the name files).
''' </summary>
<Collection("phone")>
Public Class PhoneTests
    Implements IDisposable
    ''' <summary>
    ''' Each test gets a fresh instance and so its own folder under the temp path: a Guid formatted
    ''' "N" is 32 hex digits without hyphens, so no two runs share data files.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "phone" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' A Windows Forms timer ticks through the message loop of the thread that started it. It
    ''' therefore only answers dialogs while that thread is pumping messages, for example inside a
    ''' modal ShowDialog or DoEvents.
    ''' </summary>
    Private ReadOnly closer As New Timer With {.Interval = 200}

    ''' <summary>
    ''' Making the new folder the current directory lets every relative path the program and the
    ''' tests use resolve inside it: Util.fil, in.txt, quote.txt, COM1, and company1/.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(dir, "company1"))
        ChDir(dir)
        File.WriteAllText("company1/catnames.fil", "")
        Utilfile0.serialNum0 = "" : Utilfile0.ComputerNum0 = "1" : Utilfile0.CompanyNum0 = "1" : Utilfile0.memoCompanyNum0 = "1"
        Utilfile0.Bname10 = "My Business" : Utilfile0.Bpath10 = "company1/"
        ' Util.fil is a random-access file with records of utln bytes. Utilfile0 is written as
        ' record 1, and its Bname10 is the name the form's title shows.
        FileOpen(1, "Util.fil", OpenMode.Random, , , utln) : FilePut(1, Utilfile0, 1) : FileClose(1)
        ' NetPath has to be set before the Add calls. The name files then land in company1, where
        ' this class later reads company1/Anamedata.bw3 and company1/ANameMemo.bw1 directly.
        NetPath = "company1/"
        For Each f As String In {"PhSetup.fil", "PhSetup1.fil", "invSetup.fil", "invSetup1.fil"}
            ' Every settings file exists and holds 2048 spaces, so a setup record such as
            ' PhSetup1.fil record 1 can be loaded from it and saved back over it.
            File.WriteAllText("company1/" & f, Space(2048))
        Next
        ' Record 1 of each name file is left blank as the header record; contacts start at record
        ' 2.
        Add("Anamedata.bw3", 1, "", "", "", "", "", "0")
        ' Smith is customer record 2, which the highlight, e-mail, document and invoice tests pick
        ' through custrecnum = 2. His 250 points are the only balance set here.
        Add("Anamedata.bw3", 2, "Smith", "John", "12 High St", "2000", "john@smith.com.au", "0", "250")
        Add("Anamedata.bw3", 3, "Brown Plumbing", "", "5 Pipe Rd", "2150", "", "0")
        ' Archer is the only contact marked deactivated ("1"), so he is the one kept out of the
        ' list.
        Add("Anamedata.bw3", 4, "Archer", "Tom", "9 Bow Lane", "3000", "tom@archer.net", "1")
        Add("Snamedata.bw3", 1, "", "", "", "", "", "0")
        Add("Snamedata.bw3", 2, "Acme Supplies", "", "1 Factory St", "2300", "sales@acme.com.au", "0")
        ' Module-level variables of the program outlive a test in the same process. These are
        ' reset so each test starts with no find active and with sort key 1, the name order the
        ' start test expects.
        tagCompany = 0 : CUSTfindList = 0 : subfind = 0 : custendi = 0 : csort = 1
        ' Message boxes are answered (closed) so that no test waits on one.
        AddHandler closer.Tick, Sub()
                                    ' Only the first form that matches is handled, and the tick
                                    ' returns. A chain of dialogs is therefore answered one per
                                    ' 200 ms tick.
                                    For Each f As Form In Application.OpenForms
                                        ' A message box whose accept button reads "OK" is
                                        ' confirmed through that button. Any other message box
                                        ' falls through to the next line and is simply closed.
                                        If f.GetType().Name.Contains("MessageBox") AndAlso f.AcceptButton IsNot Nothing AndAlso CType(f.AcceptButton, Button).Text = "OK" Then f.AcceptButton.PerformClick() : Exit Sub
                                        If f.GetType().Name.Contains("MessageBox") Then f.Close() : Exit Sub
                                        ' The "Send Timer" form is given 1 in its first text box
                                        ' before its accept button is clicked.
                                        If f.Text = "Send Timer" Then f.Controls.OfType(Of TextBox)().First().Text = "1" : f.AcceptButton.PerformClick() : Exit Sub
                                        ' Only a modal custInputForm is confirmed here. The tests
                                        ' that Show one non-modally drive it themselves, so the
                                        ' timer leaves it alone.
                                        If TypeOf f Is custInputForm AndAlso f.Modal Then CType(f, custInputForm).okbut.PerformClick() : Exit Sub
                                        If TypeOf f Is EmailForm AndAlso f.Visible Then CType(f, EmailForm).sendbut.PerformClick() : Exit Sub
                                        If TypeOf f Is docmanform AndAlso f.Visible Then CType(f, docmanform).exitbut.PerformClick() : Exit Sub
                                        ' 0299998888 is the number the new-contact test later
                                        ' reads back from the saved record's ph0.
                                        If TypeOf f Is contactform AndAlso f.Visible Then CType(f, contactform).phBox.Text = "0299998888" : CType(f, contactform).okbut.PerformClick() : Exit Sub
                                    Next
                                    ' Print previews are closed in a second pass, so any message
                                    ' box or dialog open over a preview is answered first.
                                    For Each f As Form In Application.OpenForms
                                        If TypeOf f Is PrintPreviewDialog Then f.Close() : Exit Sub
                                    Next
                                End Sub
        closer.Start()
    End Sub

    ''' <summary>
    ''' Add fills custrec0 for one contact (the city is always Sydney) and writes it as record n of
    ''' the given name file. It uses the same arguments loadone is given to read a record back.
    ''' </summary>
    Private Sub Add(file As String, n As Integer, name As String, first As String, add As String, post As String, email As String, deact As String, Optional points As String = "0")
        ClearcustRecord()
        ' custnum0 is the record number as five digits, so 3 becomes "00003". The invoice tests
        ' use that form in Actnum0 to point an invoice at a contact.
        custrec0.custnum0 = Format(n, "00000") : custrec0.name0 = name : custrec0.first0 = first : custrec0.add0 = add
        custrec0.city0 = "Sydney" : custrec0.post0 = post : custrec0.email0 = email : custrec0.deActive0 = deact : custrec0.pointBAL0 = points
        saveone(file, 0, n, 10, custln)
    End Sub

    ''' <summary>
    ''' The form comes from the My.Forms default instance, and DoEvents lets its Load and Shown
    ''' handlers run before the test acts. Dispose sets the instance to Nothing, so each test gets a
    ''' new form.
    ''' </summary>
    Private Function Shown() As custForm
        Dim f As custForm = Phone.My.MyProject.Forms.custForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' The names come from custtemparay0, which is indexed from 1 to custtempendi. The result is,
    ''' for example, "Smith;" for one entry and "" for none.
    ''' </summary>
    Private Function Listed() As String
        Dim s As String = ""
        For i As Integer = 1 To custtempendi
            s &= Trim(custtemparay0(i).name0) & ";"
        Next
        Return s
    End Function

    ''' <summary>
    ''' A PreviewPrintController renders pages into memory, so nothing reaches a printer, and the
    ''' number of preview pages is the page count. In these tests doc is 2 for the list, 3 for
    ''' stickers, 4 for letters and 5 for a contact's card.
    ''' </summary>
    Private Function Pages(f As custForm, doc As Integer) As Integer
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' J and pageNum are shared module state of the printing code. They are reset so that a
        ' print run earlier in the test doesn't start this one part-way.
        f.doctype = doc : J = 0 : pageNum = 1
        f.PrintDocument1.Print()
        Return pc.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub StartLoadsBothNameFilesAndListsActiveContactsByName()
        Dim f As custForm = Shown()
        ' The title includes Bname10 from the Util.fil record written in the constructor.
        Assert.Contains("Phone Book - My Business", f.Text)
        Assert.Equal(4, custendi)
        ' Archer is deactivated and hidden; the list is sorted by name.
        Assert.Equal("Acme Supplies;Brown Plumbing;Smith;", Listed())
    End Sub

    <Fact>
    Public Sub FindModesFilterByTextLettersTypeAndEmail()
        Dim f As custForm = Shown()
        f.findBut.PerformClick()
        ' The text box sits above the label that frames it, so it can be clicked.
        Assert.True(f.findPanel.Controls.GetChildIndex(f.findTextBox) < f.findPanel.Controls.GetChildIndex(f.Label2))
        ' All find fields are unticked first, so the text search looks only in names.
        f.finduntickBut.PerformClick() : f.NameCk.Checked = True
        f.findTextBox.Text = "plumb" : f.findOkBut.PerformClick()
        Assert.Equal(2, CUSTfindList) : Assert.Equal("Brown Plumbing;", Listed())
        f.findBut.PerformClick() : f.findTextBox.Text = "" : f.findLetBox.Text = "as" : f.findOkBut.PerformClick()
        ' Each find mode leaves its own number in CUSTfindList: 2 for text, 3 for letters, and,
        ' below, 4 for a sub-find and 5 for an item find.
        Assert.Equal(3, CUSTfindList) : Assert.Equal("Acme Supplies;Smith;", Listed())
        ' Within those results only the customers.
        f.findBut.PerformClick() : f.findLetBox.Text = "" : f.custOpt.Checked = True : f.SubFindBut.PerformClick()
        Assert.Equal(4, CUSTfindList) : Assert.Equal("Smith;", Listed())
        f.findBut.PerformClick() : f.allOpt.Checked = True : f.withAddCk.Checked = True : f.findOkBut.PerformClick()
        Assert.Equal("Brown Plumbing;", Listed())
        ' Brown Plumbing is the only listed contact with an empty e-mail address, so the e-mail
        ' filter leaves the other two.
        f.findBut.PerformClick() : f.withAddCk.Checked = False : f.emCk.Checked = True : f.findOkBut.PerformClick()
        Assert.Equal("Acme Supplies;Smith;", Listed())
        ' Saving stores the find settings in PhSetup1.fil record 1, which is read back from the
        ' file rather than trusted from memory. The name box is still ticked and the address box
        ' isn't.
        f.findBut.PerformClick() : f.findsavebut.PerformClick() : f.FindExitBut.PerformClick()
        loadone("PhSetup1.fil", 0, 1, 7, compsetupln)
        Assert.Equal("1", CompSetup0.findName0) : Assert.Equal("0", CompSetup0.findAddress0)
    End Sub

    <Fact>
    Public Sub NewContactTakesTheNextRecordAndChangeSavesIt()
        Dim f As custForm = Shown()
        Dim endi As Integer = custendi, rec As Integer
        ' With four records in the file, the new contact takes record 5. It is written at once
        ' with the placeholder name NEW NAME.
        Savenewcust("Anamedata.bw3", endi, rec, custln)
        Assert.Equal(5, rec)
        loadone("Anamedata.bw3", 0, 5, 10, custln)
        Assert.Equal("NEW NAME", Trim(custrec0.name0))
        ' custrec0 still holds record 5 from the load above, so the input form edits and saves
        ' that record.
        Dim inp As New custInputForm
        inp.Show() : Application.DoEvents()
        inp.namebox.Text = "Zed Electrics" : inp.memoBox.Text = "call after 3"
        ' The read-only phone box takes the contact typed in the Contacts List dialog.
        inp.contactsBut.PerformClick()
        inp.okbut.PerformClick()
        loadone("Anamedata.bw3", 0, 5, 10, custln)
        Assert.Equal("Zed Electrics", Trim(custrec0.name0))
        Assert.Equal("0299998888", Trim(custrec0.ph0))
        ' After OK, locktag0 of the saved record is "0".
        Assert.Equal("0", custrec0.locktag0)
        ' The memo lives in a separate file with 256-byte records, at the same record number as
        ' the contact.
        loadone("ANameMemo.bw1", 0, 5, 11, 256)
        Assert.Equal("call after 3", Trim(memo0.TextMemo0))
        ' Its card (Print) is one page.
        Assert.Equal(1, Pages(f, 5))
        f.refreshBut.PerformClick()
        Assert.Contains("Zed Electrics;", Listed())
        inp.Dispose()
    End Sub

    <Fact>
    Public Sub PrintListRunsToASecondPageForALongList()
        ' Records 3 to 90 add 88 suppliers. They are written before Shown, so the form loads them
        ' with the rest.
        For n As Integer = 3 To 90
            Add("Snamedata.bw3", n, "Supplier " & n, "", "Road " & n, "2000", "", "0")
        Next
        Dim f As custForm = Shown()
        CNT = 0 : P = 3
        ' 91 suppliers at two lines each: about 32 to a page.
        Assert.Equal(3, Pages(f, 2))
    End Sub

    <Fact>
    Public Sub StickersFillFromTheSelectionAndBreakPages()
        Dim f As custForm = Shown()
        ' Selecting all picks the three listed contacts in list order: Acme Supplies, Brown
        ' Plumbing, Smith. This is why stickers and letters come to three.
        f.selectAllBut.PerformClick()
        ' The height and column boxes are set before Show, on the same default instance that is
        ' then shown and printed.
        Phone.My.MyProject.Forms.Stickerform.HeightBox.Text = "120" : Phone.My.MyProject.Forms.Stickerform.NumColumnsBox.Text = "1"
        Phone.My.MyProject.Forms.Stickerform.Show()
        Phone.My.MyProject.Forms.Stickerform.printBut.PerformClick()
        Assert.Equal(3, stickercount)
        ' Sticker0 follows the selection order, so its second entry is Brown Plumbing.
        Assert.Equal("Brown Plumbing", Sticker0(2).name0)
        ' 120 mm stickers, one a row: two fit a 297 mm page.
        Assert.Equal(2, Pages(f, 3))
    End Sub

    <Fact>
    Public Sub LettersPrintOnePagePerSelectedContact()
        Dim f As custForm = Shown()
        f.selectAllBut.PerformClick()
        f.letterbut.PerformClick()
        f.greetCk.Checked = True : f.greetwordBox.Text = "Dear" : f.showpointsCk.Checked = True
        f.PointsOverBox.Text = "100" : f.PerdollarBox.Text = "10"
        ' One letter page each for the three selected contacts.
        Assert.Equal(3, Pages(f, 4))
        ' The greeting and points settings are saved to PhSetup1.fil and read back from the file.
        f.saveBut.PerformClick()
        loadone("PhSetup1.fil", 0, 1, 7, compsetupln)
        Assert.Equal("Dear", Trim(CompSetup0.greetWord0)) : Assert.Equal("1", CompSetup0.showPoints0)
    End Sub

    <Fact>
    Public Sub ASecondPreviewShowsItsPagesToo()
        Dim f As custForm = Shown()
        f.selectAllBut.PerformClick()
        ' The closer would close the previews before they could be inspected, so it is stopped
        ' here. The look timer takes over, ticking on the same thread while each preview's modal
        ' loop runs.
        closer.Stop()
        Dim seen As New List(Of Integer)
        Dim look As New Timer With {.Interval = 300}
        AddHandler look.Tick, Sub()
                                  For Each pv As PrintPreviewDialog In Application.OpenForms.OfType(Of PrintPreviewDialog)().ToList()
                                      Dim c As PrintPreviewControl = pv.Controls.OfType(Of PrintPreviewControl)().First()
                                      c.Refresh()
                                      ' StartPage cannot pass the pages the preview holds.
                                      c.StartPage = 3 : seen.Add(c.StartPage)
                                      pv.Close()
                                  Next
                              End Sub
        look.Start()
        ' printdoc is called twice with the same doctype. The second preview must show the same
        ' number of pages as the first, so page state left by the first run mustn't empty the
        ' second.
        f.doctype = 4 : f.printdoc()
        f.doctype = 4 : f.printdoc()
        look.Stop()
        ' Three letters: both previews hold pages past the first (a blank one stays at page 1).
        Assert.Equal(2, seen.Count) : Assert.True(seen(0) > 1) : Assert.Equal(seen(0), seen(1))
    End Sub

    <Fact>
    Public Sub PrintInTheLetterPreviewPrintsTheLettersOnLandscapePages()
        Dim f As custForm = Shown()
        f.selectAllBut.PerformClick()
        f.letterbut.PerformClick() : f.landscapeCk.Checked = True
        closer.Stop()
        Dim pages As New List(Of Drawing.Rectangle), printed As Integer
        ' Every page, previewed or printed, records its bounds. Only pages rendered while the
        ' controller is a StandardPrintController count as printed.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e)
                                                   pages.Add(e.PageBounds)
                                                   If TypeOf f.PrintDocument1.PrintController Is StandardPrintController Then printed += 1
                                               End Sub
        Dim look As New Timer With {.Interval = 300}
        AddHandler look.Tick, Sub()
                                  For Each pv As PrintPreviewDialog In Application.OpenForms.OfType(Of PrintPreviewDialog)().ToList()
                                      ' The preview's own Print button (under Mono the first of its tool bar).
                                      Dim tb As ToolBar = pv.Controls.OfType(Of ToolBar)().First()
                                      ' The preview's Print button is pressed by calling the tool
                                      ' bar's protected OnButtonClick with that button's event
                                      ' arguments, which raises ButtonClick as a user click would.
                                      GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tb, {New ToolBarButtonClickEventArgs(tb.Buttons(0))})
                                      pv.Close()
                                  Next
                              End Sub
        look.Start()
        f.letterPrnBut.PerformClick()
        look.Stop()
        ' The three letters reach the printer, and they and the preview's are landscape pages.
        Assert.Equal(3, printed)
        ' Every page must be wider than it is tall, in the preview as well as on the printer.
        Assert.DoesNotContain(pages, Function(b) b.Width <= b.Height)
    End Sub

    <Fact>
    Public Sub ASavedContactHasSpacesForBlanksAndItsDocumentsFlag()
        Dim f As custForm = Shown()
        File.WriteAllText("quote.txt", "quote")
        Phone.My.MyProject.Forms.docmanform.listNameLabel.Text = "For Smith"
        ' The docmanform label names the contact, and AddDocument files quote.txt under that list.
        Phone.My.MyProject.Forms.docmanform.AddDocument("quote.txt", "Quote")
        ' custrec0 is loaded with Smith's record 2, so the input form edits and saves Smith.
        loadone("Anamedata.bw3", 0, 2, 10, custln)
        Dim inp As New custInputForm
        inp.Show() : Application.DoEvents()
        ' Smith has no contact, fax, mobile, code, spare or memo; a document is added for him.
        inp.Docbut.PerformClick()
        inp.okbut.PerformClick()
        ' Record 2's fields (its last byte, past the 575 the fields take, is never written).
        Dim rec() As Byte = File.ReadAllBytes("company1/Anamedata.bw3").Skip(custln).Take(custln - 1).ToArray()
        Assert.DoesNotContain(CByte(0), rec)
        ' Skipping 256 bytes passes memo record 1. No later memo byte may be a NUL.
        Assert.DoesNotContain(CByte(0), File.ReadAllBytes("company1/ANameMemo.bw1").Skip(256))
        loadone("Anamedata.bw3", 0, 2, 10, custln)
        Assert.Equal("1", custrec0.doc0)
        inp.Dispose()
    End Sub

    <Fact>
    Public Sub ExportWritesTheListedContacts()
        Dim f As custForm = Shown()
        f.exportPanel.Visible = True
        ' Comma separation with a header line goes to a file in the test folder.
        f.filebox.Text = Path.Combine(dir, "out.csv") : f.commaOpt.Checked = True : f.headck.Checked = True
        f.doExportBut.PerformClick()
        Dim lines() As String = File.ReadAllLines(Path.Combine(dir, "out.csv"))
        ' One header line plus the three listed contacts; Archer, being hidden, isn't exported.
        Assert.Equal(4, lines.Length)
        Assert.StartsWith("Number,Name,First", lines(0))
        ' The number column drops the leading zeros of "00003", and Brown Plumbing's empty first
        ' name gives the empty field between the commas.
        Assert.StartsWith("3,Brown Plumbing,,", lines(2))
    End Sub

    <Fact>
    Public Sub ImportAppendsMappedRecordsAndUndoRestores()
        ' A header line, two data rows and a trailing line of 40 spaces.
        File.WriteAllText("in.txt", "Name,First,Street,Town" & vbCrLf & "jones,amy,3 sea st,bondi" & vbCrLf & "KELLY,ned,1 gaol rd,beechworth" & vbCrLf & Space(40))
        Dim imp As Importform = Phone.My.MyProject.Forms.Importform
        imp.Show() : Application.DoEvents()
        imp.FromFileBox.Text = "in.txt" : imp.commaOpt.Checked = True : imp.FieldsBox.Text = "4"
        imp.nameRecBox.Text = "1" : imp.firstRecBox.Text = "2" : imp.Add1RecBox.Text = "3" : imp.City1RecBox.Text = "4"
        imp.AddcustomerOpt.Checked = True
        ' The undo file is a copy of the name file taken before the import, which the Undo button
        ' later restores.
        FileCopy("company1/Anamedata.bw3", "company1/ANameUNDO.bw3")
        Loadimportdata("in.txt", "Anamedata.bw3", CNT, 4, 44)
        ' Loading record 1 this way leaves in J the count checked here: 4 before the import, 7
        ' after it, and 4 again after undo.
        loadone("Anamedata.bw3", J, 1, 0, custln)
        Assert.Equal(7, J)
        loadone("Anamedata.bw3", 0, 7, 10, custln)
        ' The import recases names and towns: KELLY becomes Kelly and beechworth becomes
        ' Beechworth.
        Assert.Equal("Kelly", Trim(custrec0.name0)) : Assert.Equal("Beechworth", Trim(custrec0.city0))
        ' The header line is imported as a record too (it has no marker), so 3 are written.
        Assert.Equal(3, CNT - importnum - 1)
        imp.UndoButton.PerformClick()
        loadone("Anamedata.bw3", J, 1, 0, custln)
        Assert.Equal(4, J)
        ' Setting the default instance to Nothing makes the next test that uses Importform get a
        ' new one, with none of this test's boxes.
        Phone.My.MyProject.Forms.Importform = Nothing
    End Sub

    <Fact>
    Public Sub AnImportedRowGetsNoOtherContactsMemoOrNotes()
        File.WriteAllText("in.txt", "jones,amy,3 sea st" & vbCrLf & "brown" & vbCrLf & Space(100))
        ' Smith's memo and note are saved, then loaded again, so memo0 and notes0 hold his text
        ' when the import starts. The import must not copy that text into the new rows.
        memo0.TextMemo0 = "Owes us 500" : saveone("ANameMemo.bw1", 0, 2, 11, 256)
        notes0.TextNotes0 = "Smith's note" : saveone("ANameNote.bw1", 0, 2, 12, 2000)
        loadone("ANameMemo.bw1", 0, 2, 11, 256) : loadone("ANameNote.bw1", 0, 2, 12, 2000)
        Dim imp As Importform = Phone.My.MyProject.Forms.Importform
        ' Columns 8 and 9 are asked for memo and notes, but no row in this file has that many
        ' fields.
        imp.nameRecBox.Text = "1" : imp.Add1RecBox.Text = "3" : imp.memoRecBox.Text = "8" : imp.NoteRecBox1.Text = "9"
        Loadimportdata("in.txt", "Anamedata.bw3", CNT, 3, 44)
        ' The short row (brown) gets a blank address, not the row before's.
        loadone("Anamedata.bw3", 0, 6, 10, custln)
        Assert.Equal("Brown", Trim(custrec0.name0)) : Assert.Equal("", Trim(custrec0.add0))
        loadone("ANameMemo.bw1", 0, 5, 11, 256) : loadone("ANameNote.bw1", 0, 5, 12, 2000)
        Assert.DoesNotContain("Owes", memo0.TextMemo0) : Assert.DoesNotContain("Smith", notes0.TextNotes0)
        Phone.My.MyProject.Forms.Importform = Nothing
    End Sub

    <Fact>
    Public Sub ImportIntoAnEmptyFileStartsAfterTheHeaderRecord()
        File.WriteAllText("in.txt", "jones" & vbTab & "amy" & vbCrLf & Space(120))
        Dim imp As Importform = Phone.My.MyProject.Forms.Importform
        imp.nameRecBox.Text = "1" : imp.firstRecBox.Text = "2"
        ' Snamedata2.bw3 doesn't exist before this call. The first imported row must still land at
        ' record 2, leaving record 1 as the header.
        Loadimportdata("in.txt", "Snamedata2.bw3", CNT, 2, 9)
        loadone("Snamedata2.bw3", 0, 2, 10, custln)
        Assert.Equal("Jones", Trim(custrec0.name0))
        Phone.My.MyProject.Forms.Importform = Nothing
    End Sub

    <Fact>
    Public Sub ColumnSortKeysOrderTheList()
        Dim f As custForm = Shown()
        csort = 3 : f.resetlistall()
        Assert.Equal("Acme Supplies;Smith;Brown Plumbing;", Listed())
        csort = 5 : f.resetlistall()
        Assert.Equal("Brown Plumbing;Smith;Acme Supplies;", Listed())
    End Sub

    <Fact>
    Public Sub ItemFindListsTheCustomersWhoBoughtIt()
        ivCompSetup0.ivprelist0 = "A"
        For n As Integer = 1 To 3
            ' ivlist0 is shared module state, so all 80 lines are cleared before each invoice.
            ' Otherwise one invoice would keep the lines of the previous one.
            For i As Integer = 1 To 80 : cleanInvline(ivlist0(i)) : Next
            IvTopRec0.PageLen0 = "1" : IvTopRec0.Page2recnum0 = "0" : IvTopRec0.Stat0 = If(n = 3, "P", "N")
            ' Invoice 1 goes to account 00003 (Brown Plumbing), and invoices 2 and 3 go to 00002
            ' (Smith). Only invoice 2 holds Red Hose, so "widget" matches invoices 1 and 3.
            IvTopRec0.Actnum0 = If(n = 1, "00003", "00002")
            ivlist0(1).partname0 = If(n = 2, "Red Hose", "Blue Widget")
            saveInvoice("A", n)
        Next
        Dim f As custForm = Shown()
        f.PartfindBut.PerformClick()
        f.partfindbox.Text = "widget" : f.PrefixpartfindBox.Text = "A"
        f.findpartOkBut.PerformClick()
        Assert.Equal(5, CUSTfindList)
        Assert.Equal("Brown Plumbing;Smith;", Listed())
        Assert.Equal("1", Trim(custtemparay0(2).spare0))
        ' Paid invoices only: invoice 3 (Smith) is the one marked paid.
        f.exitbut.PerformClick() : f.PartfindBut.PerformClick() : f.paidck.Checked = True
        f.findpartOkBut.PerformClick()
        Assert.Equal("Smith;", Listed())
    End Sub

    <Fact>
    Public Sub EmailToOneContactGoesThroughEmailForm()
        ' Port 0 lets the system pick a free loopback port, which is then written into the SMTP
        ' setting.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim mail As String = ""
        Dim server As New Threading.Thread(Sub()
                                               ' Any error on the server thread is swallowed, so a
                                               ' failure shows up as a missing RCPT line in the
                                               ' assertion instead.
                                               Try : mail = Smtp(listener) : Catch : End Try
                                           End Sub)
        server.Start()
        pinSetup0.EmailSMTP0 = "127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port
        pinSetup0.EmailAdd0 = "me@localhost"
        Dim f As custForm = Shown()
        ' The list highlights the current contact: customer 2, Smith.
        custrecnum = 2 : credORcust = 0 : f.resetlistall()
        f.Emailbut.PerformClick()
        ' Waits up to ten seconds for the one SMTP session to finish before the listener is
        ' stopped.
        server.Join(10000)
        listener.Stop()
        Assert.Contains("RCPT TO:<john@smith.com.au>", mail)
    End Sub

    ''' <summary>A one-message SMTP listener; returns what it received.</summary>
    Private Shared Function Smtp(ByVal listener As TcpListener) As String
        ' Exactly one client is accepted; the client and its stream are disposed when the function
        ' returns.
        Using c As TcpClient = listener.AcceptTcpClient(), s As NetworkStream = c.GetStream()
            Dim r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
            Dim got As New Text.StringBuilder()
            w.WriteLine("220 localhost")
            Dim inData As Boolean = False
            ' Every line received is kept, the message body included. Outside DATA, each command
            ' gets 250 except DATA (354) and QUIT (221, which ends the session). Inside DATA, only
            ' a line holding just "." ends the body. ReadLine returns Nothing when the client
            ' closes.
            Do
                Dim line As String = r.ReadLine()
                If line Is Nothing Then Exit Do
                got.AppendLine(line)
                If inData Then
                    If line = "." Then inData = False : w.WriteLine("250 OK")
                ElseIf line.StartsWith("DATA") Then
                    inData = True : w.WriteLine("354 go")
                ElseIf line.StartsWith("QUIT") Then
                    w.WriteLine("221 bye") : Exit Do
                Else
                    w.WriteLine("250 OK")
                End If
            Loop
            Return got.ToString()
        End Using
    End Function

    <Fact>
    Public Sub AWrongPinEndsTheProgramBeforeItsWindow()
        ' pinSetup1.fil: the master PIN none, the phone book's PIN (the fourth of four characters) 1234.
        File.WriteAllText("company1/pinSetup1.fil", Space(12) & "1234" & Space(484))
        ' The program runs as a separate process from its own assembly file, with the test folder
        ' as its directory.
        Dim run As New RunningProgram(GetType(custForm).Assembly.Location, dir)
        Assert.NotEqual("", run.WaitWindow("Form3"))
        ' 99 and Return don't match the PIN 1234 written above, so the process must end and no
        ' Phone Book window may become visible.
        run.Key("9 9 Return")
        Assert.True(run.Ended())
        Assert.Equal("", RunningProgram.Xdo("search --onlyvisible --name ""Phone Book - My Business""").Trim())
    End Sub

    <Fact>
    Public Sub DocumentsOpenForTheHighlightedContact()
        Dim f As custForm = Shown()
        custrecnum = 2 : credORcust = 0 : f.resetlistall()
        f.DocBut.PerformClick()
        Assert.Equal("For Smith", Trim(Phone.My.MyProject.Forms.docmanform.listNameLabel.Text))
        ' The highlighted contact is a customer (credORcust 0), and DocManType is 0.
        Assert.Equal(0, DocManType)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub DiallingWritesTheModemLinesToThePortFileAndABadPortIsRefused()
        ' COM1 is opened as a plain file in the test folder, so the modem commands can be read
        ' back from it.
        DialComPort("COM1", "9600", "0299998888")
        Assert.Equal("AT&C1&D2Dt 0299998888;" & vbCrLf & vbLf & "ATH" & vbCrLf & vbLf, File.ReadAllText("COM1"))
        DialComPort("LPT1", "9600", "0299998888")
        DialComPort("COM2", "0", "0299998888")
        ' Neither a port name that isn't COM nor a speed of "0" may create a file.
        Assert.False(File.Exists("LPT1") Or File.Exists("COM2"))
    End Sub

    <Fact>
    Public Sub BulkEmailSendsTheSelectedAddressesAsOneBccBatch()
        ' Zed, last in the list, has no address: the batch before it still goes.
        Add("Anamedata.bw3", 5, "Zed Motors", "", "7 Car St", "2000", "", "0")
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim mail As String = ""
        Dim server As New Threading.Thread(Sub()
                                               Try : mail = Smtp(listener) : Catch : End Try
                                           End Sub)
        server.Start()
        pinSetup0.EmailSMTP0 = "127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port
        pinSetup0.EmailAdd0 = "me@localhost"
        Dim f As custForm = Shown()
        f.selectAllBut.PerformClick()
        f.Emailbut.PerformClick()
        server.Join(10000)
        listener.Stop()
        Assert.Contains("RCPT TO:<sales@acme.com.au>", mail)
        Assert.Contains("RCPT TO:<john@smith.com.au>", mail)
        ' CNTend is 4 after the send.
        Assert.Equal(4, CNTend)
    End Sub

    <Fact>
    Public Sub ChangingAContactPutsItInTheRecentListWhichPicksItAgain()
        Dim f As custForm = Shown()
        custrecnum = 2 : credORcust = 0 : f.resetlistall()
        ' The closer clicks okbut on the modal edit dialog.
        f.changebut.PerformClick()
        ' The edit dialog ended (okbut hides it) and the list is usable again.
        Assert.True(f.Enabled)
        ' A new form is built and reloads the recent-contacts list, so the entry is read from what
        ' was saved and not from the old form.
        Phone.My.MyProject.Forms.custForm = Nothing
        f = Shown()
        Assert.StartsWith("00002 - Smith", f.recentcList.Items(0).ToString())
        f.recentcList.SelectedIndex = 0
        ' Setting SelectedIndex from code doesn't raise SelectionChangeCommitted, so the protected
        ' method that raises it is invoked directly.
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.recentcList, {EventArgs.Empty})
        ' custtemparay0 starts at 1 while list indexes start at 0, hence the + 1.
        Assert.Equal("Smith", Trim(custtemparay0(f.custlist.FocusedItem.Index + 1).name0))
    End Sub

    <Fact>
    Public Sub AnImportLayoutIsSavedAndLoadedBack()
        File.WriteAllText("in.txt", "jones,amy" & vbCrLf & Space(40))
        Dim imp As Importform = Phone.My.MyProject.Forms.Importform
        imp.Show() : Application.DoEvents()
        imp.bwNameBox.Text = "shop" : imp.FromFileBox.Text = "in.txt" : imp.commaOpt.Checked = True : imp.FieldsBox.Text = "2"
        imp.nameRecBox.Text = "2" : imp.firstRecBox.Text = "1"
        imp.savebut.PerformClick()
        Assert.True(File.Exists("company1/shop.phi"))
        ' After Dispose, the My.Forms property hands out a new Importform. The layout must then
        ' come back from shop.phi and not from the old form's boxes.
        imp.Dispose()
        imp = Phone.My.MyProject.Forms.Importform
        imp.Show() : Application.DoEvents()
        imp.FindBut.PerformClick()
        imp.FileListBox1.SelectedIndex = 0
        ' The double-click handler is called directly, with Nothing for sender and arguments, to
        ' load the selected layout.
        GetType(Importform).GetMethod("FileListBox1_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(imp, {Nothing, Nothing})
        Assert.Equal("shop", imp.bwNameBox.Text)
        Assert.Equal("2", imp.nameRecBox.Text) : Assert.Equal("1", imp.firstRecBox.Text)
        Assert.True(imp.commaOpt.Checked)
        Phone.My.MyProject.Forms.Importform = Nothing
    End Sub

    <Fact>
    Public Sub LastInvoiceShowsTheHighlightedCustomersInvoice()
        ivCompSetup0.ivprelist0 = "A"
        For i As Integer = 1 To 80 : cleanInvline(ivlist0(i)) : Next
        IvTopRec0.PageLen0 = "1" : IvTopRec0.Page2recnum0 = "0" : IvTopRec0.Actnum0 = "00002"
        ivlist0(1).partname0 = "Blue Widget"
        saveInvoice("A", 1)
        ' The part name is cleared after saving, so Blue Widget in Rub can only come from the
        ' saved invoice.
        ivlist0(1).partname0 = ""
        ' lastinv0 "1" ties Smith's record to invoice 1.
        loadone("Anamedata.bw3", 0, 2, 10, custln) : custrec0.lastinv0 = "1" : saveone("Anamedata.bw3", 0, 2, 10, custln)
        Dim f As custForm = Shown()
        custrecnum = 2 : credORcust = 0 : f.resetlistall()
        f.LastInvBut.PerformClick()
        Assert.Contains("Blue Widget", Rub)
    End Sub

    <Fact>
    Public Sub LaunchButtonsStartTheSuitesBuiltNames()
        Dim f As custForm = Shown()
        ' None of them is in this folder, so each ends in the program's own message.
        f.credBut.PerformClick() : Assert.Equal(CurDir() & "/creditors.exe", Rub)
        f.abkbut.PerformClick() : Assert.Equal(CurDir() & "/Ledger.exe", Rub)
        f.pricebut.PerformClick() : Assert.Equal(CurDir() & "/Stock.exe", Rub)
        f.setupBut.PerformClick() : Assert.Equal(CurDir() & "/designer.exe", Rub)
    End Sub

    <Fact>
    Public Sub ScrollButtonsMoveTheHighlight()
        Dim f As custForm = Shown()
        f.openSBarBut.PerformClick()
        Assert.True(f.scrollPanel.Visible)
        ' Top then down puts the highlight on index 1. Bottom moves it to index 2, the last of
        ' three entries.
        f.PTopBut.PerformClick() : f.DnBut.PerformClick()
        Assert.Equal(1, f.custlist.FocusedItem.Index)
        f.PBotBut.PerformClick()
        Assert.Equal(2, f.custlist.FocusedItem.Index)
        f.upBut.PerformClick()
        Assert.Equal(1, f.custlist.FocusedItem.Index)
    End Sub

    ''' <summary>
    ''' The timer is stopped and the form dropped before the folder goes. ChDir moves out of the
    ''' folder so it can be deleted, and any failure to delete is ignored.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Stop()
        Phone.My.MyProject.Forms.custForm = Nothing
        ChDir(Path.GetTempPath())
        Try : Directory.Delete(dir, True) : Catch : End Try
    End Sub
End Class
