Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing
Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Private Sub pdfbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pdfbut.Click
        I = 0
        utilform.formatPanel.Visible = True
        utilform.ShowDialog()
        Me.BringToFront()
        If I = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor  ' Change mouse pointer to hourglass.
        Dim Zdirx As String
        ' The current working folder is saved here and set again with ChDir just before the report
        ' loop starts.
        Zdirx = CurDir() & "\"
        Dim P As Printing.PrintGraphicsWrapper
        Dim G As New RareFind.DigitalDocumentCreation.Graphics
        ' P wraps G so the report routines can draw with print-style calls that end up in the
        ' generated document.
        P = New Printing.PrintGraphicsWrapper(G)
        G.LicenseKey = "YOUR-LICENSE-KEY"
        If I = 1 Then G.SelectedFormat = DocumentFormats.Document
        If I = 2 Then G.SelectedFormat = DocumentFormats.HTML
        If I = 3 Then G.SelectedFormat = DocumentFormats.Bitmap
        If I = 4 Then G.SelectedFormat = DocumentFormats.Excel
        If I = 5 Then G.SelectedFormat = DocumentFormats.PDF
        G.SilentMode = False
        G.ShowPropertiesDialog = True
        ' During the clean-up, errors are skipped, so Kill on an empty or missing folder does not stop
        ' the export.
        On Error Resume Next
        If MsgBox("It is recommended to clear all old export files before doing a new Export" & vbCr & vbCr & _
           "Press Yes to Clear Files", vbYesNo + vbQuestion, "Export") = MsgBoxResult.Yes Then
            Kill(NetPath & "documents\computer" & computer & "\*.*")
        End If
        ' From here on, any error jumps to exportErr, which restores the cursor and shows the
        ' error number and text; the document is not finished in that case.
        On Error GoTo exportErr
        ' Every format gets a file name in the same per-computer folder, but only the format
        ' chosen above produces output.
        G.DOCProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.DOC"
        G.DOCProperties.Save.ViewCreatedFile = False
        G.DOCProperties.Save.OpenFolder = True
        G.DOCProperties.Save.CreateNewFolder = False
        G.HTMLProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.HTM"
        G.HTMLProperties.Save.ViewCreatedFile = False
        G.HTMLProperties.Save.OpenFolder = True
        G.HTMLProperties.Save.CreateNewFolder = False
        G.HTMLProperties.ImageFolder = NetPath & "documents\computer" & computer & "\"
        ' HTML output is split into one file per page with page-end lines, keeps styles out of a
        ' separate CSS file and has no navigator.
        G.HTMLProperties.Pages.AllPagesInSingleFile = False
        G.HTMLProperties.Pages.PageEndLines = True
        G.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
        G.HTMLProperties.Navigator.ShowNavigator = False
        G.ImageProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.JPG"
        G.ImageProperties.Save.ViewCreatedFile = False
        G.ImageProperties.Save.OpenFolder = True
        G.ImageProperties.Save.CreateNewFolder = False
        G.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\Page.PDF"
        G.PDFProperties.Save.ViewCreatedFile = False
        G.PDFProperties.Save.OpenFolder = True
        G.PDFProperties.Save.CreateNewFolder = False
        G.ExcelProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.XLS"
        G.ExcelProperties.Save.ViewCreatedFile = False
        G.ExcelProperties.Save.OpenFolder = True
        G.ExcelProperties.Save.CreateNewFolder = False
        'start the setup
        J = 0
        ' pageNum starts at 1 so the loop runs at least once, and the totals are reset because the
        ' report routines add into these shared values.
        pageNum = 1
        temptot = 0
        negtot = 0
        postot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        ' notincdTot is cleared only for the viewtype 9 report.
        If viewtype = 9 Then notincdTot = 0
        ' The setup margins are scaled by 3.935; for example, a LEFTaline0 of 10 gives an alinex
        ' of 39.35.
        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935
        G.BeginDoc()
        G.BeginPage()
        ChDir(Zdirx)
        ' The loop ends only when the report routine it calls sets pageNum to 0.
        Do While pageNum <> 0
             ' start the page Report
            If viewtype = 1 Then
                cattotals( _
                    P)
            End If
            If viewtype = 2 Then
                catspread( _
                    P)
            End If
            If viewtype = 3 Then
                Credlisttotals( _
                    P)
            End If
            If viewtype = 4 Then
                DEBlisttotals( _
                    P)
            End If
            If viewtype = 5 Then
                ProfitLoss( _
                    P)
            End If

            If viewtype = 6 Then
                balance( _
                    P)
            End If
            If viewtype = 7 Then
                cashflow( _
                    P)
            End If

            If viewtype = 8 Then
                basform( _
                    P)
            End If
            If viewtype = 9 Then
                BAScodeReport( _
                    P)
            End If
            If viewtype = 10 Then
                 categorycodes( _
                    P)
            End If
            If viewtype = 11 Then
                BANKTOTALS( _
                    P)
            End If

            ' viewtypes 12 and 13 share graphlist, and viewtypes 15 and 16 share YYgraphIncExp.
            If viewtype = 12 Or viewtype = 13 Then
                graphlist(P)
            End If
            If viewtype = 14 Then
                graphTot(P)
            End If
            If viewtype = 15 Or viewtype = 16 Then
                YYgraphIncExp(P)
            End If
            If viewtype = 17 Then
                YYgraphTot(P)
            End If
            ' finished the page Report
            If pageNum > 0 Then
                ' While the routine still has pages, the current page is closed and a new one
                ' opened for the next pass; the last page opened is closed after the loop.
                G.EndPage()
                G.BeginPage()
            End If
        Loop
        Me.Focus()
        G.EndPage()
        G.EndDoc()

        Me.Cursor = Cursors.Default  ' Change mouse pointer to normal.

        Exit Sub
