Namespace Point
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    Private Sub addbut_Click(sender As Object, e As EventArgs) Handles addbut.Click
        If listPanel.Height > 100 Then 'IF SELECT EXTRA LINE OPEN
            listPanel.Height = 54
        End If
        CUSTNEW = 1
        ' H stays 0 when Savenewcust cannot allocate a record, which is treated as a full file.
        H = 0
        Savenewcust("Anamedata.bw3", H, custrecnum, custln)
        If H = 0 Then
            MsgBox("file full 30000 records")
            Timer1.Enabled = True
            Exit Sub
        End If
        ReDim contactaray0.cLine0(4)
        custrec0.ActType0 = "0"
        custendi += 1
        ' The new record is appended to the working array so the edit dialog sees it. custendi is
        ' reset after the dialog and the list is reloaded.
        custaray0(custendi) = custrec0
        Timer1.Enabled = False
        custInputForm.ShowDialog()
        Enabled = True
        ' From here on, errors in this routine are ignored.
        On Error Resume Next
        custendi = 0
        custForm_VisibleChanged(0, Nothing)
        Timer1.Enabled = True
        custlist.Focus()
        ' A keyboard panel user gets the taller list panel (180) back. Otherwise it stays
        ' collapsed at 54.
        If Val(pinSetup0.keysOn0) = 1 Or Val(pinSetup0.autoKeys0) = 1 Then 'check if user is using keyboard panel point of sale
            listPanel.Height = 180
        Else
            listPanel.Height = 54
        End If
        Activate()
        BringToFront()

    End Sub

    Private Sub changebut_Click(sender As Object, e As EventArgs) Handles changebut.Click
        If listPanel.Height > 100 Then 'IF SELECT EXTRA LINE OPEN
            listPanel.Height = 54
        End If
        custlist.Select()
        If custlist.Items.Count < 1 Then
            Beep()
        Else
            custlistindex = custlist.FocusedItem.Index
            ' A focused item can be unselected, so the action is refused rather than using a
            ' record the user did not highlight.
            If custlist.FocusedItem.Selected = False Then
                MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Customer Even if it looks ok.", 0 + 16, "Invoice list ")
                Exit Sub
            End If
            If custlist.SelectedIndices.Count > 1 Then
                MsgBox("More than one Customer was selected", vbExclamation)
                Exit Sub
            End If

            ' custtemparay0 is 1-based while the ListView index is 0-based.
            custlistnum = custlistindex + 1
            custrecnum = Val(custtemparay0(custlistnum).custnum0)
            ' Record numbers below 2 are never opened for editing.
            If custrecnum < 2 Then
                Beep()
            Else


                loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                ' A locktag0 of "1" marks the record as open elsewhere. Cancel (2) leaves without
                ' changing the record.
                If custrec0.locktag0 = "1" Then
                    I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) &
                               "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) &
                               "Press OK if safe to change only.", vbOKCancel + vbInformation)
                    If I = 2 Then Exit Sub
                End If
                RecentListAadd()
                ' The tag is saved to disk before the edit dialog opens, so other users get the
                ' warning while this record is open.
                custrec0.locktag0 = "1"
                saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
                loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
                loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)
                ' ReDim gives a fresh set of five contact lines (0 to 4), so a customer without
                ' saved contacts does not show the previous customer's lines.
                ReDim contactaray0.cLine0(4)
                loadone("ANamecont.bw1", 0, custrecnum, 13, 750)

                ' An unset prefix, blank or starting with Chr(0), falls back first to ivprefix0
                ' and then to "A".
                If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then ivCompSetup0.ivprelist0 = posCompSetup0.ivprefix0
                If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then ivCompSetup0.ivprelist0 = "A"

                Cursor = Cursors.WaitCursor


                Cursor = Cursors.Default
                CUSTNEW = 0
                custInputForm.ShowDialog()
                If Val(pinSetup0.keysOn0) = 1 Or Val(pinSetup0.autoKeys0) = 1 Then 'check if user is using keyboard panel point of sale
                    listPanel.Height = 180
                Else
                    listPanel.Height = 54
                End If
                Activate()
                BringToFront()

            End If
        End If
    End Sub

    Private Sub deletebut_Click(sender As Object, e As EventArgs) Handles deletebut.Click
        custlist.Focus()
        MsgBox("You can not Delete from the Point of Sale" & Chr(13) & "as you must check that this Contact" & Chr(13) & "has no Invoices or Bills out standing." & Chr(13) & Chr(13) & "Deleting can be done from Invoicing or Creditors", vbQuestion, " DELETE CONTACT ")
    End Sub


    Private Sub printBut_Click(sender As Object, e As EventArgs) Handles printBut.Click
        custlist.Focus()
        If custlist.Items.Count < 1 Then
            Beep()
        Else
            custlistindex = custlist.FocusedItem.Index
            If custlist.FocusedItem.Selected = False Then
                MsgBox("The Last Contact Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Customer Even if it looks ok.", 0 + 16, "Invoice list ")
                Exit Sub
            End If

            If MsgBox("Press YES to print 1 Selected Contact" & Chr(13) &
                      "Press NO to print all or Multi-Selected List items.",
                       vbQuestion + vbYesNo, "PRINTOUT TYPE") = vbNo Then
                ' Answering No prints the list before the multi-select check, so several selected
                ' rows are allowed for a list.
                printlistbut()
                Exit Sub
            End If

            If custlist.SelectedIndices.Count > 1 Then
                MsgBox("More than one Contact was selected", vbExclamation)
                Exit Sub
            End If

            custlistnum = custlistindex + 1
            custrecnum = Val(custtemparay0(custlistnum).custnum0)
            If custrecnum < 2 Then
                Beep()
            Else



                loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
                loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)
                ReDim contactaray0.cLine0(4)
                loadone("ANamecont.bw1", 0, custrecnum, 13, 750)
                RecentListAadd()
                doctype = 1
                printtype()
                Activate()
                BringToFront()
            End If
        End If
    End Sub

    Private Sub printlistbut()
        CNT = 0
        If custlist.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) &
                         "Press NO to print All items.",
                         vbQuestion + vbYesNo, "More than one Item was selected")
            ' Any answer other than Yes means all items, so CNT holds only 0 or 6.
            If CNT <> 6 Then CNT = 0
        End If
        If MsgBox("Do you wish to Include Contacts as well",
                  vbQuestion + vbYesNo, "Include Contacts") = vbYes Then
            prContact = 1
        Else
            prContact = 0
        End If
        doctype = 2
        printtype()
        Activate()
        BringToFront()
    End Sub

    Private Sub exitbut_MouseEnter(sender As Object, e As EventArgs) Handles findOkBut.MouseEnter, findOkBut.Enter, _
        FindExitBut.MouseEnter, FindExitBut.Enter, tmaxbut.MouseEnter, tmaxbut.Enter, texitbut.MouseEnter, texitbut.Enter, _
        Tminbut.MouseEnter, Tminbut.Enter, helpBut.MouseEnter, helpBut.Enter, helpbox.MouseEnter, Selectbut.MouseEnter, Selectbut.Enter, _
        changebut.MouseEnter, changebut.Enter, deletebut.MouseEnter, deletebut.Enter, addbut.MouseEnter, addbut.Enter, _
        exitbut.MouseEnter, exitbut.Enter, findBut.MouseEnter, findBut.Enter, upbut.MouseEnter, upbut.Enter, _
        printBut.MouseEnter, printBut.Enter, findLabel.MouseEnter, findLabel.Enter, CountLabel.MouseEnter, CountLabel.Enter, _
        DnBut.MouseEnter, DnBut.Enter, findTextBox.MouseEnter, findLetBox.MouseEnter, findsavebut.MouseEnter, findsavebut.Enter, _
        SubFindBut.MouseEnter, SubFindBut.Enter, KeyBdBut.MouseEnter, finduntickBut.MouseEnter, findtickBut.MouseEnter, _
        HideCk.MouseEnter, DeactivateCK.MouseEnter
        ' The help box shows the Tag of the control being entered. A control added to this list
        ' needs a Tag.
        helpbox.Text = sender.tag
    End Sub


    Public Sub printtype()
        ' CHOOSE PAGE OR COND
        Do
            K = 0
            ' P is reset here and set by utilform. Printcust prints notes only when P = 0, and
            ' printlist picks its column layout from P.
            P = 0
            If doctype < 5 Then utilform.condPrintbut.Visible = True
            utilform.PrintPanel.Visible = True
            utilform.Top = Me.Top + 250
            utilform.Left = Me.Left + 300
            utilform.Width = 239
            utilform.ShowDialog()
            Activate()
            BringToFront()
            ' utilform sets K. 0 cancels, 1 prints, and 2 runs printer setup and shows the dialog
            ' again. The loop repeats only for 2.
            If K = 0 Then Exit Sub
            If K = 1 Then 'PAGE
                Cursor = Cursors.WaitCursor
                J = 0
                I = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                ' Alignment settings are scaled by 3.935, so a setting of 10 moves the print by
                ' 39.35.
                alinex = Val(posCompSetup0.LEFTaline0) * 3.935
                aliney = Val(posCompSetup0.TOPaline0) * 3.935
                If paperbin IsNot Nothing Then
                    PrintDocument1.DefaultPageSettings.PaperSource = paperbin
                End If
                PrintDocument1.Print()
            End If
            If K <> 2 Then Exit Do
            Cursor = Cursors.WaitCursor
            pag = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, 1)
            Cursor = Cursors.Default
        Loop
        Cursor = Cursors.Default

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'Purpose: Fires for each page of PrintDocument object, placing text and graphic to be printed using PrintText to e
        'Inputs:  sender - .net supplied - PrintDocument object
        'Inputs:  e - .net supplied - Printing.PrintPageEventArgs
        'Outputs: none
        'Modifies: text and graphic painted to e (in memory printing buffer)

        If doctype = 1 Then
            Printcust(e)
        End If
        If doctype = 2 Then
            printlist(e)
        End If

        ' pageNum = 0 is the only signal that the document is finished. Printcust always sets it
        ' to 0, so a card is one page. printlist raises it when a page overflows, so the handler
        ' asks for another page.
        If pageNum = 0 Then 'check if there is another page of text to print
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        Focus()

    End Sub

    ''' <summary>
    ''' Prints one customer card from custrec0, contactaray0, memo0 and notes0, which must be loaded
    ''' first. lnspace moves down by 15 to 17 per line.
    ''' </summary>
    Sub Printcust(e)
        Dim lnInc, lnspace As Integer, desString As String
        On Error GoTo fail
        lnInc = 5 'increment for one line at a time
        lnspace = 30
        PFontSize = 9
        PFontName = "Arial"
        PFontBold = True
        PFontItalic = True
        desString = "Account No: " & Format(Val(custrec0.custnum0), "0")
        PrintText(e, desString, 30, lnspace, True)
        PFontItalic = False
        lnspace = lnspace + 17
        PFontSize = 10
        desString = UCase(Trim(custrec0.name0)) & "  " & Trim(custrec0.first0)
        PrintText(e, desString, 30, lnspace, True)
        desString = Trim(custrec0.contact0)
        PrintText(e, desString, 760, lnspace, False)

        PFontSize = 9
        PFontBold = False
        lnspace = lnspace + 17
        desString = Trim(custrec0.add0) & "   " & Trim(custrec0.city0) & "   " & Trim(custrec0.post0)
        PrintText(e, desString, 30, lnspace, True)
        If Trim(custrec0.ph0) <> "" Then
            desString = "Ph "
            PrintText(e, desString, 630, lnspace, True)
        End If
        If Trim(custrec0.ph0) <> "" Then
            desString = Trim(custrec0.ph0)
            PrintText(e, desString, 760, lnspace, False)
        End If

        lnspace = lnspace + 15
        ' The second address prints only when it differs from the first address.
        If Trim(custrec0.add0) & "  " & Trim(custrec0.city0) & "  " & Trim(custrec0.post0) <> Trim(custrec0.Dadd0) & "  " & Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0) Then
            desString = Trim(custrec0.Dadd0) & "   " & Trim(custrec0.Dcity0) & "   " & Trim(custrec0.Dpost0)
            PrintText(e, desString, 30, lnspace, True)
        End If
        If Trim(custrec0.fax0) <> "" Then
            desString = "Fax "
            PrintText(e, desString, 630, lnspace, True)
        End If
        If Trim(custrec0.fax0) <> "" Then
            desString = Trim(custrec0.fax0)
            PrintText(e, desString, 760, lnspace, False)
        End If
        lnspace = lnspace + 15
        If Trim(custrec0.MOB0) <> "" Then
            desString = "Mob "
            PrintText(e, desString, 630, lnspace, True)
        End If
        If Trim(custrec0.MOB0) <> "" Then
            desString = Trim(custrec0.MOB0)
            PrintText(e, desString, 760, lnspace, False)
        End If
        desString = Trim(custrec0.email0)
        PrintText(e, desString, 30, lnspace, True)
        If Trim(custrec0.code0) <> "" Or Trim(custrec0.spare10) <> "" Or Trim(custrec0.taxnum0) <> "" Then
            lnspace = lnspace + 15
            If Trim(custrec0.code0) <> "" Then
                desString = Trim(CodeLabel.Text) & " = " & Trim(custrec0.code0)
                PrintText(e, desString, 30, lnspace, True)
            End If
            If Trim(custrec0.spare10) <> "" Then
                desString = Trim(spareLabel.Text) & " = " & Trim(custrec0.spare10) & RTrim(IvTopRec0.spare20)
                PrintText(e, desString, 300, lnspace, True)
            End If
            If Trim(custrec0.taxnum0) <> "" Then
                desString = "ABN "
                PrintText(e, desString, 630, lnspace, True)
            End If
            If Trim(custrec0.taxnum0) <> "" Then
                desString = Trim(custrec0.taxnum0)
                PrintText(e, desString, 760, lnspace, False)
            End If
        End If
        lnspace = lnspace + 10
        PrintLine(e, 30, lnspace + 10, 765, lnspace + 10)

        For I = 0 To 4
            ' contactNum0 is 1-based. The contact it points to is left out of this block.
            If Val(custrec0.contactNum0) <> I + 1 Then
                ' Contacts with no name, no email, and zero phone, mobile and fax are skipped.
                If Trim(contactaray0.cLine0(I).contactname0) <> "" Or Val(contactaray0.cLine0(I).cph0) <> 0 _
            Or Val(contactaray0.cLine0(I).cMOB0) <> 0 Or Trim(contactaray0.cLine0(I).cemail0) <> "" Or Val(contactaray0.cLine0(I).cfax0) <> 0 Then
                    lnspace = lnspace + 15
                    desString = (I + 1).ToString & " - " & Trim(contactaray0.cLine0(I).cposition0)
                    PrintText(e, desString, 30, lnspace, True)
                    If Val(contactaray0.cLine0(I).cph0) <> 0 Then
                        desString = "Ph "
                        PrintText(e, desString, 630, lnspace, True)
                    End If
                    desString = Trim(contactaray0.cLine0(I).cph0)
                    PrintText(e, desString, 760, lnspace, False)

                    lnspace = lnspace + 15
                    desString = Trim(contactaray0.cLine0(I).contactname0)
                    PrintText(e, desString, 30, lnspace, True)
                    If Val(contactaray0.cLine0(I).cfax0) <> 0 Then
                        desString = "Fax "
                        PrintText(e, desString, 630, lnspace, True)
                    End If
                    desString = Trim(contactaray0.cLine0(I).cfax0)
                    PrintText(e, desString, 760, lnspace, False)
                    lnspace = lnspace + 15
                    desString = Trim(contactaray0.cLine0(I).cemail0)
                    PrintText(e, desString, 30, lnspace, True)
                    If Val(contactaray0.cLine0(I).cMOB0) <> 0 Then
                        desString = "Mob "
                        PrintText(e, desString, 630, lnspace, True)
                    End If
                    desString = Trim(contactaray0.cLine0(I).cMOB0)
                    PrintText(e, desString, 760, lnspace, False) : lnspace = lnspace + 5
                    PrintLine(e, 30, lnspace + 10, 765, lnspace + 10)
                End If
            End If
        Next

        ' Only characters 2 to 256 decide whether the memo is empty, but the whole memo is
        ' printed.
        If Trim(Mid(memo0.TextMemo0, 2, 255)) <> "" Then
            lnspace = lnspace + 20
            PFontBold = True
            desString = "MEMO : "
            PrintText(e, desString, 30, lnspace, True)
            PFontBold = False
            lnspace = lnspace + 15
            TextLongprint(e, Trim(memo0.TextMemo0), 730, 30, lnspace, 5, 14, 0)
        End If
        If P = 0 Then
            If Trim(notes0.TextNotes0) <> "" Then
                PDrawWidth = 0.5
                PrintLine(e, 30, lnspace + 10, 765, lnspace + 10)
                lnspace = lnspace + 20
                PFontBold = True
                desString = "NOTES : "
                PrintText(e, desString, 30, lnspace, True)
                ' Notes use Courier New. The font is set back to Arial below so later printing is
                ' unaffected.
                PFontName = "Courier New"
                lnspace = lnspace + 15

                TextLongprint(e, Trim(notes0.TextNotes0), 730, 30, lnspace, 100, 14, 0)
                PFontBold = False
            End If
        End If
        lnspace = lnspace + 15
        PDrawWidth = 1

        PrintLine(e, 30, lnspace, 765, lnspace)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        PDrawWidth = 0.25

        ' The customer card is always a single page.
        pageNum = 0 'update to last page

        custlist.Focus()
        Exit Sub
