' Handles part of the employee input form's events: help text on hover or focus, picking a super
' creditor and wage categories through catsuppform, deleting and re-sorting wage adjustments,
' attaching a picture, and deriving the tax code, tax scale and income stream from the tax
' settings. Callers set shared fields (catlistType, custnum, catnum) before showing catsuppform
' and read custnum or catnum back after it closes. A creditor is stored across five record files
' under the same custnum and is flagged with locktag0 while it is open for editing. Adjustment
' deletes change the Adjline0 list copy, write it back into Adjmain0 by its reccord0 field, then
' resetlistall redraws the list.
Partial Public Class employInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every listed control: on focus or mouse-over the control's Tag is copied into
    ''' helpbox, so each control's help text lives in its Tag, read late-bound through Object.
    ''' </summary>
    Private Sub SaveAdjBut_Enter(sender As Object, e As EventArgs) Handles changAdjBut.Enter, changAdjBut.MouseEnter, DescripBox.MouseEnter,
        CreditorBox.Enter, CreditorBox.MouseEnter, TaxBeforeCk.MouseEnter, AmountCombo.MouseEnter, AmountBox.Enter, AmountBox.MouseEnter,
        PaymentCombo.MouseEnter, suppBut.MouseEnter, AllowanceCk.MouseEnter, DeductionCk.MouseEnter, DelAdjBut.Enter, DelAdjBut.MouseEnter,
        PayRefBox.Enter, PayRefBox.MouseEnter, SpecialCombo.MouseEnter, catbut2.MouseEnter, BankCombo2.MouseEnter, catAdjBox.Enter,
        catAdjBox.MouseEnter, addAdjustBut.Enter, addAdjustBut.MouseEnter, AdjExitBut.Enter, AdjExitBut.MouseEnter, CheckAmountCK.MouseEnter,
        StopAdjCK.MouseEnter, SpecialAllowCombo.MouseEnter, TaxAmtBox.MouseEnter, calcinsuperck.MouseEnter, DeactivateCk.MouseEnter,
        SaveAdjBut.Enter, SaveAdjBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Lets the user pick or create the super creditor for this employee, opens that creditor in
    ''' custInputForm, then puts its number and name back on this form.
    ''' </summary>
    Private Sub suppBut_Click(sender As Object, e As EventArgs) Handles suppBut.Click
        ' catlistType 0 and custnum are set before catsuppform opens; after it closes custnum
        ' holds the choice, where 0 means none and values below 2 take the new-creditor path.
        catlistType = 0
        custnum = Val(CreditorBox.Text)


        catsuppform.ShowDialog()
        BringToFront()

        ' Nothing chosen: jump to yy, where a custnum of 0 leaves the creditor box as it was.
        If custnum = 0 Then GoTo yy

        If custnum < 2 Then
            ' Cancel skips both creation and editing and goes straight to yy.
            If MsgBox("New Creditor was Selected for Super Payments." & vbCr & "Do you wish to Start a new creditor account", MsgBoxStyle.OkCancel, "Creditors") = MsgBoxResult.Cancel Then GoTo yy

        End If

        If custnum < 2 Then
            CUSTNEW = 1
            ' Savenewcust gets H seeded from custendi along with custnum and custln; an H of 0
            ' afterward is treated as no free record left.
            H = custendi
            Me.Cursor = Cursors.WaitCursor
            Savenewcust("Snamedata.bw3", H, custnum, custln)
            Me.Cursor = Cursors.Default

            If H = 0 Then
                MsgBox("file full 20000 records")
                GoTo yy
            End If

            ' Blank defaults for the new creditor; employtag0 is 'S', the same tag the
            ' existing-record path forces, ccat0 comes from the employee's super category, and
            ' locktag0 '1' flags the record as open.
            custrec0.name0 = " "
            custrec0.first0 = " "
            custrec0.add0 = "  "
            custrec0.city0 = " "
            custrec0.post0 = " "
            custrec0.ph0 = " "
            custrec0.fax0 = " "
            custrec0.MOB0 = " "
            custrec0.term0 = "5"
            custrec0.lastdate0 = AllSetup0.PayRunDate0 & " "
            custrec0.rate0 = "C"
            custrec0.md0 = "D"
            custrec0.credact0 = " "
            custrec0.taxnum0 = " "
            custrec0.serday0 = " "
            custrec0.email0 = " "
            custrec0.LINK0 = " "
            custrec0.add2Tag0 = "0"
            custrec0.Dadd0 = " "
            custrec0.Dcity0 = " "
            custrec0.Dpost0 = " "
            custrec0.ccat0 = Val(employrec0.superCatNo0).ToString
            custrec0.ActToPay0 = "0"
            custrec0.actType0 = "1"
            custrec0.spare0 = Space(13)
            custrec0.employtag0 = "S"
            custrec0.contactNum0 = "1"
            custrec0.chTag0 = " "
            custrec0.SMSF0 = " "
            custrec0.SupWAdd0 = " "
            custrec0.locktag0 = "1"

            ' The main record and its memo, note, bank and contact records are written under the
            ' same custnum in separate files with fixed lengths custln, 256, 2000, 128 and 750,
            ' matching the loadone calls used for existing creditors.
            saveone("Snamedata.bw3", 0, custnum, 9, custln)

            cmemo0.TextMemo0 = Space(256)
            saveone("SNameMemo.bw1", 0, custnum, 31, 256)

            notes0.TextNotes0 = Space(2000)
            saveone("SNameNote.bw1", 0, custnum, 32, 2000)

            custbank0.CustBankName0 = " "
            custbank0.CustBankBranch0 = " "
            custbank0.CustBankActName0 = " "
            custbank0.description0 = " "
            custbank0.BsbAcct0 = " "
            custbank0.useAba0 = "0"

            ' A fresh five-slot contact array (indexes 0 to 4) is built; only slot 0 is filled,
            ' from the blank creditor fields, before the contact record is saved.
            contactaray0.cLine0 = New contactline(4) {}
            saveone("SNamebank.bw1", 0, custnum, 14, 128)
            contactaray0.cLine0(0).contactname0 = custrec0.first0
            contactaray0.cLine0(0).cph0 = custrec0.ph0
            contactaray0.cLine0(0).cfax0 = custrec0.fax0
            contactaray0.cLine0(0).cMOB0 = custrec0.MOB0
            contactaray0.cLine0(0).cemail0 = custrec0.email0
            saveone("SNamecont.bw1", 0, custnum, 13, 750)
        Else

            ' Existing creditor: the tag is forced to 'S' and the open flag is checked before the
            ' record is re-saved with locktag0 '1'.
            loadone("Snamedata.bw3", 0, custnum, 9, custln)

            If UCase(custrec0.employtag0) <> "S" Then custrec0.employtag0 = "S"
            If custrec0.locktag0 = "1" Then
                I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr &
                           "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel)
                ' MsgBox returns 2 for Cancel, so Cancel abandons the edit without setting the
                ' flag.
                If I = 2 Then GoTo yy

            End If
            ' A contactNum0 that is blank, zero or negative is raised to 1.
            If Val(custrec0.contactNum0) < 1 Then custrec0.contactNum0 = "1"

            contactaray0.cLine0 = New contactline(4) {}
            custrec0.locktag0 = "1"
            ' The flag and tag are written before the companion records are read, so the flag is
            ' already on file while the edit dialog is open.
            saveone("Snamedata.bw3", 0, custnum, 9, custln)

            loadone("SNameMemo.bw1", 0, custnum, 31, 256)
            loadone("SNameNote.bw1", 0, custnum, 32, 2000)
            loadone("SNamebank.bw1", 0, custnum, 14, 128)


            loadone("SNamecont.bw1", 0, custnum, 13, 750)
            CUSTNEW = 0
        End If

        ' empeeTag 2 is set just before custInputForm opens on the record created or loaded above.
        empeeTag = 2
        custInputForm.ShowDialog()


