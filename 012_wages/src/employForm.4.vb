' Prints, previews, e-mails or exports the employee form's documents, and restores the last
' deleted employee record. The print and list buttons load the record, set the shared doctype and
' call printtype. printtype shows utilform modally and then acts on the shared K it finds
' afterwards: print, printer setup, preview, e-mail or export. Printing goes through
' PrintDocument1_PrintPage and exporting goes through a page loop; both send the work to the same
' doctype routines. Those routines keep drawing pages until they set pageNum to 0, so pageNum and
' the running totals are reset before each document.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports RareFind.DigitalDocumentCreation

Partial Public Class employForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Restores the record whose number is in employdelnum by writing the copy held in employDEL0
    ''' back into the same slot. A value of 0 means there is nothing to undelete.
    ''' </summary>
    Private Sub undeletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles undeletebut.Click
        employlist.Select()
        If employdelnum = 0 Then Beep() : Exit Sub
        employrecnum = employdelnum
        ' Reads the slot's current contents into employrec0, so the check below sees what is on
        ' disk now and not the old copy.
        loadone("employdata7.bw1", 0, employrecnum, 10, employln)
        ' A non-blank name means a new employee took the slot after the delete. Restoring would
        ' overwrite that employee, so the pending undelete is dropped.
        If Trim(employrec0.name0) <> "" Then MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", MsgBoxStyle.Critical) : employdelnum = 0 : Exit Sub
        ' Cancel stops the undelete but keeps employdelnum, so the user can try again later.
        If employrec0.locktag0 = "1" Then I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only." _
                                                     , MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) : If I = MsgBoxResult.Cancel Then Exit Sub
        MsgBox("NOTE: If a Payment was pending it will need to be re-done." _
        , MsgBoxStyle.Exclamation)
        ' The restored copy is saved with its lock tag cleared, so it does not come back marked as
        ' in use.
        employDEL0.locktag0 = "0"
        employaray0(employrecnum) = employDEL0 : employrec0 = employaray0(employrecnum)
        saveone("employdata7.bw1", 0, employrecnum, 10, employln)
        ' Clearing employdelnum stops the same record being restored twice. The visibility handler
        ' then rebuilds the screen.
        employdelnum = 0
        employForm_VisibleChanged(0, e)

    End Sub

    ''' <summary>
    ''' Needs the focused list item to also be selected, which makes sure the printout matches the
    ''' highlighted row. Yes prints that employee (doctype 1). No sends the user to the list
    ''' printout.
    ''' </summary>
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        Dim I As Integer
        employlist.Focus()
        If employlist.Items.Count < 1 Then Beep() : Exit Sub
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index
        If employlist.FocusedItem.Selected = False Then MsgBox("The Last Employee Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last employee Even if it looks ok.", MsgBoxStyle.Critical, "employee list ") : Exit Sub
        I = MsgBox("Press YES to print the last Selected Employee" & vbCr & "Press NO to print a List of Employees.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "PRINTOUT TYPE")
        If I = MsgBoxResult.No Then printlistbut() : Exit Sub
        If employlist.SelectedIndices.Count > 1 Then MsgBox("More than one Contact was selected", MsgBoxStyle.Exclamation) : Exit Sub
        ' List indices start at 0 but employtemparay0 is read from 1, so the first row (index 0)
        ' uses element 1.
        employlistnum = employlistindex + 1
        employrecnum = Val(employtemparay0(employlistnum).employnum0)
        ' Val of a blank or non-numeric employee number gives 0, which is caught here before any
        ' file read.
        If employrecnum < 1 Then Beep() : Exit Sub
        loadone("employdata7.bw1", 0, employrecnum, 10, employln)
        ' Loads the employee record and its memo before the print dialog, because Printemploy
        ' draws from the loaded data.
        loadone("EmployMemo.bw1", 0, employrecnum, 11, 256)
        loadAdjlist(employrec0.listdata0)
        doctype = 1 : printtype() : Activate() : Me.BringToFront() : notePanel.Visible = False
    End Sub

    Private Sub printlistbut()
        CNT = 0
        ' CNT tells the list printout what to include. A reply of Yes keeps the value 6, meaning
        ' selected rows only. Any other reply, or a single selection, leaves 0, meaning all rows.
        If employlist.SelectedIndices.Count > 1 Then CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & "Press NO to print All items.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "More than one Item was selected") : If CNT <> 6 Then CNT = 0
        Cursor = Cursors.WaitCursor
        doctype = 8 : printtype()
        Cursor = Cursors.Default : Refresh() : Activate() : Me.BringToFront()

    End Sub

    ''' <summary>
    ''' Shared hover and focus handler that shows the control's Tag text in helpbox as help. The
    ''' sender is read late-bound, so every control listed must have a Tag.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles findOkBut.MouseEnter, findOkBut.Enter, FindExitBut.MouseEnter, FindExitBut.Enter, helpbox.MouseEnter, Selectbut.MouseEnter, Selectbut.Enter, changebut.MouseEnter, changebut.Enter, deletebut.MouseEnter, deletebut.Enter, addbut.MouseEnter, addbut.Enter, exitbut.MouseEnter, exitbut.Enter, findBut.MouseEnter, findBut.Enter, Emailbut.MouseEnter, Emailbut.Enter, printBut.MouseEnter, printBut.Enter, DocBut.MouseEnter, DocBut.Enter, findTextBox.MouseEnter, findTextBox.Enter, findsavebut.MouseEnter, findsavebut.Enter, SubFindBut.MouseEnter, SubFindBut.Enter, TagToPayBut.MouseEnter, Button2.MouseEnter, Button4.MouseEnter, ViewPrintBut.MouseEnter, delTagBut.MouseEnter, PayBut.MouseEnter, exitPayListBut.MouseEnter, calcBut.MouseEnter, SpouseBox.MouseEnter, helpBut.MouseEnter, helpBut.Enter, tmaxbut.MouseEnter, tmaxbut.Enter, texitbut.MouseEnter, texitbut.Enter, Tminbut.MouseEnter, Tminbut.Enter, findLabel.MouseEnter, findLabel.Enter, CountLabel.MouseEnter, CountLabel.Enter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Runs one output job for the current doctype. K is set to 0 first and read after utilform
    ''' closes: 0 cancels, 1 prints, 2 opens printer setup, 3 exports, 4 e-mails and 5 previews.
    ''' </summary>
    Sub printtype()
        Dim G As Integer
