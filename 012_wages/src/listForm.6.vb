' Builds the superannuation payment report and sends it, one page per call, either to a printer
' through PrintDocument1's PrintPage event or to a file through a wrapper around a
' document-creation graphics object. Both paths pick a page routine by doctype. That routine draws
' one page and then sets the shared pageNum: higher while more pages remain, 0 when finished.
' Printsuper keeps its place between calls in the shared J and otherpageloop, so pages must be
' drawn in order, and export sets those counters to 0 before the first page. PrintTopBox draws the
' common page header and PrintsuperLine draws one table row.
Imports System.Drawing.Printing
Imports System.IO
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Public Sub export()
        I = 0
        utilform.PrintPanel.Visible = False
        utilform.formatPanel.Visible = True
        utilform.Width = 239
        utilform.ShowDialog()
        Me.BringToFront()
        If I = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The working directory is recorded here, before the dialogs and BeginDoc run, so that it
        ' can be restored once the document has begun.
        Dim curpath As String = CurDir() + "\"
        Me.Cursor = Cursors.WaitCursor

        Dim draw As New RareFind.DigitalDocumentCreation.Graphics
        Dim Printnew As PrintGraphicsWrapper = New PrintGraphicsWrapper(draw)
        draw.LicenseKey = "YOUR-LICENSE-KEY"
        If I = 1 Then
            draw.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
        End If
        If I = 2 Then
            draw.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.HTML
        End If
        If I = 3 Then
            draw.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.DOC
        End If
        If I = 4 Then
            draw.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Image
        End If
        If I = 5 Then
            draw.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.XLS
        End If
        draw.SilentMode = False
        draw.ShowPropertiesDialog = True
        Dim filemsg As Microsoft.VisualBasic.MsgBoxResult
        filemsg = MsgBox("It is recommended to clear all old export files before doing a new Export" & vbCr & vbCr & "Press Yes to Clear Files", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Export")
        ' From here on, runtime errors are skipped, so a Kill that finds no files to delete does
        ' not stop the export.
        On Error Resume Next
        If filemsg = MsgBoxResult.Yes Then
            Kill(NetPath & "documents/computer" & computer & "/*.*")
        End If
        ' Each format gets its own target file in the same per-computer folder, and only the one
        ' matching SelectedFormat is used. OpenFolder shows that folder after saving instead of
        ' opening the file.
        draw.DOCProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.DOC"
        draw.DOCProperties.Save.ViewCreatedFile = False
        draw.DOCProperties.Save.OpenFolder = True
        draw.DOCProperties.Save.CreateNewFolder = False

        draw.HTMLProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.HTM"
        draw.HTMLProperties.Save.ViewCreatedFile = False
        draw.HTMLProperties.Save.OpenFolder = True
        draw.HTMLProperties.Save.CreateNewFolder = False
        draw.HTMLProperties.ImageFolder = NetPath & "documents/computer" & computer & "/"
        draw.HTMLProperties.Pages.AllPagesInSingleFile = False
        draw.HTMLProperties.Pages.PageEndLines = True
        draw.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
        draw.HTMLProperties.Navigator.ShowNavigator = False

        draw.ImageProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.JPG"
        draw.ImageProperties.Save.ViewCreatedFile = False
        draw.ImageProperties.Save.OpenFolder = True
        draw.ImageProperties.Save.CreateNewFolder = False

        draw.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/Page.PDF"
        draw.PDFProperties.Save.ViewCreatedFile = False
        draw.PDFProperties.Save.OpenFolder = True
        draw.PDFProperties.Save.CreateNewFolder = False

        draw.ExcelProperties.Save.FileName = NetPath & "documents/computer" & computer & "/page.XLS"
        draw.ExcelProperties.Save.ViewCreatedFile = False
        draw.ExcelProperties.Save.OpenFolder = True
        draw.ExcelProperties.Save.CreateNewFolder = False

        J = 0
        I = 0
        pageNum = 1
        temptot = 0
        negtot = 0
        postot = 0
        tot = 0
        subtot = 0
        Gtot = 0

        ' The two alignment offsets are scaled by 3.935, so a setting of 2 gives an offset of
        ' 7.87.
        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935

        draw.BeginDoc()
        draw.BeginPage()
        ChDir(curpath)
        exportboxs = 1
        ' Each pass draws one page. The page routine raises pageNum when more follows, and a new
        ' page is opened only in that case. The page still open when pageNum reaches 0 is closed
        ' after the loop.
        Do While pageNum <> 0
            If doctype = 4 Then
                Printsuper(Printnew)
            End If
            If doctype = 5 Then
                employForm.Print_A_Pay(Printnew)
            End If
            If doctype = 6 Then
                PrintAdjustments(Printnew)
            End If
            If doctype = 7 Then
                printlist(Printnew)
            End If
            If doctype = 35 Or doctype = 36 Then
                PrintSuperDetails(Printnew)
            End If
            If pageNum > 0 Then
                draw.EndPage()
                draw.BeginPage()
            End If
        Loop
        Me.Focus()
        draw.EndPage()
        draw.EndDoc()
        ' exportboxs is 1 only while the export pages are being drawn.
        exportboxs = 0
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs once for each printed page and uses the same doctype dispatch as export. The routine's
    ''' pageNum result becomes HasMorePages, so the printer keeps asking for pages until pageNum is
    ''' 0.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        On Error Resume Next
        If doctype = 4 Then
            ' J is 0 only before the first super row has been drawn, so the running total is
            ' cleared once per report, not on every page.
            If J = 0 Then tot = 0

            Printsuper(e)
        End If
        If doctype = 5 Then
            employForm.Print_A_Pay(e)
        End If
        If doctype = 6 Then
            PrintAdjustments(e)
        End If
        If doctype = 7 Then
            printlist(e)
        End If
        If doctype = 35 Or doctype = 36 Then
            PrintSuperDetails(e)
        End If
        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Draws the grey header band at horizontal offset w. The title is centred on w+390 by
    ''' subtracting half its width: a title 200 units wide starts at w+290.
    ''' </summary>
    Overloads Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        Dim Trg As Integer
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14
        PFontBold = True
        ' TextWidth is measured after the 14-point bold font is set, so the centring matches the
        ' font the title is drawn in.
        Trg = TextWidth(e, captions)
        PrintText(e, captions, w + 390 - Trg / 2, 18, True)
        PFontSize = 8
        PFontBold = False
        Dim temptext As String = Trim$(HEAD0(1).textdata0)
        PrintText(e, temptext, w + 35, 42, True)
        temptext = Format$(Now, "Long Date")
        ' The date uses a False final flag, the same flag the right-hand column positions use, and
        ' sits against the band's right side at w+735.
        PrintText(e, temptext, w + 735, 42, False)
        ' Str$ puts a leading space before a positive number, so page 1 prints as "PAGE 1".
        temptext = "PAGE" + Str$(pageNum)
        PrintText(e, temptext, w + 35, 11, True)


    End Sub

    ''' <summary>
    ''' Draws one page of the super report. While otherpageloop is 0 it draws the header blocks and
    ''' then the contribution rows from index J up to tempendi. After the last row it prints the
    ''' totals and goes on to the qualifying adjustments, one per page. It leaves pageNum raised
    ''' when another page is needed and 0 when done.
    ''' </summary>
    Public Sub Printsuper(ByVal e As Object)
        Dim k, M As Integer
        If J = 0 Then
            J = 1
        End If
        ' On a later adjustment page the header and table are skipped, and J already points at the
        ' adjustment to print.
        If otherpageloop = 1 Then GoTo Otherpage
        On Error GoTo Myerror
        Rub = "Super Payments for " & Trim(employrec0.first0) & " " & Trim(employrec0.name0)
        ' CNT 6 means only the rows selected in Listall are reported, and the title says so.
        If CNT = 6 Then
            Rub = "Selected " & Rub
        End If
        PrintTopBox(e, Rub, 0)
        PFontSize = 9
        PFontBold = True
        PFontItalic = True
        Dim templine As String = firstdate & "  to  " & lastdate
        PrintText(e, templine, 300, 40, True)
        ' print bis details
        M = 70
        templine = "Employer Company Details"
        PrintText(e, templine, 30, M, True)
        M += 14
        PFontBold = False
        PFontItalic = False
        templine = BCaseF(AllSetup0.BizName0, 1)
        PrintText(e, templine, 30, M, True)
        M += 14
        templine = BCaseF(AllSetup0.BizAdd0, 1)
        PrintText(e, templine, 30, M, True)
        M += 14
        templine = BCaseF(Trim(AllSetup0.Bizcity0), 1) & "  " & Trim$(AllSetup0.BizState0) & "  " & AllSetup0.BizPcode0
        PrintText(e, templine, 30, M, True)
        M += 14
        templine = BCaseF(Trim(AllSetup0.Bizcontact0), 1) & "  " & AllSetup0.BizPh0
        PrintText(e, templine, 30, M, True)

        ' print employee block
        PFontSize = 10
        M = 70
        PFontBold = True
        PFontItalic = True
        templine = "Employee Details"
        PrintText(e, templine, 430, M, True)
        M += 14
        PFontBold = False
        PFontItalic = False

        templine = BCaseF(Trim$(employrec0.first0) & " " & employrec0.name0, 1)
        PrintText(e, templine, 430, M, True)
        M += 14
        templine = BCaseF(employrec0.add0, 1)
        PrintText(e, templine, 430, M, True)
        M += 14
        templine = BCaseF(Trim(employrec0.city0), 1) & "  " & Trim$(employrec0.State0) & "  " & employrec0.post0
        PrintText(e, templine, 430, M, True)
        M += 14
        templine = Trim$(employrec0.ph0) & "   " & Trim(employrec0.MOB0)
        PrintText(e, templine, 430, M, True)
        M += 20
        PFontBold = True
        templine = "Super  Reference  Number =  " & Trim$(employrec0.superPayRefer0)
        PrintText(e, templine, 430, M, True)
        M += 20
        templine = "Employee Tax File Number =  " & Trim$(employrec0.taxfileno0)
        PrintText(e, templine, 430, M, True)

        ' print super block
        PFontSize = 9
        ' The super company block starts at y 150, below the business block that began at y 70, in
        ' the same left column.
        M = 150
        PFontBold = True
        PFontItalic = True
        templine = "Superannuation Company Details"
        PrintText(e, templine, 30, M, True)
        M += 14
        PFontBold = False
        PFontItalic = False

        templine = Trim(BCaseF(Trim(custrec0.first0) & " " & custrec0.name0, 1))
        PrintText(e, templine, 30, M, True)
        M += 14
        templine = BCaseF(custrec0.add0, 1)
        PrintText(e, templine, 30, M, True)
        M += 14
        templine = Trim(custrec0.city0) & "  " & custrec0.post0
        PrintText(e, templine, 30, M, True)
        M += 14
        templine = Trim$(custrec0.ph0) & "   " & Trim(custrec0.MOB0)
        PrintText(e, templine, 30, M, True)

        PFontBold = True
        PFontItalic = True
        k = 5
        ' Column headings sit at y 230 and the rule below them at y 250. The vertical column lines
        ' later start at y 250.
        M = 230
        templine = "Pay Run"
        PrintText(e, templine, 30, M, True)
        templine = "Super Company"
        PrintText(e, templine, 140, M, True)
        templine = "Super G.L."
        PrintText(e, templine, 530, M, False)
        templine = "Extra Paid"
        PrintText(e, templine, 598, M, False)
        templine = "Salary Sac"
        PrintText(e, templine, 668, M, False)

        templine = "Total"
        PrintText(e, templine, 740, M, False)

        M = M + 20
        PDrawWidth = 1.5
        PrintLine(e, 30, M, 750, M)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        M = M + 5

        PFontSize = 8
        If CNT = 6 Then
            ' Listall is indexed from 0 but J counts rows from 1, so row J is list item J-1.
            ' Unselected rows are skipped without using page space.
            While J <= tempendi
                If Listall.Items(J - 1).Selected = True Then
                    PrintsuperLine(e, M, J)
                    ' Rows are 13 units apart starting at y 255, so the page breaks after 62 rows
                    ' (255+13*62 = 1061 > 1050). J is advanced first so the next page resumes at
                    ' the following row.
                    If M > 1050 And J <= tempendi Then
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo firstpage
                    End If

                End If
                J = J + 1
            End While
        Else
            While J <= tempendi

                PrintsuperLine(e, M, J)

                J += 1
                ' J has already been advanced here, so the test asks whether any row is left. This
                ' keeps a page break from happening just before the totals.
                If M > 1050 And J <= tempendi Then
                    pageNum = pageNum + 1
                    GoTo firstpage
                End If
            End While
        End If


        PDrawWidth = 1
' Both the page-break jump and the normal end of the rows come here, so the column lines always
' reach the last row drawn.
firstpage:
        M = M + 5
        PDrawWidth = 1
        PrintLine(e, 30, 250, 30, M)
        PDrawWidth = 0.25
        PrintLine(e, 110, 250, 110, M)
        PrintLine(e, 460, 250, 460, M)
        PrintLine(e, 530, 250, 530, M)
        PrintLine(e, 600, 250, 600, M)
        PrintLine(e, 670, 250, 670, M)

        PDrawWidth = 1
        PrintLine(e, 750, 250, 750, M)

        ' Rows still remain, so this page ends with a notice. pageNum was already raised when the
        ' loop left.
        If J <= tempendi Then
            PDrawWidth = 0.25
            PrintLine(e, 30, M, 750, M)
            M = M + 10
            templine = "*** MORE ON NEXT PAGE ***"
            PrintText(e, templine, 30, M, True)

            Exit Sub
        Else
            PrintLine(e, 30, M, 750, M)
            PDrawWidth = 0.25
            M = M + 7
            PFontBold = True
            PFontSize = 10
            templine = "Totals =->"
            PrintText(e, templine, 30, M, True)
            PFontSize = 8
            PFontBold = False
            M = M - 5
            ' The row 5 entries of adjlinesuper are printed as the column totals under the Super
            ' G.L., Extra Paid and Salary Sac headings. tot is the sum of the row totals built by
            ' PrintsuperLine.
            templine = Format$(adjlinesuper(5, 5), "c")
            PrintText(e, templine, 528, M, False)
            templine = Format$(adjlinesuper(5, 4), "c")
            PrintText(e, templine, 598, M, False)
            templine = Format$(adjlinesuper(5, 3), "c")
            PrintText(e, templine, 668, M, False)
            M = M + 12
            PFontBold = True
            templine = Format$(tot, "currency")
            PrintText(e, templine, 748, M, False)
            tot = 0
            PFontBold = False
            ' Changes to the adjustment phase: J now counts adjustment entries from 1 to 20, and
            ' otherpageloop makes the next call skip straight to Otherpage.
            J = 1
            otherpageloop = 1
            ' A qualifying adjustment has SpecialDeduct 3 or 4, AdjustType 0 and a non-zero adj
            ' amount. If the first one qualifies, it is given its own page instead of sharing the
            ' totals page.
            If Val(Adjmain0(J).SpecialDeduct0) > 2 And Val(Adjmain0(J).SpecialDeduct0) < 5 And Val(Adjmain0(J).AdjustType0) = 0 And adj(J) <> 0 Then
                pageNum += 1
                Exit Sub
            End If

Otherpage:
            ' Prints the qualifying adjustment at J, if any, then looks ahead. Reaching 21 ends
            ' the report, and finding another qualifying entry asks for a new page with J left
            ' pointing at it.
            While J <= 20
                If Val(Adjmain0(J).SpecialDeduct0) > 2 And Val(Adjmain0(J).SpecialDeduct0) < 5 And Val(Adjmain0(J).AdjustType0) = 0 And adj(J) <> 0 Then
                    printSuperOther(e, J)
                    otherpageloop = 1
                End If

                J += 1
                If J = 21 Then
                    otherpageloop = 0
                    pageNum = 0
                    Exit Sub
                End If
                If Val(Adjmain0(J).SpecialDeduct0) > 2 And Val(Adjmain0(J).SpecialDeduct0) < 5 And Val(Adjmain0(J).AdjustType0) = 0 And adj(J) <> 0 Then
                    pageNum = pageNum + 1
                    Exit Sub
                End If

            End While
        End If
        ' Reached only when the adjustment loop is entered with J already past 20. The report is
        ' then ended the same way.
        otherpageloop = 0
        pageNum = 0
        Exit Sub
' Any error shows the row index and error details, and pageNum 0 stops the paging loop in both
' export and PrintPage.
myerror:
        MsgBox("line" & Str$(J) & " Error in document " & Str$(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

    ''' <summary>
    ''' T is ByRef, so each call moves the caller's M down 13 units for the next row. AC is the row
    ''' index into tempyear0 and adjlinesuper.
    ''' </summary>
    Private Sub PrintsuperLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim templine As String

        templine = Trim$(tempyear0(AC).Paydate0)
        PrintText(e, templine, 35, T, True)

        TextLongprint(e, custrec0.name0, 190, 115, T, 1, 0, 0)

        templine = Format$(Val(tempyear0(AC).supercon0), "currency")
        PrintText(e, templine, 528, T, False)

        ' The salary sacrifice and extra amounts are printed only when non-zero, so empty cells
        ' stay blank instead of showing $0.00.
        If adjlinesuper(3, AC) <> 0 Then
            templine = Format$(adjlinesuper(3, AC), "currency")
            PrintText(e, templine, 668, T, False)
        End If
        If adjlinesuper(4, AC) <> 0 Then
            templine = Format$(adjlinesuper(4, AC), "currency")
            PrintText(e, templine, 598, T, False)
        End If
        ' The row total is the contribution plus both adjustments. For example, 100 + 20 salary
        ' sacrifice + 30 extra prints as 150. Val turns a non-numeric contribution into 0.
        templine = Format$(Val(tempyear0(AC).supercon0) + adjlinesuper(3, AC) + adjlinesuper(4, AC), "currency")
        PrintText(e, templine, 748, T, False)
        ' The same sum is added to tot as a Decimal, which is the grand total printed under the
        ' Total column at the end.
        tot += CDec(Val(tempyear0(AC).supercon0) + adjlinesuper(3, AC) + adjlinesuper(4, AC))
        T += 13

    End Sub

End Class