yy:

        ' On every path a positive custnum is reloaded from file, so the label shows the name as
        ' last saved, including edits made in custInputForm.
        If custnum > 0 Then

            CreditorBox.Text = Trim(Str(custnum))
            loadone("Snamedata.bw3", 0, custnum, 9, custln)

            Supplabel.Text = custrec0.name0

        End If
        Me.Activate()
        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' The three category buttons share one pattern: catlistType 1, catnum seeded from the box,
    ''' catsuppform shown, and catnum written back only when positive, so a zero result leaves the
    ''' box unchanged.
    ''' </summary>
    Private Sub superlistCatBut_Click(sender As Object, e As EventArgs) Handles superlistCatBut.Click

        catlistType = 1
        catnum = Val(superCatBox.Text)
        catsuppform.ShowDialog()
        Me.Activate()
        Me.BringToFront()

        If catnum > 0 Then superCatBox.Text = Trim(Str(catnum))
    End Sub
    Private Sub listCatBut_Click(sender As Object, e As EventArgs) Handles listCatBut.Click
        catlistType = 1
        catnum = Val(wageCatBox.Text)
        catsuppform.ShowDialog()
        Me.Activate()
        Me.BringToFront()

        If catnum > 0 Then wageCatBox.Text = Trim(Str(catnum))
    End Sub

    Private Sub catbut2_Click(sender As Object, e As EventArgs) Handles catbut2.Click
        catlistType = 1
        catnum = Val(catAdjBox.Text)
        catsuppform.ShowDialog()
        Me.Activate()
        Me.BringToFront()

        If catnum > 0 Then
            catAdjBox.Text = Trim(Str(catnum))
            ' This button also shows the category name, read from cat0 by the chosen number.
            catajdLabel.Text = cat0(catnum).catnam0
        End If
    End Sub

    ''' <summary>
    ''' Leaving the adjustment page runs the employee tab button's handler, with no sender or event
    ''' args.
    ''' </summary>
    Private Sub AdjExitBut_Click(sender As Object, e As EventArgs) Handles AdjExitBut.Click
        empTabBut_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Deleting does not remove the row: the chosen adjustment is marked deactivated, its fields
    ''' are reset to blank or zero values at their fixed widths, and it is copied back to Adjmain0.
    ''' </summary>
    Private Sub DelAdjBut_Click(sender As Object, e As EventArgs) Handles DelAdjBut.Click


        If adjustmentList.Items.Count < 1 Then Beep() : Exit Sub

        ' Focus moves to the list so FocusedItem is the last row clicked; the delete goes ahead
        ' only when that row is also selected and is the sole selection.
        adjustmentList.Focus()
        If adjustmentList.FocusedItem Is Nothing Then Beep() : Exit Sub
        adjustmentListindex = adjustmentList.FocusedItem.Index

        If adjustmentList.FocusedItem.Selected = False Then
            MsgBox("The Last Adjustment Clicked was not Highlighted with Focus." & vbCr & "Please Click and Highlight the Last Adjustment Even if it looks ok.", MsgBoxStyle.Critical, "Adjustment list ")
            Exit Sub
        End If

        If adjustmentList.SelectedIndices.Count > 1 Then
            MsgBox("More than one Adjustment was selected", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' List positions start at 0 but Adjline0 is used from 1, so focused index 0 deletes
        ' Adjline0(1).
        adjustmentListnum = adjustmentListindex + 1

        AdjRecnum = adjustmentListnum

        If AdjRecnum < 1 Then Beep() : Exit Sub

        Beep()
        Beep()

        ' DefaultButton2 makes No the default, so pressing Enter cancels the delete.
        If MsgBox("Press YES to DELETE this Adjustment " & vbCr & Trim(Adjline0(AdjRecnum).DesAdjust0) & vbCr &
               "DANGER a Adjustment should only be deleted after the End of Year reports have been done if a pay has been done with an amount on this Adjustment.",
               MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.No Then Exit Sub

        Adjline0(AdjRecnum).Deactivate0 = "1"
        Adjline0(AdjRecnum).AdjustType0 = "2"
        Adjline0(AdjRecnum).DesAdjust0 = Space(28)
        Adjline0(AdjRecnum).AllowType0 = " "
        Adjline0(AdjRecnum).TupleType0 = " "
        Adjline0(AdjRecnum).beforetax0 = "0"
        Adjline0(AdjRecnum).calcBy0 = "0"
        Adjline0(AdjRecnum).cost0 = "0".PadLeft(10)
        Adjline0(AdjRecnum).AdjBank0 = " 0"
        Adjline0(AdjRecnum).AdjCat0 = "  0"
        Adjline0(AdjRecnum).SpecialDeduct0 = " 0"
        Adjline0(AdjRecnum).creditorAct0 = "0    "
        Adjline0(AdjRecnum).HandlePayAdj0 = "0"
        Adjline0(AdjRecnum).RefPayAdj0 = Space(18)
        ' StopDate0 is rebuilt from the day, month and year fields joined by datedash0.
        Adjline0(AdjRecnum).StopDate0 = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
        Adjline0(AdjRecnum).UseStopDate0 = "0"

        Adjline0(AdjRecnum).CheckAmount0 = "0"
        Adjline0(AdjRecnum).SpecialAlowType0 = "0"
        Adjline0(AdjRecnum).BulkTax0 = Space(6)
        Adjline0(AdjRecnum).calcinSuperCon0 = " "
        ' reccord0 holds the adjustment's slot in Adjmain0, so the cleared line overwrites the
        ' stored one there before resetlistall rebuilds the list.
        Adjmain0(Val(Adjline0(AdjRecnum).reccord0)) = Adjline0(AdjRecnum)

        resetlistall()
        Exit Sub

    End Sub


    ''' <summary>
    ''' The current sort column's header carries a leading '*'. It is dropped from the old column by
    ''' cutting the first character ('*Amount' becomes 'Amount') and added to the clicked one, and
    ''' Adjsort records the new column before resetlistall redraws.
    ''' </summary>
    Private Sub adjustmentList_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles adjustmentList.ColumnClick
        If adjustmentList.Items.Count = 0 Then Exit Sub

        adjustmentList.Columns(Adjsort).Text = Mid(adjustmentList.Columns(Adjsort).Text, 2, Len(adjustmentList.Columns(Adjsort).Text) - 1)
        Adjsort = e.Column
        adjustmentList.Columns(Adjsort).Text = "*" & adjustmentList.Columns(Adjsort).Text

        adjustmentListindex = adjustmentList.FocusedItem.Index
        If adjustmentList.Items.Count < 1 Then Beep() : Exit Sub

        adjustmentListindex = adjustmentList.FocusedItem.Index

        resetlistall()

    End Sub

    ''' <summary>
    ''' Enter on the list and a right-click both open the edit through changAdjBut_Click, passing a
    ''' blank string as sender.
    ''' </summary>
    Private Sub adjustmentList_KeyDown(sender As Object, e As KeyEventArgs) Handles adjustmentList.KeyDown

        If e.KeyData = Keys.Enter Then changAdjBut_Click(" ", e)

    End Sub

    Private Sub adjustmentList_MouseClick(sender As Object, e As MouseEventArgs) Handles adjustmentList.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            changAdjBut_Click(" ", e)
        End If
    End Sub


    ''' <summary>
    ''' Picks an image, places it in the pictures folder (under NetPath when set, else under the
    ''' current directory) and shows it in both picture boxes; On Error Resume Next lets errors,
    ''' such as MkDir on an existing folder, pass without stopping.
    ''' </summary>
    Private Sub pictureBut_Click(sender As Object, e As EventArgs) Handles pictureBut.Click, PictureText.Click

        On Error Resume Next

        Dim oldPath = CurDir() + "\"
        Dim picturepath = CurDir() + "\pictures\"

        If Trim(NetPath) = "" Then
            picturepath = CurDir() + "\pictures\"

        Else
            picturepath = NetPath & "pictures\"

        End If

        MkDir(NetPath & "Pictures")

        docmanform.OpenFileDialog1.InitialDirectory = picturepath
        docmanform.OpenFileDialog1.FileName = ""
        docmanform.OpenFileDialog1.Filter = "Documents ( *.bmp *.jpg *.gif *.wmf *.tif *.pif)|*.bmp;*.gif;*.jpg;*.wmf;*.tif;*.pif|" &
                                            "All files (*.*)|*.*"

        docmanform.OpenFileDialog1.ShowDialog()
        BringToFront()
        Dim fileSelected = docmanform.OpenFileDialog1.FileName

        ' ChDir restores the working directory, which the file dialog can change while browsing.
        ChDir(oldPath)

        ' An empty name after the last backslash means the dialog was cancelled, because FileName
        ' is then empty.
        If fileSelected.Substring(fileSelected.LastIndexOf("\") + 1) = "" Then Exit Sub

        ' A file already in the pictures folder stays where it is and is only renamed if its name
        ' is over 35 characters; a file from elsewhere is copied in under its own name or the
        ' shortened one.
        If Trim(UCase(fileSelected)) = UCase(picturepath & fileSelected.Substring(fileSelected.LastIndexOf("\") + 1)) Then
            Rub = fileSelected.Substring(fileSelected.LastIndexOf("\") + 1)

            If Len(Trim(Rub)) > 35 Then
                If MsgBox("Name of File is to long Please rename File to 35 letters" & vbCr & "Press OK to auto rename file to Employee name",
                      MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, "FILE NAME") = MsgBoxResult.Cancel Then Exit Sub

                ' The shortened name is up to 20 characters of namebox, an underscore, up to 10 of
                ' Firstbox and the original extension: 'ABC' and 'D' with 'x.jpg' give
                ' 'ABC_D.jpg'.
                Rub = Trim(Mid(namebox.Text & Space(20), 1, 20)) &
                      "_" & Trim(Mid(Firstbox.Text & Space(10), 1, 10)) &
                      fileSelected.Substring(fileSelected.LastIndexOf("."))

                Rename(fileSelected, picturepath & Rub)

            End If


        ElseIf fileSelected.Substring(fileSelected.LastIndexOf("\") + 1) <> "" Then
            Rub = fileSelected.Substring(fileSelected.LastIndexOf("\") + 1)
            If Len(Trim(Rub)) > 35 Then
                If MsgBox("Name of File is to long Please rename File to 35 letters" & vbCr & "Press OK to auto rename file to Employee name",
                                  MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, "FILE NAME") = MsgBoxResult.Cancel Then Exit Sub

                Rub = Trim(Mid(namebox.Text & Space(20), 1, 20)) &
                              "_" & Trim(Mid(Firstbox.Text & Space(10), 1, 10)) &
                              fileSelected.Substring(fileSelected.LastIndexOf("."))
            End If

            FileCopy(fileSelected, picturepath & Rub)

        End If

        ' PictureText keeps only the file name; the path for loading is rebuilt from NetPath plus
        ' 'Pictures\'.
        PictureText.Text = Trim(Rub)

        On Error Resume Next

        PictureBox2.ImageLocation = NetPath & "Pictures\" & PictureText.Text
        PictureBox2.Load()
        PictureBox1.ImageLocation = NetPath & "Pictures\" & PictureText.Text
        PictureBox1.Load()

        Me.Activate()
        Exit Sub

    End Sub

    ''' <summary>
    ''' The tax scale button reuses the OK button's handler.
    ''' </summary>
    Private Sub taxScBut_Click(sender As Object, e As EventArgs) Handles taxScBut.Click
        okbut_Click(sender, e)

    End Sub


    ''' <summary>
    ''' Builds the tax code from the tax settings and sets the tax scale
    ''' </summary>
    Public Sub getstaxscale(ByRef scale1 As String, ByRef Taxcode As String)

        ' Index 0 is unused; slots 1 to 6 form the six characters of the tax code, with 'X'
        ' wherever a setting does not apply.
        Dim NumBox(6) As String

        ' Slots 1 and 2 are the third-last and second-last characters of TaxCodeCombo's text, and
        ' the last character is not used: text ending '12Z' gives '1' and '2'.
        NumBox(1) = Trim(TaxCodeCombo.Text.Substring(TaxCodeCombo.Text.Length - 3, 1))
        NumBox(2) = Trim(TaxCodeCombo.Text.Substring(TaxCodeCombo.Text.Length - 2, 1))

        ' Above 6 the student loan box is cleared, so the next step always yields 'X' for slot 3.
        If Val(employrec0.TAXindex0) > 6 Then
            If studentck.Checked Then MsgBox("This Tax Type does Not Support Student training loan." & vbCr & "Note: [Has Student Loan]  will be Un-ticked ", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, "Note ")
            studentck.Checked = False
            NumBox(3) = "X"
        End If

        If studentck.Checked Then NumBox(3) = "S" Else NumBox(3) = "X"

        If Val(employrec0.TAXindex0) = 3 Then SpouseBoxCk.Checked = False


        Medibut.Enabled = True

        ' Above 5, Medicare is switched off and slots 4 to 6 are 'X'. Otherwise slot 4 is the tier
        ' when 1 to 3, else 'X'; slot 5 is 'X', 'F' or 'H' for Medicare index 0, 1 or higher; slot
        ' 6 is the child count when over 1, else '0' with spouse ticked or 'X'.
        If Val(employrec0.TAXindex0) > 5 Then

            Medibut.Enabled = False

            If clamMedCk.Checked Or medcareCombo.SelectedIndex > 0 Then MsgBox("This Tax Type does Not Support Medicare." & vbCr & "Note: All Medicare will be disabled ", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground)


            NumBox(4) = "X"
            NumBox(5) = "X"
            NumBox(6) = "X"
            medcareCombo.SelectedIndex = 0
            clamMedCk.Checked = False


        Else

            If Val(Tierbox.Text) = 0 Or Val(Tierbox.Text) > 3 Then NumBox(4) = "X" Else NumBox(4) = Trim(Val(Tierbox.Text).ToString)

            If medcareCombo.SelectedIndex = 0 Then NumBox(5) = "X" Else NumBox(5) = "H"
            If medcareCombo.SelectedIndex = 1 Then NumBox(5) = "F"

            If SpouseBoxCk.Checked Then NumBox(6) = "0" Else NumBox(6) = "X"
            If Val(childrenBox.Text) > 1 Then NumBox(6) = Val(childrenBox.Text).ToString

        End If


        ' Worked example: combo text ending '12Z', no student loan, tier 2, Medicare index 0,
        ' spouse unticked and 3 children give Taxcode '12X2X3'.
        Taxcode = ""
        I = 1
        Do
            Taxcode = Taxcode & NumBox(I)
            I += 1
        Loop Until I > 6


        ' TaxFreeCk is ticked only for indexes 1 and 9; NotAusResCk is ticked for 6, 7 and 10 to
        ' 13.
        If Val(employrec0.TAXindex0) = 1 Or Val(employrec0.TAXindex0) = 9 Then TaxFreeCk.Checked = True Else TaxFreeCk.Checked = False
        If Val(employrec0.TAXindex0) = 6 Or Val(employrec0.TAXindex0) = 7 Then NotAusResCk.Checked = True Else NotAusResCk.Checked = False
        If Val(employrec0.TAXindex0) > 9 And Val(employrec0.TAXindex0) < 14 Then NotAusResCk.Checked = True


        ' scale1 comes from checks run in order, later ones overwriting earlier ones. Index 0
        ' gives '1' and index 1 gives '2', or '5' or '6' with Medicare index 1 or 2; 6 and 12 give
        ' '3'; 7 to 11, 13 and 14 give '4'; 3 to 5 and 15 to 19 give '0'. Index 2 keeps the
        ' caller's value unless tax is ticked off.
        If Val(employrec0.TAXindex0) = 0 Then scale1 = "1"
        If Val(employrec0.TAXindex0) = 1 Then scale1 = "2"
        If Val(employrec0.TAXindex0) < 2 Then
            If medcareCombo.SelectedIndex = 1 Then scale1 = "5"
            If medcareCombo.SelectedIndex = 2 Then scale1 = "6"
        End If


        If noIncTaxCk.Checked Then
            MsgBox("You Have turned TAX OFF for this Employee! Please un-tick check box if this is not correct! ",
          MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, "NOTE")
            scale1 = "0"
        End If

        If Val(employrec0.TAXindex0) > 2 And Val(employrec0.TAXindex0) < 6 Then
            MsgBox("Tax Scale is set to 0 for Seniors / Pensioners as Tax has to be Manually Entered OR set up in adjustments [also see Tables].",
          MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, "NOTE")
            scale1 = "0"
        End If

        If Val(employrec0.TAXindex0) = 7 Or Val(employrec0.TAXindex0) = 8 Or Val(employrec0.TAXindex0) = 13 Then scale1 = "4"
        If Val(employrec0.TAXindex0) = 6 Then scale1 = "3"


        If Val(employrec0.TAXindex0) = 9 Or Val(employrec0.TAXindex0) = 10 Then
            MsgBox("Tax Scale is set to 4 for Horticultural / Shearers [ Tax file number must be Entered ]",
                 MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, "NOTE")
            scale1 = "4"
        End If

        If Val(employrec0.TAXindex0) = 12 Then scale1 = "3"

        If Val(employrec0.TAXindex0) = 14 Or Val(employrec0.TAXindex0) = 11 Then
            MsgBox("Tax Scale is set to 4 at Seasonal Worker Program.  Tax may need be manually adjusted to Table 3 if employee exceeds $45000",
                MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, "NOTE")
            scale1 = "4"
        End If

        If Val(employrec0.TAXindex0) > 14 And Val(employrec0.TAXindex0) < 20 Then
            MsgBox("Tax Scale is set to 0 for Tax Office Defined Tax and Voluntary Agreement tax.  Tax has to be manually Entered OR setup in adjustments",
               MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, "NOTE")

            ' For 18 and 19 the ABN warning shows only when the ABN is under 11 characters and the
            ' tax file number is also under 9.
            If Val(employrec0.TAXindex0) > 17 And Val(employrec0.TAXindex0) < 20 Then
                If Len(Trim(contatorABNBox.Text)) < 11 And Len(Trim(employrec0.taxfileno0)) < 9 Then

                    MsgBox("ABN number has not been Entered right! [11 numbers only]", MsgBoxStyle.Question, "NOTE")

                End If
            End If

            scale1 = "0"
        End If


        ' incomeStream0 starts at 'SAW' and is changed by index ranges: 11 to 13 give 'WHM', 14
        ' 'SWP', 18 and 19 'VOL'; salarytype0 5 or 8 then overrides any of these with 'LAB' or
        ' 'CHP'.
        employrec0.incomeStream0 = "SAW"
        If Val(employrec0.TAXindex0) < 6 Or Val(employrec0.TAXindex0) = 8 Or Val(employrec0.TAXindex0) = 9 Then employrec0.incomeStream0 = "SAW"
        If Val(employrec0.TAXindex0) > 10 And Val(employrec0.TAXindex0) < 14 Then employrec0.incomeStream0 = "WHM"
        If Val(employrec0.TAXindex0) = 14 Then employrec0.incomeStream0 = "SWP"
        If Val(employrec0.TAXindex0) > 17 And Val(employrec0.TAXindex0) < 20 Then employrec0.incomeStream0 = "VOL"

        If Val(employrec0.salarytype0) = 5 Then employrec0.incomeStream0 = "LAB"
        If Val(employrec0.salarytype0) = 8 Then employrec0.incomeStream0 = "CHP"

    End Sub
End Class
