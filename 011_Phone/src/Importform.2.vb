' Builds customer or supplier records from a delimited text file, using column numbers typed into
' the form's boxes and falling back to default boxes when a column number is zero or blank. The
' import button checks the required settings and can save them. It copies the name data, memo,
' note and contact files to undo copies, then calls Loadimportdata with the chosen file, data file
' name, field count and delimiter. MakeImportrec fills the shared custrec0, contactaray0, notes0
' and memo0 from fielddata, and the undo button copies the saved files back.
Imports System.IO
Partial Public Class Importform
    Inherits Form

    ''' <summary>
    ''' Each column index is Val of a box's text, so a blank or non-numeric box gives 0; most fields
    ''' are only filled when that index is above 0. rcnum is used only for the progress display.
    ''' </summary>
    Sub MakeImportrec(rcnum As Integer)
        ' Any statement that raises an error is skipped, so a field whose column cannot be read
        ' keeps the value it starts each record with: the account fields are cleared before each
        ' record and the memo and notes are blanked here, so no other record's text is kept.
        On Error Resume Next
        memo0.TextMemo0 = " " : notes0.TextNotes0 = " "
        With custrec0
            ' Name, first name and contact have no zero check, so a blank box reads fielddata(0).
            ' PadRight only pads to the fixed width and never shortens longer text.
            .name0 = BCaseF(Trim(fielddata(Val(nameRecBox.Text))), 1).PadRight(40)
            .first0 = BCaseF(Trim(fielddata(Val(firstRecBox.Text))), 1).PadRight(15)
            .contact0 = BCaseF(Trim(fielddata(Val(contactRecBox.Text))), 1).PadRight(30)
            If Val(Add1RecBox.Text) > 0 Then .add0 = BCaseF(Trim(fielddata(Val(Add1RecBox.Text))), 1).PadRight(50)
            ' With a second city column given, both columns are joined by a space, for example
            ' "Smithton" and "3000" give "Smithton 3000".
            If Trim(City1RecBox2.Text) <> "" Then
                If Val(City1RecBox.Text) > 0 Then .city0 = (BCaseF(Trim(fielddata(Val(City1RecBox.Text))), 1) & " " & BCaseF(Trim(fielddata(Val(City1RecBox2.Text))), 0)).PadRight(40)
            Else
                If Val(City1RecBox.Text) > 0 Then .city0 = BCaseF(Trim(fielddata(Val(City1RecBox.Text))), 1).PadRight(40)
            End If
            If Post1Ck.Checked = True Then
                ' When the postcode shares a column with either city column, the last word is cut
                ' from the city: for "Smithton 3000", LastIndexOf gives 8 and Mid(…, 1, 8) gives
                ' "Smithton". A one-word city gives a length of -1, Mid raises an error, and the
                ' city is kept as read.
                If Val(post1RecBox.Text) = Val(City1RecBox.Text) Or Val(post1RecBox.Text) = Val(City1RecBox2.Text) Then
                    Rub = Trim(custrec0.city0)
                    If Len(Rub) > 1 Then custrec0.city0 = Mid(custrec0.city0, 1, Rub.LastIndexOf(" ")).PadRight(40)

                End If
            End If
            If Post1Ck.Checked = True Then
                If Val(post1RecBox.Text) > 0 Then
                    Rub = Trim(fielddata(Val(Me.post1RecBox.Text)))
                    ' y is the 1-based position of the last space, so for "Smithton 3000", y = 9
                    ' and the length is 13 - 8 = 5, giving " 3000" with its leading space. A value
                    ' with no space gives y = 0, Mid raises an error, and post0 keeps its cleared
                    ' value.
                    Dim y = Rub.LastIndexOf(" ") + 1
                    .post0 = Mid(Rub & " ", y, Len(Rub) - (y - 1)).PadRight(8)
                End If
            Else
                If Val(post1RecBox.Text) > 0 Then .post0 = Trim(fielddata(Val(post1RecBox.Text))).PadRight(8)
            End If

            ' add2Tag0 is "0" only when Add1Opt is checked; every other state stores "1".
            If Add1Opt.Checked Then
                .add2Tag0 = "0"
            Else
                .add2Tag0 = "1"
            End If

            ' The second address repeats the same city-join, city-trim and postcode steps into the
            ' D-prefixed fields.
            If Val(Add2RecBox.Text) > 0 Then .Dadd0 = BCaseF(Trim(fielddata(Val(Add2RecBox.Text))), 1).PadRight(50)
            If Trim(City2RecBox2.Text) <> "" Then
                If Val(City2RecBox.Text) > 0 Then .Dcity0 = (BCaseF(Trim(fielddata(Val(City2RecBox.Text))), 1) & " " & BCaseF(Trim(fielddata(Val(City2RecBox2.Text))), 0)).PadRight(40)
            Else
                If Val(City2RecBox.Text) > 0 Then .Dcity0 = BCaseF(Trim(fielddata(Val(City2RecBox.Text))), 1).PadRight(40)
            End If

            If Post2Ck.Checked = True Then
                If Val(Post2RecBox.Text) = Val(City2RecBox.Text) Or Val(Post2RecBox.Text) = Val(City2RecBox2.Text) Then
                    Rub = Trim(custrec0.Dcity0)
                    If Len(Rub) > 1 Then custrec0.Dcity0 = Mid(custrec0.Dcity0, 1, Rub.LastIndexOf(" ")).PadRight(40)

                End If
            End If
            If Post2Ck.Checked = True Then
                If Val(Post2RecBox.Text) > 0 Then
                    Rub = Trim(fielddata(Val(Post2RecBox.Text)))
                    Dim y2 = Rub.LastIndexOf(" ") + 1
                    .Dpost0 = Mid(Rub & " ", y2, Len(Rub) - (y2 - 1)).PadRight(8)
                End If
            Else
                If Val(Post2RecBox.Text) > 0 Then .Dpost0 = Trim(fielddata(Val(Post2RecBox.Text))).PadRight(8)
            End If
            If Val(PhRecBox.Text) > 0 Then .ph0 = Trim(fielddata(Val(Me.PhRecBox.Text))).PadRight(14)
            If Val(FaxRecBox.Text) > 0 Then .fax0 = Trim(fielddata(Val(Me.FaxRecBox.Text))).PadRight(14)
            If Val(MobRecBox.Text) > 0 Then .MOB0 = Trim(fielddata(Val(Me.MobRecBox.Text))).PadRight(14)
            If Val(EmailRecBox.Text) > 0 Then .email0 = Trim(fielddata(Val(Me.EmailRecBox.Text))).PadRight(48)
            If Val(AbnRecbox.Text) > 0 Then .taxnum0 = Trim(fielddata(Val(Me.AbnRecbox.Text))).PadRight(14)
            If Val(LastInvRecBox.Text) > 0 Then .lastinv0 = Trim(fielddata(Val(Me.LastInvRecBox.Text))).PadRight(6)
            If Val(LinkActRecBox.Text) > 0 Then .LINK0 = Trim(fielddata(Val(Me.LinkActRecBox.Text))).PadRight(5)
            ' Only an exact "N" or "Y" is mapped to "0" or "1", and other column text is stored as
            ' read. The default box is used only when no column is set and it is not blank.
            If Val(KeepPointsRecBox.Text) > 0 Then
                .pointYN0 = Trim(fielddata(Val(Me.KeepPointsRecBox.Text)))
                If .pointYN0 = "N" Then .pointYN0 = "0"
                If .pointYN0 = "Y" Then .pointYN0 = "1"
            Else
                If Trim(KeepPointsDfBox.Text) <> "" Then .pointYN0 = Trim(KeepPointsDfBox.Text)
            End If

            If Val(TermRecBox.Text) > 0 Then
                .term0 = Trim(fielddata(Val(TermRecBox.Text)))
            Else
                ' A term read from a column is not padded, while the default is padded to two
                ' characters.
                If Val(TermDfBox.Text) > 0 Then .term0 = Trim(TermDfBox.Text).PadRight(2)
            End If
            ' Any term below 5 is replaced by " 5", including blank or non-numeric text, which Val
            ' reads as 0. For example, "3" becomes " 5" and "30" is kept.
            If Val(.term0) < 5 Then .term0 = " 5"
            If Val(AgeRecBox.Text) > 0 Then
                ' Only an exact "M" gives "M"; any other value, including blank, gives "D".
                If Trim(fielddata(Val(AgeRecBox.Text))) = "M" Then
                    .md0 = "M"
                Else
                    .md0 = "D"
                End If
            Else
                If Trim(AgeDfBox.Text) <> "M" Then
                    .md0 = "D"
                Else
                    .md0 = "M"
                End If
            End If

            ' Customers get one of W, B or T when the text matches exactly, and "R" otherwise.
            ' Every other import mode stores "C".
            If AddcustomerOpt.Checked = True Then
                If Val(DiscountRecBox.Text) > 0 Then
                    .rate0 = "R"
                    If Trim(fielddata(Val(DiscountRecBox.Text))) = "W" Then .rate0 = "W"
                    If Trim(fielddata(Val(DiscountRecBox.Text))) = "B" Then .rate0 = "B"
                    If Trim(fielddata(Val(DiscountRecBox.Text))) = "T" Then .rate0 = "T"
                    If Trim(fielddata(Val(DiscountRecBox.Text))) = "R" Then .rate0 = "R"
                Else
                    .rate0 = "R"
                    If Trim(DiscountDfBox.Text) = "W" Then .rate0 = "W"
                    If Trim(DiscountDfBox.Text) = "B" Then .rate0 = "B"

                    If Trim(DiscountDfBox.Text) = "T" Then .rate0 = "T"
                    If Trim(DiscountDfBox.Text) = "R" Then .rate0 = "R"
                End If

            Else
                .rate0 = "C"
            End If
            ' Service day, code and spare fall back to their default boxes even when those are
            ' blank, so these fields are always written at their padded width.
            If Val(ServiceRecBox.Text) > 0 Then
                .serday0 = Trim(fielddata(Val(ServiceRecBox.Text))).PadRight(3)
            Else
                .serday0 = Trim(ServiceDfBox.Text).PadRight(3)
            End If
            If Val(codeRecBox.Text) > 0 Then
                .code0 = Trim(fielddata(Val(codeRecBox.Text))).PadRight(16)
            Else
                .code0 = Trim(codeDfBox.Text).PadRight(16)
            End If
            If Val(SpareRecBox.Text) > 0 Then
                .spare10 = Trim(fielddata(Val(SpareRecBox.Text))).PadRight(16)
            Else
                .spare10 = Trim(SpareDfBox.Text).PadRight(16)
            End If


            ' One contact line is recorded. ReDim with bound 4 gives five slots, 0 to 4. Slot 0
            ' copies contact, phone, fax, mobile and email from the fields set above, so it must
            ' come after them.
            .contactNum0 = "1"
            With contactaray0
                ReDim .cLine0(4)
                .cLine0(0).contactname0 = Trim(custrec0.contact0) & " "
                .cLine0(0).cposition0 = " "
                .cLine0(0).cph0 = Trim(custrec0.ph0) & " "
                .cLine0(0).cfax0 = Trim(custrec0.fax0) & " "
                .cLine0(0).cMOB0 = Trim(custrec0.MOB0) & " "
                .cLine0(0).cemail0 = Trim(custrec0.email0) & " "
                .cLine0(0).ctag0 = "1"
                .cLine0(0).ctype0 = "0"
                .cLine0(0).cemaillink0 = "   "

                ' Slots 1 to 4 are blanked with tag "0" so no earlier record's contacts carry
                ' over.
                For i = 1 To 4
                    With .cLine0(i)
                        .contactname0 = " "
                        .cposition0 = " "
                        .cph0 = " "
                        .cfax0 = " "
                        .cMOB0 = " "
                        .cemail0 = " "
                        .ctag0 = "0"
                        .ctype0 = "0"
                        .cemaillink0 = "   "
                    End With

                Next
            End With
            ' Up to four note columns are joined by CRLF. When the first note box is zero, the
            ' text starts with " " and later columns are still appended after a line break.
            If Val(NoteRecBox1.Text) > 0 Then
                notes0.TextNotes0 = Trim(fielddata(Val(NoteRecBox1.Text)))
            Else
                notes0.TextNotes0 = " "
            End If
            If Val(NoteRecBox2.Text) > 0 Then notes0.TextNotes0 &= vbCrLf & Trim(fielddata(Val(NoteRecBox2.Text)))
            If Val(NoteRecBox3.Text) > 0 Then notes0.TextNotes0 &= vbCrLf & Trim(fielddata(Val(NoteRecBox3.Text)))
            If Val(NoteRecBox4.Text) > 0 Then notes0.TextNotes0 &= vbCrLf & Trim(fielddata(Val(NoteRecBox4.Text)))
            ' Notes are padded to 2000 characters to keep a fixed length.
            notes0.TextNotes0 = notes0.TextNotes0.PadRight(2000)

            If Val(memoRecBox.Text) > 0 Then
                ' PadRight applies to the trimmed text before "-" is added, so the memo is 257
                ' characters long.
                memo0.TextMemo0 = "-" & Trim(fielddata(Val(Me.memoRecBox.Text))).PadRight(256)
            Else
                memo0.TextMemo0 = "-" & Trim(memoDfBox.Text).PadRight(256)
            End If
        End With

        ' j1 counts calls across records. Every 50th call shows rcnum and lets the form repaint;
        ' for 120 records the box updates at the 50th and 100th calls.
        j1 += 1

        If j1 = 50 Then
            countbox.Text = rcnum.ToString
            Application.DoEvents()
            j1 = 0
        End If


    End Sub

    Private Sub ImportBut_Click(sender As System.Object, e As System.EventArgs) Handles ImportBut.Click
        ' The checks run in order and exit at the first missing setting, before any file is
        ' touched.
        If Trim(bwNameBox.Text) = "" Then
            Beep()
            MsgBox("A Conversion File Name has not been entered", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Val(FieldsBox.Text) < 1 Then
            Beep()
            MsgBox("Number of fields has not been entered", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Trim(FromFileBox.Text) = "" Then
            Beep()
            MsgBox("A file to import has not been Selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Val(nameRecBox.Text) < 1 Then
            Beep()
            MsgBox("Sername/Company field Number has not been entered", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If AddcustomerOpt.Checked Then
            If MsgBox("New Names will be added to the Customers list is this Ok? ", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Just Checking") = MsgBoxResult.Cancel Then Exit Sub
        End If
        If AddSupplierOpt.Checked Then
            If MsgBox("New Names will be added to the Suppliers list is this Ok? ", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Just Checking") = MsgBoxResult.Cancel Then Exit Sub
        End If
        ' Settings are saved only when the user answers Yes, to the conversion name with ".phi"
        ' added.
        If MsgBox("Do You Wish To Save Settings", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            savesettings()
            saveone(Trim(bwNameBox.Text) + ".phi", 0, 1, 24, importLN)
        End If

        ' The form stays disabled during the import. Errors are skipped from the next steps on, so
        ' the lines that re-enable it are still reached.
        Enabled = False
        recordPanel.Visible = True
        countbox.Text = "0"
        FILENAME = BCaseF(Trim(bwNameBox.Text), 1)
        countbox.Text = "step 2"

        On Error Resume Next
        ' Copies use overwrite False, so existing undo files from an earlier import are kept and
        ' the failed copy is skipped. Rub names the data file passed to Loadimportdata.
        If AddcustomerOpt.Checked Then
            Rub = "Anamedata.bw3"
            File.Copy(NetPath + "Anamedata.bw3", NetPath + "ANameUNDO.bw3", False)
            File.Copy(NetPath + "ANameMemo.bw1", NetPath + "ANameMemoUNDO.bw1", False)
            File.Copy(NetPath + "ANameNote.bw1", NetPath + "ANameNoteUNDO.bw1", False)
            File.Copy(NetPath + "ANamecont.bw1", NetPath + "ANamecontUNDO.bw1", False)

        End If
        If AddSupplierOpt.Checked Then
            Rub = "Snamedata.bw3"
            File.Copy(NetPath + "Snamedata.bw3", NetPath + "sNameUNDO.bw3", False)
            File.Copy(NetPath + "SNameMemo.bw1", NetPath + "sNameMemoUNDO.bw1", False)
            File.Copy(NetPath + "SNameNote.bw1", NetPath + "sNameNoteUNDO.bw1", False)
            File.Copy(NetPath + "SNamecont.bw1", NetPath + "sNamecontUNDO.bw1", False)
        End If

        ' Character code 9 is tab and 44 is comma.
        If TabOpt.Checked Then delimit = 9 Else delimit = 44
        Loadimportdata(Trim(FromFileBox.Text), Rub, CNT, Val(FieldsBox.Text), delimit)
        countbox.Text = CNT.ToString
        ' The second count is CNT - importnum - 1; for example, CNT 120 and importnum 19 give 100.
        MsgBox(CStr(CNT) + " Total " + (CNT - importnum - 1).ToString + " Records have been Imported! ", MsgBoxStyle.OkOnly)
        Enabled = True
        Cursor = Cursors.Default
        recordPanel.Visible = False

    End Sub

    Private Sub dfNoteBox_Enter(sender As Object, e As EventArgs) Handles memoDfBox.Enter
        ' Spell checking runs as the user types in the default memo box.
        custInputForm.C1Spell1.CheckTyping(memoDfBox)

    End Sub

    Private Sub tmaxbut_Click(sender As System.Object, e As System.EventArgs) Handles tmaxbut.Click
        ' Sets the form to a fixed size of 1000 by 698 rather than maximizing it.
        Height = 698
        Width = 1000
    End Sub

    Private Sub Tminbut_Click(sender As System.Object, e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub KeepPointsDfBox_Leave(sender As System.Object, e As System.EventArgs) Handles KeepPointsDfBox.Leave
        ' Only uppercase "Y" and "N" are mapped, so the default matches the "1"/"0" values
        ' MakeImportrec stores from columns.
        If KeepPointsDfBox.Text = "Y" Then KeepPointsDfBox.Text = "1"
        If KeepPointsDfBox.Text = "N" Then KeepPointsDfBox.Text = "0"
    End Sub

    ''' <summary>
    ''' Restores the data, memo, note and contact files from the undo copies. Only the main undo file is
    ''' checked for. If the customer option is not selected, the supplier files are restored.
    ''' </summary>
    Private Sub undoButton_Click(sender As System.Object, e As System.EventArgs) Handles UndoButton.Click
        ' Errors are skipped, so a missing memo, note or contact undo copy does not stop the other
        ' copies, and the success message still shows.
        On Error Resume Next
        If AddcustomerOpt.Checked = True Then
            If File.Exists(NetPath + "ANameUNDO.bw3") Then
                File.Copy(NetPath + "ANameUNDO.bw3", NetPath + "Anamedata.bw3", True)
                File.Copy(NetPath + "ANameMemoUNDO.bw1", NetPath + "ANameMemo.bw1", True)
                File.Copy(NetPath + "ANameNoteUNDO.bw1", NetPath + "ANameNote.bw1", True)
                File.Copy(NetPath + "ANamecontUNDO.bw1", NetPath + "ANamecont.bw1", True)

                MsgBox("Your CUSTOMER Names Files Undo Import has been done.", MsgBoxStyle.Information, " ")
            Else
                MsgBox("No CUSTOMER Undo Files were found.", MsgBoxStyle.Critical, " ")
            End If
        Else
            If File.Exists(NetPath + "sNameUNDO.bw3") Then
                File.Copy(NetPath + "sNameUNDO.bw3", NetPath + "Snamedata.bw3", True)
                File.Copy(NetPath + "sNameMemoUNDO.bw1", NetPath + "SNameMemo.bw1", True)
                File.Copy(NetPath + "sNameNoteUNDO.bw1", NetPath + "SNameNote.bw1", True)
                File.Copy(NetPath + "sNamecontUNDO.bw1", NetPath + "SNamecont.bw1", True)

                MsgBox("Your SUPPLIERS Names Files Undo Import has been done.", MsgBoxStyle.Information, " ")
            Else
                MsgBox("No SUPPLIERS Undo Files were found.", MsgBoxStyle.Critical, " ")
            End If


        End If


    End Sub

    Private Sub CrCk_CheckStateChanged(sender As Object, e As EventArgs) Handles CrCk.CheckStateChanged
        ' Checking sets the field count to 99 and locks the box. Unchecking unlocks it but leaves
        ' 99 in place.
        If CrCk.Checked = True Then
            FieldsBox.Enabled = False
            FieldsBox.Text = "99"
        Else
            FieldsBox.Enabled = True
        End If
    End Sub

    Private Sub helpBut_Click(sender As System.Object, e As System.EventArgs) Handles helpBut.Click
        ' Opens the import help page by file name.
        loadhelp("phimport.htm")
    End Sub
End Class
