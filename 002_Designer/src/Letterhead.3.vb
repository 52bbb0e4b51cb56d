' Event handlers and print routines for a letterhead designer form that keeps up to four
' letterheads, one of them shown at a time. Text boxes, check boxes and image pickers write their
' values into the shared HEAD0 records, and the matching labels on DisplayPanel show the result.
' Labels and the logo are dragged across DisplayPanel through a shared drag state: MouseIsDown,
' SelectedObject and the grab offsets. Printing sets the shared doctype, K, pageNum and alignment
' values first, then sends PrintLetterhead either to a PrintDocument or to a document-export
' graphics wrapper for file output.
Imports System.IO.file
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports RareFind.DigitalDocumentCreation
Partial Public Class Letterhead
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts back a blank logo: the white resource goes into the working image, the large panel and
    ''' the thumbnail, the panel returns to 100x100 at (20,20), and the logo record's text is
    ''' emptied.
    ''' </summary>
    Private Sub LogoClearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoClearBut.Click
        LogoImage = My.Resources.white
        LogoImagePanel.BackgroundImage = LogoImage
        LogoPicThumb.BackgroundImage = LogoImage
        LogoImagePanel.Height = 100
        LogoImagePanel.Width = 100
        LogoImagePanel.Top = 20
        LogoImagePanel.Left = 20

        HEAD0(LOGO).textdata0 = ""
    End Sub
    ''' <summary>
    ''' The four head tabs share one pattern: a checked tab gets the pressed image and drops two
    ''' pixels (Top 7 to 9). Choosing a different head first saves the current one under the old
    ''' headnum, then switches the number and reloads the form. Choosing the head already shown
    ''' exits early, so nothing is saved or reloaded.
    ''' </summary>
    Private Sub headopt1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles headopt1.CheckedChanged

        If headopt1.Checked = True Then
            headopt1.BackgroundImage = My.Resources.inbut2
            headopt1.Top = 9
            If headnum = 1 Then Exit Sub
            If headnum <> 1 Then SaveAll(0)
            headnum = 1
            NameBox.Focus()
            loadpage()
        Else
            headopt1.BackgroundImage = My.Resources.butplp
            headopt1.Top = 7
        End If
    End Sub

    Private Sub headopt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles headopt2.CheckedChanged

        If headopt2.Checked = True Then
            headopt2.BackgroundImage = My.Resources.inbut2
            headopt2.Top = 9
            If headnum = 2 Then Exit Sub
            If headnum <> 2 Then SaveAll(0)
            headnum = 2
            NameBox.Focus()
            loadpage()
        Else
            headopt2.BackgroundImage = My.Resources.butplp
            headopt2.Top = 7
        End If
    End Sub

    Private Sub headopt3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles headopt3.CheckedChanged

        If headopt3.Checked = True Then
            headopt3.BackgroundImage = My.Resources.inbut2
            headopt3.Top = 9
            If headnum = 3 Then Exit Sub
            If headnum <> 3 Then SaveAll(0)
            headnum = 3
            NameBox.Focus()
            loadpage()
        Else
            headopt3.BackgroundImage = My.Resources.butplp
            headopt3.Top = 7
        End If
    End Sub

    Private Sub headopt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles headopt4.CheckedChanged

        If headopt4.Checked = True Then
            headopt4.BackgroundImage = My.Resources.inbut2
            headopt4.Top = 9
            If headnum = 4 Then Exit Sub
            If headnum <> 4 Then SaveAll(0)
            headnum = 4
            NameBox.Focus()
            loadpage()
        Else
            headopt4.BackgroundImage = My.Resources.butplp
            headopt4.Top = 7
        End If
    End Sub

    ''' <summary>
    ''' headnum is switched to the source head only while loadpage runs, so the source letterhead's
    ''' content fills the form. The original number is then restored. Val gives 0 for blank or
    ''' non-numeric input, so an entry like "x" or a cancelled box beeps and loads nothing.
    ''' </summary>
    Private Sub copyBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyBut.Click
        Dim origheadnum As Integer
        origheadnum = headnum
        headnum = Val(InputBox("Which letter head [1-4] would you like to Copy to No." & headnum, "COPY A LETTER HEAD"))
        NameBox.Focus()
        If headnum > 4 Or headnum < 1 Then
            Beep()
        Else
            loadpage()
        End If
        headnum = origheadnum
    End Sub

    Private Sub PinNumbersBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PinNumbersBut.Click
        NameBox.Focus()
        ' password is set to 1 before the dialog opens; the PIN dialog opens only if the password
        ' dialog leaves it non-zero.
        password = 1
        PasswordForm.ShowDialog()
        If password = 0 Then
            Exit Sub
        End If
        PINDialog.ShowDialog()
        Me.BringToFront()
    End Sub

    Private Sub HelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBut.Click
        NameBox.Focus()
        loadhelp("dzmain.htm")
    End Sub

    Private Sub PrintBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintBut.Click
        ' The letterhead is saved before printing, and doctype 1 makes both the print-page handler
        ' and the export loop draw through PrintLetterhead.
        NameBox.Focus()
        SaveAll(0)
        doctype = 1
        printtype()
        Me.Activate()
    End Sub
    ''' <summary>
    ''' A right-click on a display label opens the font choice of the font button that belongs to
    ''' the same field.
    ''' </summary>
    Private Sub NameDisplayLabel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NameDisplayLabel.MouseClick, AddressDisplayLabel.MouseClick, Spare2DisplayLabel.MouseClick, Spare1Displaylabel.MouseClick, EmailDisplayLabel.MouseClick, ABNDisplayLabel.MouseClick, PhoneDisplayLabel.MouseClick, CityDisplayLabel.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If sender.Equals(NameDisplayLabel) Then
                ChangeFont(NameFontBut)
            End If
            If sender.Equals(AddressDisplayLabel) Then
                ChangeFont(AddressFontBut)
            End If
            If sender.Equals(CityDisplayLabel) Then
                ChangeFont(CityFontBut)
            End If
            If sender.Equals(PhoneDisplayLabel) Then
                ChangeFont(PhoneFontBut)
            End If
            If sender.Equals(ABNDisplayLabel) Then
                ChangeFont(ABNFontBut)
            End If
            If sender.Equals(EmailDisplayLabel) Then
                ChangeFont(EmailFontBut)
            End If
            If sender.Equals(Spare1Displaylabel) Then
                ChangeFont(Spare1FontBut)
            End If
            If sender.Equals(Spare2DisplayLabel) Then
                ChangeFont(Spare2FontBut)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Once SetPictureBoxImage has updated the thumbnail, that image is copied into LogoImage and
    ''' the large logo panel, so both show the chosen picture.
    ''' </summary>
    Private Sub LogoPicThumb_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogoImageBut.Click, LogoPicThumb.DoubleClick
        SetPictureBoxImage(LogoPicThumb, LOGO)
        LogoImage = LogoPicThumb.BackgroundImage
        LogoImagePanel.BackgroundImage = LogoImage
    End Sub

    Private Sub Pay1PicBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pay1ImageBut.Click, Pay1PicBox.DoubleClick
        SetPictureBoxImage(Pay1PicBox, PAY1PIC)
    End Sub

    Private Sub Pay2PicBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pay2ImageBut.Click, Pay2PicBox.DoubleClick
        SetPictureBoxImage(Pay2PicBox, PAY2PIC)
    End Sub

    Private Sub Pay3PicBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pay3ImageBut.Click, Pay3PicBox.DoubleClick
        SetPictureBoxImage(Pay3PicBox, PAY3PIC)
    End Sub
    Private Sub Pay4PicBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pay4ImageBut.Click, Pay4PicBox.DoubleClick
        ' This picture box passes PAY2PIC + 2 as its record index to SetPictureBoxImage.
        SetPictureBoxImage(Pay4PicBox, PAY2PIC + 2)
    End Sub

    ''' <summary>
    ''' Starts a drag only with the left button and only if no drag is in progress.
    ''' offset_x/offset_y keep the grab point inside the control. All draggable items are disabled
    ''' so that later moves and the release reach DisplayPanel's handlers, which work in panel
    ''' coordinates.
    ''' </summary>
    Private Sub NameDisplayLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NameDisplayLabel.MouseDown, AddressDisplayLabel.MouseDown, Spare2DisplayLabel.MouseDown, Spare1Displaylabel.MouseDown, EmailDisplayLabel.MouseDown, ABNDisplayLabel.MouseDown, PhoneDisplayLabel.MouseDown, CityDisplayLabel.MouseDown, TaxInvoiceDisplayLabel.MouseDown, LogoImagePanel.MouseDown, logoResizeLabel.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And MouseIsDown = 0 Then
            sender.BackColor = Color.Yellow
            MouseIsDown = 1
            SelectedObject = sender
            offset_x = e.X
            offset_y = e.Y
            NameDisplayLabel.Enabled = False
            AddressDisplayLabel.Enabled = False
            CityDisplayLabel.Enabled = False
            PhoneDisplayLabel.Enabled = False
            EmailDisplayLabel.Enabled = False
            ABNDisplayLabel.Enabled = False
            Spare1Displaylabel.Enabled = False
            Spare2DisplayLabel.Enabled = False
            LogoImagePanel.Enabled = False
            logoResizeLabel.Enabled = False
            TaxInvoiceDisplayLabel.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Ends a drag. Besides the real button release, it is called with a Nothing event argument
    ''' from the mouse-leave and button-less-move paths; the argument is never read.
    ''' </summary>
    Private Sub DisplayPanel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisplayPanel.MouseUp
        Dim IDX As Integer

        If MouseIsDown = 1 Then
            MouseIsDown = 0
            If Not SelectedObject.Equals(TaxInvoiceDisplayLabel) Then
                ' The tax invoice label goes back to white and the other items to light yellow,
                ' replacing the yellow they got during the drag.
                SelectedObject.backcolor = Color.LightYellow
            Else
                SelectedObject.backcolor = Color.White
            End If
            NameDisplayLabel.Enabled = True
            AddressDisplayLabel.Enabled = True
            CityDisplayLabel.Enabled = True
            PhoneDisplayLabel.Enabled = True
            EmailDisplayLabel.Enabled = True
            ABNDisplayLabel.Enabled = True
            Spare1Displaylabel.Enabled = True
            Spare2DisplayLabel.Enabled = True
            logoResizeLabel.Enabled = True
            LogoImagePanel.Enabled = True
            ' The tax invoice label stays locked while print alignment is on, the same rule
            ' PrintAlignCheck_CheckedChanged applies.
            TaxInvoiceDisplayLabel.Enabled = Not (PrintAlignCheck.Checked)
            ' The dropped item's record number must be found (not -1) before UpdateRecords stores
            ' the new positions; otherwise the item's name is reported.
            IDX = GetRecordNum(SelectedObject)
            If IDX <> -1 And Not SelectedObject Is Nothing Then
                UpdateRecords()
            Else
                MsgBox("Error saving: " & SelectedObject.name)
            End If
            SelectedObject = Nothing
        End If
    End Sub

    Private Sub ExitBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayPanel.MouseEnter, Panel2.MouseEnter, NameFontBut.MouseEnter, NameBox.MouseEnter, NameLabel.MouseEnter, Spare1FontBut.MouseEnter, Spare1Box.MouseEnter, Spare1Label.MouseEnter, EmailFontBut.MouseEnter, EmailBox.MouseEnter, EmailLabel.MouseEnter, ABNFontBut.MouseEnter, ABNBox.MouseEnter, ABNLabel.MouseEnter, PhoneFontBut.MouseEnter, PhoneBox.MouseEnter, PhoneLabel.MouseEnter, AddressFontBut.MouseEnter, AddressBox.MouseEnter, AddressLabel.MouseEnter, CityFontBut.MouseEnter, CityBox.MouseEnter, CityLabel.MouseEnter, Spare2FontBut.MouseEnter, Spare2Box.MouseEnter, Spare2Label.MouseEnter, lblHeaderTitle.MouseEnter, Panel3.MouseEnter, Pay1ImageBut.MouseEnter, Pay1Check.MouseEnter, Pay1Box1.MouseEnter, PaymentOptionsLabel.MouseEnter, Pay3ImageBut.MouseEnter, Pay3Check.MouseEnter, Pay2ImageBut.MouseEnter, Pay2Check.MouseEnter, Pay4ImageBut.MouseEnter, Pay4Check.MouseEnter, LogoImageBut.MouseEnter, LogoClearBut.MouseEnter, LogoScaleBut.MouseEnter, Pay1FontBut.MouseEnter, Pay4FontBut.MouseEnter, Pay3FontBut.MouseEnter, Pay2FontBut.MouseEnter, PrintAlignCheck.MouseEnter, UnderlineCheck.MouseEnter, Panel5.MouseEnter, CursorPosTitleLabel.MouseEnter, CursorLabelX.MouseEnter, Panel6.MouseEnter, NameDisplayLabel.MouseEnter, AddressDisplayLabel.MouseEnter, Spare2DisplayLabel.MouseEnter, Spare1Displaylabel.MouseEnter, EmailDisplayLabel.MouseEnter, ABNDisplayLabel.MouseEnter, PhoneDisplayLabel.MouseEnter, CityDisplayLabel.MouseEnter, TaxInvoiceDisplayLabel.MouseEnter, Pay4PicBox.MouseEnter, Pay3PicBox.MouseEnter, Pay2PicBox.MouseEnter, Pay1PicBox.MouseEnter, LogoPicThumb.MouseEnter, SaveBut.MouseEnter, ExitBut.MouseEnter, PinNumbersBut.MouseEnter, copyBut.MouseEnter, PrintBut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, Button1.MouseEnter
        ' Each control's Tag holds its help-bar text, so one handler serves every control listed.
        helpbox.Text = sender.Tag
    End Sub

    Private Sub LogoImagePanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogoImagePanel.MouseEnter
        'change help bar
        logoResizeLabel.Visible = True
        helpbox.Text = sender.tag
    End Sub

    Private Sub Panel5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        helpbox.Text = "Shows the location of the cursor over the letterhead. Useful for positioning objects."
    End Sub

    Private Sub DisplayPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisplayPanel.MouseMove
        Dim H_adjust As Integer
        Dim W_adjust As Integer

        ' The position shown is the pixel coordinate divided by 3.94, with one decimal: x = 394
        ' shows "100.0".
        CursorLabelX.Text = Format(e.X / 3.94, "0.0")
        CursorLabelY.Text = Format(e.Y / 3.94, "0.0")
        If MouseIsDown Then
            ' Mono can lose the button release of a disabled item; a move with no button down ends the drag.
            If e.Button = Windows.Forms.MouseButtons.None Then DisplayPanel_MouseUp(DisplayPanel, Nothing) : Exit Sub
            ' Dragging the resize handle changes the logo panel's size and never moves it. Each
            ' dimension must stay above 30 and keep the far edge inside the panel, short of the
            ' PAY2TEXT and PAY3PIC margins. A new value outside those limits is ignored and the
            ' last one stays.
            If SelectedObject.Equals(logoResizeLabel) Then
                H_adjust = e.Y - LogoImagePanel.Top - (offset_y - PAY2PIC)
                W_adjust = e.X - LogoImagePanel.Left - (offset_x - PAY2PIC)
                If H_adjust > 30 And LogoImagePanel.Top + H_adjust < DisplayPanel.Height - PAY2TEXT Then
                    LogoImagePanel.Height = H_adjust
                End If
                If W_adjust > 30 And LogoImagePanel.Left + W_adjust < DisplayPanel.Width - PAY3PIC Then
                    LogoImagePanel.Width = W_adjust
                End If
                Exit Sub
            End If

            ' Each axis is checked alone, so an item pushed against one edge still slides along
            ' the other. Subtracting the grab offset keeps the grab point under the cursor:
            ' grabbed at (10,5) with the cursor at (200,80), the item moves to Left 190, Top 75.
            If e.Y > PAY2TEXT + offset_y And e.Y < (DisplayPanel.Height - 5) - (SelectedObject.height - offset_y) Then
                SelectedObject.Top = e.Y - offset_y
            End If
            If e.X > PAY2TEXT + offset_x And e.X < (DisplayPanel.Width - PAY3PIC) - (SelectedObject.width - offset_x) Then
                SelectedObject.Left = e.X - offset_x
            End If
            ' During a drag the labels show the item's top-left corner, not the cursor.
            CursorLabelX.Text = Format(SelectedObject.left / 3.94, "0.0")
            CursorLabelY.Text = Format(SelectedObject.top / 3.94, "0.0")
        End If
    End Sub

    Private Sub NameDisplayLabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NameDisplayLabel.MouseMove, AddressDisplayLabel.MouseMove, Spare2DisplayLabel.MouseMove, Spare1Displaylabel.MouseMove, EmailDisplayLabel.MouseMove, ABNDisplayLabel.MouseMove, PhoneDisplayLabel.MouseMove, CityDisplayLabel.MouseMove, TaxInvoiceDisplayLabel.MouseMove, LogoImagePanel.MouseMove
        ' e is relative to the hovered item, so adding its Left/Top gives panel coordinates: Left
        ' 100 and e.X 18 give 118 / 3.94 = "29.9".
        CursorLabelX.Text = Format((e.X + sender.left) / 3.94, "0.0")
        CursorLabelY.Text = Format((e.Y + sender.top) / 3.94, "0.0")
    End Sub


    Private Sub Form2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.MouseLeave, NameFontBut.MouseLeave, NameBox.MouseLeave, Spare1FontBut.MouseLeave, Spare1Box.MouseLeave, EmailFontBut.MouseLeave, EmailBox.MouseLeave, ABNFontBut.MouseLeave, ABNBox.MouseLeave, PhoneFontBut.MouseLeave, PhoneBox.MouseLeave, AddressFontBut.MouseLeave, AddressBox.MouseLeave, CityFontBut.MouseLeave, CityBox.MouseLeave, Spare2FontBut.MouseLeave, Spare2Box.MouseLeave, Panel3.MouseLeave, Pay1ImageBut.MouseLeave, Pay1Check.MouseLeave, Pay1Box1.MouseLeave, Pay3ImageBut.MouseLeave, Pay3Check.MouseLeave, Pay2ImageBut.MouseLeave, Pay2Check.MouseLeave, Pay4ImageBut.MouseLeave, Pay4Check.MouseLeave, LogoImageBut.MouseLeave, LogoClearBut.MouseLeave, LogoScaleBut.MouseLeave, Pay1FontBut.MouseLeave, Pay4FontBut.MouseLeave, Pay3FontBut.MouseLeave, Pay2FontBut.MouseLeave, PrintAlignCheck.MouseLeave, UnderlineCheck.MouseLeave, Panel5.MouseLeave, Panel6.MouseLeave, Pay4PicBox.MouseLeave, Pay3PicBox.MouseLeave, Pay2PicBox.MouseLeave, Pay1PicBox.MouseLeave, SaveBut.MouseLeave, ExitBut.MouseLeave, PinNumbersBut.MouseLeave, copyBut.MouseLeave, PrintBut.MouseLeave
        helpbox.Text = "Help Bar"
    End Sub

    Private Sub DisplayPanel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DisplayPanel.MouseLeave
        ' Leaving the panel ends any drag, so an item can't stay held once the pointer leaves the
        ' panel.
        DisplayPanel_MouseUp(DisplayPanel, Nothing)
        logoResizeLabel.Visible = False
    End Sub

    Private Sub Pay1Box1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pay1Box1.Leave, Pay1Box3.Leave, Pay1Box2.Leave, Pay4Box3.Leave, Pay4Box2.Leave, Pay4Box1.Leave, Pay3Box3.Leave, Pay3Box2.Leave, Pay3Box1.Leave, Pay2Box3.Leave, Pay2Box2.Leave, Pay2Box1.Leave
        ' Leaving any payment text box stores all payment text through SavePayText.
        SavePayText()
    End Sub

    Private Sub NameBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NameBox.KeyDown, Spare1Box.KeyDown, EmailBox.KeyDown, ABNBox.KeyDown, PhoneBox.KeyDown, AddressBox.KeyDown, CityBox.KeyDown, Spare2Box.KeyDown, Pay1Box1.KeyDown, Pay1Box3.KeyDown, Pay1Box2.KeyDown, Pay4Box3.KeyDown, Pay4Box2.KeyDown, Pay4Box1.KeyDown, Pay3Box3.KeyDown, Pay3Box2.KeyDown, Pay3Box1.KeyDown, Pay2Box3.KeyDown, Pay2Box2.KeyDown, Pay2Box1.KeyDown
        ' Enter and Down move to the next tab stop and Up to the previous one, wrapping at the
        ' ends. SuppressKeyPress keeps the key from reaching the text box.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub NameBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NameBox.KeyUp, Spare1Box.KeyUp, EmailBox.KeyUp, ABNBox.KeyUp, PhoneBox.KeyUp, AddressBox.KeyUp, CityBox.KeyUp, Spare2Box.KeyUp
        Dim IDX As Integer
        Dim valueLabel As Label

        ' Key code 112 is F1.
        If e.KeyCode = 112 Then
            HelpBut_Click(HelpBut, Nothing)
        End If

        IDX = -1
        valueLabel = Nothing
        ' GetRecordNum maps the text box to its HEAD0 record. Only records 1 to 8 take the trimmed
        ' text and refresh the matching display label; any other result changes nothing.
        IDX = GetRecordNum(sender)
        valueLabel = GetDisplayLabel(IDX)
        If IDX < 1 Or IDX > 8 Then

        Else
            HEAD0(IDX).textdata0 = Trim(sender.text.ToString)
            If Not valueLabel Is Nothing Then
                UpdateLabel(valueLabel)
            End If
        End If
    End Sub

    Private Sub Letterhead_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F1 opens help; F9 to F12 each toggle one payment-option check, after moving focus to
        ' that option's font button.
        If e.KeyCode = Keys.F1 Then
            NameBox.Focus()
            HelpBut_Click(HelpBut, Nothing)
            e.Handled = True
        End If
        If e.KeyCode = Keys.F9 Then
            Pay1FontBut.Focus()
            Pay1Check.Checked = Not Pay1Check.Checked
        End If
        If e.KeyCode = Keys.F10 Then
            Pay2FontBut.Focus()
            Pay2Check.Checked = Not Pay2Check.Checked
        End If
        If e.KeyCode = Keys.F11 Then
            Pay3FontBut.Focus()
            Pay3Check.Checked = Not Pay3Check.Checked
        End If
        If e.KeyCode = Keys.F12 Then
            Pay4FontBut.Focus()
            Pay4Check.Checked = Not Pay4Check.Checked
        End If

    End Sub

  
    Private Sub Pay1Check_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pay1Check.CheckedChanged, Pay3Check.CheckedChanged, Pay2Check.CheckedChanged, Pay4Check.CheckedChanged
        Dim idx As Integer
        ' The check state is stored as the string "1" or "0" in the boldtype0 field of the record
        ' GetRecordNum gives for the check box.
        idx = GetRecordNum(sender)
        If sender.Checked Then
            HEAD0(idx).boldtype0 = "1"
        Else
            HEAD0(idx).boldtype0 = "0"
        End If
    End Sub

    Private Sub PrintAlignCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintAlignCheck.CheckedChanged
        ' With print alignment on, the tax invoice label returns to its default position and is
        ' locked. The flag goes into the logo record's boldtype0, and the label's position always
        ' goes into record 1's width0/height0. Str$ adds a leading space for positive values, so
        ' Left 250 becomes " 250" and is trimmed to "250".
        If PrintAlignCheck.Checked Then
            TaxInvoiceDisplayLabel.Location = TaxInvoiceDefaultPos
            TaxInvoiceDisplayLabel.Enabled = False
        Else
            TaxInvoiceDisplayLabel.Enabled = True
        End If
        If PrintAlignCheck.Checked Then HEAD0(LOGO).boldtype0 = "1" Else HEAD0(LOGO).boldtype0 = "0"
        HEAD0(1).width0 = Trim$(Str$(TaxInvoiceDisplayLabel.Left))
        HEAD0(1).height0 = Trim$(Str$(TaxInvoiceDisplayLabel.Top))
    End Sub

    Private Sub UnderlineCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnderlineCheck.CheckedChanged
        UnderlineLabel.Visible = UnderlineCheck.Checked
        ' The underline choice is stored as "1"/"0" in the logo record's underline0 field.
        If UnderlineCheck.Checked Then HEAD0(LOGO).underline0 = "1" Else HEAD0(LOGO).underline0 = "0"
    End Sub

    Private Sub Panel6_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel6.Paint, Pay4PicBox.Paint, Pay3PicBox.Paint, Pay2PicBox.Paint, Pay1PicBox.Paint
        ' Draws a border on each of these panels and picture boxes through panborder.
        panborder(sender, e, 202, 153, 40)
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' PrintLetterhead draws one page and updates pageNum; 0 ends the job, and any other value
        ' makes PrintDocument raise this event again for another page.
        If doctype = 1 Then PrintLetterhead(e)
        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        Me.Focus()
    End Sub

   Public Sub printtype()
        ' K is cleared before utilform opens; the dialog sets it to choose the output: 0 cancel, 1
        ' print directly, 2 printer setup then print, 3 export to a file. PAYOPT keeps the Yes/No
        ' answer about payment options for the drawing code.
        K = 0
        PAYOPT = MsgBox("DO YOU WISH TO PRINT PAYMENT OPTIONS", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        utilform.PrintPanel.Visible = True
        utilform.ShowDialog()
        Me.BringToFront()
        If K = 0 Then
            Exit Sub
        End If
        If K = 1 Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' j, i and pageNum are reset so each job starts on page 1. The alignment settings are
            ' scaled by 3.935: a left setting of "5" gives alinex 19.675.
            j = 0
            i = 0
            pageNum = 1
            'setup alignment
            alinex = (Val(CompSetup0.LEFTaline0)) * 3.935
            aliney = (Val(CompSetup0.TOPaline0)) * 3.935
            PrintDocument1.Print()

        End If
        If K = 2 Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            'Set Printer Paper Details
            Dim intval As Integer
            ' PrinterSetup gives PrintDocument1 the dialog's copies, so the document is printed once;
            ' 0 stops here and restores the cursor.
            intval = PrinterSetup(PrintDocument1, True, False, PaperKind.A4, 1)
            ' intval is an Integer, so comparing it with False compares it with 0.
            If intval = False Then 'check that the printer is installed
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            alinex = (Val(CompSetup0.LEFTaline0)) * 3.935
            aliney = (Val(CompSetup0.TOPaline0)) * 3.935

            j = 0
            i = 0
            pageNum = 1
            PrintDocument1.Print()
            intval = Nothing


        End If
        If K = 3 Then   'REPORT LIST PRINT TO FILE NOT HELP
            Dim hrdir As String
            Dim rge As RareFind.DigitalDocumentCreation.Graphics
            Dim rgew As Printing.PrintGraphicsWrapper
            ' i is used twice here: first utilform sets it to the export format (1 PDF, 2 HTML,
            ' 3 Word, 4 JPG, 5 Excel; 0 cancels), then it is reset to 0 before drawing.
            i = 0
            utilform.formatPanel.Visible = True
            utilform.ShowDialog()
            Me.BringToFront()
            If i = 0 Then
                Exit Sub
            Else
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' The current directory is recorded before the exporter is set up, and ChDir
                ' returns to it once the document has begun.
                hrdir = CurDir() & "/"
                rge = New RareFind.DigitalDocumentCreation.Graphics
                rgew = New Printing.PrintGraphicsWrapper(rge)
                rge.LicenseKey = "XXXXX-XXXXX-XXXXX-XXXXX-XXXXX"

                If i = 3 Then
                    rge.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Doc
                End If
                If i = 5 Then
                    rge.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Excel
                End If
                If i = 2 Then
                    rge.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Html
                End If
                If i = 4 Then
                    rge.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Image_Format_JPG
                End If
                If i = 1 Then
                    rge.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Pdf
                End If

                rge.SilentMode = 0
                rge.ShowPropertiesDialog = False

                rge.DOCProperties = RareGraphicsExport.DOCProperties
                rge.HTMLProperties = RareGraphicsExport.HTMLProperties
                rge.ImageProperties = RareGraphicsExport.ImageProperties
                rge.PDFProperties = RareGraphicsExport.PDFProperties
                rge.ExcelProperties = RareGraphicsExport.ExcelProperties

                ' Each format's file goes to the documents folder under the current directory and
                ' is named by doctype. With doctype 1, PDF output is documents/BWlist1.PDF and
                ' HTML output is documents/Blist1.HTM.
                rge.DOCProperties.save.filename = CurDir() + "/documents/BWlist" + Trim(Str(doctype)) + ".DOC"
                rge.HTMLProperties.save.filename = CurDir() + "/documents/Blist" + Trim(Str(doctype)) + ".HTM"
                rge.ImageProperties.save.filename = CurDir() + "/documents/BWlist" + Trim(Str(doctype)) + ".JPG"
                rge.PDFProperties.save.filename = CurDir() + "/documents/BWlist" + Trim(Str(doctype)) + ".PDF"
                rge.ExcelProperties.save.filename = CurDir() + "/documents/BWlist" + Trim(Str(doctype)) + ".XLS"

                ' i held the chosen format until here and is now reset for the drawing code, like
                ' j and pageNum.
                j = 0
                i = 0
                pageNum = 1
                'setup alignment
                alinex = (Val(CompSetup0.LEFTaline0)) * 3.935
                aliney = (Val(CompSetup0.TOPaline0)) * 3.935

                rge.BeginDoc()
                rge.BeginPage()

                ChDir(hrdir)

                ' PrintLetterhead draws into the wrapper the same way it draws on a printer page.
                ' While it leaves pageNum above 0, the page is closed and a new one begun; when it
                ' sets pageNum to 0 the loop ends.
                While pageNum <> 0 'BODY DATA
                    If doctype = 1 Then PrintLetterhead(rgew)

                    If pageNum > 0 Then
                        rge.EndPage()
                        rge.BeginPage()
                    End If
                End While


                Me.Focus()
                ' The last page opened in the loop is closed here, then EndDoc finishes the output
                ' file.
                rge.EndPage()
                rge.EndDoc()
                'END OF REPORT FILES
            End If
        End If
        ' Every path that reaches this line restores the cursor, whether it printed, exported or
        ' found K outside 1 to 3.
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

End Class
