' Deletes and restores supplier records, and prints or exports either one supplier or the supplier
' list. A selected list row is mapped through custtemparay0 to a record number, and the record is
' then loaded into custrec0 and saved back from it. Delete keeps one cleared record's number and
' contents in custdelnum and custDEL0, which undelete puts back only if the slot is still empty.
' Both print buttons set doctype and call printtype, which loops on the utilform dialog's choice
' in K. From there it prints through PrintDocument1 or exports, with doctype choosing the layout
' and pageNum controlling when pages end.
Imports C1.Win.C1Spell
Imports RareFind.DigitalDocumentCreation

Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the selected supplier's slot in the file and the array, unless open transactions
    ''' still point at it.
    ''' </summary>
    Private Sub deletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebut.Click
        custlist.Focus()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        ' The focused row must also be the only selected row, so the record acted on is the one
        ' the user sees highlighted.
        If custlist.Items(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", vbExclamation) : Exit Sub
        ' List rows are zero-based but custtemparay0 is one-based, so row 0 reads entry 1.
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        ' A blank or non-numeric number gives Val 0, which falls back to record 1.
        If custrecnum = 0 Then custrecnum = 1

        ' Any transaction in rec0 from 1 to recENDI that names this supplier directly or as a
        ' link, with cat0 above 0, blocks the delete.
        For I = 1 To recENDI
            If Val(rec0(I).supplier0) = custrecnum Or Val(rec0(I).supplink0) = custrecnum Then
                If Val(rec0(I).cat0) > 0 Then
                    MsgBox("This Supplier has transactions you have not yet paid and can not be Deleted", vbCritical)
                    Exit Sub
                End If
            End If
        Next


        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        If custrec0.locktag0 = "1" Then
            ' MsgBox returns 2 for Cancel, which abandons the change while the lock tag is set.
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", vbOKCancel + vbInformation)
            If I = 2 Then Exit Sub
        End If
        H = MsgBox("Do you wish to delete " & Trim(custrec0.name0) & " " & Trim(custrec0.first0) & Chr(13) & Trim(custrec0.add0) & Chr(13) & Trim(custrec0.city0) & " " & Trim(custrec0.post0), vbQuestion + vbOKCancel, " DELETE SUPPLIER ")
        If H = 2 Then Exit Sub

        ' The number and a full copy are kept before clearing, so undelete can restore them. Only
        ' the latest deletion is kept.
        custdelnum = custrecnum
        custDEL0 = custrec0
        ClearcustRecord()
        ' The cleared record is written to the file and to custaray0 so both stay in step.
        saveone("Snamedata.bw3", 0, custrecnum, 10, custln)
        custaray0(custrecnum) = custrec0
        ' If the deleted row was the last in the list, the current record moves to the row above
        ' before the list is rebuilt.
        If custlistindex + 1 = custlist.Items.Count Then
            custrecnum = Val(custtemparay0(custlistnum - 1).custnum0)
        End If

        custForm_VisibleChanged(0, e)

    End Sub

    ''' <summary>
    ''' Restores the last deleted supplier into its old slot if nobody has reused it.
    ''' </summary>
    Private Sub undeletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles undeletebut.Click
        custlist.Focus()
        If custdelnum = 0 Then Beep() : Exit Sub
        custrecnum = custdelnum
        ' The slot is re-read from the file to find out whether another record has been saved
        ' there since the delete.
        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        ' Both refusals reset custdelnum, so the same undelete cannot be tried again.
        If Trim(custDEL0.name0) = "" Then MsgBox("CAN NOT UNDELETE AS RECORD HAS NO NAME ", vbCritical) : custdelnum = 0 : Exit Sub
        If Trim(custrec0.name0) <> "" Then MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", vbCritical) : custdelnum = 0 : Exit Sub

        If custrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", vbOKCancel + vbInformation)
            If I = 2 Then Exit Sub
        End If


        ' The restored copy is unlocked so it does not come back tagged as in use.
        custDEL0.locktag0 = "0"
        custaray0(custrecnum) = custDEL0
        custrec0 = custaray0(custrecnum)
        If Trim(custrec0.name0) <> "" Then saveone("Snamedata.bw3", 0, custrecnum, 10, custln)

        custdelnum = 0


        custForm_VisibleChanged(0, e)

    End Sub

    ''' <summary>
    ''' Loads the selected supplier with its memo, note and contact records, then prints it as
    ''' doctype 1.
    ''' </summary>
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click

        custlist.Focus()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If custlist.Items(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", vbExclamation) : Exit Sub

        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        If custrecnum = 0 Then custrecnum = 1
        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        loadone("SNameMemo.bw1", 0, custrecnum, 11, 256)
        loadone("SNameNote.bw1", 0, custrecnum, 12, 2000)
        ' Contact lines are reset to five entries, 0 to 4, before the contact record is read into
        ' them.
        ReDim contactaray0.cLine0(4)

        loadone("SNamecont.bw1", 0, custrecnum, 13, 750)
        RecentListAadd()

        doctype = 1 : printtype() : Activate() : BringToFront()

    End Sub

    ''' <summary>
    ''' Prints the supplier list as doctype 2, after asking about the selection and the contacts.
    ''' </summary>
    Private Sub printlistbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printlistbut.Click
        custlist.Select()
        CNT = 0
        ' CNT stays 6 only when Yes is pressed, meaning print selected rows only. Any other
        ' answer, or a single selection, leaves 0 for all rows.
        If custlist.SelectedIndices.Count > 1 Then CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", vbQuestion + vbYesNo, "More than one Item was selected") : If CNT <> 6 Then CNT = 0
        If MsgBox("Do you wish to Include Contacts as well", vbQuestion + vbYesNo, "Include Contacts") = MsgBoxResult.Yes Then

            prContact = 1
        Else
            prContact = 0
        End If
        doctype = 2 : printtype() : Activate() : BringToFront()
    End Sub

    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.MouseEnter, exitbut.Enter, listbut.Enter, listbut.MouseEnter, Selectbut.Enter, Selectbut.MouseEnter, findBut.Enter, findBut.MouseEnter, addbut.Enter, addbut.MouseEnter, changebut.Enter, changebut.MouseEnter, deletebut.Enter, deletebut.MouseEnter, undeletebut.Enter, undeletebut.MouseEnter, Emailbut.Enter, Emailbut.MouseEnter, printBut.Enter, printBut.MouseEnter, printlistbut.Enter, printlistbut.MouseEnter, DocBut.Enter, findTextBox.Enter, findTextBox.MouseEnter, findLetBox.Enter, findLetBox.MouseEnter, findsavebut.Enter, findsavebut.MouseEnter, SubFindBut.Enter, SubFindBut.MouseEnter, DocBut.MouseEnter, helpBut.Enter, helpBut.MouseEnter, helpbox.MouseEnter, Tminbut.Enter, Tminbut.MouseEnter, tmaxbut.Enter, tmaxbut.MouseEnter, texitbut.Enter, texitbut.MouseEnter, findOkBut.Enter, findOkBut.MouseEnter, FindExitBut.Enter, FindExitBut.MouseEnter, findLabel.Enter, findLabel.MouseEnter, CountLabel.Enter, CountLabel.MouseEnter, HideCk.MouseEnter, DeactivateCK.MouseEnter, findtickBut.MouseEnter, finduntickBut.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub
    ''' <summary>
    ''' Shows the print dialog and acts on K: 0 stops, 1 prints, 2 opens printer setup and shows the
    ''' dialog again, and 3 exports to a file.
    ''' </summary>
    Sub printtype()
printagain:
        K = 0
        P = 0
        ' The conditional print button is offered only for doctype 1 and 2.
        If doctype < 3 Then utilform.condPrintbut.Visible = True
        utilform.PrintPanel.Visible = True
        utilform.ShowDialog() : BringToFront()
        If K = 0 Then Exit Sub

        If K = 1 Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Page counters and running totals are reset before each run because the page routines
            ' carry them from page to page.
            J = 0 : I = 0 : pageNum = 1 : temptot = 0 : negtot = 0 : postot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            ' Alignment offsets come from the company setup scaled by 3.935. A setup value of 2
            ' gives 7.87.
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            If paperbin IsNot Nothing Then PrintDocument1.DefaultPageSettings.PaperSource = paperbin
            PrintDocument1.Print()
        End If
        If K = 2 Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            pag = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, 1)
            Cursor = System.Windows.Forms.Cursors.Default
            GoTo printagain
        End If
        If K = 3 Then
            Dim sexcelpath As String
            I = 0
            utilform.formatPanel.Visible = True
            utilform.ShowDialog() : BringToFront()
            If I = 0 Then Exit Sub
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            sexcelpath = CurDir() & "/"
            Dim _RFDDC As New RareFind.DigitalDocumentCreation.Graphics()
            ' The wrapper is passed to Printcust and printlist in place of the print event
            ' arguments, so the same layout code draws into the export.
            Dim RareGraphicsExport As New Printing.PrintGraphicsWrapper(_RFDDC)
            _RFDDC.LicenseKey = "YOUR-LICENSE-KEY"
            If I = 3 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.DOC
            If I = 4 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.JPG
            If I = 1 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
            If I = 2 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.HTM
            If I = 5 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.XLS
            _RFDDC.SilentMode = False
            _RFDDC.ShowPropertiesDialog = True
            ' The format settings are taken from listForm's exporter so both forms share them.
            _RFDDC.DOCProperties = listForm.RareGraphicsExport.DOCProperties
            _RFDDC.HTMLProperties = listForm.RareGraphicsExport.HTMLProperties
            _RFDDC.ImageProperties = listForm.RareGraphicsExport.ImageProperties
            _RFDDC.PDFProperties = listForm.RareGraphicsExport.PDFProperties
            _RFDDC.ExcelProperties = listForm.RareGraphicsExport.ExcelProperties
            ' File names follow doctype. For example, doctype 2 exported as PDF saves to
            ' BWlist2.PDF under NetPath's documents folder.
            _RFDDC.DOCProperties.Save.FileName = NetPath & "documents/BWlist" & Trim(Str(doctype)) & ".DOC"
            _RFDDC.HTMLProperties.Save.FileName = NetPath & "documents/Blist" & Trim(Str(doctype)) & ".HTM"
            _RFDDC.ImageProperties.Save.FileName = NetPath & "documents/BWlist" & Trim(Str(doctype)) & ".JPG"
            _RFDDC.PDFProperties.Save.FileName = NetPath & "documents/BWlist" & Trim(Str(doctype)) & ".PDF"
            _RFDDC.ExcelProperties.Save.FileName = NetPath & "documents/BWlist" & Trim(Str(doctype)) & ".XLS"

            J = 0 : I = 0 : pageNum = 1 : temptot = 0 : negtot = 0 : postot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            _RFDDC.BeginDoc() : _RFDDC.BeginPage()
            ChDir(sexcelpath)
            ' pageNum starts at 1, and the loop ends only when a page routine sets it to 0. A new
            ' page is opened only while more remain.
            Do Until pageNum = 0
                If doctype = 1 Then
                    Printcust(RareGraphicsExport)
                End If
                If doctype = 2 Then printlist(RareGraphicsExport)
                If pageNum > 0 Then _RFDDC.EndPage() : _RFDDC.BeginPage()
            Loop
            Me.Focus() : _RFDDC.EndPage() : _RFDDC.EndDoc()
        End If
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Draws one page per event by the current doctype, and asks for another page while pageNum is
    ''' not 0.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If doctype = 1 Then Printcust(e)
        If doctype = 2 Then printlist(e)
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True
        Me.Focus()
    End Sub

End Class
