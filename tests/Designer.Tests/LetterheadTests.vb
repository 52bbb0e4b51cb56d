Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' The Designer's jobs, driven through its own Letterhead form (the default instance the start
''' creates), its handlers and mod_head/rwmod, in a working folder of the tests' own.
''' </summary>
Public Class LetterheadTests
    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so each test gets its own work folder
    ''' and files from other tests never show up in it.
    ''' </summary>
    Private ReadOnly dir As String = RunningProgram.NewWorkFolder()

    ''' <summary>
    ''' Every test drives the same default form instance. State it keeps, such as the print
    ''' controller or the printer settings, carries over to the next test unless a test puts it
    ''' back.
    ''' </summary>
    Private Shared ReadOnly Property Form As Letterhead
        Get
            Return Global.Designer.My.MyProject.Forms.Letterhead
        End Get
    End Property

    Private Shared Function Handler(ByVal name As String, ParamArray args() As Object) As Object
        ' The form's handlers are not public, so they are found by name through reflection and run
        ' on the shared form. A misspelt name makes GetMethod return Nothing, and the Invoke then
        ' fails.
        Return GetType(Letterhead).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Form, args)
    End Function

    ''' <summary>Writes slot n's lhead file through rwmod, with line 1 = name.</summary>
    Private Shared Sub WriteSlot(ByVal n As Integer, ByVal name As String)
        ' saveone writes under NetPath, relative to the current folder. With Open's ChDir, this
        ' puts the slot files in dir/company1, which is where Saved reads them.
        NetPath = "company1/"
        For r As Integer = 1 To 18
            ' The field widths add up to 100+40+20+2+1+1+1+6+6+3+3+9 = 192, the record length
            ' passed to saveone below. All 18 records start blank at that fixed width.
            HEAD0(r) = New head With {.textdata0 = Space(100), .fontname0 = Space(40), .colorname0 = Space(20), .sizenum0 = "  ", .boldtype0 = " ",
                .ittype0 = " ", .underline0 = " ", .toppos0 = Space(6), .leftpos0 = Space(6), .width0 = "   ", .height0 = "   ", .spare0 = Space(9)}
        Next
        ' The name is padded to the full 100-character field, so the record keeps its
        ' 192-character length.
        HEAD0(1).textdata0 = name.PadRight(100)
        For r As Integer = 1 To 18
            saveone("lhead" & n & ".fil", 18, r, 5, 192)
        Next
    End Sub

    ''' <summary>Opens the Letterhead on this folder as the start does (VisibleChanged loads it).</summary>
    Private Sub Open(Optional ByVal name As String = "Acme Plumbing")
        ' Both saveone and the form's loading resolve paths from the current folder, so this
        ' folder must be current before anything is written or shown.
        ChDir(dir)
        WriteSlot(1, name)
        ' Show on a form that is already visible changes nothing and so does not load. Hiding it
        ' first makes Show raise VisibleChanged, which loads the slot just written.
        If Form.Visible Then Form.Hide()
        Form.Show()
        ' The message queue is pumped so that the load started by showing the form has finished
        ' before the test reads any control.
        Application.DoEvents()
    End Sub

    Private Function Saved(ByVal file As String) As String
        Return IO.File.ReadAllText(Path.Combine(dir, "company1", file))
    End Function

    Private Shared Function NotBlank(ByVal bmp As Bitmap) As Boolean
        ' Only every third pixel in each direction is sampled, and the first dark one (brightness
        ' under 0.5) counts. A mark thinner than 3 pixels can fall between the samples.
        For x As Integer = 0 To bmp.Width - 1 Step 3
            For y As Integer = 0 To bmp.Height - 1 Step 3
                If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Every pixel is tested against the predicate, and the scan stops at the first match.
    ''' </summary>
    Private Shared Function Has(ByVal bmp As Bitmap, ByVal colour As Func(Of Color, Boolean)) As Boolean
        For x As Integer = 0 To bmp.Width - 1
            For y As Integer = 0 To bmp.Height - 1
                If colour(bmp.GetPixel(x, y)) Then Return True
            Next
        Next
        Return False
    End Function

    Private Shared Sub SavePins(ByVal master As String)
        ' Record 1 of pinSetup1.fil gets this master pin and letterhead number 1, and every other
        ' field is left at its default.
        pinSetup0 = New pinSetup With {.pinMaster0 = master, .letterheadnum0 = "1"}
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
    End Sub

    <Fact>
    Public Sub LoadShowsTheSlotAndPutsAnOutOfRangeLetterheadNumberBackToOne()
        UI.Run(Sub()
                   ChDir(dir)
                   NetPath = "company1/"
                   ' 7 is outside the slot range. Loading must put headnum back to 1 and write
                   ' that back to the file, even though headnum is 3 before the load.
                   pinSetup0 = New pinSetup With {.letterheadnum0 = "7"}
                   saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                   headnum = 3
                   Open("Smith & Sons")
                   Assert.Equal(1, headnum)
                   Assert.Equal("Smith & Sons", Form.NameBox.Text)
                   Assert.Equal("Smith & Sons", Form.NameDisplayLabel.Text.Trim())
                   ' The record is cleared and then read back from disk, so the check sees what
                   ' was saved and not the copy in memory.
                   pinSetup0 = New pinSetup
                   loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                   Assert.Equal("1", pinSetup0.letterheadnum0)
               End Sub)
    End Sub

    <Fact>
    Public Sub TypingALineUpdatesItsRecordAndTheDisplay()
        UI.Run(Sub()
                   Open()
                   Form.AddressBox.Text = "12 High St"
                   ' One KeyUp handler serves every line box. The sender, here AddressBox, decides
                   ' which record gets the text; the address goes to record 2.
                   Handler("NameBox_KeyUp", Form.AddressBox, New KeyEventArgs(Keys.T))
                   Assert.Equal("12 High St", Trim(HEAD0(2).textdata0))
                   Assert.Equal("12 High St", Form.AddressDisplayLabel.Text.Trim())
               End Sub)
    End Sub

    <Fact>
    Public Sub F9TogglesPaymentOptionOneAndItsTextIsKept()
        UI.Run(Sub()
                   Open()
                   Dim was As Boolean = Form.Pay1Check.Checked
                   ' The form's own OnKeyUp is raised with F9, as a real keypress would be,
                   ' without needing keyboard focus.
                   GetType(Control).GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {New KeyEventArgs(Keys.F9)})
                   Assert.NotEqual(was, Form.Pay1Check.Checked)
                   ' Record 13's boldtype0 holds payment option one's flag, "1" when checked. It
                   ' must follow the checkbox in whichever direction it flipped.
                   Assert.Equal(If(was, "0", "1"), HEAD0(13).boldtype0)
                   Form.Pay1Box1.Text = "Cheques payable to"
                   ' SavePayText copies the option's text into record 9.
                   Handler("SavePayText")
                   Assert.StartsWith("Cheques payable to", HEAD0(9).textdata0)
               End Sub)
    End Sub

    <Fact>
    Public Sub AlignmentAndUnderlineFlagsGoToTheLogoRecord()
        UI.Run(Sub()
                   Open()
                   ' A blank slot puts the tax invoice box at its default place, where Lock puts it back.
                   Dim home As Drawing.Point = Form.TaxInvoiceDisplayLabel.Location
                   Assert.NotEqual(Drawing.Point.Empty, home)
                   Form.TaxInvoiceDisplayLabel.Location = New Drawing.Point(5, 5)
                   ' Unchecking first means the next line is always a real change, so
                   ' CheckedChanged fires whatever state an earlier test left.
                   Form.PrintAlignCheck.Checked = False
                   Form.PrintAlignCheck.Checked = True
                   Assert.Equal("1", HEAD0(17).boldtype0)
                   Assert.Equal(home, Form.TaxInvoiceDisplayLabel.Location)
                   ' Lock also stores the label's X position in record 1's width0.
                   Assert.Equal(CStr(home.X), Trim(HEAD0(1).width0))
                   ' The same uncheck-then-check makes sure the underline handler runs; its flag
                   ' goes to record 17 too.
                   Form.UnderlineCheck.Checked = False
                   Form.UnderlineCheck.Checked = True
                   Assert.Equal("1", HEAD0(17).underline0)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAnotherSlotSavesTheOneLeftAndLoadsTheNew()
        UI.Run(Sub()
                   ChDir(dir)
                   ' Slot 2 is written before Open, since Open writes and loads only slot 1.
                   WriteSlot(2, "Slot Two")
                   Open("Slot One")
                   Form.NameBox.Text = "Slot One Edited"
                   ' The KeyUp pushes the edited name into its record, so the switch below has
                   ' something new to save.
                   Handler("NameBox_KeyUp", Form.NameBox, New KeyEventArgs(Keys.D))
                   ' Checking another slot's option saves the slot being left to its file and
                   ' loads the new one. The file check below shows the edit reached disk.
                   Form.headopt2.Checked = True
                   Assert.Equal(2, headnum)
                   Assert.Equal("Slot Two", Form.NameBox.Text)
                   Assert.StartsWith("Slot One Edited", Saved("lhead1.fil"))
                   ' Going back reloads slot 1 from its file, which shows that the edit was kept.
                   Form.headopt1.Checked = True
                   Assert.Equal("Slot One Edited", Form.NameBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsThisComputersLetterheadWritesTheFilesAndPictures()
        UI.Run(Sub()
                   Open()
                   Form.NameBox.Text = "Saved Name Pty Ltd"
                   Handler("NameBox_KeyUp", Form.NameBox, New KeyEventArgs(Keys.D))
                   ' The answer is queued before the click, because the button opens a file dialog
                   ' that blocks until it is answered.
                   ChooseFile(Picture(Path.Combine(dir, "logo.bmp"), 40, 20))
                   Form.LogoImageBut.PerformClick()
                   ' Another window over the panel is not in the pictures; the labels and logo are.
                   Dim over As New Form With {.FormBorderStyle = FormBorderStyle.None, .BackColor = Color.Red, .StartPosition = FormStartPosition.Manual,
                       .Bounds = Form.DisplayPanel.RectangleToScreen(Form.DisplayPanel.ClientRectangle), .ShowInTaskbar = False}
                   ' A red form now covers the panel. Any red in the saved pictures would mean
                   ' they were copied from the screen and not drawn from the panel's own controls.
                   over.Show()
                   Application.DoEvents()
                   ' This queued answer is for the question SaveAll asks, and "Yes" makes it also
                   ' write the -1 files and pictures.
                   UI.Answer("Yes")
                   Handler("SaveAll", 1)
                   over.Close()
                   Assert.StartsWith("Saved Name Pty Ltd", Saved("lhead1.fil"))
                   Assert.StartsWith("Saved Name Pty Ltd", Saved("lhead-1.fil"))
                   ' Each picture is checked three ways: it has dark ink from the labels, no red
                   ' from the covering form, and blue from the logo picked above.
                   For Each pic As String In {"lheadpic1.jpg", "lheadpic-1.jpg", "lheadpic.jpg", "lheadpic1.bmp", "lheadpic-1.bmp", "lheadpic.bmp"}
                       Using b As New Bitmap(Path.Combine(dir, "company1", pic))
                           Assert.True(NotBlank(b), pic)
                           Assert.False(Has(b, Function(c) c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80), pic)
                           Assert.True(Has(b, Function(c) c.B > 200 AndAlso c.R < 80 AndAlso c.G < 80), pic)
                       End Using
                   Next
                   Using b As New Bitmap(Path.Combine(dir, "company1", "lheadpic1.jpg"))
                       ' The JPEG for slot 1 must come out at exactly 650 by 165.
                       Assert.Equal(New Size(650, 165), b.Size)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintSendsTheLetterheadPageToThePrinter()
        UI.Run(Sub()
                   ' The print offsets are this computer's, in invSetup1.fil as every part keeps them.
                   ChDir(dir) : NetPath = "company1/"
                   CompSetup0 = New CompSetup With {.TOPaline0 = "  2", .LEFTaline0 = " 10"}
                   saveone("invSetup1.fil", 0, 1, 7, compsetupln)
                   ' The setup record in memory is cleared, so the offsets asserted below can only
                   ' have come from invSetup1.fil.
                   CompSetup0 = New CompSetup
                   Open("Printed Pty Ltd")
                   ' A preview controller collects the printed pages as images, so no real printer
                   ' is needed and the page can be inspected.
                   Dim preview As New PreviewPrintController
                   Form.PrintDocument1.PrintController = preview
                   UI.Answer("Yes", "Printbut")
                   Form.PrintBut.PerformClick()
                   Dim pages = preview.GetPreviewPageInfo()
                   Assert.Single(pages)
                   Assert.True(NotBlank(New Bitmap(pages(0).Image)))
                   ' These offsets come from the TOPaline and LEFTaline values stored above.
                   Assert.Equal({39, 8}, {Printing.alinex, Printing.aliney})
                   ' The offsets are shared state in the Printing module, so they are put back to
                   ' zero for the tests that follow.
                   Printing.alinex = 0 : Printing.aliney = 0
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintToWithTwoCopiesPrintsTheDocumentOnceForTheDialogsCopies()
        UI.Run(Sub()
                   Open()
                   Form.PrintDocument1.PrintController = New PreviewPrintController
                   Dim jobs As Integer = 0
                   ' BeginPrint fires once for each print job. Exactly one job with Copies set to
                   ' 2 shows the dialog's copies were handed to the printer and not looped over.
                   Dim count As PrintEventHandler = Sub(s, e) jobs += 1
                   AddHandler Form.PrintDocument1.BeginPrint, count
                   UI.Answer("No", "Printtobut")
                   ' The answers are used in order: "No" with the Print To choice, then the print
                   ' dialog with 2 copies, then "No".
                   UI.Answer("", Sub(f)
                                     PrintingTests.SetCopies(f, 2)
                                     UI.Click(f, "OK")
                                 End Sub)
                   UI.Answer("No") ' keeps the paper size, should an earlier test have left the dialog's printer off A4
                   Form.PrintBut.PerformClick()
                   RemoveHandler Form.PrintDocument1.BeginPrint, count
                   Assert.Equal(1, jobs)
                   Assert.Equal(2, Form.PrintDocument1.PrinterSettings.Copies)
                   ' The shared form's printer settings are put back to one copy for later tests.
                   Form.PrintDocument1.PrinterSettings.Copies = 1
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportAsPdfWritesAPdfIntoDocuments()
        UI.Run(Sub()
                   Open()
                   ' The export writes into a documents folder under the work folder, so the
                   ' folder must already exist.
                   Directory.CreateDirectory(Path.Combine(dir, "documents"))
                   UI.Answer("No", "Exportbut", "pdfbut")
                   Form.PrintBut.PerformClick()
                   ' Every PDF file begins with the "%PDF" header. The check below makes sure that
                   ' choosing PDF writes no Word file beside it.
                   Assert.StartsWith("%PDF", File.ReadAllText(Path.Combine(dir, "documents", "BWlist1.PDF")))
                   Assert.False(File.Exists(Path.Combine(dir, "documents", "BWlist1.DOC")))
               End Sub)
    End Sub

    <Fact>
    Public Sub PinNumbersNeedTheMasterPinAndSaveWhatIsTyped()
        UI.Run(Sub()
                   Open()
                   SavePins("1234")
                   ' A wrong pin is given first. Only the password form is answered, so a PIN
                   ' dialog opening here would go unanswered.
                   UI.Answer("PasswordForm", Sub(f)
                                                 f.Controls.Find("PasswordBox", True)(0).Text = "9999"
                                                 UI.Click(f, "OK_Button")
                                             End Sub)
                   Form.PinNumbersBut.PerformClick()
                   ' A password value of 0 shows the wrong pin was refused.
                   Assert.Equal(0, password)
                   UI.Answer("PasswordForm", Sub(f)
                                                 f.Controls.Find("PasswordBox", True)(0).Text = "1234"
                                                 UI.Click(f, "OK_Button")
                                             End Sub)
                   UI.Answer("PINDialog", Sub(f)
                                              f.Controls.Find("BackupBox", True)(0).Text = "2468"
                                              UI.Click(f, "OK_Button")
                                          End Sub)
                   Form.PinNumbersBut.PerformClick()
                   ' The pin record is read back from disk, which shows the backup pin was saved
                   ' and the master pin was left as it was.
                   pinSetup0 = New pinSetup
                   loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                   Assert.Equal("2468", Trim(pinSetup0.pinBackup0))
                   Assert.Equal("1234", Trim(pinSetup0.pinMaster0))
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckAllOffersTheDictionaryWordForAMisspelling()
        UI.Run(Sub()
                   ' The slot is loaded with a misspelt name, so that Check All has a word to
                   ' question.
                   Open("Acme Plumbng")
                   ' The first question is answered with Change, which takes the dictionary word.
                   ' Cancel then ends the check.
                   UI.Answer("changeButton", "cancelButton")
                   Form.Button1.PerformClick()
                   Assert.Equal("Acme Plumbing", Form.NameBox.Text)
               End Sub)
    End Sub

    Private Shared Function Picture(ByVal file As String, ByVal w As Integer, ByVal h As Integer) As String
        ' A solid blue picture of the given size is saved, and its path is returned so it can be
        ' passed straight to ChooseFile.
        Using b As New Bitmap(w, h), g As Graphics = Graphics.FromImage(b)
            g.Clear(Color.Blue)
            b.Save(file)
        End Using
        Return file
    End Function

    ''' <summary>Answers the next file dialog with that file (Nothing: Cancel).</summary>
    Private Shared Sub ChooseFile(ByVal file As String)
        UI.Answer(Nothing, Sub(f)
                               ' Mono's file dialog draws the pictures' thumbnails on a thread that waits for
                               ' this one, and Open waits for that thread: let it finish first.
                               Dim settled As Date = Now.AddMilliseconds(500)
                               Do While Now < settled
                                   Application.DoEvents()
                                   Threading.Thread.Sleep(10)
                               Loop
                               ' The path is typed into the dialog's editable combo box, the file
                               ' name field, before Open is clicked.
                               If file IsNot Nothing Then
                                   For Each c As ComboBox In f.Controls.OfType(Of ComboBox)()
                                       If c.DropDownStyle = ComboBoxStyle.DropDown Then c.Text = file
                                   Next
                               End If
                               UI.Click(f, If(file Is Nothing, "Cancel", "Open"))
                           End Sub)
    End Sub

    <Fact>
    Public Sub SpellAsYouTypeChecksABoxWhenItIsLeft()
        UI.Run(Sub()
                   Open()
                   ' NameBox_Enter is run by hand so the form knows City is the box being edited.
                   ' The Leave raised below then triggers its spelling check.
                   Handler("NameBox_Enter", Form.CityBox, EventArgs.Empty)
                   Form.CityBox.Text = "Plumbng"
                   UI.Answer("changeButton")
                   ' Control.OnLeave is raised through reflection, as moving focus would, and the
                   ' suggestion is taken with Change.
                   GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form.CityBox, {EventArgs.Empty})
                   Application.DoEvents()
                   Assert.Equal("Plumbing", Form.CityBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AClickAfterTheSpellingQuestionOfALeftBoxIsNotLost()
        UI.Run(Sub()
                   Open()
                   Form.CityBox.Focus()
                   Handler("NameBox_Enter", Form.CityBox, EventArgs.Empty)
                   Form.CityBox.Text = "Plumbng"
                   Dim asked As Integer = 0
                   ' Two answers are queued, and each one counts a question and cancels it. The
                   ' test expects both to be used.
                   For n As Integer = 1 To 2
                       UI.Answer(Nothing, Sub(f)
                                              asked += 1
                                              UI.Click(f, "cancelButton")
                                          End Sub)
                   Next
                   ' A click into another box asks about City's word (Cancel keeps it); one click on
                   ' Spell Check then asks again. The pointer goes back where it was for the tests after.
                   Dim was As Drawing.Point = Cursor.Position
                   ' Real pointer clicks are sent, not handler calls, so the click that arrives
                   ' while the question is up goes through the form's own messages.
                   For Each target As Control In {Form.PhoneBox, Form.Button1}
                       Dim p As Drawing.Point = target.PointToScreen(New Drawing.Point(target.Width \ 2, target.Height \ 2))
                       RunningProgram.Xdo("mousemove " & p.X & " " & p.Y & " click 1")
                       ' About a second of message pumping after each click lets the question open
                       ' and be answered before the next click.
                       For t As Integer = 1 To 20
                           Application.DoEvents()
                           Threading.Thread.Sleep(50)
                       Next
                   Next
                   Cursor.Position = was
                   Assert.Equal(2, asked)
               End Sub)
    End Sub

    <Fact>
    Public Sub F1InABoxGivesTheMissingHelpMessageOnce()
        UI.Run(Sub()
                   Open()
                   Dim shown As Integer = 0
                   For i As Integer = 1 To 2
                       UI.Answer(Nothing, Sub(f)
                                              shown += 1
                                              UI.Click(f, "OK")
                                          End Sub)
                   Next
                   ' &H101 is the Windows key-up message for F1, and ProcessKeyMessage feeds it
                   ' through NameBox's normal key handling.
                   Dim keyUp As Message = Message.Create(Form.NameBox.Handle, &H101, New IntPtr(Keys.F1), IntPtr.Zero)
                   GetType(Control).GetMethod("ProcessKeyMessage", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form.NameBox, {keyUp})
                   Application.DoEvents()
                   ' Two answers are queued but only one may be used. A second message box would
                   ' be counted here.
                   Assert.Equal(1, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub FontButtonAppliesTheChosenFontToTheLineAndItsRecord()
        UI.Run(Sub()
                   Open()
                   UI.Answer(Nothing, Sub(f)
                                          ' The font dialog's list boxes are searched for the
                                          ' "Bold" style and size "20", and both are selected
                                          ' before OK.
                                          For Each lb As ListBox In f.Controls.OfType(Of ListBox)()
                                              For Each item As Object In lb.Items
                                                  If item.ToString() = "Bold" OrElse item.ToString() = "20" Then lb.SelectedItem = item
                                              Next
                                          Next
                                          UI.Click(f, "OK")
                                      End Sub)
                   Form.PhoneFontBut.PerformClick()
                   Assert.True(Form.PhoneDisplayLabel.Font.Bold)
                   ' The chosen font reaches record 4, with its bold flag set to "1" and its size
                   ' set to "20".
                   Assert.Equal("1", HEAD0(4).boldtype0)
                   Assert.Equal("20", Trim(HEAD0(4).sizenum0))
               End Sub)
    End Sub

    <Fact>
    Public Sub PaymentImageIsCopiedIntoTheCompanyAndACancelSetsNone()
        UI.Run(Sub()
                   Open()
                   ChooseFile(Picture(Path.Combine(dir, "card.bmp"), 40, 20))
                   Form.Pay1ImageBut.PerformClick()
                   ' Only the file name goes in the payment picture's record, while the file
                   ' itself is copied into company1.
                   Assert.Equal("card.bmp", Trim(HEAD0(Letterhead.PAY1PIC).textdata0))
                   Assert.True(IO.File.Exists(Path.Combine(dir, "company1", "card.bmp")))
                   Assert.NotNull(Form.Pay1PicBox.BackgroundImage)
                   ' Cancelling the second file dialog leaves option two with a blank record and
                   ' no picture.
                   ChooseFile(Nothing)
                   Form.Pay2ImageBut.PerformClick()
                   Assert.Equal("", Trim(HEAD0(Letterhead.PAY2PIC).textdata0))
                   Assert.Null(Form.Pay2PicBox.BackgroundImage)
               End Sub)
    End Sub

    <Fact>
    Public Sub LogoIsDraggedResizedAndScaledToItsProportions()
        UI.Run(Sub()
                   Open()
                   ChooseFile(Picture(Path.Combine(dir, "logo.bmp"), 200, 100))
                   Form.LogoImageBut.PerformClick()
                   Dim logo As Panel = Form.LogoImagePanel
                   ' Pressing at 5,5 inside the logo and moving with the left button to 105,65
                   ' puts the logo's corner at 105-5 = 100 and 65-5 = 60.
                   Dim down As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
                   Handler("NameDisplayLabel_MouseDown", logo, down)
                   Handler("DisplayPanel_MouseMove", Form.DisplayPanel, New MouseEventArgs(MouseButtons.Left, 0, 105, 65, 0))
                   ' A move with no button held must not drag, so the position stays at 100, 60.
                   Handler("DisplayPanel_MouseMove", Form.DisplayPanel, New MouseEventArgs(MouseButtons.None, 0, 300, 200, 0))
                   Assert.Equal("100", HEAD0(Letterhead.LOGO).leftpos0.Trim())
                   Assert.Equal("60", HEAD0(Letterhead.LOGO).toppos0.Trim())
                   ' The same press on the resize label starts a resize instead of a move, and the
                   ' mouse-up ends it.
                   Handler("NameDisplayLabel_MouseDown", Form.logoResizeLabel, down)
                   Handler("DisplayPanel_MouseMove", Form.DisplayPanel, New MouseEventArgs(MouseButtons.Left, 0, 200, 150, 0))
                   Handler("DisplayPanel_MouseUp", Form.DisplayPanel, down)
                   Assert.Equal(109, logo.Width)
                   Assert.Equal(99, logo.Height)
                   ' The picture is 200 by 100, so scaling it to the panel's height of 99 gives a
                   ' width of 99 × 2 = 198, which is then stored in the logo record.
                   Form.LogoScaleBut.PerformClick()
                   Assert.Equal(198, logo.Width)
                   Assert.Equal(logo.Width.ToString(), HEAD0(Letterhead.LOGO).width0.Trim())
               End Sub)
    End Sub

    <Fact>
    Public Sub ScalingAWideLogoInATallPanelEndsInsideTheDisplay()
        UI.Run(Sub()
                   Open()
                   ' A 4000 by 100 picture is written straight into company1. Its name goes into
                   ' the logo record, and the page is reloaded from the file.
                   Picture(Path.Combine(dir, "company1", "wide.bmp"), 4000, 100)
                   HEAD0(Letterhead.LOGO).textdata0 = "wide.bmp".PadRight(100)
                   saveone("lhead1.fil", 18, Letterhead.LOGO, 5, 192)
                   Form.loadpage()
                   Dim logo As Panel = Form.LogoImagePanel
                   ' The panel is made taller than the display, so both the width and the height
                   ' of the scaled result must be limited to the display.
                   logo.Height = Form.DisplayPanel.Height + 40
                   Form.LogoScaleBut.PerformClick()
                   Assert.True(logo.Height <= Form.DisplayPanel.Height)
                   Assert.True(logo.Width <= Form.DisplayPanel.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub CopyLoadsAnotherSlotIntoTheOneBeingEdited()
        UI.Run(Sub()
                   Open()
                   WriteSlot(2, "Beta Bakery")
                   UI.Answer(Nothing, Sub(f)
                                          ' The copy dialog's first text box takes the slot number
                                          ' to copy from.
                                          f.Controls.OfType(Of TextBox)().First().Text = "2"
                                          UI.Click(f, "OK")
                                      End Sub)
                   Form.copyBut.PerformClick()
                   Assert.Equal("Beta Bakery", Form.NameBox.Text.Trim())
                   ' The copied content replaces what is on screen, but the slot being edited
                   ' stays 1.
                   Assert.Equal(1, headnum)
               End Sub)
    End Sub
End Class
