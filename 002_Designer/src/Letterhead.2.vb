' Sets up and runs the letterhead designer form. Each time the form becomes visible it reads the
' utility and setup files, picks the company's network path and name on the first pass only,
' selects the stored letterhead option, and then calls loadpage. loadpage fills the shared HEAD0
' records with defaults, loads the payment pictures and the logo from NetPath, and hands over to
' LoadValues. The buttons save and go back to menu.exe, minimise the form, exit with a save
' prompt, or fit the logo panel inside DisplayPanel. TaxInvoiceDefaultPos must be recorded before
' loadpage first runs, because loadpage falls back to it.
Imports System.IO

Partial Public Class Letterhead
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every show and every hide; the early exit keeps all of this work to the moment the
    ''' form appears.
    ''' </summary>
    Private Sub Letterhead_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            Exit Sub
        End If
        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Trim(Utilfile0.ComputerNum0)
        ' A missing or non-numeric company number is stored as "1", so the company selection below
        ' always finds a slot.
        If Val(Utilfile0.CompanyNum0) = 0 Then
            Utilfile0.CompanyNum0 = "1"
        End If
        ' tagCompany is set to 1 once this block finishes, so later shows keep the NetPath and
        ' bizName chosen the first time. A company number outside 1 to 10 leaves both unchanged.
        If tagCompany = 0 Then
            If Val(Utilfile0.CompanyNum0) = 1 Then
                LoadNetPath(Trim(Utilfile0.Bpath10))
                bizName = Trim(Utilfile0.Bname10)
            End If
            If Val(Utilfile0.CompanyNum0) = 2 Then
                LoadNetPath(Trim(Utilfile0.Bpath20))
                bizName = Trim(Utilfile0.Bname20)
            End If
            If Val(Utilfile0.CompanyNum0) = 3 Then
                LoadNetPath(Trim(Utilfile0.Bpath30))
                bizName = Trim(Utilfile0.Bname30)
            End If
            If Val(Utilfile0.CompanyNum0) = 4 Then
                LoadNetPath(Trim(Utilfile0.Bpath40))
                bizName = Trim(Utilfile0.Bname40)
            End If
            If Val(Utilfile0.CompanyNum0) = 5 Then
                LoadNetPath(Trim(Utilfile0.Bpath50))
                bizName = Trim(Utilfile0.Bname50)
            End If
            If Val(Utilfile0.CompanyNum0) = 6 Then
                LoadNetPath(Trim(Utilfile0.Bpath60))
                bizName = Trim(Utilfile0.Bname60)
            End If
            If Val(Utilfile0.CompanyNum0) = 7 Then
                LoadNetPath(Trim(Utilfile0.Bpath70))
                bizName = Trim(Utilfile0.Bname70)
            End If
            If Val(Utilfile0.CompanyNum0) = 8 Then
                LoadNetPath(Trim(Utilfile0.Bpath80))
                bizName = Trim(Utilfile0.Bname80)
            End If
            If Val(Utilfile0.CompanyNum0) = 9 Then
                LoadNetPath(Trim(Utilfile0.Bpath90))
                bizName = Trim(Utilfile0.Bname90)
            End If
            If Val(Utilfile0.CompanyNum0) = 10 Then
                LoadNetPath(Trim(Utilfile0.Bpath100))
                bizName = Trim(Utilfile0.Bname100)
            End If
            tagCompany = 1
        End If
        Me.Text = CurDir() & "\ Designer - " & bizName
        ' From this point any runtime error moves on to the next statement, so a failed file load
        ' does not stop the form from opening.
        On Error Resume Next
        If Screen.PrimaryScreen.WorkingArea.Size.Width < 1000 Then
            MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Information)
        End If
        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' Only letterhead numbers 1 to 4 are accepted. Any other value, for example 0 from an
        ' empty field, is set to 1 and written back to this computer's pinSetup file.
        headnum = CInt(Val(pinSetup0.letterheadnum0))
        If headnum > 4 Or headnum < 1 Then
            headnum = 1
            pinSetup0.letterheadnum0 = "1"
            saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        End If
        If headnum = 1 Then
            headopt1.Checked = True
        End If
        If headnum = 2 Then
            headopt2.Checked = True
        End If
        If headnum = 3 Then
            headopt3.Checked = True
        End If
        If headnum = 4 Then
            headopt4.Checked = True
        End If
        ' The tax invoice box's designer place is its default, kept before loadpage first moves it.
        If TaxInvoiceDefaultPos.IsEmpty Then TaxInvoiceDefaultPos = TaxInvoiceDisplayLabel.Location
        loadpage()
    End Sub

    Public Sub loadpage()
        On Error Resume Next
        ' The picture box arrays are filled again on every call, so they always point at the
        ' form's current controls.
        LOADHEAD()
        Pay1Boxes(0) = Pay1Box1
        Pay1Boxes(1) = Pay1Box2
        Pay1Boxes(2) = Pay1Box3
        Pay2Boxes(0) = Pay2Box1
        Pay2Boxes(1) = Pay2Box2
        Pay2Boxes(2) = Pay2Box3
        Pay3Boxes(0) = Pay3Box1
        Pay3Boxes(1) = Pay3Box2
        Pay3Boxes(2) = Pay3Box3
        Pay4Boxes(0) = Pay4Box1
        Pay4Boxes(1) = Pay4Box2
        Pay4Boxes(2) = Pay4Box3
        ' A payment picture is loaded only if its file exists under NetPath. Otherwise its stored
        ' file name is cleared, so the missing file is not looked up again.
        If File.Exists(Trim(NetPath & HEAD0(PAY1PIC).textdata0)) Then
            Dim oldPic As Image = Pay1PicBox.BackgroundImage
            Pay1PicBox.BackgroundImage = New Bitmap(NetPath & Trim(HEAD0(PAY1PIC).textdata0))
            DisposeReplaced(oldPic, Pay1PicBox.BackgroundImage)
        Else
            HEAD0(PAY1PIC).textdata0 = ""
        End If
        If File.Exists(Trim(NetPath & HEAD0(PAY2PIC).textdata0)) Then
            Dim oldPic As Image = Pay2PicBox.BackgroundImage
            Pay2PicBox.BackgroundImage = New Bitmap(NetPath & Trim(HEAD0(PAY2PIC).textdata0))
            DisposeReplaced(oldPic, Pay2PicBox.BackgroundImage)
        Else
            HEAD0(PAY2PIC).textdata0 = ""
        End If
        If File.Exists(Trim(NetPath & HEAD0(PAY3PIC).textdata0)) Then
            Dim oldPic As Image = Pay3PicBox.BackgroundImage
            Pay3PicBox.BackgroundImage = New Bitmap(Trim(NetPath & HEAD0(PAY3PIC).textdata0))
            DisposeReplaced(oldPic, Pay3PicBox.BackgroundImage)
        Else
            HEAD0(PAY3PIC).textdata0 = ""
        End If
        If File.Exists(Trim(NetPath & HEAD0(16).textdata0)) Then
            Dim oldPic As Image = Pay4PicBox.BackgroundImage
            Pay4PicBox.BackgroundImage = New Bitmap(Trim(NetPath & HEAD0(16).textdata0))
            DisposeReplaced(oldPic, Pay4PicBox.BackgroundImage)
        Else
            HEAD0(16).textdata0 = ""
        End If
        Dim allBlank As Boolean
        Dim index, logoHeight, logoLeft As Integer
        Dim logoTop As Integer = CInt(Val(Trim(HEAD0(LOGO).toppos0)))
        logoLeft = CInt(Val(Trim(HEAD0(LOGO).leftpos0)))
        ' A top or left of zero or less, which includes a blank field, falls back to 20 and is
        ' written back to the record.
        If Not logoTop > 0 Then
            logoTop = 20
            HEAD0(LOGO).toppos0 = "20"
        End If
        If Not logoLeft > 0 Then
            logoLeft = 20
            HEAD0(LOGO).leftpos0 = "20"
        End If
        Dim logoWidth As Integer = CInt(Val(Trim(HEAD0(LOGO).width0)))
        logoHeight = CInt(Val(Trim(HEAD0(LOGO).height0)))
        If logoWidth < PAY2TEXT Then
            logoWidth = 50
            HEAD0(LOGO).width0 = "50"
        End If
        If logoHeight < PAY2TEXT Then
            logoHeight = 50
            HEAD0(LOGO).height0 = "50"
        End If
        If logoTop + logoHeight < DisplayPanel.Height - PAY2TEXT Then
            logoHeight = DisplayPanel.Height - logoTop - PAY2TEXT
        End If
        If logoLeft + logoWidth < DisplayPanel.Width - PAY2TEXT Then
            logoWidth = DisplayPanel.Width - logoLeft - PAY2TEXT
        End If
        LogoImagePanel.Visible = True
        ' A missing logo file is replaced by white.jpg, so the logo panel still gets an image.
        If Not File.Exists(NetPath & Trim(HEAD0(LOGO).textdata0)) Then
            HEAD0(LOGO).textdata0 = "white.jpg"
        End If
        On Error Resume Next
        ' The old logo is kept so it can be disposed once the panel and the thumbnail both show
        ' the new bitmap.
        Dim oldLogo As Image = LogoImage
        LogoImage = New Bitmap(NetPath & Trim(HEAD0(LOGO).textdata0))
        LogoImagePanel.BackgroundImage = LogoImage
        LogoPicThumb.BackgroundImage = LogoImage
        DisposeReplaced(oldLogo, LogoImage)
        allBlank = True
        ' Checks every text entry from 1 to PAY4TEXT, notes whether all of them are blank, and
        ' fills in any empty style or position fields. Str puts a leading space before a positive
        ' number, which is why each result goes through Trim.
        For index = 1 To PAY4TEXT
            If Trim(HEAD0(index).textdata0) <> "" Then
                allBlank = False
            End If
            If Val(Trim(HEAD0(index).sizenum0)) < 6 And index < 9 Then
                HEAD0(index).sizenum0 = Trim(Str(PAY2TEXT))
            End If
            ' Entries from 9 upward are held to 6 to 12 points. A stored size of 4 for entry 10
            ' becomes 8, and a size above 12 becomes PAY4TEXT.
            If Val(Trim(HEAD0(index).sizenum0)) < 6 And index >= 9 Then
                HEAD0(index).sizenum0 = Trim(Str(8))
            End If
            If Val(Trim(HEAD0(index).sizenum0)) > 12 And index >= 9 Then
                HEAD0(index).sizenum0 = Trim(Str(PAY4TEXT))
            End If
            If Trim(HEAD0(index).colorname0) = "" Then
                HEAD0(index).colorname0 = "Black"
            End If
            If Trim(HEAD0(index).fontname0) = "" Then
                HEAD0(index).fontname0 = "Times New Roman"
            End If
            If Trim(HEAD0(index).boldtype0) = "" Then
                HEAD0(index).boldtype0 = "0"
            End If
            If Trim(HEAD0(index).ittype0) = "" Then
                HEAD0(index).ittype0 = "0"
            End If
            If Trim(HEAD0(index).underline0) = "" Then
                HEAD0(index).underline0 = "0"
            End If
            If Trim(HEAD0(index).toppos0) = "" Then
                ' A missing top places each entry PAY3PIC pixels below the one before it, starting
                ' 20 pixels down.
                HEAD0(index).toppos0 = Trim(Str(index * PAY3PIC + 20))
            End If
            If Trim(HEAD0(index).leftpos0) = "" Then
                ' A missing left puts the entry 100 pixels left of the panel's centre. With an
                ' 800-pixel-wide DisplayPanel this is 300.
                HEAD0(index).leftpos0 = Trim(Str(DisplayPanel.Width / 2 - 100))
            End If
        Next
        ' Placeholder text is filled in only when all the entries are empty, so a letterhead that
        ' has been partly filled keeps its own text.
        If allBlank Then
            HEAD0(1).textdata0 = "Business Name"
            HEAD0(2).textdata0 = "Street Address"
            HEAD0(3).textdata0 = "City  STATE   Postcode"
            HEAD0(4).textdata0 = "Phone Number"
            HEAD0(5).textdata0 = "Australian Business Number"
            HEAD0(6).textdata0 = "youremail@home.com"
            HEAD0(7).textdata0 = "   "
            HEAD0(8).textdata0 = "   "
        End If
        Dim nameWidth As Integer
        Dim nameHeight As Integer = CInt(Val(Trim(HEAD0(1).height0)))
        nameWidth = CInt(Val(Trim(HEAD0(1).width0)))
        ' Entry 1's height and width fields hold the tax invoice box position. If that position
        ' would put the box outside the panel, it goes back to the designer position saved in
        ' TaxInvoiceDefaultPos.
        If Not (nameHeight > PAY2TEXT And nameHeight < DisplayPanel.Height - TaxInvoiceDisplayLabel.Height - PAY2TEXT) Then
            HEAD0(1).height0 = Trim(Str(TaxInvoiceDefaultPos.Y))
        End If
        If Not (nameWidth > PAY2TEXT And nameWidth < DisplayPanel.Width - TaxInvoiceDisplayLabel.Width - PAY2TEXT) Then
            HEAD0(1).width0 = Trim(Str(TaxInvoiceDefaultPos.X))
        End If
        ' The logo record's underline flag controls whether UnderlineLabel is shown. A value of 1
        ' shows it and anything else hides it.
        If Val(HEAD0(LOGO).underline0) = 1 Then
            UnderlineLabel.Visible = True
        Else
            UnderlineLabel.Visible = False
        End If
        LoadValues()
    End Sub

    ''' <summary>
    ''' Saves everything, starts menu.exe, and then ends the process with End, so no closing events
    ''' run after Application.Exit.
    ''' </summary>
    Private Sub SaveBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveBut.Click
        SaveAll(1)
        NameBox.Focus()
        Me.Cursor = Cursors.AppStarting
        loadprogram("menu.exe", 0, 0)
        Application.Exit()
        End

    End Sub

    ''' <summary>
    ''' One handler serves all twelve font buttons. ChangeFont works out from the sender which text
    ''' entry to change.
    ''' </summary>
    Private Sub NameFontBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pay4FontBut.Click, Pay3FontBut.Click, Pay2FontBut.Click, Pay1FontBut.Click, CityFontBut.Click, AddressFontBut.Click, PhoneFontBut.Click, EmailFontBut.Click, ABNFontBut.Click, Spare2FontBut.Click, Spare1FontBut.Click, NameFontBut.Click
        ChangeFont(sender)
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        ' Focus is moved to NameBox before minimising, as the save and exit handlers also do.
        NameBox.Focus()
        WindowState = FormWindowState.Minimized

    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click, ExitBut.Click
        NameBox.Focus()
        Dim response As Short
        Dim Msg = "Would you like to SAVE your work?"    ' Define message.
        Dim Ans = vbYesNoCancel    ' Define buttons.
        ' Yes saves and then exits, No exits without saving, and Cancel does nothing, so the
        ' designer stays open.
        response = MsgBox(Msg, Ans, "Exit")     ' Display message.
        If response = vbYes Then  ' User chose Yes.
            SaveAll(1)
        End If
        If response = vbCancel Then  ' User chose Cancel.
        Else   ' User chose No.
            Me.Cursor = Cursors.AppStarting
            loadprogram("menu.exe", 0, 0)
            ' DoEvents lets pending window messages run, such as the cursor change, before the
            ' application shuts down.
            Application.DoEvents()
            Application.Exit()
            End


        End If


    End Sub


    Private Sub LogoScaleBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoScaleBut.Click
        On Error Resume Next
        If Not LogoImage Is Nothing Then
            ' The factor starts as the ratio of the image height to the panel height, so the width
            ' set in the loop matches the image's shape at the current panel height. A 400×200
            ' image in a 100-pixel-high panel gives a factor of 2 and a width of 200.
            Dim ResizeFactor As Double = LogoImage.Height / LogoImagePanel.Height
            Dim KeepResizing As Boolean = False
            Do
                KeepResizing = False
                LogoImagePanel.Width = LogoImage.Width / ResizeFactor
                If LogoImagePanel.Height > DisplayPanel.Height Then
                    ' When the panel is taller than DisplayPanel, the factor grows by the excess
                    ' ratio, the height is clamped, and the loop recomputes the width from the new
                    ' factor.
                    ResizeFactor *= LogoImagePanel.Height / DisplayPanel.Height
                    LogoImagePanel.Height = DisplayPanel.Height
                    KeepResizing = True
                    GoTo LoopExit
                End If
                If LogoImagePanel.Width > DisplayPanel.Width Then
                    ' When the panel is too wide, the factor grows by the width ratio, so on the
                    ' next pass the width comes out equal to DisplayPanel's width. In the example
                    ' above, a display 150 pixels wide gives a factor of 2 × 200/150 ≈ 2.67 and a
                    ' width of 150.
                    ResizeFactor *= LogoImagePanel.Width / DisplayPanel.Width
                    KeepResizing = True
                    GoTo LoopExit
                End If

LoopExit:
            Loop While KeepResizing

            ' After resizing, the panel is moved up or left so that it ends inside DisplayPanel.
            ' UpdateRecords then runs with the panel's new size and place.
            If (LogoImagePanel.Top + LogoImagePanel.Height) > DisplayPanel.Height Then
                LogoImagePanel.Top = (DisplayPanel.Height - LogoImagePanel.Height)
            End If
            If (LogoImagePanel.Left + LogoImagePanel.Width) > DisplayPanel.Width Then
                LogoImagePanel.Left = (DisplayPanel.Width - LogoImagePanel.Width)
            End If
            UpdateRecords()
        End If
    End Sub

    Private Sub DisposeReplaced(ByVal oldImage As Image, ByVal newImage As Image)
        ' The old image is disposed only when it exists and is a different object from the one now
        ' shown, so an image that is still displayed is never disposed.
        If oldImage IsNot Nothing AndAlso oldImage IsNot newImage Then
            oldImage.Dispose()
        End If
    End Sub

End Class
