''' <summary>
''' Stickers for the selected contacts: the fonts, the parts to leave out and the sheet's geometry
''' (in mm), which Print turns into the globals that custForm.stickerprint reads.
''' </summary>
Public Class Stickerform

    Private Sub fontbut_Click(sender As Object, e As EventArgs) Handles fontbut.Click
        Dim fd As New FontDialog
        fd.Font = fontTextBox.Font
        If fd.ShowDialog() = DialogResult.OK Then
            fontTextBox.Font = New Font(fd.Font.Name, 9, fd.Font.Style)
            fontTextBox.Text = fd.Font.Name
        End If
    End Sub

    Private Sub printBut_Click(sender As Object, e As EventArgs) Handles printBut.Click
        ' Millimetres to hundredths of an inch.
        If Val(NumColumnsBox.Text) < 1 Or Val(NumColumnsBox.Text) > 5 Then NumColumnsBox.Text = "2"
        NumColumns = Val(NumColumnsBox.Text)
        stkPageTop = CInt(Val(pageTopBox.Text) * 3.935)
        stkPageLeft = CInt(Val(pageLeftBox.Text) * 3.935)
        stkWidth = CInt(Val(WidthBox.Text) * 3.935)
        stkHeight = CInt(Val(HeightBox.Text) * 3.935)
        LeftMargin = CInt(Val(leftMarginBox.Text) * 3.935)
        rightMargin = CInt(Val(rightMarginBox.Text) * 3.935)
        PcodeTop = CInt(Val(PcodeTopBox.Text) * 3.935)
        BusNameTop = CInt(Val(NameTopBox.Text) * 3.935)
        AddressTop = CInt(Val(AddressTopBox.Text) * 3.935)
        NoteTop = CInt(Val(NoteTopBox.Text) * 3.935)
        pagelenth = CInt(Val(pageLenBox.Text) * 3.935)
        startrow = Math.Max(1, CInt(Val(startrowBox.Text)))
        If stkWidth < 1 Or stkHeight < 1 Then
            MsgBox("The sticker width and height must be set", MsgBoxStyle.Critical, "Stickers")
            Exit Sub
        End If
        ' One sticker per selected contact, in list order; the note is the first line of its notes.
        ReDim Sticker0(custForm.custlist.SelectedIndices.Count)
        stickercount = 0
        For I = 1 To custtempendi
            If Not custForm.custlist.SelectedIndices.Contains(I - 1) Then Continue For
            stickercount += 1
            With custtemparay0(I)
                Sticker0(stickercount).name0 = Trim(.name0)
                Sticker0(stickercount).first0 = Trim(.first0)
                Sticker0(stickercount).contact0 = Trim(.contact0)
                Sticker0(stickercount).add0 = Trim(.add0)
                Sticker0(stickercount).city0 = Trim(.city0)
                Sticker0(stickercount).post0 = Trim(.post0)
                Sticker0(stickercount).spare10 = Trim(.spare10)
                notes0.TextNotes0 = ""
                If .ActType0 = "0" Then loadone("ANameNote.bw1", 0, Val(.custnum0), 12, 2000) Else loadone("SNameNote.bw1", 0, Val(.custnum0), 12, 2000)
                Sticker0(stickercount).Note0 = Trim(Split(notes0.TextNotes0 & vbCr, vbCr)(0))
            End With
        Next
        Me.Hide()
        custForm.printstickers()
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
