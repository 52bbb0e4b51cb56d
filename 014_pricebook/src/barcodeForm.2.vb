' Lays out, previews and queues price stickers with barcodes, and hands the queue to the print
' routine. setsetings reads every layout control, resets out-of-range entries to defaults, places
' the labels and barcode picture inside stickerPanel, and fills the shared size and position
' fields. Almost every control change, and a change of symbology, reruns it. SaveBut copies the
' same control values into the CompSetup0 record and writes it to a file named from computer.
' addseqBut appends stickers to the shared barcode0 array counted by stickercount, clearBut
' empties that queue, and PrintBut passes it to listForm.
Imports System.Drawing.Printing

Partial Public Class barcodeForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Rebuilds the whole preview from the controls and parttemp0(listnum), so listnum must index a
    ''' valid entry before any call. It also fills stkHeight, stkWidth, margins and page offsets,
    ''' which other code reads.
    ''' </summary>
    Public Sub setsetings()
        pendingLabel.Text = stickercount.ToString
        ' Alignment offsets from the saved setup are scaled by 3.935 and later subtracted from the
        ' page origin at stkPageTop and stkPageLeft.
        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935
        Try
            ' A bar width outside 1 to 4 is reset to 2, and the control gets six times the entry
            ' (2 gives 12). The empty Catch discards anything the control throws.
            If Val(BarWidthBox.Text) < 1 Or Val(BarWidthBox.Text) > 4 Then
                BarWidthBox.Text = "2"
            End If
            bcodeBox.NarrowBarWidth = CInt(6 * Val(BarWidthBox.Text))
        Catch
        End Try
        If catlogCk.Checked = True Then
            noteLabel.Text = BCaseF(Trim(noteBox.Text), 0, 0) & " / " & Trim(parttemp0(listnum).catalogNum0)
        Else
            noteLabel.Text = BCaseF(Trim(noteBox.Text), 0, 0) & " "
        End If
        BusNameLabel.Text = BCaseF(Trim(HEAD0(1).textdata0), 0, 0)
        bcodeBox.TextToEncode = Trim(parttemp0(listnum).partnum0)
        Dim tempPrice0 As Decimal
        If extaxCk.Checked = True Then
            tempPrice0 = Val(parttemp0(listnum).Retail0)
            ' Ex-tax price is retail minus the GetTaxF amount. With "0.00##", 12.5 shows as cy &
            ' "12.50" followed by " ex".
            tempPrice0 -= GetTaxF(Val(parttemp0(listnum).cost0), Val(parttemp0(listnum).Retail0), Val(parttemp0(listnum).tax0), Val(parttemp0(listnum).TaxBeforMarkup0))
            PriceLabel.Text = Format((tempPrice0), cy & "0.00##") & " ex"
        Else
            ' "C" formats with the current culture's currency symbol and decimals.
            PriceLabel.Text = Format(Val(parttemp0(listnum).Retail0), "C")
        End If
        If binCk.Checked = True Then
            DescripionLabel.Text = Trim(parttemp0(listnum).partname0) & " # " & Trim(parttemp0(listnum).bin0)
        Else
            DescripionLabel.Text = Trim(parttemp0(listnum).partname0)
        End If
        ' The description spans the sticker width less both margins. Width 50 with margins 3 and 3
        ' gives 44 * 3.935, about 173.
        DescripionLabel.Width = (3.935 * (Val(WidthBox.Text) - Val(leftMarginBox.Text) - Val(RightMarginBox.Text)))
        DescripionLabel.Height = Val(DescriptionCombo.Text) * 3
        ' Bar height outside 2 to 15 becomes 8. Then 8 * 3.935 * 13 is about 409.2, and CInt
        ' rounds it to 409.
        If Val(barHeightBox.Text) < 2 Or Val(barHeightBox.Text) > 15 Then
            barHeightBox.Text = "8"
        End If
        bcodeBox.BarHeight = CInt(Val(barHeightBox.Text) * 3.935 * 13)

        If Val(NumColumnsBox.Text) < 1 Or Val(NumColumnsBox.Text) > 5 Then NumColumnsBox.Text = "2"
        NumColumns = Val(NumColumnsBox.Text)
        stkPageTop = CInt(Val(pagealineBox.Text) * 3.935) - aliney
        stkPageLeft = CInt(Val(LeftpageBox.Text) * 3.935) - alinex
        ' A vertical gap below 10 resets to 25.4, not to 10, and one above 60 is capped at 60. A
        ' value of 25.4 gives a sticker height of about 100.
        If Val(VgapBox.Text) < 10 Then VgapBox.Text = "25.4"
        If Val(VgapBox.Text) > 60 Then VgapBox.Text = "60"
        stickerPanel.Height = Val(VgapBox.Text) * 3.935
        stkHeight = Val(VgapBox.Text) * 3.935
        If Val(WidthBox.Text) < 20 Then WidthBox.Text = "20"
        If Val(WidthBox.Text) > 105 Then WidthBox.Text = "105"
        stickerPanel.Width = Val(WidthBox.Text) * 3.935
        stkWidth = Val(WidthBox.Text) * 3.935
        LeftMargin = Val(leftMarginBox.Text) * 3.935
        rightMargin = Val(RightMarginBox.Text) * 3.935
        stkPageLenAdj = Val(pagelenBox.Text) * 3.935

        ' Each of these checkboxes hides its label when checked and shows it when unchecked.
        If bnoteCk.Checked = True Then
            noteLabel.Visible = False
        Else
            noteLabel.Visible = True
        End If
        If bNameCk.Checked = True Then
            BusNameLabel.Visible = False
        Else
            BusNameLabel.Visible = True
        End If
        If PriceCk.Checked = True Then
            PriceLabel.Visible = False
        Else
            PriceLabel.Visible = True
        End If
        If DescripCk.Checked = True Then
            DescripionLabel.Visible = False
        Else
            DescripionLabel.Visible = True
        End If
        Try
            ' The control may reject a check digit for the current symbology, so the value is read
            ' back at 93. If it differs, setting Checked fires CheckedChanged, which runs
            ' setsetings again.
            bcodeBox.AddCheckDigit = addchecksumCk.Checked
        Catch
        End Try
        Try
            bcodeBox.AddCheckDigitToText = bcodeBox.AddCheckDigit
        Catch
        End Try
        addchecksumCk.Checked = bcodeBox.AddCheckDigit
        ' Up-down values hold a distance from the sticker bottom, so each is capped one below
        ' stkHeight.
        NoteUpDown.Maximum = stkHeight - 1
        BNameUpDown.Maximum = stkHeight - 1
        barcodeUpDown.Maximum = stkHeight - 1
        PriceUpDown.Maximum = stkHeight - 1
        DescriptionUpDown.Maximum = stkHeight - 1
        ' The top is stkHeight minus the value, and the value is reset when that top is below 1 or
        ' above stkHeight - 12. With stkHeight 100, a value of 5 gives top 95, so it is reset to
        ' 99 and the top becomes 1. Labels sit 2 above the computed top.
        If (stkHeight - NoteUpDown.Value) < 1 Or (stkHeight - NoteUpDown.Value) > (stkHeight - 12) Then
            NoteUpDown.Value = stkHeight - 1
        End If
        notetop = stkHeight - NoteUpDown.Value
        noteLabel.Top = notetop - 2
        If (stkHeight - BNameUpDown.Value) < 1 Or (stkHeight - BNameUpDown.Value) > (stkHeight - 12) Then
            BNameUpDown.Value = stkHeight - 1
        End If
        BusNameTop = stkHeight - BNameUpDown.Value
        BusNameLabel.Top = BusNameTop - 2
        If (stkHeight - barcodeUpDown.Value) < 1 Or (stkHeight - barcodeUpDown.Value) > (stkHeight - 12) Then
            ' After a reset the barcode value becomes stkHeight - 14, which puts its top at 14.
            barcodeUpDown.Value = stkHeight - 14
        End If
        BarcodeTop = stkHeight - barcodeUpDown.Value
        PictureBox1.Top = BarcodeTop - 2
        If (stkHeight - PriceUpDown.Value) < 1 Or (stkHeight - PriceUpDown.Value) > (stkHeight - 12) Then
            ' After a reset, a sticker taller than 79 gets the price top at 67 (stkHeight 100
            ' gives value 33). A shorter sticker gets value 12, so the top is stkHeight - 12.
            If stkHeight - 12 > 67 Then
                PriceUpDown.Value = stkHeight - 67
            Else
                PriceUpDown.Value = 12
            End If
        End If
        PriceTop = stkHeight - PriceUpDown.Value
        PriceLabel.Top = PriceTop - 2
        If (stkHeight - DescriptionUpDown.Value) < 1 Or (stkHeight - DescriptionUpDown.Value) > (stkHeight - 12) Then
            ' After a reset the value is 14, which places the description top at stkHeight - 14,
            ' near the bottom.
            DescriptionUpDown.Value = 14
        End If
        DescriptionTop = stkHeight - DescriptionUpDown.Value
        DescripionLabel.Top = DescriptionTop - 2
        ' Font sizes outside 6 to 20 revert to 8, or 12 for the price. CInt rounds fractional
        ' entries.
        If Val(noteFontcombo.Text) < 6 Or Val(noteFontcombo.Text) > 20 Then noteFontcombo.Text = "8"
        noteLabel.Font = New System.Drawing.Font("Times new Roman", CInt(Val(noteFontcombo.Text)))
        If Val(bNameCombo.Text) < 6 Or Val(bNameCombo.Text) > 20 Then bNameCombo.Text = "8"
        BusNameLabel.Font = New System.Drawing.Font("Times new Roman", CInt(Val(bNameCombo.Text)))
        If Val(PriceCombo.Text) < 6 Or Val(PriceCombo.Text) > 20 Then PriceCombo.Text = "12"
        PriceLabel.Font = New System.Drawing.Font("Arial", CInt(Val(PriceCombo.Text)))
        If Val(DescriptionCombo.Text) < 6 Or Val(DescriptionCombo.Text) > 20 Then DescriptionCombo.Text = "8"
        DescripionLabel.Font = New System.Drawing.Font("Times new Roman", CInt(Val(DescriptionCombo.Text)))
        LeftMargin = Val(leftMarginBox.Text) * 3.935
        rightMargin = Val(RightMarginBox.Text) * 3.935
        ' The right-justified price is placed after its text and font are set, so its label width
        ' is current when PriceLeft is computed.
        If priceRightJustCk.Checked = True Then
            PriceLeft = stkWidth - (PriceLabel.Size.Width + rightMargin)
        Else
            PriceLeft = LeftMargin
        End If

        PriceLabel.Left = PriceLeft
        DescripionLabel.Left = LeftMargin
        noteLabel.Left = LeftMargin
        BusNameLabel.Left = LeftMargin
        PictureBox1.Left = LeftMargin + 5

        ' Refresh raises PictureBox1.Paint, which redraws the barcode from the updated control.
        PictureBox1.Refresh()

    End Sub


    Private Sub SaveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBut.Click
        ' Moving focus first fires the Leave handler of the edited box, so its clamped value is in
        ' place before it is copied.
        amountBox.Focus()
        ' Text fields are stored padded to fixed widths, and checkboxes are stored as "1" or "0".
        CompSetup0.Vgap0 = Trim(VgapBox.Text).PadRight(5)
        CompSetup0.stkWidth0 = Trim(WidthBox.Text).PadRight(5)
        CompSetup0.colAcross0 = Trim(NumColumnsBox.Text)
        CompSetup0.pagetop0 = Trim(pagealineBox.Text).PadRight(3)
        CompSetup0.pageleft0 = Trim(LeftpageBox.Text).PadRight(3)
        ' The symbology is stored as the combo index, which the SelectedIndexChanged handler maps
        ' back to a symbology.
        CompSetup0.barcodeType0 = ComboBox_Symbology.SelectedIndex.ToString.PadRight(2)
        CompSetup0.BarWidth0 = Trim(BarWidthBox.Text).PadRight(2)
        CompSetup0.Barcodeheight0 = Trim(barHeightBox.Text).PadRight(2)
        CompSetup0.NoteOnBarcode0 = Trim(noteBox.Text)
        If binCk.Checked = True Then CompSetup0.AddBin0 = "1" Else CompSetup0.AddBin0 = "0"
        If catlogCk.Checked = True Then CompSetup0.catOnBarcode0 = "1" Else CompSetup0.catOnBarcode0 = "0"
        If bnoteCk.Checked = True Then CompSetup0.hidenote0 = "1" Else CompSetup0.hidenote0 = "0"
        If bNameCk.Checked = True Then CompSetup0.ShowBusName0 = "1" Else CompSetup0.ShowBusName0 = "0"
        If PriceCk.Checked = True Then CompSetup0.showPrice0 = "1" Else CompSetup0.showPrice0 = "0"
        If DescripCk.Checked = True Then CompSetup0.showDescription0 = "1" Else CompSetup0.showDescription0 = "0"
        If priceRightJustCk.Checked = True Then CompSetup0.priceRightJust0 = "1" Else CompSetup0.priceRightJust0 = "0"
        If addchecksumCk.Checked = True Then CompSetup0.Addchecksum0 = "1" Else CompSetup0.Addchecksum0 = "0"
        If extaxCk.Checked = True Then CompSetup0.priceextax0 = "1" Else CompSetup0.priceextax0 = "0"

        CompSetup0.LeftMargin0 = Trim(leftMarginBox.Text).PadRight(3)
        CompSetup0.RightMargin0 = Trim(RightMarginBox.Text).PadRight(3)
        CompSetup0.TopBNote0 = NoteUpDown.Value.ToString.PadRight(4)
        CompSetup0.TopBusName0 = BNameUpDown.Value.ToString.PadRight(4)
        CompSetup0.TopBarcode0 = barcodeUpDown.Value.ToString.PadRight(4)
        CompSetup0.TopPrice0 = PriceUpDown.Value.ToString.PadRight(4)
        CompSetup0.TopDescription0 = DescriptionUpDown.Value.ToString.PadRight(4)
        CompSetup0.fontBNote0 = Trim(noteFontcombo.Text).PadRight(2)
        CompSetup0.fontBusName0 = Trim(bNameCombo.Text).PadRight(2)
        CompSetup0.fontPrice0 = Trim(PriceCombo.Text).PadRight(2)
        CompSetup0.fontDescription0 = Trim(DescriptionCombo.Text).PadRight(2)
        CompSetup0.PageLenAdj0 = Trim(pagelenBox.Text).PadRight(3)
        ' Passing lcfBox through Val stores a number, so text that is not numeric is saved as "0".
        CompSetup0.lcfmod0 = Val(lcfBox.Text).ToString

        saveone("StkSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub


    ''' <summary>
    ''' Indices 0 to 12 map to a symbology. Anything else, including -1 when nothing is selected,
    ''' falls back to Code39, and the preview is then rebuilt.
    ''' </summary>
    Private Sub ComboBox_Symbology_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Symbology.SelectedIndexChanged
        Dim symbol0 As EaseSoftBarcode.Symbology
        Select Case ComboBox_Symbology.SelectedIndex
            Case 0 : symbol0 = EaseSoftBarcode.Symbology.Code39
            Case 1 : symbol0 = EaseSoftBarcode.Symbology.Code128
            Case 2 : symbol0 = EaseSoftBarcode.Symbology.Codabar
            Case 3 : symbol0 = EaseSoftBarcode.Symbology.Code93
            Case 4 : symbol0 = EaseSoftBarcode.Symbology.Delivery
            Case 5 : symbol0 = EaseSoftBarcode.Symbology.Interleaved25
            Case 6 : symbol0 = EaseSoftBarcode.Symbology.Standard25
            Case 7 : symbol0 = EaseSoftBarcode.Symbology.Postnet
            Case 8 : symbol0 = EaseSoftBarcode.Symbology.EAN13
            Case 9 : symbol0 = EaseSoftBarcode.Symbology.EAN8
            Case 10 : symbol0 = EaseSoftBarcode.Symbology.UPCA
            Case 11 : symbol0 = EaseSoftBarcode.Symbology.UPCE0
            Case 12 : symbol0 = EaseSoftBarcode.Symbology.UPCE1
            Case Else : symbol0 = EaseSoftBarcode.Symbology.Code39
        End Select
        bcodeBox.SymbologyID = symbol0
        setsetings()
    End Sub


    ''' <summary>
    ''' One handler covers leave, text, value and check events. BarWidthBox.TextChanged runs it on
    ''' every keystroke, so an entry outside 1 to 4 is replaced by "2" while typing.
    ''' </summary>
    Private Sub BarWidthBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftpageBox.Leave, pagealineBox.Leave, NumColumnsBox.Leave, BarWidthBox.TextChanged, BarWidthBox.Leave, VgapBox.Leave, PriceCk.CheckedChanged, DescripCk.CheckedChanged, bNameCk.CheckedChanged, WidthBox.Leave, barHeightBox.Leave, BNameUpDown.ValueChanged, PriceUpDown.ValueChanged, DescriptionUpDown.ValueChanged, bNameCombo.SelectedIndexChanged, bNameCombo.Leave, PriceCombo.SelectedIndexChanged, PriceCombo.Leave, DescriptionCombo.SelectedIndexChanged, DescriptionCombo.Leave, barcodeUpDown.ValueChanged, priceRightJustCk.CheckedChanged, addchecksumCk.CheckedChanged, leftMarginBox.Leave, RightMarginBox.Leave, pagelenBox.Leave, extaxCk.CheckedChanged, NoteUpDown.ValueChanged, noteFontcombo.Leave, noteFontcombo.SelectedIndexChanged, bnoteCk.CheckedChanged, catlogCk.CheckedChanged
        setsetings()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' The barcode image is scaled into a fixed 232 by 128 area, whatever BarHeight is set.
        e.Graphics.DrawImage(bcodeBox.Picture, 1, 1, 232, 128)
    End Sub

    Private Sub PrintBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintBut.Click
        landPort = 0
        doctype = 15
        ' The start row is taken once for this print, and the box then goes back to 1.
        startrow = Val(StartRowBox.Text)
        StartRowBox.Text = "1"
        Dim printername As String = ""
        printername = listForm.PrintDocument1.PrinterSettings.PrinterName
        ' A saved docket name holding a null character is blanked, so the current printer stays in
        ' use.
        If InStr(Trim(CompSetup0.docketName0), Chr(0)) > 0 Then
            CompSetup0.docketName0 = " "
        End If
        ' A docket name longer than two characters switches printers only for this job. The
        ' original name is restored at 244, so later listForm prints use it.
        If Len(Trim(CompSetup0.docketName0)) > 2 Then
            listForm.PrintDocument1.PrinterSettings.PrinterName = Trim(CompSetup0.docketName0)
        Else
            listForm.PrintDocument1.PrinterSettings.PrinterName = Trim(printername)
        End If
        listForm.printtype()
        amountBox.Focus()
        amountBox.BackColor = Color.White
        seqcountbox.BackColor = Color.White
        listForm.PrintDocument1.PrinterSettings.PrinterName = Trim(printername)

        ' The form is shown and brought forward again after the print call.
        Me.Show()
        Me.Activate()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so its settings and any queued stickers stay. An empty queue
    ''' is shrunk to a single element.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        amountBox.Focus()
        If stickercount = 0 Then
            ReDim barcode0(0)
        End If
        Me.Hide()
    End Sub

    Private Sub newexitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newexitbut.Click
        texitbut_Click(sender, e)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("stbarcod.htm")
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' The maximize button sets a fixed size rather than changing WindowState.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        Me.Height = 600
        Me.Width = 934
    End Sub

    Private Sub loadlastsaveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadlastsaveBut.Click
        loadfile()
    End Sub

    ''' <summary>
    ''' Shows the Tag of whichever control was entered or hovered. The late-bound sender.tag needs
    ''' Option Strict off.
    ''' </summary>
    Private Sub newexitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Symbology.Enter, ComboBox_Symbology.MouseEnter, LeftpageBox.Enter, LeftpageBox.MouseEnter, pagealineBox.Enter, pagealineBox.MouseEnter, NumColumnsBox.Enter, NumColumnsBox.MouseEnter, BarWidthBox.Enter, BarWidthBox.MouseEnter, VgapBox.Enter, VgapBox.MouseEnter, amountBox.MouseEnter, StartRowBox.Enter, StartRowBox.MouseEnter, newexitbut.MouseEnter, newexitbut.Enter, AddToPrintBut.Enter, AddToPrintBut.MouseEnter, PrintBut.Enter, PrintBut.MouseEnter, stickerPanel.MouseEnter, PriceCk.MouseEnter, DescripCk.MouseEnter, bNameCk.MouseEnter, WidthBox.Enter, WidthBox.MouseEnter, SaveBut.MouseEnter, SaveBut.Enter, barHeightBox.Enter, barHeightBox.MouseEnter, BNameUpDown.Move, PriceUpDown.Move, DescriptionUpDown.Move, bNameCombo.Enter, bNameCombo.MouseEnter, PriceCombo.Enter, PriceCombo.MouseEnter, DescriptionCombo.Enter, DescriptionCombo.MouseEnter, barcodeUpDown.Move, priceRightJustCk.MouseEnter, helpBut.Enter, helpBut.MouseEnter, tmaxbut.Enter, tmaxbut.MouseEnter, texitbut.Enter, texitbut.MouseEnter, Tminbut.Enter, Tminbut.MouseEnter, addchecksumCk.MouseEnter, loadlastsaveBut.Enter, loadlastsaveBut.MouseEnter, seqPartNumBox.Enter, seqPartNumBox.MouseEnter, SeqDescripBox.MouseEnter, SeqPriceBox.Enter, SeqPriceBox.MouseEnter, seqcountbox.MouseEnter, addseqBut.Enter, addseqBut.MouseEnter, clearBut.Enter, clearBut.MouseEnter, showboxCk.MouseEnter, leftMarginBox.Enter, leftMarginBox.MouseEnter, RightMarginBox.Enter, RightMarginBox.MouseEnter, pendingLabel.MouseEnter, pagelenBox.Enter, pagelenBox.MouseEnter, extaxCk.MouseEnter, noteBox.Enter, noteBox.MouseEnter, NoteUpDown.Move, noteFontcombo.Enter, noteFontcombo.MouseEnter, bnoteCk.MouseEnter, lcfBox.Enter, lcfBox.MouseEnter, catlogCk.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub

    Private Sub addseqBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addseqBut.Click
        amountBox.Focus()
        ' The queue may hold at most 1000. With 995 queued, 5 more is accepted and 6 is refused.
        If stickercount + Val(seqcountbox.Text) > 1000 Then
            MsgBox("Number of stickers is over 1000 Do a print to clear print list", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Val(seqcountbox.Text) < 1 Or (Val(seqcountbox.Text) > 1000) Then
            MsgBox("Number of stickers to print is 0 OR > 1000", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Val reads the leading number, so "12a" starts at 12. Decimal holds the running sequence
        ' number.
        Dim startseq As Decimal = Val(seqPartNumBox.Text)
        If startseq < 1 Then
            MsgBox("Sequential Barcode Number not valid.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If stickercount = 0 Then
            ' The array is only allocated (indices 0 to 1000) when the queue is empty, so entries
            ' already queued are kept. Entries start at index 1.
            ReDim barcode0(1000)
        End If

        If CompSetup0.soundoff0 <> "1" Then
            ' The wave file is found in the current directory; a missing one is not played.
            Dim soundPlayer As New System.Media.SoundPlayer(CurDir() & "/posdone.wav")
            If System.IO.File.Exists(soundPlayer.SoundLocation) Then soundPlayer.Play()
        End If

        ' Each sticker gets the next number: a start of 100 with count 3 queues "100", "101" and
        ' "102", all sharing one description and price.
        For I = 1 To Val(seqcountbox.Text)
            stickercount = stickercount + 1
            barcode0(stickercount).Bpartnum0 = startseq.ToString
            barcode0(stickercount).Bpartname0 = BCaseF(Trim(SeqDescripBox.Text), 0, 1)
            barcode0(stickercount).BRetail0 = Trim(SeqPriceBox.Text)
            barcode0(stickercount).Bwhole0 = " "
            startseq = startseq + 1
        Next
        pendingLabel.Text = stickercount.ToString
        ' Yellow marks that stickers are waiting. Printing and clearing set it back to white.
        seqcountbox.BackColor = Color.Yellow
    End Sub

    Private Sub clearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearBut.Click
        amountBox.Focus()
        ' Emptying the queue resets the count and shrinks the array to one element. The next
        ' addseqBut then reallocates it.
        stickercount = 0
        ReDim barcode0(0)
        pendingLabel.Text = stickercount.ToString
        amountBox.BackColor = Color.White
        seqcountbox.BackColor = Color.White
    End Sub


End Class
