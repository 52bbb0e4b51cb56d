Imports RareFind.DigitalDocumentCreation

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Private Sub pdfbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pdfbut.Click
        ' print pdf

        I = 0
        utilform.formatPanel.Visible = True
        utilform.ShowDialog()
        Me.BringToFront()
        If I = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ' Captured before the properties dialog and the file deletion, and restored with ChDir
        ' just before drawing begins, so the working directory is what it was when the export
        ' started.
        Dim currdir2 As String = System.IO.Directory.GetCurrentDirectory & "/"

        Dim objGraph As New RareFind.DigitalDocumentCreation.Graphics
        Dim objGraphicsWrapper As New Printing.PrintGraphicsWrapper(objGraph)

        objGraph.LicenseKey = "YOUR-LICENSE-KEY"

        ' Any other nonzero code leaves the library's default format in place.
        If I = 3 Then objGraph.SelectedFormat = DocumentFormats.Word
        If I = 2 Then objGraph.SelectedFormat = DocumentFormats.HTML
        If I = 4 Then objGraph.SelectedFormat = DocumentFormats.Image
        If I = 1 Then objGraph.SelectedFormat = DocumentFormats.PDF
        If I = 5 Then objGraph.SelectedFormat = DocumentFormats.Excel

        objGraph.SilentMode = False
        objGraph.ShowPropertiesDialog = True
        ' During the clean-up any failing statement is passed over and the next one runs.
        On Error Resume Next


        ' Kill with a wildcard removes every file in this computer's export folder. Kill raises an
        ' error when nothing matches, so an already empty folder relies on the Resume Next above.
        If MsgBox("It is recommended to clear all old export files before doing a new Export" & Chr(13) & Chr(13) & "Press Yes to Clear Files", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Export") = MsgBoxResult.Yes Then
            Kill(NetPath & "documents/computer" & computer & "/*.*")
        End If
        ' From here on, any failure jumps to exportErr, which restores the cursor and reports the
        ' error.
        On Error GoTo exportErr

        ' Save settings are set for every format, not just the chosen one, and all of them write
        ' into the same per-computer folder. OpenFolder opens that folder after saving.
        objGraph.DOCProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.DOC"
        objGraph.DOCProperties.Save.ViewCreatedFile = False
        objGraph.DOCProperties.Save.OpenFolder = True
        objGraph.DOCProperties.Save.CreateNewFolder = False

        objGraph.HTMLProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.HTM"
        objGraph.HTMLProperties.Save.ViewCreatedFile = False
        objGraph.HTMLProperties.Save.OpenFolder = True
        objGraph.HTMLProperties.Save.CreateNewFolder = False

        objGraph.HTMLProperties.ImageFolder = NetPath & "documents/computer" & computer & "/"
        ' HTML output is written one file per page, with its images in the same folder.
        objGraph.HTMLProperties.Pages.AllPagesInSingleFile = False
        objGraph.HTMLProperties.Pages.PageEndLines = True
        objGraph.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
        objGraph.HTMLProperties.Navigator.ShowNavigator = False

        objGraph.ImageProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.JPG"
        objGraph.ImageProperties.Save.ViewCreatedFile = False
        objGraph.ImageProperties.Save.OpenFolder = True
        objGraph.ImageProperties.Save.CreateNewFolder = False

        objGraph.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/Page.PDF"
        objGraph.PDFProperties.Save.ViewCreatedFile = False
        objGraph.PDFProperties.Save.OpenFolder = True
        objGraph.PDFProperties.Save.CreateNewFolder = False

        objGraph.ExcelProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.XLS"
        objGraph.ExcelProperties.Save.ViewCreatedFile = False
        objGraph.ExcelProperties.Save.OpenFolder = True
        objGraph.ExcelProperties.Save.CreateNewFolder = False

        ' The report routines add into these shared totals, so they are zeroed to stop a previous
        ' preview or export carrying over. pageNum starts at 1 so the loop below runs at least
        ' once.
        J = 0
        pageNum = 1
        temptot = 0
        negtot = 0
        postot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        ' Alignment offsets come from the company setup text, scaled and rounded. For example, a
        ' LEFTaline0 of "10" gives 39.35, stored as 39. Non-numeric text gives 0.
        alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
        aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)

        objGraph.BeginDoc()
        objGraph.BeginPage()
        ChDir(currdir2)
        ' Each pass draws one page. A routine that needs more pages leaves pageNum above 0, and
        ' one that is finished sets it to 0.
        Do While pageNum <> 0
            If viewtype = 1 Then Call cattotals(objGraphicsWrapper)
            If viewtype = 2 Then Call catspread(objGraphicsWrapper)
            If viewtype = 3 Then Call Credlisttotals(objGraphicsWrapper)
            If viewtype = 4 Then Call DEBlisttotals(objGraphicsWrapper)
            If viewtype = 5 Then Call ProfitLoss(objGraphicsWrapper)
            If viewtype = 6 Then Call balance(objGraphicsWrapper)
            If viewtype = 7 Then Call cashflow(objGraphicsWrapper)
            If viewtype = 8 Then Call basform(objGraphicsWrapper)
            If viewtype = 9 Then Call BAScodeReport(objGraphicsWrapper)
            If viewtype = 10 Then Call categorycodes(objGraphicsWrapper)
            If viewtype = 11 Then Call BANKTOTALS(objGraphicsWrapper)
            ' Views 12 and 13 share one routine, as do views 15 and 16.
            If viewtype = 12 Or viewtype = 13 Then Call graphlist(objGraphicsWrapper)
            If viewtype = 14 Then Call graphTot(objGraphicsWrapper)
            If viewtype = 15 Or viewtype = 16 Then Call YYgraphIncExp(objGraphicsWrapper)
            If viewtype = 17 Then Call YYgraphTot(objGraphicsWrapper)
            ' Closes the finished page and opens the next one before the routine is called again.
            If pageNum > 0 Then
                objGraph.EndPage()
                objGraph.BeginPage()
            End If
        Loop

        Focus()

        ' Closes the last page, opened either before the loop or on the final pass through it.
        objGraph.EndPage()

        objGraph.EndDoc()
        Me.Cursor = Cursors.Default
        Exit Sub