fail:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

    Sub PrintTopBox(e As Object, captions As String, w As Integer)
        Dim Z As Integer, desString As String
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        Z = TextWidth(e, captions)
        ' The caption is centred on w + 390. A caption 200 wide starts at w + 290.
        PrintText(e, captions, w + 390 - Z / 2, 18, True)
        PFontSize = 8
        PFontBold = False
        desString = Trim(HEAD0(1).textdata0)
        PrintText(e, desString, w + 35, 42, True)
        desString = Format(Now, "Long Date")
        PrintText(e, desString, w + 735, 42, False)
        desString = "PAGE" & Str(pageNum)
        PrintText(e, desString, w + 35, 11, True)
    End Sub
    ''' <summary>
    ''' Prints one page of the customer list and sets pageNum for PrintPage.
    ''' </summary>
    Sub printlist(e)
        Dim I, lnspace As Integer, desString As String
        ' J is the next 1-based custtemparay0 entry to print and must survive across PrintPage
        ' calls. printtype resets it to 0 before Print, so the first page starts at entry 1.
        If J = 0 Then J = 1
        On Error GoTo fail
        ' CNT = 6 is the vbYes answer from printlistbut, meaning only selected items are printed.
        If CNT = 6 Then
            PrintTopBox(e, "Selected " + BCaseF((LCase(toplabel.Text))), 0)
        Else
            PrintTopBox(e, BCaseF((LCase(toplabel.Text))), 0)
        End If

        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        I = 5 'increment for one line at a time
        lnspace = 70
        desString = "Name"
        PrintText(e, "Name", 40, lnspace, True)
        PrintText(e, "Address", 250, lnspace, True)
        If P = 0 Then
            PrintText(e, "Contact / Email / Mobile ", 500, lnspace, True)
            PrintText(e, "Numbers", 680, lnspace, True)
        Else
            PrintText(e, "Contact", 480, lnspace, True)
            PrintText(e, "Mobile", 585, lnspace, True)
            PrintText(e, "Phone / Fax", 670, lnspace, True)

        End If
        lnspace = lnspace + 20
        PDrawWidth = 1.5
        PrintLine(e, 30, lnspace, 765, lnspace)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        lnspace = lnspace + 5
        PFontSize = 8

        If CNT = 6 Then
            'print selected items 

            Do Until J > custtempendi
                ' ListView items are 0-based while J is 1-based, hence J - 1.
                If custlist.Items(J - 1).Selected = True Then
                    PrintListLine(e, lnspace, J)
                    ' J is advanced before jumping so the next page resumes after the line just
                    ' printed. Without it that line would print again.
                    If lnspace > 1050 Then
                        J += 1 : pageNum += 1 : GoTo 0
                    End If
                End If
                J += 1
            Loop
        Else
            Do Until J > custtempendi
                PrintListLine(e, lnspace, J)
                J += 1
                ' A page ends after the first line that passes 1050, so that line is kept on this
                ' page. For example, at 15 per line and starting near 95, about 64 lines fit.
                If lnspace > 1050 Then pageNum += 1 : GoTo 0
            Loop
        End If
        pageNum = 0 'update to last page
0:
        PDrawWidth = 0.25
        If P <> 0 Then
            ' The extra divider is drawn only for the layout with separate Mobile and Phone
            ' columns.
            PrintLine(e, 565, 90, 565, lnspace)
        End If
        PrintLine(e, 660, 90, 660, lnspace) : lnspace = lnspace - 2

        PDrawWidth = 1
        PrintLine(e, 30, lnspace, 765, lnspace)
        PDrawWidth = 0.25

        ' On a continued page, stop here so the total is printed only on the last page.
        If pageNum > 0 Then
            lnspace = lnspace + 10
            desString = "*** MORE ON NEXT PAGE ***"
            PrintText(e, desString, 5, lnspace, True)
            Exit Sub
        End If

        lnspace = lnspace + 10
        PFontBold = True
        ' The total counts selected rows when only the selection was printed, and custtempendi
        ' otherwise.
        If CNT = 6 Then
            desString = "Total Listed =" & Str(custlist.SelectedIndices.Count)
            PrintText(e, desString, 300, lnspace, False)
        Else
            desString = "Total Listed =" & Str(custtempendi)
            PrintText(e, desString, 300, lnspace, False)
        End If
        PFontBold = False
        custlist.Focus()

        Exit Sub
fail:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        ' Clear pageNum so an error does not make PrintPage keep asking for more pages.
        pageNum = 0
    End Sub

End Class
End Namespace
