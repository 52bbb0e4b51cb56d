' Lays out, edits and prints a letterhead whose settings live in the shared HEAD0 record array.
' Records 1 to 8 hold the text lines, 9 and PAY2TEXT to PAY4TEXT hold payment-option text, PAY1PIC
' to PAY3PIC and 16 hold payment-picture flags, and LOGO holds the logo geometry. LoadValues
' copies the records into the form's boxes, labels, logo panel and check boxes, and UpdateRecords
' and SavePayText copy the form back, so edits reach HEAD0 only when those run. GetRecordNum,
' GetDisplayLabel and GetTextBox translate between controls and record numbers for the other
' methods. Numbers and flags are kept as strings and read back with Val or by comparing with "1".
Partial Public Class Letterhead
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the logo, the eight text lines and any enabled payment options onto the print target
    ''' e, which is passed unchanged to the Printing calls.
    ''' </summary>
    Private Sub PrintLetterhead(ByVal e As Object)
        Dim j As Integer
        Dim thestring As String
        Dim leftpos As Integer
        Dim toppos As Integer
        Dim width As Integer
        Dim height As Integer

        'print logo picture
        leftpos = Val(Trim(HEAD0(LOGO).leftpos0))
        toppos = Val(Trim(HEAD0(LOGO).toppos0))
        width = Val(Trim(HEAD0(LOGO).width0))
        height = Val(Trim(HEAD0(LOGO).height0))
        Printing.
            PrintImage(e, LogoImage, leftpos, toppos, width, height)

        ' Every Printing font property is set before each PrintText call because those properties
        ' are shared and would otherwise carry over from the previous record.
        For j = 1 To 8
            Printing.
                PFontName = Trim(HEAD0(j).fontname0)
            Printing.
                PFontSize = Val(Trim(HEAD0(j).sizenum0))
            Printing.
                PFontBold = Val(Trim(HEAD0(j).boldtype0)) = 1
            Printing.
                PFontItalic = Val(Trim(HEAD0(j).ittype0)) = 1
            Printing.
                PFontUnderline = Val(Trim(HEAD0(j).underline0)) = 1
            Printing.
                PForeColor = Drawing.Color.FromName(Trim(HEAD0(j).colorname0))
            thestring = Trim(HEAD0(j).textdata0)
            Printing.
                PrintText(e, thestring, Val(HEAD0(j).leftpos0), Val(HEAD0(j).toppos0), True)
        Next j
        ' Restores black so that later printing does not inherit the last record's colour.
        Printing.
            PForeColor = Color.Black

        ' The underline option is kept in the LOGO record's underline0 field, as LoadValues shows.
        If UnderlineCheck.Checked Then
            Printing.PrintLine(e, PAY2TEXT, 200, 777, 200)
        End If

        ' Payment options print only when PAYOPT is 6. Each one prints when its picture record's
        ' boldtype0 flag is "1", in a two-column grid: the left column at 60 and the right at 420,
        ' with rows at 960 and 1030.
        If PAYOPT = 6 Then

            thestring = Trim(HEAD0(PAY1PIC).boldtype0)
            If thestring = "1" Then
                PrintPaymentOption(e, 9, 60, 960)
            End If

            thestring = Trim(HEAD0(PAY2PIC).boldtype0)
            If thestring = "1" Then
                PrintPaymentOption(e, PAY2TEXT, 60, 1030)
            End If

            thestring = Trim(HEAD0(PAY3PIC).boldtype0)
            If thestring = "1" Then
                PrintPaymentOption(e, PAY3TEXT, 420, 960)
            End If

            ' Record 16 is the fourth picture-flag record. It is written as a literal number here
            ' and also in LoadValues, UpdateRecords and GetRecordNum.
            thestring = Trim(HEAD0(16).boldtype0)
            If thestring = "1" Then
                PrintPaymentOption(e, PAY4TEXT, 420, 1030)
            End If
        End If

        pageNum = 0
    End Sub

    Private Sub PrintPaymentOption(ByVal e As Object, ByVal rcnum As Integer, ByVal leftpos As Integer, ByVal toppos As Integer)
        ' Accepts text or picture record numbers from 9 to 16. Picture numbers above PAY4TEXT are
        ' shifted down by 4 to their text record, so 16 becomes 12.
        If rcnum < 9 Or rcnum > 16 Then Exit Sub
        If rcnum > PAY4TEXT Then rcnum = rcnum - 4
        Dim paytext() As String = SplitPayText(rcnum)
        Dim theimage As Image
        Dim ratio As Integer
        ' Index 0 of SplitPayText's array is unused. The three 33-character lines are joined with
        ' line breaks into one printed block.
        Dim thestring As String = paytext(1) + vbCrLf + paytext(2) + vbCrLf + paytext(3)

        'Load the image
        Select Case rcnum
            Case 9
                theimage = Pay1PicBox.BackgroundImage
            Case 10
                theimage = Pay2PicBox.BackgroundImage
            Case 11
                theimage = Pay3PicBox.BackgroundImage
            Case 12
                theimage = Pay4PicBox.BackgroundImage
            Case Else
                Exit Sub
        End Select

        ' print the payment text
        Printing.PFontName = Trim(HEAD0(rcnum).fontname0)
        Printing.PFontSize = Val(Trim(HEAD0(rcnum).sizenum0))
        Printing.PFontBold = Val(Trim(HEAD0(rcnum).boldtype0)) = 1
        Printing.PFontItalic = Val(Trim(HEAD0(rcnum).ittype0)) = 1
        Printing.PFontUnderline = Val(Trim(HEAD0(rcnum).underline0)) = 1
        Printing.PForeColor = Drawing.Color.FromName(Trim(HEAD0(rcnum).colorname0))
        ' The text is offset 70 to the right so that it sits beside the image, which is at most 50
        ' wide and is drawn at leftpos.
        Printing.PrintText(e, thestring, leftpos + 70, toppos, True)

        ' print the payment image
        On Error Resume Next
        ' Scales the image to fit a 50 by 50 box with its longer side at 50. ratio is an Integer,
        ' so the quotient is rounded: a 200 by 100 image gives ratio 2 and prints 50 by 25, and
        ' 150 by 100 gives 1.5, which rounds to 2 and also prints 50 by 25.
        If theimage.Height >= theimage.Width Then
            ratio = theimage.Height / theimage.Width
            Printing.PrintImage(e, theimage, leftpos, toppos, 50 / ratio, 50)
        Else
            ratio = theimage.Width / theimage.Height
            Printing.PrintImage(e, theimage, leftpos, toppos, 50, 50 / ratio)
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from HEAD0. It is the reverse of UpdateRecords plus SavePayText, so a field
    ''' added here needs a matching write there.
    ''' </summary>
    Public Sub LoadValues()
        NameBox.Text = Trim(HEAD0(1).textdata0)
        AddressBox.Text = Trim(HEAD0(2).textdata0)
        CityBox.Text = Trim(HEAD0(3).textdata0)
        PhoneBox.Text = Trim(HEAD0(4).textdata0)
        ABNBox.Text = Trim(HEAD0(5).textdata0)
        EmailBox.Text = Trim(HEAD0(6).textdata0)
        Spare1Box.Text = Trim(HEAD0(7).textdata0)
        Spare2Box.Text = Trim(HEAD0(8).textdata0)
        ' These first payment boxes are set again below from SplitPayText, which keeps only the
        ' first 33 characters of each record.
        Pay1Box1.Text = Trim(HEAD0(9).textdata0)
        Pay2Box1.Text = Trim(HEAD0(PAY2TEXT).textdata0)
        Pay3Box1.Text = Trim(HEAD0(PAY3TEXT).textdata0)
        Pay4Box1.Text = Trim(HEAD0(PAY4TEXT).textdata0)

        ' UpdateLabel finds each label's record through GetRecordNum, so every label passed here
        ' must be mapped there.
        UpdateLabel(NameDisplayLabel)
        UpdateLabel(AddressDisplayLabel)
        UpdateLabel(CityDisplayLabel)
        UpdateLabel(PhoneDisplayLabel)
        UpdateLabel(ABNDisplayLabel)
        UpdateLabel(EmailDisplayLabel)
        UpdateLabel(Spare1Displaylabel)
        UpdateLabel(Spare2DisplayLabel)


        ' The tax invoice label has no record of its own. Its top is kept in record 1's height0
        ' field and its left in width0.
        TaxInvoiceDisplayLabel.Top = Val(HEAD0(1).height0)
        TaxInvoiceDisplayLabel.Left = Val(HEAD0(1).width0)


        LogoImagePanel.Top = Val(Trim(HEAD0(LOGO).toppos0))
        LogoImagePanel.Left = Val(Trim(HEAD0(LOGO).leftpos0))
        LogoImagePanel.Width = Val(Trim(HEAD0(LOGO).width0))
        LogoImagePanel.Height = Val(Trim(HEAD0(LOGO).height0))
        LogoImagePanel.BackgroundImage = LogoImage
        ' Payment picture flags are stored as "1" or "0" in the boldtype0 field of the picture
        ' records, not as a font style.
        Pay1Check.Checked = Trim(HEAD0(PAY1PIC).boldtype0) = "1"
        Pay2Check.Checked = Trim(HEAD0(PAY2PIC).boldtype0) = "1"
        Pay3Check.Checked = Trim(HEAD0(PAY3PIC).boldtype0) = "1"
        Pay4Check.Checked = Trim(HEAD0(16).boldtype0) = "1"


        Dim paytext() As String = SplitPayText(9)
        Pay1Box1.Text = paytext(1)
        Pay1Box2.Text = paytext(2)
        Pay1Box3.Text = paytext(3)

        paytext = SplitPayText(PAY2TEXT)
        Pay2Box1.Text = paytext(1)
        Pay2Box2.Text = paytext(2)
        Pay2Box3.Text = paytext(3)

        paytext = SplitPayText(PAY3TEXT)
        Pay3Box1.Text = paytext(1)
        Pay3Box2.Text = paytext(2)
        Pay3Box3.Text = paytext(3)

        paytext = SplitPayText(PAY4TEXT)
        Pay4Box1.Text = paytext(1)
        Pay4Box2.Text = paytext(2)
        Pay4Box3.Text = paytext(3)


        ' The LOGO record's boldtype0 and underline0 fields carry the print-align and underline
        ' options.
        PrintAlignCheck.Checked = Trim(HEAD0(LOGO).boldtype0) = "1"
        UnderlineCheck.Checked = Trim(HEAD0(LOGO).underline0) = "1"

    End Sub

    ''' <summary>
    ''' Copies the form back into HEAD0. Text records 1 to 8 take everything from their display
    ''' label and text box. Strings get a trailing space, and positions are written with Str, which
    ''' adds a leading space for non-negative values; readers undo both with Trim or Val.
    ''' </summary>
    Private Sub UpdateRecords()
        Dim rcnum As Integer
        Dim thelabel As Label
        Dim thetextbox As TextBox
        For rcnum = 1 To 8
            thelabel = GetDisplayLabel(rcnum)
            thetextbox = GetTextBox(rcnum)
            HEAD0(rcnum).textdata0 = thetextbox.Text + " "
            HEAD0(rcnum).fontname0 = thelabel.Font.Name + " "
            ' Font size is rounded to a whole number, so 9.75 is stored as "10".
            HEAD0(rcnum).sizenum0 = Format((Val(thelabel.Font.Size)), "0")
            HEAD0(rcnum).colorname0 = thelabel.ForeColor.Name + " "
            If thelabel.Font.Bold Then
                HEAD0(rcnum).boldtype0 = "1"
            Else
                HEAD0(rcnum).boldtype0 = "0"
            End If
            If thelabel.Font.Italic Then
                HEAD0(rcnum).ittype0 = "1"
            Else
                HEAD0(rcnum).ittype0 = "0"
            End If
            If thelabel.Font.Underline Then
                HEAD0(rcnum).underline0 = "1"
            Else
                HEAD0(rcnum).underline0 = "0"
            End If
            HEAD0(rcnum).leftpos0 = Str(thelabel.Left)
            HEAD0(rcnum).toppos0 = Str(thelabel.Top)
        Next

        ' Payment records take only their first line box here, which replaces any three-line text
        ' written by SavePayText. SavePayText has to run after this for the second and third lines
        ' to be kept.
        For rcnum = 9 To PAY4TEXT
            thetextbox = GetTextBox(rcnum)
            HEAD0(rcnum).textdata0 = thetextbox.Text + " "
        Next

        ' The check boxes become "1" or "0" flags in the picture records' boldtype0 fields, the
        ' form PrintLetterhead and LoadValues read.
        If Pay1Check.Checked Then
            HEAD0(PAY1PIC).boldtype0 = "1"
        Else
            HEAD0(PAY1PIC).boldtype0 = "0"
        End If
        If Pay2Check.Checked Then
            HEAD0(PAY2PIC).boldtype0 = "1"
        Else
            HEAD0(PAY2PIC).boldtype0 = "0"
        End If
        If Pay3Check.Checked Then
            HEAD0(PAY3PIC).boldtype0 = "1"
        Else
            HEAD0(PAY3PIC).boldtype0 = "0"
        End If
        If Pay4Check.Checked Then
            HEAD0(16).boldtype0 = "1"
        Else
            HEAD0(16).boldtype0 = "0"
        End If

        ' Logo geometry is stored trimmed, unlike the label positions above.
        HEAD0(LOGO).toppos0 = Trim(Str(LogoImagePanel.Top))
        HEAD0(LOGO).leftpos0 = Trim(Str(LogoImagePanel.Left))
        HEAD0(LOGO).height0 = Trim(Str(LogoImagePanel.Height))
        HEAD0(LOGO).width0 = Trim(Str(LogoImagePanel.Width))


        ' The tax invoice label's position reuses record 1's width0 and height0 fields, matching
        ' LoadValues.
        HEAD0(1).width0 = Trim(Str(TaxInvoiceDisplayLabel.Left))
        HEAD0(1).height0 = Trim(Str(TaxInvoiceDisplayLabel.Top))

    End Sub

    ''' <summary>
    ''' Opens the font dialog for the record behind the clicked control, preloaded with that
    ''' record's font and colour.
    ''' </summary>
    Private Sub ChangeFont(ByVal sender As Object)
        On Error Resume Next

        Dim thelabel As Label = Nothing
        Dim rcnum As Integer = -1

        rcnum = GetRecordNum(sender)
        If rcnum = -1 Then Exit Sub

        thelabel = GetDisplayLabel(rcnum)

        FontDialog1.Font = GetFontFromRecord(rcnum)
        FontDialog1.Color = Drawing.Color.FromName(Trim(HEAD0(rcnum).colorname0))
        FontDialog1.ShowDialog()
        Me.BringToFront()

        ' for static labels change the font immediatley in the main form
        If rcnum <= 8 Then
            Dim thedisplaylabel As Label = GetDisplayLabel(rcnum)
            thedisplaylabel.ForeColor = FontDialog1.Color
            thedisplaylabel.Font = FontDialog1.Font
        End If

        If rcnum >= 9 Then
            SetFontInRecord(FontDialog1.Font, FontDialog1.Color, rcnum)
        End If
        UpdateRecords()

    End Sub

    ''' <summary>
    ''' Builds a Font from a record. A size of 0, from an empty or non-numeric field, falls back to
    ''' PAY4TEXT, and the size is then clamped to 4 to 72, so "100" gives 72 and "2" gives 4. An
    ''' empty font name is replaced with Times New Roman in the record itself.
    ''' </summary>
    Private Function GetFontFromRecord(ByVal rcnum As Integer) As Font
        Dim thestyle As FontStyle
        Dim theSize As Integer
        Dim thefont As Font

        On Error Resume Next

        theSize = Val(Trim(HEAD0(rcnum).sizenum0))
        If theSize = 0 Then theSize = PAY4TEXT
        If theSize < 4 Then theSize = 4
        If theSize > 72 Then theSize = 72
        If Trim(HEAD0(rcnum).fontname0) = "" Then HEAD0(rcnum).fontname0 = Trim("Times New Roman")

        thestyle = FontStyle.Regular
        If (HEAD0(rcnum).boldtype0 = "1") Then thestyle = thestyle Or FontStyle.Bold
        If (HEAD0(rcnum).ittype0 = "1") Then thestyle = thestyle Or FontStyle.Italic
        If (HEAD0(rcnum).underline0 = "1") Then thestyle = thestyle Or FontStyle.Underline
        thefont = New Font(Trim(HEAD0(rcnum).fontname0), theSize, thestyle)
        Return (thefont)
    End Function

    ''' <summary>
    ''' Writes a chosen font and colour into a record in the same string form UpdateRecords uses,
    ''' but without the trailing spaces.
    ''' </summary>
    Private Sub SetFontInRecord(ByVal thefont As Font, ByVal fontcolor As Drawing.Color, ByVal rcnum As Integer)
        HEAD0(rcnum).fontname0 = Trim(thefont.Name)
        HEAD0(rcnum).sizenum0 = Format((Val(thefont.Size)), "0")
        HEAD0(rcnum).colorname0 = Trim(fontcolor.Name)
        If thefont.Bold Then
            HEAD0(rcnum).boldtype0 = "1"
        Else
            HEAD0(rcnum).boldtype0 = "0"
        End If
        If thefont.Italic Then
            HEAD0(rcnum).ittype0 = "1"
        Else
            HEAD0(rcnum).ittype0 = "0"
        End If
        If thefont.Underline Then
            HEAD0(rcnum).underline0 = "1"
        Else
            HEAD0(rcnum).underline0 = "0"
        End If
    End Sub

    ''' <summary>
    ''' Places and styles a display label from its record. A stored position of 0 means unset: the
    ''' label goes to half the panel width, with its top at PAY2TEXT plus 20 per record, so record 3
    ''' gets PAY2TEXT + 60.
    ''' </summary>
    Private Sub UpdateLabel(ByVal sender As Label)
        Dim rcnum As Integer = GetRecordNum(sender)
        sender.Left = Val(HEAD0(rcnum).leftpos0)
        sender.Top = Val(HEAD0(rcnum).toppos0)
        If Val(HEAD0(rcnum).leftpos0) = 0 Then sender.Left = DisplayPanel.Width / 2
        If Val(HEAD0(rcnum).toppos0) = 0 Then sender.Top = PAY2TEXT + 20 * rcnum
        sender.Text = Trim(HEAD0(rcnum).textdata0)
        sender.Font = GetFontFromRecord(rcnum)
        sender.ForeColor = Drawing.Color.FromName(Trim(HEAD0(rcnum).colorname0))
        ' A non-blank business name is also copied to biznamelabel.
        If sender.Equals(NameDisplayLabel) And Trim(NameDisplayLabel.Text) <> "" Then
            biznamelabel.Text = NameDisplayLabel.Text
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick an image for the control that raised the event. The rcnum argument is
    ''' replaced by the result of GetRecordNum.
    ''' </summary>
    Public Sub SetPictureBoxImage(ByVal sender As Object, ByVal rcnum As Integer)
        Dim FileSpec As String
        Dim extrapath As String
        Dim thePicture As Bitmap
        Dim origname As String

        ' Errors are passed over from here, so a failed copy or image load does not raise.
        On Error Resume Next
        FileSpec = CurDir() & "/"
        rcnum = GetRecordNum(sender)
        If rcnum = -1 Then Exit Sub

        ' A record with no stored name opens the dialog in the current directory. Otherwise the
        ' stored file name is preselected in that directory.
        If Trim(HEAD0(rcnum).textdata0) = "" Or Asc(HEAD0(rcnum).textdata0) = 0 Then

            ' this record has no image. Using File dialog set initial directory
            OpenFileDialog1.InitialDirectory = FileSpec
        Else
            ' work out whether a path is needed ot make the file
            ' the preset one
            extrapath = FileSpec & Trim(HEAD0(rcnum).textdata0)
            OpenFileDialog1.FileName = extrapath
        End If

        OpenFileDialog1.Filter =
           "All Image Files (*.bmp *.jpg *.gif *.wmf *.ico)|*.bmp;*.gif;*.jpg;*.wmf;*.ico|" +
           "GIF (*.gif)|*.gif|JPG (*jpg)|*.jpg;*.jpeg|WMF (*.wmf)|*.wmf|" +
           "Icon (*.ico)|*.ico"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Me.BringToFront()

        origname = OpenFileDialog1.FileName
        ChDir(FileSpec)
        ' The chosen file is copied into NetPath under its own name, and only that name is kept in
        ' the record, so the image is later found by name alone.
        FileCopy(origname, NetPath & IO.Path.GetFileName(origname))

        If Not origname.Length = 0 And OpenFileDialog1.CheckFileExists And
                                        Not rcnum = -1 Then
            ' sender is late-bound here, so it must be a control that exposes a BackgroundImage
            ' property.
            thePicture = New Bitmap(origname)
            sender.backgroundImage = thePicture
            HEAD0(rcnum).textdata0 =
            IO.Path.GetFileName(origname)

        Else
            If OpenFileDialog1.CheckFileExists = False Then
                MsgBox("The image you have chosen does not exist, please choose again.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps any control tied to a record to that record's number; the tax invoice label shares
    ''' record 1 with the name. It returns -1 for unknown controls, which ChangeFont and
    ''' SetPictureBoxImage check but UpdateLabel does not.
    ''' </summary>
    Private Function GetRecordNum(ByVal s As Object) As Integer
        If s.Equals(NameDisplayLabel) Or s.Equals(NameFontBut) Or
            s.Equals(NameBox) Or s.Equals(TaxInvoiceDisplayLabel) Then Return 1
        If s.Equals(AddressDisplayLabel) Or s.Equals(AddressFontBut) Or
            s.Equals(AddressBox) Then Return 2
        If s.Equals(CityDisplayLabel) Or s.Equals(CityFontBut) Or
            s.Equals(CityBox) Then Return 3
        If s.Equals(PhoneDisplayLabel) Or s.Equals(PhoneFontBut) Or
            s.Equals(PhoneBox) Then Return 4
        If s.Equals(ABNDisplayLabel) Or s.Equals(ABNFontBut) Or
            s.Equals(ABNBox) Then Return 5
        If s.Equals(EmailDisplayLabel) Or s.Equals(EmailFontBut) Or
            s.Equals(EmailBox) Then Return 6
        If s.Equals(Spare1Displaylabel) Or s.Equals(Spare1FontBut) Or
            s.Equals(Spare1Box) Then Return 7
        If s.Equals(Spare2DisplayLabel) Or s.Equals(Spare2FontBut) Or
            s.Equals(Spare2Box) Then Return 8
        If s.Equals(Pay1Box1) Or s.Equals(Pay1FontBut) Then Return 9
        If s.Equals(Pay2Box1) Or s.Equals(Pay2FontBut) Then Return PAY2TEXT
        If s.Equals(Pay3Box1) Or s.Equals(Pay3FontBut) Then Return PAY3TEXT
        If s.Equals(Pay4Box1) Or s.Equals(Pay4FontBut) Then Return PAY4TEXT
        If s.Equals(Pay1ImageBut) Or s.Equals(Pay1PicBox) Or
            s.Equals(Pay1Check) Then Return PAY1PIC
        If s.Equals(Pay2ImageBut) Or s.Equals(Pay2PicBox) Or
            s.Equals(Pay2Check) Then Return PAY2PIC
        If s.Equals(Pay3ImageBut) Or s.Equals(Pay3PicBox) Or
            s.Equals(Pay3Check) Then Return PAY3PIC
        If s.Equals(Pay4ImageBut) Or s.Equals(Pay4PicBox) Or
            s.Equals(Pay4Check) Then Return 16
        If s.Equals(LogoImageBut) Or s.Equals(LogoScaleBut) Or
            s.Equals(LogoClearBut) Or s.Equals(LogoPicThumb) Or
            s.Equals(LogoImagePanel) Or s.Equals(logoResizeLabel) Then Return LOGO
        Return -1  ' doesn't match a label
    End Function

    ''' <summary>
    ''' Only records 1 to 8 have a display label; any other number gives Nothing.
    ''' </summary>
    Private Function GetDisplayLabel(ByVal rcnum As Integer) As Label
        Select Case rcnum
            Case 1
                Return NameDisplayLabel
            Case 2
                Return AddressDisplayLabel
            Case 3
                Return CityDisplayLabel
            Case 4
                Return PhoneDisplayLabel
            Case 5
                Return ABNDisplayLabel
            Case 6
                Return EmailDisplayLabel
            Case 7
                Return Spare1Displaylabel
            Case 8
                Return Spare2DisplayLabel
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Records 1 to 12 have a text box, and for payment records it is each option's first line box.
    ''' The loop in UpdateRecords up to PAY4TEXT depends on this mapping.
    ''' </summary>
    Private Function GetTextBox(ByVal rcnum As Integer) As TextBox
        Select Case rcnum
            Case 1
                Return NameBox
            Case 2
                Return AddressBox
            Case 3
                Return CityBox
            Case 4
                Return PhoneBox
            Case 5
                Return ABNBox
            Case 6
                Return EmailBox
            Case 7
                Return Spare1Box
            Case 8
                Return Spare2Box
            Case 9
                Return Pay1Box1
            Case 10
                Return Pay2Box1
            Case 11
                Return Pay3Box1
            Case 12
                Return Pay4Box1
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Packs each payment option's three line boxes into its record as fixed 33-character slots
    ''' plus a trailing space, the layout SplitPayText reads back.
    ''' </summary>
    Private Sub SavePayText()
        Dim tosave As String = GetStringToSave(Pay1Box1)
        tosave += GetStringToSave(Pay1Box2)
        tosave += GetStringToSave(Pay1Box3)
        HEAD0(9).textdata0 = tosave + " "
        tosave = GetStringToSave(Pay2Box1)
        tosave += GetStringToSave(Pay2Box2)
        tosave += GetStringToSave(Pay2Box3)
        HEAD0(PAY2TEXT).textdata0 = tosave + " "
        tosave = GetStringToSave(Pay3Box1)
        tosave += GetStringToSave(Pay3Box2)
        tosave += GetStringToSave(Pay3Box3)
        HEAD0(PAY3TEXT).textdata0 = tosave + " "
        tosave = GetStringToSave(Pay4Box1)
        tosave += GetStringToSave(Pay4Box2)
        tosave += GetStringToSave(Pay4Box3)
        HEAD0(PAY4TEXT).textdata0 = tosave + " "
    End Sub

    Private Function GetStringToSave(ByVal box As TextBox) As String
        If box Is Nothing Then Return Nothing
        Dim outstring As String = box.Text
        ' Pads to 33 characters so that each line starts at a fixed offset; "Bank" becomes "Bank"
        ' followed by 29 spaces.
        outstring += Space(33 - outstring.Length)
        Return outstring
    End Function

    ''' <summary>
    ''' Cuts a payment record into up to three 33-character lines at offsets 1, 34 and 67, trimming
    ''' each, and leaves index 0 unused. A 70-character record gives lines of 33, 33 and 4
    ''' characters before trimming, and an empty record gives three empty strings.
    ''' </summary>
    Private Function SplitPayText(ByVal rcnum As Integer) As String()
        Dim thestring As String = Trim(HEAD0(rcnum).textdata0)
        Dim outstring(3) As String
        If thestring.Length > 0 Then
            outstring(1) = Trim(Mid(thestring, 1, 33))
        Else
            outstring(1) = ""
        End If
        If thestring.Length > 33 Then
            outstring(2) = Trim(Mid(thestring, 34, 33))
        Else
            outstring(2) = ""
        End If
        If thestring.Length > 66 Then
            outstring(3) = Trim(Mid(thestring, 67, 33))
        Else
            outstring(3) = ""
        End If
        Return outstring
    End Function

End Class
