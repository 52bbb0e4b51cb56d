Imports System.Drawing.Printing
Imports pricebook

''' <summary>
''' The price book's jobs, run in-process on its own forms over data made in a temporary working
''' folder: Util.fil naming company1, which holds catnames.fil, AllSetup.fil and two stock files
''' (HARDWARE with three parts and three years of sales, SHED with two parts).
''' </summary>
<Collection("Stock")>
Public Class StockTests
    Implements IDisposable
    ''' <summary>
    ''' A separate temporary folder for each test instance, made from a GUID in "N" format (32 hex
    ''' digits, no dashes), so no test sees another's files; Dispose deletes it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "stk" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' A forms timer ticks on the UI thread, so it still fires while a modal dialog pumps messages
    ''' and keeps a test from hanging on it; every 150 ms CloseDialogs answers the topmost dialog.
    ''' </summary>
    Private ReadOnly closer As New Timer With {.Interval = 150}
    ''' <summary>
    ''' The company folder, relative to the working folder, with a trailing slash so file names can
    ''' be appended straight on; it matches Bpath10 in Util.fil and the NetPath set below.
    ''' </summary>
    Private Const C As String = "company1/"
    ''' <summary>
    ''' Text of every message box seen, in the order they appeared, read by reflection in
    ''' CloseDialogs.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>Buttons to press in the next message boxes; then OK or Yes.</summary>
    Private ReadOnly Answers As New Queue(Of String)
    ''' <summary>
    ''' Typed into the first text box of whatever dialog CloseDialogs answers, e.g. the quantity
    ''' asked for in a stock take or a copy.
    ''' </summary>
    Private InputText As String = ""
    ''' <summary>
    ''' Typed into the PIN form by CloseDialogs before it presses OK.
    ''' </summary>
    Private Pin As String = ""
    ''' <summary>The next print panel is answered Preview instead of Print.</summary>
    Private Preview As Boolean
    ''' <summary>
    ''' One bitmap per previewed page, copied at each EndPrint of listForm's print document (see
    ''' Started).
    ''' </summary>
    Private ReadOnly Pages As New List(Of Image)
    ''' <summary>
    ''' The tax year as a number; sales files are named stock name plus year, e.g. HARDWARE &amp;
    ''' ty, HARDWARE &amp; (ty - 1), HARDWARE &amp; (ty - 2).
    ''' </summary>
    Private ty As Integer

    Public Sub New()
        ' Creates the temporary folder and the company folder inside it in one call.
        Directory.CreateDirectory(Path.Combine(dir, C))
        ' Relative names used by the program and the tests, such as Util.fil, company1/… and
        ' parts.csv, now resolve inside the temporary folder.
        ChDir(dir)
        File.WriteAllText(C & "catnames.fil", "")
        ' The program keeps these in shared globals that outlive one test, so each is reset before
        ' the files are written.
        tagCompany = 0 : FILENAME = "" : stickercount = 0 : settingsLoaded = 0 : pinSetup0 = New pinSetup
        Utilfile0 = New Utilfil With {.ComputerNum0 = "1", .CompanyNum0 = "1", .memoCompanyNum0 = "1", .Bname10 = "My Business", .Bpath10 = "company1"}
        ' Random-access file 1, record length utln; Spaced gives every unset string field a space
        ' before the single record is written.
        FileOpen(1, "Util.fil", OpenMode.Random, , , utln) : FilePut(1, Spaced(Utilfile0), 1) : FileClose(1)
        ' Points the program's file reads at the company folder.
        NetPath = C
        ' The shared setup is filled in before loaddate runs and written to AllSetup.fil
        ' afterwards.
        AllSetup0 = New AllSetup With {.startmonth0 = "7"}
        loaddate()
        ' taxyear comes from loaddate, so it is read only after that call.
        ty = CInt(taxyear)
        Put("AllSetup.fil", AllSetup0, SUln)
        ' Tax is added to cost before markup: A100 costs 10 + 10% = 11, and its levels are
        ' wholesale 11 × 1.2 = 13.2, bulk 11 × 1.3 = 14.3, trade 11 × 1.4 = 15.4 and retail 11 × 2
        ' = 22. B200 (20 → 44) and C300 (4 → 8.8) also carry 100% markup. At cost, the stock is
        ' worth 5 × 10 + 0 × 20 + 12 × 4 = 98.
        Parts("HARDWARE", New Partrec With {.partnum0 = "A100", .partname0 = "Hammer", .groupNam0 = "TOOLS", .buy0 = "10", .cost0 = "10", .tax0 = "10", .wholeSale0 = "13.2", .Bulk0 = "14.3", .Trade0 = "15.4", .Retail0 = "22", .Stock0 = "5", .NormHeld0 = "4", .categoryNum0 = "101", .TempTag0 = "0", .TaxBeforMarkup0 = "0"},
                          New Partrec With {.partnum0 = "B200", .partname0 = "Screwdriver", .groupNam0 = "TOOLS", .cost0 = "20", .tax0 = "10", .Retail0 = "44", .Stock0 = "0", .NormHeld0 = "2", .categoryNum0 = "102", .TempTag0 = "1", .TaxBeforMarkup0 = "0", .LinkPartNum0 = "C300"},
                          New Partrec With {.partnum0 = "C300", .partname0 = "Brush", .groupNam0 = "PAINT", .cost0 = "4", .tax0 = "10", .Retail0 = "8.8", .Stock0 = "12", .NormHeld0 = "10", .categoryNum0 = "102", .TempTag0 = "0", .TaxBeforMarkup0 = "0"})
        ' Year ty - y gives A100 a quantity of 1 + y; every year has cost 30 + 20 + 5 = 55 and
        ' sales ex tax 60 + 40 + 9 = 109, which the totals tests check.
        For y As Integer = 0 To 2
            ' One array per part, in file order: {cost, sold ex tax, quantity} for A100, B200 and
            ' C300.
            Sales("HARDWARE" & (ty - y), {30, 60, 1 + y}, {20, 40, 2}, {5, 9, 3})
        Next
        ' SHED shares part number C300 with HARDWARE, so copy and merge meet one part already
        ' present and one (Z900) that HARDWARE lacks.
        Parts("SHED", New Partrec With {.partnum0 = "Z900", .partname0 = "Rake", .cost0 = "9", .Stock0 = "1"}, New Partrec With {.partnum0 = "C300", .partname0 = "Brush", .cost0 = "4", .Stock0 = "3"})
        ' Only the current year's sales file exists for SHED, with two zeroed records.
        Sales("SHED" & ty, {0, 0, 0}, {0, 0, 0})
        AddHandler closer.Tick, AddressOf CloseDialogs
        closer.Start()
    End Sub

    ''' <summary>
    ''' Depth-first walk over all descendants of c, parents before their children, yielding those of
    ''' type T at any nesting depth.
    ''' </summary>
    Private Shared Iterator Function All(Of T As Control)(ByVal c As Control) As IEnumerable(Of T)
        For Each k As Control In c.Controls
            If TypeOf k Is T Then Yield CType(k, T)
            For Each b In All(Of T)(k)
                Yield b
            Next
        Next
    End Function

    ''' <summary>Answers whatever dialog is open: the PIN form, the print panel (Print), an input
    ''' box (InputText), a preview (closed), a message box (Answers, else OK or Yes).</summary>
    Private Sub CloseDialogs()
        ' OpenForms is walked newest first, so the dialog most recently shown is handled; every
        ' branch below ends with Exit Sub, so one form is answered per tick.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse()
            ' Hidden forms, such as a main form hidden while the list is open, are passed over.
            If Not f.Visible Then Continue For
            If TypeOf f Is PasswordForm Then
                CType(f, PasswordForm).PasswordBox.Text = Pin : CType(f, PasswordForm).OK_Button.PerformClick() : Exit Sub
            ElseIf TypeOf f Is utilform Then
                ' Preview works once: it is cleared before viewBut is pressed, so the next print
                ' panel prints again.
                If Preview Then Preview = False : CType(f, utilform).viewBut.PerformClick() : Exit Sub
                CType(f, utilform).printBut.PerformClick() : Exit Sub
            ElseIf TypeOf f Is priceform Or TypeOf f Is listForm Or TypeOf f Is barcodeForm Or TypeOf f Is Importform Then
                Continue For
            End If
            ' A form that has a private msgbox_text field is taken to be a message box, and its
            ' text is recorded.
            Dim t = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If t IsNot Nothing Then Messages.Add(CStr(t.GetValue(f)))
            ' Any other dialog with a text box, such as an input box, gets InputText in its first
            ' box.
            Dim boxes = All(Of TextBox)(f).ToList()
            If boxes.Count > 0 Then boxes(0).Text = InputText
            ' want is the next queued button name only when a message box is up and answers
            ' remain; otherwise it is the empty string. IIf evaluates both of its value arguments,
            ' so the inner If is what keeps Dequeue off an empty queue.
            Dim want As String = IIf(Answers.Count > 0 And t IsNot Nothing, If(Answers.Count > 0, Answers.Dequeue(), ""), "")
            ' Buttons are tried for the queued name first, then OK, then Yes; the & of a mnemonic
            ' is removed before comparing.
            For Each name As String In {want, "OK", "Yes"}
                For Each b As Button In All(Of Button)(f)
                    ' The click is posted with BeginInvoke rather than made here, so this tick
                    ' handler returns first and the click runs later from the message loop.
                    If b.Text.Replace("&", "") = name Then f.BeginInvoke(New Action(AddressOf b.PerformClick)) : Exit Sub
                Next
            Next
            ' A dialog with none of those buttons, such as the print preview, is simply closed.
            f.Close()
            Exit Sub
        Next
    End Sub

    ''' <summary>
    ''' The structure is boxed as a ValueType, so SetValue changes the boxed copy that is returned;
    ''' callers must write that returned value and not their own variable. Strings that are Nothing
    ''' become a single space, and set strings are left as they are.
    ''' </summary>
    Private Shared Function Spaced(ByVal rec As ValueType) As ValueType
        For Each fi In rec.GetType().GetFields()
            If fi.FieldType Is GetType(String) AndAlso fi.GetValue(rec) Is Nothing Then fi.SetValue(rec, " ")
        Next
        Return rec
    End Function

    ''' <summary>
    ''' Writes value as record 1 of a file in the company folder, with record length ln.
    ''' </summary>
    Private Sub Put(ByVal name As String, ByVal value As ValueType, ByVal ln As Integer)
        FileOpen(1, C & name, OpenMode.Random, , , ln) : FilePut(1, Spaced(value), 1) : FileClose(1)
    End Sub

    ''' <summary>
    ''' Writes the parts as records 1, 2, 3… of name.Pbr; recordNum0 is set to each record's own
    ''' position before the write.
    ''' </summary>
    Private Sub Parts(ByVal name As String, ByVal ParamArray recs() As Partrec)
        FileOpen(1, C & name & ".Pbr", OpenMode.Random, , , partln)
        For i As Integer = 0 To recs.Length - 1
            recs(i).recordNum0 = CStr(i + 1)
            FilePut(1, Spaced(recs(i)), i + 1)
        Next
        FileClose(1)
    End Sub

    ''' <summary>A sales file: per part {cost, sold ex tax, quantity} for the year (month 0) and month 1.</summary>
    Private Sub Sales(ByVal name As String, ByVal ParamArray recs()() As Integer)
        ' One record per part, each a whole 13-month array (index 0 for the year, 1 to 12 for the
        ' months), so saleLn covers all 13 entries.
        FileOpen(1, C & name & ".Pbs", OpenMode.Random, , , saleLn)
        For i As Integer = 0 To recs.Length - 1
            Dim m(12) As salerec
            For k As Integer = 0 To 12
                ' Only indexes 0 and 1 keep the values: for A100 in year ty, m(0) and m(1) hold
                ' cost 30, sold 60 and quantity 1, and m(2) to m(12) are all "0".
                Dim v As Integer = IIf(k <= 1, 1, 0)
                m(k) = New salerec With {.partcost0 = CStr(recs(i)(0) * v), .partSoldEx0 = CStr(recs(i)(1) * v), .partsold0 = "0", .partsoldQut0 = CStr(recs(i)(2) * v)}
            Next
            ' The array is written as one record numbered like the part in the .Pbr file.
            FilePut(1, m, i + 1)
        Next
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Reads part record n (counted from 1) straight from the file, bypassing the program's own
    ''' state.
    ''' </summary>
    Private Function Part(ByVal file As String, ByVal n As Integer) As Partrec
        Dim r As New Partrec
        FileOpen(1, C & file & ".Pbr", OpenMode.Random, , , partln) : FileGet(1, r, n) : FileClose(1)
        Return r
    End Function

    Private Function Count(ByVal file As String) As Integer
        ' Number of part records: file length divided by the record length, rounded by CInt.
        Return CInt(New FileInfo(C & file & ".Pbr").Length / partln)
    End Function

    ''' <summary>
    ''' Returns only the year entry (index 0) of part n's record in a sales file.
    ''' </summary>
    Private Function Sold(ByVal file As String, ByVal n As Integer) As salerec
        Dim m(12) As salerec
        FileOpen(1, C & file & ".Pbs", OpenMode.Random, , , saleLn) : FileGet(1, m, n) : FileClose(1)
        Return m(0)
    End Function

    ''' <summary>The main form as the program starts it, with listForm printing into a preview whose
    ''' pages are kept in Pages.</summary>
    Private Function Started(Optional ByVal file As String = "HARDWARE.Pbr") As priceform
        ' The program's own default form instances, so a handler added here sees the prints the
        ' program makes.
        Dim f As priceform = Global.pricebook.My.MyProject.Forms.priceform
        Dim doc As PrintDocument = Global.pricebook.My.MyProject.Forms.listForm.PrintDocument1
        ' Pages are rendered to images instead of going to a printer.
        doc.PrintController = New PreviewPrintController
        ' After each print job, the preview images are copied into new bitmaps in Pages.
        AddHandler doc.EndPrint, Sub(s, e)
                                     For Each pg In CType(doc.PrintController, PreviewPrintController).GetPreviewPageInfo()
                                         Pages.Add(New Bitmap(pg.Image))
                                     Next
                                 End Sub
        ' DoEvents lets the form's start-up work (listing files, filling boxes) finish before a
        ' file is highlighted.
        f.Show()
        Application.DoEvents()
        ' The empty string leaves nothing highlighted; otherwise the selection is cleared first so
        ' exactly one file is highlighted.
        If file <> "" Then f.fileListBx1.ClearSelected() : f.fileListBx1.SelectedItem = file
        Return f
    End Function

    ''' <summary>
    ''' Calls a private event handler by name, with target as sender and empty event args; a wrong
    ''' name leaves GetMethod returning Nothing, and the test fails on the Invoke.
    ''' </summary>
    Private Shared Sub Invoke(ByVal target As Object, ByVal handler As String)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {target, EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopped first so the timer does not answer or close anything while forms are torn down.
        closer.Stop()
        ' A copy of OpenForms is walked because disposing a form removes it from that collection.
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Dispose()
        Next
        ' Clearing the default instances makes the next test's Started build fresh forms.
        Global.pricebook.My.MyProject.Forms.priceform = Nothing : Global.pricebook.My.MyProject.Forms.listForm = Nothing : Global.pricebook.My.MyProject.Forms.utilform = Nothing
        Global.pricebook.My.MyProject.Forms.barcodeForm = Nothing : Global.pricebook.My.MyProject.Forms.Importform = Nothing : Global.pricebook.My.MyProject.Forms.PasswordForm = Nothing
        ' The working folder is moved out of dir before dir and everything in it are deleted.
        ChDir(Path.GetTempPath())
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub TheNoteTimerWithNoFileHighlightedDoesNothing()
        ' With no file highlighted, the tick has no file to show a note for.
        Dim f = Started("")
        Invoke(f, "Timer1_Tick")
        Assert.Equal("", f.filenoteLabel.Text)
    End Sub

    <Fact>
    Public Sub StartListsTheStockFilesBehindTheTrialCheck()
        Dim f = Started("")
        ' Only the .Pbr stock files are listed, and the copy target box has the same two.
        Assert.Equal({"HARDWARE.Pbr", "SHED.Pbr"}, f.fileListBx1.Items.Cast(Of String))
        Assert.Equal(2, f.FiletoBox1.Items.Count)
        ' Start-up leaves this file in the working folder.
        Assert.True(File.Exists("TRIsysbt7.dll"))
        Assert.Equal("company1/", NetPath)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AWrongStockPinKeepsSetupShutAndTheRightOneOpensIt()
        ' Writes a stock PIN of 1234 for computer 1, so the setup button asks for it.
        Put("pinSetup1.fil", New pinSetup With {.pinChangeSk0 = "1234"}, pinsetupln)
        Dim f = Started()
        ' CloseDialogs types this into the PIN form.
        Pin = "9999"
        f.setupBut.PerformClick()
        Assert.False(f.asetupPanel.Visible)
        Pin = "1234"
        f.setupBut.PerformClick()
        Assert.True(f.asetupPanel.Visible)
        Assert.Contains("HARDWARE.Pbr", f.fileNameLabel.Text)
    End Sub

    <Fact>
    Public Sub OpeningAFileListsItsPartsAndExitReturns()
        Dim f = Started()
        ' Opening the highlighted file shows the part list and hides the main form.
        f.Selectbut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        Assert.True(l.Visible)
        Assert.InRange(l.Width, 1, Screen.PrimaryScreen.WorkingArea.Width)
        Assert.False(f.Visible)
        ' The list is virtual: its size is the three part records of HARDWARE.
        Assert.Equal(3, l.Listall.VirtualListSize)
        Assert.Equal("A100", l.Listall.Items(0).Text)
        l.listexitBut.PerformClick()
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub NewFileTakesOnlyLettersDigitsDashAndUnderscoreAndNoDuplicate()
        Dim f = Started()
        f.newFilebut.PerformClick()
        ' "my file" has a space and SHED already exists; each is refused with one message, hence
        ' two messages and still two stock files.
        For Each bad As String In {"my file", "SHED"}
            f.NewfileBox.Text = bad
            f.newOkBut.PerformClick()
        Next
        Assert.Equal(2, Messages.Count)
        Assert.Equal(2, Directory.GetFiles(C, "*.Pbr").Length)
        ' Lower case is taken and stored upper case, as the NEW-1 file names show.
        f.NewfileBox.Text = "new-1"
        f.newOkBut.PerformClick()
        ' The new stock file starts with a single record.
        Assert.Equal(1, Count("NEW-1"))
        For y As Integer = 0 To 2
            ' A sales file for each of the three tax years, each one record long, goes with the
            ' new file.
            Assert.Equal(saleLn, New FileInfo(C & "NEW-1" & (ty - y) & ".Pbs").Length)
        Next
        Assert.True(File.Exists(C & "NEW-1.Pbn"))
        Assert.True(f.asetupPanel.Visible)
    End Sub

    <Fact>
    Public Sub RenameMovesEveryFileOfTheStock()
        ' An extra file sharing the stock's name, which the rename must carry along.
        File.WriteAllText(C & "HARDWARE-1.bld", "")
        Dim f = Started()
        f.setupBut.PerformClick()
        f.chFileNameBut.PerformClick()
        f.NewfileBox.Text = "TOOLS"
        f.renameBut.PerformClick()
        Assert.Equal(3, Count("TOOLS"))
        Assert.True(File.Exists(C & "TOOLS" & (ty - 2) & ".Pbs"))
        ' The extra file moves too, and no file starting with HARDWARE is left.
        Assert.Single(Directory.GetFiles(C, "TOOLS-1.*"))
        Assert.Empty(Directory.GetFiles(C, "HARDWARE*"))
    End Sub

    <Fact>
    Public Sub ARenameThatCannotMoveTheStockFileSaysSoAndKeepsTheName()
        ' A folder named TOOLS.Pbr stands where the renamed stock file would go, so moving
        ' HARDWARE.Pbr fails.
        Directory.CreateDirectory(C & "TOOLS.Pbr")
        Dim f = Started()
        f.setupBut.PerformClick()
        f.chFileNameBut.PerformClick()
        f.NewfileBox.Text = "TOOLS"
        f.renameBut.PerformClick()
        Assert.Contains(Messages, Function(m) m.Contains("HARDWARE.Pbr could not be renamed"))
        ' The current file name stays HARDWARE and the sales files are not moved.
        Assert.Equal("HARDWARE", FILENAME)
        Assert.True(File.Exists(C & "HARDWARE" & ty & ".Pbs"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheFilesOnlyWhenConfirmed()
        Dim f = Started()
        f.setupBut.PerformClick()
        ' The first delete is refused; the second finds the queue empty and gets OK or Yes.
        Answers.Enqueue("No")
        f.delfilebut.PerformClick()
        Assert.True(File.Exists(C & "HARDWARE.Pbr"))
        f.delfilebut.PerformClick()
        Assert.Empty(Directory.GetFiles(C, "HARDWARE*"))
        Assert.Equal({"SHED.Pbr"}, f.fileListBx1.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub FileNoteIsKeptAndShownForTheHighlightedFile()
        Dim f = Started()
        f.setupBut.PerformClick()
        ' The note is typed in lower case and saved when the box is left.
        f.noteBox2.Text = "summer stock"
        Invoke(f, "noteBox2_Leave")
        f.mainbut.PerformClick()
        ' Cleared so that only the tick can fill the label again; the saved note comes back with
        ' each word capitalised.
        f.filenoteLabel.Text = ""
        Invoke(f, "Timer1_Tick")
        Assert.Equal("Summer Stock", f.filenoteLabel.Text)
    End Sub

    <Fact>
    Public Sub SetupSavesThisComputersSettingsAndTheSharedOnes()
        Dim f = Started()
        f.setupBut.PerformClick()
        f.BarcodeCk.Checked = True : f.alinetopbox.Text = "3" : f.chDateQTYCk.Checked = True
        f.savesetupBut.PerformClick()
        ' The globals are cleared so the values below can only come from the files loadone reads.
        CompSetup0 = Nothing : AllSetup0 = Nothing
        loadone("StkSetup1.fil", 0, 1, 7, compsetupln)
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        Assert.Equal("1", CompSetup0.barcodechk0)
        Assert.Equal("3", Trim(CompSetup0.TOPaline0))
        Assert.Equal("1", AllSetup0.chDateQTY0)
        ' The per-computer file holds exactly one record.
        Assert.Equal(compsetupln, New FileInfo(C & "StkSetup1.fil").Length)
    End Sub

    <Fact>
    Public Sub BulkTaxChangeRepricesToTheNewRate()
        Dim f = Started()
        f.setupBut.PerformClick()
        ' Tax 10% → 15% on A100: 10 × 1.15 = 11.5, and its 100% markup gives retail 23.
        f.opt1.Checked = True : f.taxfromBox.Text = "10" : f.TaxToBox.Text = "15"
        f.optimiseBut.PerformClick()
        Assert.Equal("15", Trim(Part("HARDWARE", 1).tax0))
        Assert.Equal(23D, CDec(Val(Part("HARDWARE", 1).Retail0)))
    End Sub

    <Fact>
    Public Sub BulkChangeWithOnlyGroupTickedChangesThatGroupOnly()
        Dim f = Started()
        f.setupBut.PerformClick()
        ' Category 102 → 105 only in group TOOLS: B200 changes; C300 is 102 but in PAINT; A100 is
        ' 101.
        f.opt2.Checked = True : f.catfromBox.Text = "102" : f.catToBox.Text = "105"
        f.optGrpCk.Checked = True : f.optGrpCombo.Text = "TOOLS"
        f.optimiseBut.PerformClick()
        Assert.Equal({"101", "105", "102"}, {1, 2, 3}.Select(Function(n) Trim(Part("HARDWARE", n).categoryNum0)))
    End Sub

    ''' <summary>Codes 1-3: only the parts with the take value (any for -1) in the group change.</summary>
    <Fact>
    Public Sub OptimiseChangesOnlyMatchingPartsOfTheGroup()
        ' Called directly without a form, so the path and dates the program needs are set here.
        NetPath = C : loaddate()
        ' Code 2 with take 102 and new 105 in TOOLS gives the same result as the form's
        ' group-limited change.
        OptimisepartFile("HARDWARE.Pbr", 0, 2, partln, 102, 105, 0, 0, "TOOLS")
        Assert.Equal({"101", "105", "102"}, {1, 2, 3}.Select(Function(n) Trim(Part("HARDWARE", n).categoryNum0)))
        ' Take -1 matches any part and the group is a space, and all three parts get SuppAct 7.
        OptimisepartFile("HARDWARE.Pbr", 0, 3, partln, -1, 7, 0, 0, " ")
        Assert.All({1, 2, 3}, Sub(n) Assert.Equal("7", Trim(Part("HARDWARE", n).SuppAct0)))
        ' Limited to PAINT, only C300 (the only PAINT part) has its tax changed, to 0.
        OptimisepartFile("HARDWARE.Pbr", 0, 1, partln, 10, 0, 7, 0, "PAINT")
        Assert.Equal({"10", "10", "0"}, {1, 2, 3}.Select(Function(n) Trim(Part("HARDWARE", n).tax0)))
    End Sub

    ''' <summary>Codes 4-6 delete parts; the file and its three sales files close up in step and links
    ''' are found again.</summary>
    <Fact>
    Public Sub OptimiseDeletesCompactTheSalesAndRelink()
        NetPath = C : loaddate()
        Dim endi As Integer
        ' endi comes back as the number of parts left: 2 of 3.
        OptimisepartFile("HARDWARE.Pbr", endi, 5, partln, 0, 0, 0, 0, " ")
        Assert.Equal(2, endi)
        ' C300 closes up into record 2, its record number is rewritten, and its sales from two
        ' years back (cost 5) move to sales record 2 with it.
        Assert.Equal("C300", Trim(Part("HARDWARE", 2).partnum0))
        Assert.Equal("2", Trim(Part("HARDWARE", 2).recordNum0))
        Assert.Equal("5", Trim(Sold("HARDWARE" & (ty - 2), 2).partcost0))
        ' Y links to Z at record 3; when X (record 1) is deleted, Z becomes record 2, and the link
        ' must follow it.
        Parts("LINKS", New Partrec With {.partnum0 = "X", .Stock0 = "0"}, New Partrec With {.partnum0 = "Y", .Stock0 = "1", .LinkPartNum0 = "Z", .LinkPartrecnum0 = "3"}, New Partrec With {.partnum0 = "Z", .Stock0 = "2"})
        OptimisepartFile("LINKS.Pbr", endi, 6, partln, 0, 0, 0, 0, " ")
        Assert.Equal("2", Trim(Part("LINKS", 1).LinkPartrecnum0))
        ' Code 4 removes nothing further here; two parts remain.
        OptimisepartFile("HARDWARE.Pbr", endi, 4, partln, 0, 0, 0, 0, " ")
        Assert.Equal(2, endi)
    End Sub

    ''' <summary>Codes 12-15 with RmPriceCk keep the old prices for codes 16 and 7 to bring back;
    ''' 11 moves buy prices and sell prices keep their markups unless kept (dec 9).</summary>
    <Fact>
    Public Sub OptimisePricesAndRollBack()
        NetPath = C : loaddate()
        ' The rollback code the next price change is kept under.
        rollBack = "77"
        ' In TOOLS, A100 is repriced to cost with tax × 1.5: 11 × 1.5 = 16.50; C300 in PAINT keeps
        ' 8.8.
        OptimisepartFile("HARDWARE.Pbr", 0, 15, partln, -10000, 50, 1, 6, "TOOLS")
        Assert.Equal("16.50", Trim(Part("HARDWARE", 1).Retail0))
        Assert.Equal("8.8", Trim(Part("HARDWARE", 3).Retail0))
        ' Code 16 brings back the kept retail of 22.
        OptimisepartFile("HARDWARE.Pbr", 0, 16, partln, 0, 0, 0, 0, " ")
        Assert.Equal("22", Trim(Part("HARDWARE", 1).Retail0))
        ' Bulk with a 100% markup: 11 × 2 = 22.00.
        OptimisepartFile("HARDWARE.Pbr", 0, 13, partln, 30, 100, 0, 8, " ")
        Assert.Equal("22.00", Trim(Part("HARDWARE", 1).Bulk0))
        ' Buy price up 10%: cost 10 → 11.00, and retail keeps its 100% markup: 11 × 1.1 × 2 =
        ' 24.20.
        OptimisepartFile("HARDWARE.Pbr", 0, 11, partln, 10, 0, 0, 6, "TOOLS")
        Assert.Equal("11.00", Format(Val(Part("HARDWARE", 1).cost0), "0.00"))
        Assert.Equal("24.20", Trim(Part("HARDWARE", 1).Retail0))
        ' With 9, the cost rises again but retail is kept at 24.20.
        OptimisepartFile("HARDWARE.Pbr", 0, 11, partln, 10, 0, 0, 9, "TOOLS")
        Assert.Equal("24.20", Trim(Part("HARDWARE", 1).Retail0))
        ' Code 7 with rollback code 77 brings back the retail kept at the code-15 step.
        OptimisepartFile("HARDWARE.Pbr", 0, 7, partln, 77, 0, 0, 0, " ")
        Assert.Equal("22", Trim(Part("HARDWARE", 1).Retail0))
    End Sub

    <Fact>
    Public Sub AMarkupKeptForRollBackRollsBackWithTheDefaultOrTypedNumber()
        ' Clears the rollback code so the form supplies its default.
        rollBack = ""
        Dim f = Started()
        f.setupBut.PerformClick()
        f.EditMarkupBUT.PerformClick()
        ' A 50% retail markup on cost with tax, kept for rollback: 11 × 1.5 = 16.50.
        f.fromMBox.Text = "#" : f.addMBox.Text = "50" : f.RmPriceCk.Checked = True
        f.RmarkBut.PerformClick()
        Assert.Equal("16.50", Trim(Part("HARDWARE", 1).Retail0))
        f.rollBkBut.PerformClick()
        Assert.Equal("22", Trim(Part("HARDWARE", 1).Retail0))
        ' A typed number: entering the box fills the default, 55 is typed over it.
        Invoke(f, "rollBkBox_Enter") : f.rollBkBox.Text = "55"
        f.RmarkBut.PerformClick()
        Assert.Equal("55", Trim(Part("HARDWARE", 1).RollBackCode0))
        f.rollBkBut.PerformClick()
        Assert.Equal("22", Trim(Part("HARDWARE", 1).Retail0))
    End Sub

    ''' <summary>Code 8 sets the tax type, code 9 zeroes stock keeping it as old stock only on Yes (6).</summary>
    <Fact>
    Public Sub OptimiseTaxTypeAndStockReset()
        NetPath = C : loaddate()
        ' Code 8 sets B200's tax type, and its retail stays 44.
        OptimisepartFile("HARDWARE.Pbr", 0, 8, partln, 0, 0, 1, 0, " ")
        Assert.Equal("1", Part("HARDWARE", 2).TaxBeforMarkup0)
        Assert.Equal("44", Trim(Part("HARDWARE", 2).Retail0))
        ' With 6, A100's stock of 5 becomes 0 and 5 is kept as old stock.
        OptimisepartFile("HARDWARE.Pbr", 0, 9, partln, 0, 0, 6, 0, " ")
        Assert.Equal({"0", "5"}, {Trim(Part("HARDWARE", 1).Stock0), Trim(Part("HARDWARE", 1).oldStock0)})
        ' With 7, the old stock of 5 is left as it was.
        OptimisepartFile("HARDWARE.Pbr", 0, 9, partln, 0, 0, 7, 0, " ")
        Assert.Equal("5", Trim(Part("HARDWARE", 1).oldStock0))
    End Sub

    <Fact>
    Public Sub PartTotalsByModeForValuesYearsAndCategories()
        NetPath = C : loaddate()
        Dim endi As Integer
        ' P: cost 2, wholesale 2.5, retail 3, stock 4; Q: cost 1, retail 2, stock 10.
        Parts("HELD", New Partrec With {.partnum0 = "P", .cost0 = "2", .Retail0 = "3", .wholeSale0 = "2.5", .Stock0 = "4", .NormHeld0 = "1"}, New Partrec With {.partnum0 = "Q", .cost0 = "1", .Retail0 = "2", .Stock0 = "10", .NormHeld0 = "0"})
        stockall = 0
        LOADpartTotal("HELD.Pbr", 1, endi, partln, taxyear)
        ' With stockall 0: subtot 8 = 2 × 4, wtot 10 = 2.5 × 4, Gtot 12 = 3 × 4, all from P.
        Assert.Equal({8D, 2D, 10D, 12D}, {subtot, negtot, wtot, Gtot})
        stockall = 6
        LOADpartTotal("HELD.Pbr", 1, endi, partln, taxyear)
        ' With stockall 6, Q's 1 × 10 is added: 8 + 10 = 18.
        Assert.Equal(18D, subtot)
        ReDim salearay0(2)
        ' Mode 4 sums all parts by month for one year into salearay0(1).
        LOADpartTotal("HARDWARE.Pbr", 4, endi, partln, CStr(ty - 1))
        ' Year total cost 30 + 20 + 5 = 55, and month 1 sales ex tax 60 + 40 + 9 = 109.
        Assert.Equal(55D, salearay0(1).salemonth0(0).cost)
        Assert.Equal(109D, salearay0(1).salemonth0(1).SoldEx)
        ' Category numbers index the array directly, so it is sized past 102 and each entry gets
        ' 13 months.
        ReDim salearay0(150)
        For k As Integer = 0 To 150
            ReDim salearay0(k).salemonth0(12)
        Next
        LOADpartTotal("HARDWARE.Pbr", 3, endi, partln, taxyear)
        ' Two years are added into the same array: category 101 gets 30 + 30 = 60, and category
        ' 102 gets (20 + 5) × 2 = 50.
        LOADpartTotal("HARDWARE.Pbr", 3, endi, partln, CStr(ty - 1))
        Assert.Equal(60D, salearay0(101).salemonth0(0).cost)
        Assert.Equal(50D, salearay0(102).salemonth0(0).cost)
    End Sub

    <Fact>
    Public Sub MarkupChangeSetsTheChosenPriceLevel()
        Dim f = Started()
        f.setupBut.PerformClick()
        f.EditMarkupBUT.PerformClick()
        ' A 50% wholesale markup: 11 × 1.5 = 16.50, and retail stays 22.
        f.fromMBox.Text = "#" : f.addMBox.Text = "50"
        f.WmarkBut.PerformClick()
        Assert.Equal("16.50", Trim(Part("HARDWARE", 1).wholeSale0))
        Assert.Equal("22", Trim(Part("HARDWARE", 1).Retail0))
    End Sub

    <Fact>
    Public Sub BuyPricesGoUpForTheFileAndOneByOneInTheList()
        Dim f = Started()
        f.setupBut.PerformClick()
        f.updatefileBut.PerformClick()
        f.upBuyBox.Text = "10" : f.roundCk.Checked = True
        f.upBuyBut.PerformClick()
        ' A 10% rise across the file: retail 10 × 1.1 × 1.1 × 2 = 24.20.
        Assert.Equal("24.20", Trim(Part("HARDWARE", 1).Retail0))
        f.up1By1But.PerformClick()
        f.upBuyBox.Text = "50"
        f.updatepartbut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        l.Listall.SelectedIndices.Clear() : l.Listall.SelectedIndices.Add(2)
        l.DoSelectOpt()
        ' Only C300 is then raised 50% from its already raised cost: 4 × 1.1 × 1.5 = 6.60; A100
        ' stays at 11.00.
        Assert.Equal("6.60", Format(Val(Part("HARDWARE", 3).cost0), "0.00"))
        Assert.Equal("11.00", Format(Val(Part("HARDWARE", 1).cost0), "0.00"))
    End Sub

    <Fact>
    Public Sub StockTakeAndReceivedStockSetAndAddTheCount()
        Dim f = Started()
        f.StockTakeBut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        ' Answers the count dialog for the part acted on.
        InputText = "9"
        l.DoSelectOpt()
        Assert.Equal("9", Trim(Part("HARDWARE", 1).Stock0))
        ' The count date is stored as month-year, e.g. 07-24 for July of a year ending 24.
        Assert.Equal(Format(Month(Now), "00") & "-" & Format(Now, "yy"), Part("HARDWARE", 1).PartDate0)
        l.listexitBut.PerformClick()
        f.AddStockBut.PerformClick()
        InputText = "4"
        ' Received stock is added: 9 + 4 = 13.
        l.DoSelectOpt()
        Assert.Equal("13", Trim(Part("HARDWARE", 1).Stock0))
    End Sub

    <Fact>
    Public Sub CopyOneByOneMovesTheChosenQuantity()
        Dim f = Started()
        f.ageBut.PerformClick()
        f.FiletoBox1.SelectedItem = "SHED.Pbr"
        ' Both questions asked during the copy are answered No.
        Answers.Enqueue("No") : Answers.Enqueue("No")
        f.CopyOneBut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        l.Listall.SelectedIndices.Clear() : l.Listall.SelectedIndices.Add(0)
        InputText = "2"
        l.DoSelectOpt()
        Assert.Equal(3, Count("SHED"))
        ' A100 is appended to SHED as record 3 with the 2 moved, and HARDWARE keeps 5 - 2 = 3.
        Assert.Equal({"A100", "2"}, {Trim(Part("SHED", 3).partnum0), Trim(Part("SHED", 3).Stock0)})
        Assert.Equal("3", Trim(Part("HARDWARE", 1).Stock0))
    End Sub

    <Fact>
    Public Sub CopyOneByOneTakesTheSalesAndDeletesTheEmptiedPart()
        Dim f = Started()
        f.ageBut.PerformClick()
        f.FiletoBox1.SelectedItem = "SHED.Pbr"
        ' All three questions are answered Yes.
        Answers.Enqueue("Yes") : Answers.Enqueue("Yes") : Answers.Enqueue("Yes")
        f.CopyOneBut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        l.Listall.SelectedIndices.Clear() : l.Listall.SelectedIndices.Add(0)
        InputText = "5"
        l.DoSelectOpt()
        Assert.Equal({"A100", "5"}, {Trim(Part("SHED", 3).partnum0), Trim(Part("SHED", 3).Stock0)})
        ' A100's year cost of 30 moves with it, into SHED's current year and also into the year
        ' two back, which the constructor never wrote for SHED.
        Assert.Equal({"30", "30"}, {Trim(Sold("SHED" & ty, 3).partcost0), Trim(Sold("SHED" & (ty - 2), 3).partcost0)})
        ' The emptied part is blanked in HARDWARE and the list drops to two.
        Assert.Equal("", Trim(Part("HARDWARE", 1).partnum0))
        Assert.Equal(2, l.Listall.VirtualListSize)
    End Sub

    <Fact>
    Public Sub CopyAllAddsTheMissingPartsToTheOtherFile()
        Dim f = Started()
        f.ageBut.PerformClick()
        f.FiletoBox1.SelectedItem = "SHED.Pbr"
        f.copyAllBut.PerformClick()
        ' Z900 and C300, plus A100 and B200; C300 is already there, so it is not added again.
        Assert.Equal(4, Count("SHED"))
        Assert.Contains(Messages, Function(m) m.Contains("copy all done"))
    End Sub

    <Fact>
    Public Sub CopyAllKeepsTheTargetsSalesForAYearTheSourceHasNoSalesFileFor()
        ' Leaves HARDWARE with no sales file for last year while SHED has one, with C300 (record
        ' 2) at cost 7.
        File.Delete(C & "HARDWARE" & (ty - 1) & ".Pbs")
        Sales("SHED" & (ty - 1), {0, 0, 0}, {7, 70, 7})
        Dim f = Started()
        f.ageBut.PerformClick()
        f.FiletoBox1.SelectedItem = "SHED.Pbr"
        f.copyAllBut.PerformClick()
        Assert.Equal("7", Trim(Sold("SHED" & (ty - 1), 2).partcost0))
    End Sub

    <Fact>
    Public Sub MergeAddsStockAndTakesTheSourcePartsSales()
        Dim f = Started()
        f.ageBut.PerformClick()
        f.FiletoBox1.SelectedItem = "SHED.Pbr"
        ' Merging adds C300's stock, 3 + 12 = 15, and SHED's C300 takes HARDWARE's C300 year cost
        ' of 5.
        f.mergeckBox6.Checked = True : f.mergeckBox7.Checked = True
        f.mergebut.PerformClick()
        Assert.Equal("15", Trim(Part("SHED", 2).Stock0))
        Assert.Equal("5", Trim(Sold("SHED" & ty, 2).partcost0))
    End Sub

    <Fact>
    Public Sub MergeKeepsTheTargetsSalesForAYearTheSourceHasNoSalesFileFor()
        File.Delete(C & "HARDWARE" & (ty - 1) & ".Pbs")
        Sales("SHED" & (ty - 1), {0, 0, 0}, {7, 70, 7})
        Dim f = Started()
        f.ageBut.PerformClick()
        f.FiletoBox1.SelectedItem = "SHED.Pbr"
        f.mergeckBox7.Checked = True
        f.mergebut.PerformClick()
        Assert.Equal("7", Trim(Sold("SHED" & (ty - 1), 2).partcost0))
    End Sub

    <Fact>
    Public Sub TotalsAndSalesReportsPrintEachSelectedFile()
        Dim f = Started()
        f.totalsBut.PerformClick()
        ' Stock at cost 98 (see the constructor), on one printed page.
        Assert.Equal(98D, stk(1))
        Assert.Single(Pages)
        f.fileListBx1.SelectedItem = "HARDWARE.Pbr"
        f.printSalesBut.PerformClick()
        ' The year cost of 55 for two years.
        Assert.Equal({55D, 55D}, {cost(1), cost2(1)})
        f.fileListBx1.SelectedItem = "HARDWARE.Pbr"
        f.fileCatGraphBut.PerformClick()
        ' The category graph adds a third page.
        Assert.Equal(3, Pages.Count)
    End Sub

    <Fact>
    Public Sub ExportWritesOneFixedRecordPerPartAfterTheHeader()
        Dim f = Started()
        f.exportButton.PerformClick()
        ' The export file defaults to Stock.Txt in the company folder.
        Assert.Equal(C & "Stock.Txt", f.filebox.Text)
        f.headck.Checked = True : f.commaOpt.Checked = True
        f.doExportBut.PerformClick()
        Dim lines = File.ReadAllLines(C & "Stock.Txt")
        ' A header line and one line per part.
        Assert.Equal(4, lines.Length)
        ' Fields are padded to fixed widths and separated by commas.
        Assert.StartsWith("A100" & Space(11) & "," & Space(20) & ",TOOLS", lines(1), StringComparison.Ordinal)
        ' Every line, the header included, is ExportLN bytes long.
        Assert.Equal(4 * ExportLN, New FileInfo(C & "Stock.Txt").Length)
    End Sub

    <Fact>
    Public Sub PdaCountsAddToStockAndUnknownPartsGoToUnfound()
        ' a100 in lower case must still match A100; Z999 matches no part.
        File.WriteAllText(C & "pda.txt", "a100,7" & vbCrLf & "Z999,1" & vbCrLf)
        Dim f = Started()
        f.PDABut.PerformClick()
        f.filebox.Text = dir & "/" & C & "pda.txt"
        f.headck.Checked = True
        Answers.Enqueue("No")
        f.doExportBut.PerformClick()
        ' With headck ticked, the count is added: 5 + 7 = 12.
        Assert.Equal("12", Trim(Part("HARDWARE", 1).Stock0))
        ' The unmatched line is all that is left in the file.
        Assert.Equal("Z999,1", File.ReadAllText(C & "pda.txt").Trim())
        File.WriteAllText(C & "pda.txt", "A100,7" & vbCrLf)
        f.PDABut.PerformClick()
        f.filebox.Text = dir & "/" & C & "pda.txt"
        f.headck.Checked = False
        Answers.Enqueue("No")
        f.doExportBut.PerformClick()
        ' With headck unticked, the stock is set to the count, 7.
        Assert.Equal("7", Trim(Part("HARDWARE", 1).Stock0))
    End Sub

    <Fact>
    Public Sub ImportMapsColumnsToPartsKeepsTheLayoutAndUndoes()
        ' Three columns with no header, a lower-case part number and a cost with a dollar sign.
        File.WriteAllText("parts.csv", "d400,Ladder,$50" & vbCrLf & "E500,Sheet,5" & vbCrLf)
        Dim f = Started()
        f.importButton.PerformClick()
        Dim imp = Global.pricebook.My.MyProject.Forms.Importform
        Assert.Equal("HARDWARE.Pbr", imp.stockLabel.Text)
        ' SHOP names the saved column layout, which comes back as SHOP.phi below.
        imp.bwNameBox.Text = "SHOP" : imp.FieldsBox.Text = "3" : imp.FromFileBox.Text = Path.Combine(dir, "parts.csv")
        imp.partnumRecBox.Text = "1" : imp.descRecBox.Text = "2" : imp.costRecBox.Text = "3" : imp.groupDfBox.Text = "new"
        imp.ImportBut.PerformClick()
        Assert.Equal("2", imp.countbox.Text)
        Assert.Equal(5, Count("HARDWARE"))
        Dim p = Part("HARDWARE", 4)
        ' The part number is upper-cased, the $ is dropped from the cost, and the group default is
        ' upper-cased.
        Assert.Equal({"4", "D400", "Ladder", "50", "NEW", "", "101"}, {Trim(p.recordNum0), Trim(p.partnum0), Trim(p.partname0), Trim(p.cost0), Trim(p.groupNam0), Trim(p.catalogNum0), Trim(p.categoryNum0)})
        ' Every current sales file grows to five records, and the new ones are zero.
        Assert.Equal(5 * saleLn, New FileInfo(C & "HARDWARE" & ty & ".Pbs").Length)
        Assert.Equal("0", Trim(Sold("HARDWARE" & (ty - 2), 5).partcost0))
        ' Cleared so that only loading the layout can put column 1 back.
        imp.partnumRecBox.Text = ""
        imp.FileListBox1.SelectedItem = "SHOP.phi"
        imp.GetType().GetMethod("FileListBox1_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(imp, {imp, Nothing})
        Assert.Equal({"1", "3"}, {imp.partnumRecBox.Text, imp.costRecBox.Text})
        ' fieldlist holds the raw values of the first row read, before they are cleaned.
        Assert.Equal({"d400", "$50"}, {fieldlist(1), fieldlist(3)})
        ' Undo removes the two imported parts.
        imp.UndoButton.PerformClick()
        Assert.Equal(3, Count("HARDWARE"))
        imp.exitbut.PerformClick()
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub CategoryPickListSetsTheFilterTheFindUses()
        ' Records of 64 Latin-1 characters (code page 28591): a three-digit category number, then
        ' its name.
        File.WriteAllText(C & "catnames.fil", "101Hand tools".PadRight(64) & "102Paint".PadRight(64), Text.Encoding.GetEncoding(28591))
        Dim f = Started()
        f.Selectbut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        l.findBut.PerformClick()
        l.catbut.PerformClick()
        ' Shown as number, two spaces and name.
        Assert.Equal({"101  Hand tools", "102  Paint"}, l.PickMenu.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray)
        l.PickMenu.Items(1).PerformClick()
        l.Findallbut.PerformClick()
        ' Category 102 holds B200 and C300.
        Assert.Equal({"B200", "C300"}, {l.Listall.Items(0).Text, l.Listall.Items(1).Text})
        Assert.Equal(2, l.Listall.VirtualListSize)
    End Sub

    <Fact>
    Public Sub FindTicksAreSavedForThisComputerAndComeBack()
        Dim f = Started()
        f.Selectbut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        l.groupCk.Checked = False : l.reordCk.Checked = True
        ' Saves the find ticks to this computer's StkSetup1.fil.
        Invoke(l, "savebut_Click")
        l.listexitBut.PerformClick()
        ' The list form is disposed so the next open must read its ticks back from the file.
        l.Dispose() : Global.pricebook.My.MyProject.Forms.listForm = Nothing
        CompSetup0 = Nothing
        loadone("StkSetup1.fil", 0, 1, 7, compsetupln)
        f.Selectbut.PerformClick()
        l = Global.pricebook.My.MyProject.Forms.listForm
        ' The part number tick, which was not changed, comes back ticked.
        Assert.Equal({False, True, True}, {l.groupCk.Checked, l.reordCk.Checked, l.partnumCk.Checked})
    End Sub

    <Fact>
    Public Sub HotKeyMenusTurnToTheirPageOfFortyKeys()
        ' A setup for this computer that shows the hot-key buttons.
        Put("StkSetup1.fil", New CompSetup With {.showHkey0 = "1"}, compsetupln)
        Dim f = Started()
        f.Selectbut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        Assert.Equal({"1", "Menu 2"}, {l.b1.Text, l.m2.Text})
        l.m2.PerformClick()
        ' Page 2 relabels the same forty buttons as keys 41 to 80.
        Assert.Equal({"41", "80"}, {l.b1.Text, l.b40.Text})
        ' b1 on page 2 is key 41, so its search text is "brush", which finds C300 (named Brush).
        hotkey0(41).finddata0 = "brush"
        l.b1.PerformClick()
        Assert.Equal(1, temparayENDI)
        Assert.Equal("C300", Trim(parttemp0(1).partnum0))
    End Sub

    <Fact>
    Public Sub BarcodeLabelsQueueTheSelectedPartsAndPrint()
        Dim f = Started()
        f.Selectbut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        l.Listall.SelectedIndices.Add(2)
        l.barcodeBut.PerformClick()
        Dim b = Global.pricebook.My.MyProject.Forms.barcodeForm
        b.amountBox.Text = "2"
        b.AddToPrintBut.PerformClick()
        ' After adding two labels for C300, four are queued, and the third entry is C300.
        Assert.Equal(4, stickercount)
        Assert.Equal("C300", barcode0(3).Bpartnum0)
        b.PrintBut.PerformClick()
        Assert.Single(Pages)
        ' File Setup offsets leave the labels where they were (bars with their text); Draw boxes boxes them.
        CompSetup0.TOPaline0 = "5" : CompSetup0.LEFTaline0 = "3" : b.showboxCk.Checked = True
        b.setsetings()
        b.PrintBut.PerformClick()
        Dim plain As Bitmap = Pages(0), boxed As Bitmap = Pages(1)
        ' Every pixel inked on the plain page is still inked on the boxed one, so the bars and
        ' text have not moved.
        Assert.All(Enumerable.Range(0, 2 * stkHeight), Sub(y) Assert.True(Enumerable.Range(0, 2 * stkWidth).All(Function(x) Not Inked(plain, x, y) Or Inked(boxed, x, y))))
        ' Rows 0, stkHeight and 2 × stkHeight are inked across two labels' width: the box edges.
        Assert.All({0, stkHeight, 2 * stkHeight}, Sub(y) Assert.True(Enumerable.Range(0, 2 * stkWidth).All(Function(x) Inked(boxed, x, y))))
    End Sub

    Private Shared Function Inked(ByVal page As Bitmap, ByVal x As Integer, ByVal y As Integer) As Boolean
        ' A pixel counts as ink when its brightness is below one half.
        Return page.GetPixel(x, y).GetBrightness() < 0.5
    End Function

    ''' <summary>The rows of a page that hold ink, as bands of (first, last) row.</summary>
    Private Shared Function Bands(ByVal page As Bitmap) As List(Of Integer())
        ' Example: ink on rows 3, 4, 5 and 9 gives bands {3, 5} and {9, 9}.
        Dim found As New List(Of Integer())
        For y As Integer = 0 To page.Height - 1
            ' The loop variable is copied into row for the lambda.
            Dim row As Integer = y
            If Not Enumerable.Range(0, page.Width).Any(Function(x) Inked(page, x, row)) Then Continue For
            ' An inked row that directly follows the last band extends it; any other inked row
            ' starts a new band.
            If found.Count > 0 AndAlso found.Last()(1) = y - 1 Then found.Last()(1) = y Else found.Add({y, y})
        Next
        Return found
    End Function

    <Fact>
    Public Sub TotalValuePrintsOnlyTheValueTotalsOfTheListedParts()
        ' One part worth 98 at cost and 215.6 at retail, the same as HARDWARE's totals: 98, and 5
        ' × 22 + 12 × 8.8 = 215.6.
        Parts("ONE", New Partrec With {.partnum0 = "P", .cost0 = "98", .Retail0 = "215.6", .Stock0 = "1"})
        Dim f = Started()
        For Each file As String In {"HARDWARE.Pbr", "ONE.Pbr"}
            f.fileListBx1.ClearSelected() : f.fileListBx1.SelectedItem = file
            f.Selectbut.PerformClick()
            Dim l = Global.pricebook.My.MyProject.Forms.listForm
            l.printBut.PerformClick()
            l.totvalueBut.PerformClick()
            l.listexitBut.PerformClick()
        Next
        ' Title, headings, one line of totals; under the title the same as for one part worth 98.00 / 215.60.
        Dim hardware As Bitmap = Pages(0), one As Bitmap = Pages(1), lines = Bands(hardware)
        ' Three bands of ink: the title, the headings and one totals line.
        Assert.Equal(3, lines.Count)
        ' From the headings down, the two pages match pixel for pixel.
        Assert.All(Enumerable.Range(lines(1)(0), one.Height - lines(1)(0)), Sub(y) Assert.True(Enumerable.Range(0, one.Width).All(Function(x) hardware.GetPixel(x, y) = one.GetPixel(x, y))))
    End Sub

    <Fact>
    Public Sub AValueClickChangesEverySelectedPartAndTheListPrints()
        Dim f = Started()
        f.Selectbut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        l.Listall.SelectedIndices.Add(1)
        InputText = "30"
        ' The retail label is the sender, and the typed 30 goes to every selected part.
        l.GetType().GetMethod("ValueLabel_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(l, {l.retailLabel, EventArgs.Empty})
        ' Parts 1 and 2 change; C300 keeps 8.8.
        Assert.Equal({"30", "30", "8.8"}, {1, 2, 3}.Select(Function(n) Trim(Part("HARDWARE", n).Retail0)))
        l.printBut.PerformClick()
        l.printlistbut.PerformClick()
        Assert.Single(Pages)
    End Sub

    <Fact>
    Public Sub APrintAfterAPreviewStillPrints()
        Dim f = Started()
        f.Selectbut.PerformClick()
        Dim l = Global.pricebook.My.MyProject.Forms.listForm
        l.printBut.PerformClick()
        ' The first print panel is answered Preview.
        Preview = True
        l.printlistbut.PerformClick()
        ' Pages from the preview are dropped so that only the second print is counted.
        Pages.Clear()
        l.printlistbut.PerformClick()
        Assert.Single(Pages)
    End Sub

    <Fact>
    Public Sub AProgramOutsideTheSuiteEndsInItsMessage()
        Dim f = Started()
        ' The button starts a separate program; the message shown names Invoice.exe.
        f.invbut.PerformClick()
        Assert.Contains(Messages, Function(m) m.Contains("Invoice.exe"))
    End Sub
End Class