' Only the cursor is restored here; the document is left unfinished.
exportErr:
        Me.Cursor = Cursors.Default
        MsgBox(" Error in export " & Str(Err.Number) & Err.Description)
    End Sub
    ''' <summary>
    ''' Draws the category code table on one page: a header box, then two sections that each list
    ''' two categories per row, then vertical lines for the columns.
    ''' </summary>
    Public Sub categorycodes(ByVal e As Object)
        ' Any drawing error goes to endpagelab, which reports it and still ends the export loop.
        On Error GoTo endpagelab
        Rub = "Category BAS and Group codes"
        'finished  the heading of report
        PrintTopBox(e, Rub, 0)
        Dim acountx As Integer
        Dim arow As Integer
        Dim stng As String
        ' acountx is the left margin of the left half; the right half is drawn 390 units further
        ' right.
        acountx = 5
        arow = 70
        ' columns 


        PrintLine(e, 0, arow, 775, arow)
        arow = arow + 5
        PFontName = "times new roman"
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        stng = "Expense Categories"
        PrintText(e, stng, 35, arow, True)

        stng = "Per%"
        PrintText(e, stng, 195, arow, True)

        stng = "Group"
        PrintText(e, stng, 278, arow, False)

        stng = "BAS Codes"
        PrintText(e, stng, 300, arow, True)


        stng = "Expense Categories"
        PrintText(e, stng, 425, arow, True)

        stng = "Per%"
        PrintText(e, stng, 585, arow, True)

        stng = "Group"
        PrintText(e, stng, 668, arow, False)

        stng = "BAS Codes"
        PrintText(e, stng, 690, arow, True)
        PFontName = "Arial"
        arow = arow + 15
        PrintLine(e, 0, arow, 775, arow)

        PFontSize = 8
        PFontBold = False
        PFontItalic = False

        arow = arow + 5
        I = 1
        Do
            stng = Trim(Str(I))
            PrintText(e, stng, acountx, arow, True)
            ' A category named "XXX" is an unused slot and is shown as a dotted leader instead of
            ' a name.
            If Trim(cat0(I).catnam0) <> "XXX" Then
                PrintText(e, cat0(I).catnam0, acountx + 20, arow, True)
            Else
                stng = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                PrintText(e, stng, acountx + 20, arow, True)
            End If

            stng = Trim(cat0(I).catper0) & "%"
            PrintText(e, stng, 229, arow, False)
            ' The group name is looked up in group0 by the numeric value of catgroup0; text that
            ' is not a number gives index 0.
            PrintText(e, group0(Val(cat0(I).catgroup0)), 278, arow, False)

            ' The four BAS code fields are joined with commas even when they are blank, so a
            ' category with no codes shows ",,,".
            stng = Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) _
                   & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40)
            PrintText(e, stng, 285, arow, True)

            stng = Trim(Str(I + 1))
            PrintText(e, stng, acountx + 390, arow, True)
            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                PrintText(e, cat0(I + 1).catnam0, acountx + 410, arow, True)
            Else
                stng = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                PrintText(e, stng, acountx + 410, arow, True)
            End If

            stng = Trim(cat0(I + 1).catper0) & "%"
            PrintText(e, stng, 619, arow, False)
            PrintText(e, group0(Val(cat0(I + 1).catgroup0)), 668, arow, False)

            stng = Trim(cat0(I + 1).Field10) & "," & Trim(cat0(I + 1).Field20) _
                   & "," & Trim(cat0(I + 1).Field30) & "," & Trim(cat0(I + 1).Field40)
            PrintText(e, stng, 675, arow, True)

            arow = arow + 12
            I = I + 2
        Loop Until I > 100
       
        arow = arow + 15
        PFontBold = True
        PrintLine(e, 0, arow, 775, arow)
        PFontName = "times new roman"
        PFontSize = 10
        PFontBold = True
        PFontItalic = True

        PrintLine(e, 0, arow, 775, arow)

        arow = arow + 5
        stng = "Income Categories"
        PrintText(e, stng, 35, arow, True)

        stng = "Per%"
        PrintText(e, stng, 195, arow, True)

        stng = "Group"
        PrintText(e, stng, 278, arow, False)

        stng = "BAS Codes"
        PrintText(e, stng, 300, arow, True)


        stng = "Income Categories"
        PrintText(e, stng, 425, arow, True)

        stng = "Per%"
        PrintText(e, stng, 585, arow, True)

        stng = "Group"
        PrintText(e, stng, 668, arow, False)

        stng = "BAS Codes"
        PrintText(e, stng, 690, arow, True)
        PFontName = "Arial"
        arow = arow + 15
        PrintLine(e, 0, arow, 775, arow)

        arow = arow + 5
        PFontSize = 8
        PFontBold = False
        PFontItalic = False

        ' Income categories run from 101 to 150 as 25 rows; arow starts this loop at 735 and ends
        ' it at 1035.
        I = 101
        Do
            stng = Trim(Str(I))
            PrintText(e, stng, acountx, arow, True)
            If Trim(cat0(I).catnam0) <> "XXX" Then
                PrintText(e, cat0(I).catnam0, acountx + 22, arow, True)
            Else
                stng = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                PrintText(e, stng, acountx + 20, arow, True)
            End If
            stng = Trim(cat0(I).catper0) & "%"
            PrintText(e, stng, 229, arow, False)
            PrintText(e, group0(Val(cat0(I).catgroup0)), 278, arow, False)

            stng = Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) _
                   & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40)
            PrintText(e, stng, 285, arow, True)

            stng = Trim(Str(I + 1))
            PrintText(e, stng, acountx + 390, arow, True)
            
            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                    PrintText(e, cat0(I + 1).catnam0, acountx + 412, arow, True)
            Else
                stng = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                PrintText(e, stng, acountx + 410, arow, True)
            End If

            stng = Trim(cat0(I + 1).catper0) & "%"
            PrintText(e, stng, 619, arow, False)
            PrintText(e, group0(Val(cat0(I + 1).catgroup0)), 668, arow, False)

            stng = Trim(cat0(I + 1).Field10) & "," & Trim(cat0(I + 1).Field20) _
                   & "," & Trim(cat0(I + 1).Field30) & "," & Trim(cat0(I + 1).Field40)
            PrintText(e, stng, 675, arow, True)

            arow = arow + 12
            I = I + 2
        Loop Until I > 150

        ' end of BAS category report
        arow = arow + 15
        PFontBold = True
        PrintLine(e, 0, arow, 775, arow)
        ' The vertical lines run from the top rule at 70 down to the last row and mark the column
        ' edges of both halves: 1 to 280 on the left and 385 to 775 on the right.
        PrintLine(e, 1, 70, 1, arow)
        PrintLine(e, 193, 70, 193, arow)
        PrintLine(e, 231, 70, 231, arow)
        PrintLine(e, 280, 70, 280, arow)

        PrintLine(e, 385, 70, 385, arow)
        PrintLine(e, 390, 70, 390, arow)
        PrintLine(e, 583, 70, 583, arow)
        PrintLine(e, 621, 70, 621, arow)

        PrintLine(e, 670, 70, 670, arow)
        PrintLine(e, 775, 70, 775, arow)


        ' The whole table fits on one page, so setting pageNum to 0 ends the export loop after a
        ' single pass.
        pageNum = 0

        Exit Sub
endpagelab:
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        ' pageNum is set to 0 on the error path as well, so the export loop still stops after a
        ' failed drawing.
        pageNum = 0
    End Sub

End Class
End Namespace