' Printer setup (K = 2) jumps back here, so the choice dialog opens again with the new printer.
ASLFRS:
        K = 0 : P = 0
        ' Doctypes below 7, the statement (12) and the group totals on form (22) get the e-mail
        ' controls. The button turns green when the employee's e-mail contains "@".
        If doctype < 7 Or doctype = 12 Or doctype = 22 Then
            utilform.emailbut.Visible = True
            If InStr(employrec0.email0, "@") > 0 Then
                utilform.emailbut.BackColor = Color.LawnGreen
            Else
                utilform.emailbut.BackColor = Color.LightGray
            End If
            utilform.ShowCk.Visible = True : utilform.folderCk.Visible = True

        Else
            utilform.emailbut.Visible = False : utilform.ShowCk.Visible = False : utilform.folderCk.Visible = False
        End If
        ' Doctype 15 swaps the View button for condPrintbut in the same position and hides export.
        ' The lines after the dialog undo this, so later doctypes see the normal layout.
        If doctype = 15 Then
            utilform.ViewBut.Visible = False
            utilform.condPrintbut.Top = utilform.ViewBut.Top
            utilform.condPrintbut.Left = utilform.ViewBut.Left
            utilform.condPrintbut.Visible = True
            utilform.emailbut.Visible = True : utilform.ShowCk.Visible = False : utilform.folderCk.Visible = False : utilform.Exportbut.Visible = False

        End If
        utilform.PrintPanel.Visible = True
        utilform.Width = 239
        utilform.ShowDialog()
        utilform.ViewBut.Visible = True
        utilform.condPrintbut.Visible = False
        utilform.Exportbut.Visible = True

        Activate() : Me.BringToFront()
        ' For doctype 15 the only choice acted on here is printer setup.
        If doctype = 15 And K <> 2 Then Exit Sub
        If K = 0 Then Exit Sub
        If K = 1 Then
            G = 0
            If doctype = 2 Then

                ' A copy count that reads as 0, including blank, is saved back as "1", so at least
                ' one copy prints.
                If Val(CompSetup0.grouptaxCopys0) = 0 Then
                    CompSetup0.grouptaxCopys0 = "1"
                End If

                ' Each copy is a separate Print call, so counters, totals and pageNum are reset
                ' every time. Otherwise copy 2 would start from copy 1's end state. For example, a
                ' count of "3" gives three full print jobs.
                For G = 1 To Val(CompSetup0.grouptaxCopys0)
                    Cursor = Cursors.WaitCursor : J = 0 : I = 0 : exportboxs = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                    ' The alignment offsets come from the setup values multiplied by 3.935.
                    ' Doctypes 22 and 32 use their own group and statement offsets, and the others
                    ' use LEFTaline0 and TOPaline0.
                    alinex = Val(CompSetup0.LEFTaline0) * 3.935
                    aliney = Val(CompSetup0.TOPaline0) * 3.935
                    PrintDocument1.Print()
                Next G
            ElseIf doctype = 22 Then
                If Val(CompSetup0.grouptaxCopys0) = 0 Then
                    CompSetup0.grouptaxCopys0 = "1"
                End If

                For G = 1 To Val(CompSetup0.grouptaxCopys0)
                    Cursor = Cursors.WaitCursor : J = 0 : I = 0 : exportboxs = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                    alinex = Val(CompSetup0.LEFTalinegroup0) * 3.935
                    aliney = Val(CompSetup0.TOPalineGroup0) * 3.935
                    PrintDocument1.Print()
                Next G
            ElseIf doctype = 12 Then
                If Val(CompSetup0.statementTaxCopys0) = 0 Then
                    CompSetup0.statementTaxCopys0 = "1"
                End If
                For G = 1 To Val(CompSetup0.statementTaxCopys0)
                    Cursor = Cursors.WaitCursor : J = 0 : I = 0 : exportboxs = 0 : pageNum = 1 : temptot = 0 : negtot = 0 : postot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                    alinex = Val(CompSetup0.LEFTaline0) * 3.935
                    aliney = Val(CompSetup0.TOPaline0) * 3.935
                    PrintDocument1.Print()
                Next G
            ElseIf doctype = 32 Then
                If Val(CompSetup0.statementTaxCopys0) = 0 Then
                    CompSetup0.statementTaxCopys0 = "1"
                End If
                For G = 1 To Val(CompSetup0.statementTaxCopys0)
                    Cursor = Cursors.WaitCursor : J = 0 : I = 0 : exportboxs = 0 : pageNum = 1 : temptot = 0 : negtot = 0 : postot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                    alinex = Val(CompSetup0.LEFTalineStatement0) * 3.935
                    aliney = Val(CompSetup0.TOPalineStatement0) * 3.935
                    PrintDocument1.Print()
                Next G
            Else
                Cursor = Cursors.WaitCursor : J = 0 : I = 0 : exportboxs = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                alinex = Val(CompSetup0.LEFTaline0) * 3.935
                aliney = Val(CompSetup0.TOPaline0) * 3.935
                PrintDocument1.Print()
            End If
        End If

        If K = 2 Then
            Cursor = Cursors.WaitCursor
            ' Result goes to pag. The flow then returns to ASLFRS instead of printing.
            pag = PrinterSetup(Me.PrintDocument1, True, False, Drawing.Printing.PaperKind.A4, 1)
            Cursor = Cursors.Default
            GoTo ASLFRS
        End If

        If K = 5 Then
            Cursor = Cursors.WaitCursor
            J = 0 : I = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            ' exportboxs is 1 only while the preview window is open, so the draw routines can tell
            ' preview from printing. It is put back to 0 right after.
            exportboxs = 1 : viewform.ShowDialog() : exportboxs = 0
            Activate() : Me.BringToFront()
        End If
        If K = 4 Then
            J = 0 : I = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            ' The form is disabled during the e-mail export and enabled again when emailRemit
            ' returns. notePanel shows the progress text.
            Label16.Text = " Email Working " : Me.notePanel.Visible = True : Me.Enabled = False
            exportToEmail() : emailRemit() : Me.Enabled = True
            Cursor = Cursors.Default : Refresh() : Activate() : Me.BringToFront()
        End If
        If K = 3 Then
            I = 0
            utilform.PrintPanel.Visible = False
            utilform.formatPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            Me.BringToFront() : exportboxs = 1
            If I = 0 Then Cursor = Cursors.Default : Exit Sub

            ' Keeps the current directory so it can be restored after the export library has been
            ' set up.
            Dim txt As String = CurDir() & "\"

            Cursor = Cursors.WaitCursor

            Dim gdl As New RareFind.DigitalDocumentCreation.Graphics
            Dim pg_gps As New PrintGraphicsWrapper(gdl)

            gdl.LicenseKey = "XXXXX-XXXXX-XXXXX-XXXXX-XXXXX"
            If I = 1 Then gdl.SelectedFormat = DocumentFormats.Pdf
            If I = 2 Then gdl.SelectedFormat = DocumentFormats.HTML
            If I = 3 Then gdl.SelectedFormat = DocumentFormats.MicrosoftWord
            If I = 4 Then gdl.SelectedFormat = DocumentFormats.Jpeg
            If I = 5 Then gdl.SelectedFormat = DocumentFormats.Excel
            gdl.SilentMode = False
            gdl.ShowPropertiesDialog = True
            ' From here on, run-time errors in this routine are skipped, including a failed Kill
            ' on an empty or missing folder.
            On Error Resume Next
            If (MsgBox("It is recommended to clear all old export files before doing a new Export" + vbCr + vbCr + "Press Yes to Clear Files", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation Or MsgBoxStyle.Question, "Export") = MsgBoxResult.Yes) Then
                ' Clears every file in this computer's export folder under NetPath. Every format
                ' below writes to that same folder.
                Kill(NetPath & "documents/computer" & computer & "/*.*")
            End If
            ' Save names are set for every format, not just the chosen one. The library then uses
            ' whichever matches SelectedFormat.
            gdl.DOCProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.DOC"
            gdl.DOCProperties.Save.ViewCreatedFile = False
            gdl.DOCProperties.Save.OpenFolder = True
            gdl.DOCProperties.Save.CreateNewFolder = False
            gdl.HTMLProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.HTM"
            gdl.HTMLProperties.Save.ViewCreatedFile = False
            gdl.HTMLProperties.Save.OpenFolder = True
            gdl.HTMLProperties.Save.CreateNewFolder = False
            gdl.HTMLProperties.ImageFolder = NetPath & "documents/computer" & computer & "/"
            gdl.HTMLProperties.Pages.AllPagesInSingleFile = False
            gdl.HTMLProperties.Pages.PageEndLines = True
            gdl.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
            gdl.HTMLProperties.Navigator.ShowNavigator = False
            gdl.ImageProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.JPG"
            gdl.ImageProperties.Save.ViewCreatedFile = False
            gdl.ImageProperties.Save.OpenFolder = True
            gdl.ImageProperties.Save.CreateNewFolder = False
            gdl.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/Page.PDF"
            gdl.PDFProperties.Save.ViewCreatedFile = False
            gdl.PDFProperties.Save.OpenFolder = True
            gdl.PDFProperties.Save.CreateNewFolder = False
            gdl.ExcelProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.XLS"
            gdl.ExcelProperties.Save.ViewCreatedFile = False
            gdl.ExcelProperties.Save.OpenFolder = True
            gdl.ExcelProperties.Save.CreateNewFolder = False

            J = 0 : I = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            gdl.BeginDoc()
            gdl.BeginPage()
            ChDir(txt)

            ' Same page protocol as printing. Each draw routine renders one page onto the wrapper
            ' and sets pageNum to 0 after the last one. A new page is opened only while more
            ' remain, and doctype 22 uses the group-totals routine just as doctype 2 does.
            Do While pageNum <> 0
                If doctype = 1 Then Printemploy(pg_gps)
                If doctype = 2 Or doctype = 22 Then printGroupTotals(pg_gps)
                If doctype = 5 Then Print_A_Pay(pg_gps)
                If doctype = 8 Then printEmploylist(pg_gps)
                If doctype = 9 Then printPayrunTotals(pg_gps)
                If doctype = 10 Then printAccualholidays(pg_gps)
                If doctype = 12 Or doctype = 32 Then printStatement(pg_gps)
                If pageNum > 0 Then gdl.EndPage() : gdl.BeginPage()

            Loop

            Me.Focus()
            ' Closes the page left open by the last pass of the loop, then the document.
            gdl.EndPage()
            gdl.EndDoc()
            exportboxs = 0
        End If

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Draws one printed page per event by sending the job to the routine for doctype. It tells the
    ''' print system to ask again until that routine sets pageNum to 0.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If doctype = 1 Then Printemploy(e)
        If doctype = 2 Then printGroupTotals(e)
        If doctype = 5 Then Print_A_Pay(e)
        If doctype = 8 Then printEmploylist(e)
        If doctype = 9 Then printPayrunTotals(e)
        If doctype = 10 Then printAccualholidays(e)
        If doctype = 12 Or doctype = 32 Then printStatement(e)
        If doctype = 22 Then printGroupTotals(e)
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True

        Me.Focus()
    End Sub

End Class