' Both setup and drawing failures land here.
exportErr:
        Me.Cursor = Cursors.Default
        MsgBox(" Error in export " & Str(Err.Number) & Err.Description)
    End Sub

    ''' <summary>
    ''' Draws categories 1 to 150 as a grid in two side-by-side halves, with the right half offset
    ''' 390 units from the left. Rows pair an odd category with the next even one. Expense rows
    ''' cover 1 to 100 and income rows cover 101 to 150. The routine sets pageNum to 0, so it always
    ''' produces a single page.
    ''' </summary>
    Public Sub categorycodes(ByVal e As Object)
        On Error GoTo errorhandler

        ' Rub is the shared title that PrintTopBox draws.
        Rub = "Category BAS and Group codes"

        Call PrintTopBox(e, Rub, 0)

        Dim x As Integer
        x = 5
        ' The first rule is at y=70, and the vertical column lines at the end also start there.
        Dim y As Integer = 70
        Dim temptxt As String


        PrintLine(e, 0, y, 775, y)
        y = y + 5

        ' PrintText reads the font from these shared fields, so they must be set before each group
        ' of text calls.
        PFontName = "times new roman"
        PFontSize = 10
        PFontBold = True
        PFontItalic = True

        temptxt = "Expense Categories"
        PrintText(e, temptxt, 35, y, True)
        temptxt = "Per%"
        PrintText(e, temptxt, 195, y, True)
        temptxt = "Group"
        PrintText(e, temptxt, 278, y, False)
        temptxt = "BAS Codes"
        PrintText(e, temptxt, 300, y, True)

        temptxt = "Expense Categories"
        PrintText(e, temptxt, 425, y, True)
        temptxt = "Per%"
        PrintText(e, temptxt, 585, y, True)
        temptxt = "Group"
        PrintText(e, temptxt, 668, y, False)
        temptxt = "BAS Codes"
        PrintText(e, temptxt, 690, y, True)

        PFontName = "Arial"

        y = y + 15
        PrintLine(e, 0, y, 775, y)
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        y = y + 5
        I = 1

        Do While I < 101
            temptxt = Trim(Str(I))
            PrintText(e, temptxt, x, y, True)

            ' A name of "XXX" marks an unused slot, which is printed as a dotted leader instead.
            If Trim(cat0(I).catnam0) <> "XXX" Then
                PrintText(e, cat0(I).catnam0, (x + 20), y, True)
            Else
                temptxt = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                PrintText(e, temptxt, (x + 20), y, True)
            End If
            temptxt = Trim(cat0(I).catper0) & "%"
            PrintText(e, temptxt, 229, y, False)


            ' The group is stored as text. Val turns it into an index into group0, and non-numeric
            ' text gives index 0.
            PrintText(e, group0(Val(cat0(I).catgroup0)), 278, y, False) ' catgroup
            ' The four BAS code fields are joined with commas, so empty fields still show as bare
            ' commas.
            temptxt = Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40)
            PrintText(e, temptxt, 285, y, True)

            ' again for next 2 narrow fields

            temptxt = Trim(Str(I + 1))
            PrintText(e, temptxt, (x + 390), y, True)

            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                PrintText(e, cat0(I + 1).catnam0, x + 410, y, True)
            Else
                temptxt = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                PrintText(e, temptxt, (x + 410), y, True)
            End If
            temptxt = Trim(cat0(I + 1).catper0) & "%"
            PrintText(e, temptxt, 619, y, False)
            PrintText(e, group0(Val(cat0(I + 1).catgroup0)), 668, y, False) ' catgroup
            temptxt = Trim(cat0(I + 1).Field10) & "," & Trim(cat0(I + 1).Field20) & "," & Trim(cat0(I + 1).Field30) & "," & Trim(cat0(I + 1).Field40)
            PrintText(e, temptxt, 675, y, True)


            y = y + 12
            I = I + 2
        Loop
        ' Starts the income section with the same header layout as the expense section.
        y = y + 15
        PFontBold = True
        PrintLine(e, 0, y, 775, y)
        PFontName = "times new roman"
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        PrintLine(e, 0, y, 775, y)
        y = y + 5
        temptxt = "Income Categories"
        PrintText(e, temptxt, 35, y, True)
        temptxt = "Per%"
        PrintText(e, temptxt, 195, y, True)
        temptxt = "Group"
        PrintText(e, temptxt, 278, y, False)
        temptxt = "BAS Codes"
        PrintText(e, temptxt, 300, y, True)
        temptxt = "Income Categories"
        PrintText(e, temptxt, 425, y, True)
        temptxt = "Per%"
        PrintText(e, temptxt, 585, y, True)
        temptxt = "Group"
        PrintText(e, temptxt, 668, y, False)
        temptxt = "BAS Codes"
        PrintText(e, temptxt, 690, y, True)

        PFontName = "Arial"

        y = y + 15
        PrintLine(e, 0, y, 775, y)
        y = y + 5

        PFontSize = 8
        PFontBold = False
        PFontItalic = False


        I = 101
        Do While I < 151
            temptxt = Trim(Str(I))
            PrintText(e, temptxt, (x), y, True)

            If Trim(cat0(I).catnam0) <> "XXX" Then
                PrintText(e, cat0(I).catnam0, (x + 22), y, True)
            Else
                temptxt = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                PrintText(e, temptxt, (x + 20), y, True)
            End If
            temptxt = Trim(cat0(I).catper0) & "%"
            PrintText(e, temptxt, 229, y, False)

            PrintText(e, group0(Val(cat0(I).catgroup0)), 278, y, False) ' catgroup
            temptxt = Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40)
            PrintText(e, temptxt, 285, y, True)
            ' again for next 2 narrow fields

            temptxt = Trim(Str(I + 1))
            PrintText(e, temptxt, (x + 390), y, True)

            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                PrintText(e, cat0(I + 1).catnam0, (x + 412), y, True)
            Else
                temptxt = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                PrintText(e, temptxt, (x + 410), y, True)
            End If

            temptxt = Trim(cat0(I + 1).catper0) & "%"
            PrintText(e, temptxt, 619, y, False)
            PrintText(e, group0(Val(cat0(I + 1).catgroup0)), 668, y, False) ' catgroup
            temptxt = Trim(cat0(I + 1).Field10) & "," & Trim(cat0(I + 1).Field20) & "," & Trim(cat0(I + 1).Field30) & "," & Trim(cat0(I + 1).Field40)
            PrintText(e, temptxt, 675, y, True)

            y = y + 12
            I = I + 2
        Loop
        y = y + 15

        PFontBold = True
        PrintLine(e, 0, y, 775, y)
        ' Vertical rules from y=70 down to the final y draw the grid borders. The right-half
        ' positions are the left-half positions plus 390, for example 193 becomes 583 and 385
        ' becomes 775.
        PrintLine(e, 1, 70, 1, y)
        PrintLine(e, 193, 70, 193, y)
        PrintLine(e, 231, 70, 231, y)
        PrintLine(e, 280, 70, 280, y)
        PrintLine(e, 385, 70, 385, y)
        PrintLine(e, 390, 70, 390, y)
        PrintLine(e, 583, 70, 583, y)
        PrintLine(e, 621, 70, 621, y)
        PrintLine(e, 670, 70, 670, y)
        PrintLine(e, 775, 70, 775, y)
        ' Setting pageNum to 0 ends the export loop after this page.
        pageNum = 0
        Exit Sub
errorhandler:
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        ' pageNum is also cleared on error, so the export loop stops instead of redrawing the
        ' failing page.
        pageNum = 0
        Exit Sub
    End Sub

End Class
End Namespace
