' A Windows form that builds a list of barcode sticker entries from the parts selected in
' listForm's list, then handles keyboard navigation, help text and focus colours for its setup
' controls. The add button copies each selected part into barcode0 as many times as amountBox
' asks, and stickercount tracks the fill level. That counter persists between clicks, so entries
' build up until the array is recreated. Several handlers call setsetings when the note or bin
' options change, and the printer button reloads and saves the per-computer sticker setup record.
Partial Public Class barcodeForm
    Inherits System.Windows.Forms.Form

    Private Sub AddToPrintBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToPrintBut.Click

        Dim extaxamount As Decimal
        amountBox.Focus()

        ' Rejects a batch that would push the running total past the 1000 array slots. For
        ' example, 990 pending plus 3 copies of 4 selected parts gives 1002, which is refused
        ' before anything is written.
        If stickercount + Val(amountBox.Text) * listForm.Listall.SelectedIndices.Count > 1000 Then
            MsgBox("Number of stickers is over 1000 Do a print to clear print list", MsgBoxStyle.Critical)

        ElseIf Val(amountBox.Text) < 1 Or Val(amountBox.Text) > 1000 Then
            MsgBox("Number of stickers to print is 0 OR > 1000", MsgBoxStyle.Critical)
        Else
            ' The sound plays unless the setting is "1", and only if the wave file exists in the
            ' current directory.
            If CompSetup0.soundoff0 <> "1" Then
                Dim sndp As System.Media.SoundPlayer
                sndp = New System.Media.SoundPlayer(CurDir() & "/posdone.wav")
                If System.IO.File.Exists(sndp.SoundLocation) Then sndp.Play()
            End If

            ' The array (indices 0 to 1000) is recreated only while the list is empty, so later
            ' clicks append to earlier entries. Slot 0 stays unused because the counter is
            ' incremented before each write.
            If stickercount = 0 Then
                ReDim barcode0(1000)


            End If

            ' Selected indices are zero-based, while parttemp0 is read at J + 1.
            For Each J In listForm.Listall.SelectedIndices

                For I = 1 To Val(amountBox.Text)

                    stickercount = stickercount + 1

                    barcode0(stickercount).Bpartnum0 = Trim(parttemp0(J + 1).partnum0)


                    If binCk.Checked = True Then
                        barcode0(stickercount).Bpartname0 = Trim(parttemp0(J + 1).partname0) _
                        & " # " & Trim(parttemp0(J + 1).bin0)
                    Else
                        barcode0(stickercount).Bpartname0 = Trim(parttemp0(J + 1).partname0)
                    End If

                    ' The price written without tax is the retail price minus whatever GetTaxF
                    ' returns. The "0.00##" format keeps two to four decimals, so 12.5 becomes
                    ' "12.50".
                    If extaxCk.Checked = True Then
                        extaxamount = Val(parttemp0(J + 1).Retail0)
                        extaxamount = extaxamount - GetTaxF(Val(parttemp0(J + 1).cost0), Val(parttemp0(J + 1).Retail0), Val(parttemp0(J + 1).tax0), Val(parttemp0(J + 1).TaxBeforMarkup0))
                        barcode0(stickercount).BRetail0 = Format(extaxamount, "0.00##")

                    Else

                        barcode0(stickercount).BRetail0 = parttemp0(J + 1).Retail0

                    End If


                    ' The blank-note box wins over the catalogue box when both are checked. The
                    ' catalogue number is added only when the blank-note box is not checked.
                    If bnoteCk.Checked = True Then

                        barcode0(stickercount).Bnote0 = ""
                    ElseIf catlogCk.Checked = True Then

                        barcode0(stickercount).Bnote0 = BCaseF(Trim(noteBox.Text), False, False) & " / " & Trim(parttemp0(J + 1).catalogNum0)

                    Else

                        barcode0(stickercount).Bnote0 = BCaseF(Trim(noteBox.Text), False, False)
                    End If

                    barcode0(stickercount).Bwhole0 = Format(Val(parttemp0(J + 1).wholeSale0), "0.00")
                    barcode0(stickercount).Bbulk0 = Format(Val(parttemp0(J + 1).Bulk0), "0.00")
                    barcode0(stickercount).Btrade0 = Format(Val(parttemp0(J + 1).Trade0), "0.00")

                Next I

            Next J

            pendingLabel.Text = stickercount.ToString
            ' Yellow marks the amount as used. amountBox_Enter turns it white again.
            amountBox.BackColor = Color.Yellow
        End If
    End Sub
    Private Sub amountBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles amountBox.Enter
        amountBox.BackColor = Color.White
    End Sub

    Private Sub seqcountbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles seqcountbox.Enter
        seqcountbox.BackColor = Color.White
    End Sub
    Private Sub amountBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles amountBox.KeyDown, SeqPriceBox.KeyDown, BarWidthBox.KeyDown, NumColumnsBox.KeyDown, pagealineBox.KeyDown, LeftpageBox.KeyDown, RightMarginBox.KeyDown, StartRowBox.KeyDown, WidthBox.KeyDown, VgapBox.KeyDown, catlogCk.KeyDown, bnoteCk.KeyDown, NoteUpDown.KeyDown, noteBox.KeyDown, noteFontcombo.KeyDown, extaxCk.KeyDown, leftMarginBox.KeyDown, pagelenBox.KeyDown, seqcountbox.KeyDown, seqPartNumBox.KeyDown, SeqDescripBox.KeyDown, addchecksumCk.KeyDown, showboxCk.KeyDown, ComboBox_Symbology.KeyDown, bNameCk.KeyDown, DescripCk.KeyDown, PriceCk.KeyDown, barHeightBox.KeyDown, priceRightJustCk.KeyDown, bNameCombo.KeyDown, BNameUpDown.KeyDown, DescriptionCombo.KeyDown, DescriptionUpDown.KeyDown, PriceCombo.KeyDown, PriceUpDown.KeyDown, barcodeUpDown.KeyDown
        ' Enter and Down move focus forward, and Up moves it back, wrapping around the tab order.
        ' Suppressing the key stops it from reaching the control, for example an up-down box
        ' changing its value.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
            e.SuppressKeyPress = True

        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, System.Windows.Forms.Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub barcodeUpDown_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barcodeUpDown.Enter, PriceUpDown.Enter, NoteUpDown.Enter, DescriptionUpDown.Enter, BNameUpDown.Enter
        ' Help text comes from each control's Tag. The late-bound access works on any sender that
        ' has Tag and BackColor.
        helpbox.Text = sender.tag
        sender.BackColor = Color.DodgerBlue
    End Sub

    Private Sub barcodeUpDown_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barcodeUpDown.Leave, PriceUpDown.Leave, NoteUpDown.Leave, DescriptionUpDown.Leave, BNameUpDown.Leave

        sender.BackColor = Color.PaleGoldenrod

    End Sub

    Private Sub bNameCk_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bNameCk.Enter, bnoteCk.Enter, priceRightJustCk.Enter, PriceCk.Enter, DescripCk.Enter, extaxCk.Enter, addchecksumCk.Enter, showboxCk.Enter, catlogCk.Enter

        sender.ForeColor = Color.Blue
        helpbox.Text = sender.tag
    End Sub
    Private Sub bNameCk_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bNameCk.Leave, bnoteCk.Leave, priceRightJustCk.Leave, PriceCk.Leave, DescripCk.Leave, extaxCk.Leave, addchecksumCk.Leave, showboxCk.Leave, catlogCk.Leave

        ' This restores the dark red text that the Enter handler replaced with blue.
        sender.ForeColor = Color.FromArgb(64, 0, 0)
    End Sub


    Private Sub Label9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseEnter, Label15.MouseEnter, Label17.MouseEnter, Label16.MouseEnter
        helpbox.Text = sender.tag

    End Sub

    Private Sub SeqDescripBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeqDescripBox.Enter

        priceform.C1Spell1.CheckTyping(SeqDescripBox)

    End Sub

    Private Sub barcodeForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            ' The exit and help handlers are called directly, with 0 as the sender.
            texitbut_Click(0, e)
            e.SuppressKeyPress = True

        ElseIf e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True

        End If

    End Sub
    Private Sub barPrinterset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The setup record is loaded first so that its other fields are current. Then the printer
        ' choice updates CompSetup0.docketName0 and the same record is saved back to the
        ' per-computer file.
        rwmod.loadone(("StkSetup" & computer & ".fil"), 0, 1, 7, compsetupln)
        Printing.GetDocketPrinter(CompSetup0.docketName0)
        rwmod.saveone(("StkSetup" & computer & ".fil"), 0, 1, 7, compsetupln)

    End Sub

    Private Sub Button1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter

        helpbox.Text = sender.tag & " " & Trim(CompSetup0.docketName0)

    End Sub

    Private Sub noteBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noteBox.TextChanged
        setsetings()
    End Sub

    Private Sub noteBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noteBox.Leave
        ' Setting Text here also raises noteBox_TextChanged, so setsetings runs once from that
        ' handler and again on the next line.
        noteBox.Text = BCaseF(Trim(noteBox.Text), False, False) + " "
        setsetings()
    End Sub

    Private Sub binCk_CheckedChanged(sender As Object, e As EventArgs) Handles binCk.CheckedChanged
        setsetings()
    End Sub
End Class
