' Draws the debtors list onto print preview pages and drives the viewer window: buttons, keys,
' zoom and loading the stock total. DEBlisttotals prints one page per call and keeps its place in
' the shared row index J, so the next call resumes at the following row. It calls PrintTopBox for
' the page heading and clears pageNum once the list is finished. alltotalstock fills totstock and
' start0(41) from START.LED files or from per-file stock, and caches the result by tax year in
' LoadedBeforeYear. stylebut_Click resets the shared counters and reassigns totalreport so the
' preview redraws from the first row.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints rows from J onward until the running y position passes 1050, then returns and leaves
    ''' J, pageNum and newpage advanced. Rows whose category is 100 or less are skipped. When all
    ''' rows up to temp2ENDI are used, it draws the grid and the totals from debtottax, debtot and
    ''' debXtot.
    ''' </summary>
    Sub DEBlisttotals(ByVal e As Object) 'in groups of 140
        ' stylebut_Click resets J to 0, but rows are read from index 1.
        If J = 0 Then J = 1 'as started at zero
        On Error GoTo printerror
        Dim xtrans As String
        Dim ymid, ytot As Integer

        Rub = "Debtors list for all "
        ' When MonYearselect is 1, the title names the quarters ticked on abkform if any quarter
        ' is unticked; for example, ticking the first and third gives "1st 3th Quarters in " plus
        ' taxyear. With all four ticked only the tax year is added. Any other MonYearselect gives
        ' a single month and year.
        If MonYearselect = 1 Then
            If abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False Then
                If abkform.firstQck.Checked = True Then Rub = Rub & "1st "
                If abkform.secondQck.Checked = True Then Rub = Rub & "2nd "
                If abkform.thirdQck.Checked = True Then Rub = Rub & "3th "
                If abkform.ForthQck.Checked = True Then Rub = Rub & "4th "
                Rub = Rub & "Quarters in " & taxyear
            Else
                Rub = Rub & taxyear
            End If
        Else
            Rub = Rub & datemonth0 & datedash0 & dateyear0
        End If

        PrintTopBox(e, Rub, 0)

        ' set up top line
        PFontSize = 10 : PFontBold = True : PFontItalic = True
        ' ymid is the x position of the Created column, and ytot is the running y position that
        ' moves down as rows print.
        ymid = 5 : ytot = 75
        xtrans = "Created" : PrintText(e, xtrans, ymid, ytot, True)
        xtrans = "Category" : PrintText(e, xtrans, 95, ytot)
        xtrans = "Name" : PrintText(e, xtrans, 270, ytot)
        xtrans = "Invoice" : PrintText(e, xtrans, 408, ytot)
        xtrans = "Tax" : PrintText(e, xtrans, 490, ytot)
        xtrans = "Paid/Sent" : PrintText(e, xtrans, 532, ytot)
        xtrans = "Cheque" : PrintText(e, xtrans, 605, ytot)
        xtrans = "Bk." : PrintText(e, xtrans, 660, ytot)
        xtrans = "Amount" : PrintText(e, xtrans, 710, ytot)

        ytot += 15
        PDrawWidth = 1.5
        PrintLine(e, 0, ytot, 775, ytot)
        PDrawWidth = 1
        PFontName = "Arial" : PFontSize = 8 : PFontBold = False : PFontItalic = False
        ytot += 5
        ' Slot 151 of the category table gets a fixed name, so rows in that category print as "Not
        ' paid Invoice".
        cat0(151).catnam0 = "Not paid Invoice"
        While J <= temp2ENDI
            ' Only categories above 100 are listed; other rows are passed over, but J still moves
            ' on.
            If Val(temp20(J).cat0) > 100 Then
                ' crdate0 is split into its first four characters and the next two and printed
                ' with a dash between them.
                xtrans = Mid$(temp20(J).crdate0, 1, 4) & "-" & Mid(temp20(J).crdate0, 5, 2)
                PrintText(e, xtrans, ymid, ytot)
                ' A category named "XXX" prints as a dotted filler; other names are cut to 20
                ' characters.
                If Trim(cat0(Val(temp20(J).cat0)).catnam0) <> "XXX" Then
                    A = Mid$(cat0(Val(temp20(J).cat0)).catnam0, 1, 20)
                Else
                    A = " . . . . . . . . . . . . . . . . . . "
                End If
                xtrans = Trim(temp20(J).cat0) & " " & A
                PrintText(e, xtrans, 58, ytot)
                PrintText(e, temp20(J).nam0, 210, ytot)
                xtrans = Trim(temp20(J).inv0)
                ' The right-printed columns end at x values 465, 535, 590, 655 and 685, the same x
                ' values as the vertical grid lines drawn below, so each value sits against its
                ' column divider.
                PrintText(e, xtrans, 465, ytot, False) ' right print
                xtrans = Format(temp20(J).tax0, "currency")
                PrintText(e, xtrans, 535, ytot, False)
                ' Only the third and fourth characters of year0 are printed, giving a two-digit
                ' year.
                xtrans = temp20(J).day0 & "-" & temp20(J).mon0 & "-" & Mid$(temp20(J).year0, 3, 2)
                PrintText(e, xtrans, 590, ytot, False)
                PrintText(e, temp20(J).chk0, 655, ytot, False)
                ' bkrec0 equal to 1 prints Y after the bank code; any other value prints N.
                If Val(temp20(J).bkrec0) = 1 Then
                    A = "Y"
                Else
                    A = "N"
                End If
                xtrans = temp20(J).BANK0 & "-" & A 'float bank statement
                PrintText(e, xtrans, 685, ytot, False)
                xtrans = Format(temp20(J).RecTot0, "currency") 'total
                PrintText(e, xtrans, 765, ytot, False)

                ' Each row takes 12 units. The first row prints at 95, so the 80th row pushes ytot
                ' to 1055 and ends the page.
                ytot += 12
                ' On overflow the grid is closed at the current height and the page counters
                ' advance. The sub then returns without printing totals, which appear only on the
                ' last page.
                If ytot > 1050 Then
                    ytot += 10
                    PrintLine(e, 1, 90, 1, ytot) : PDrawWidth = 0.5
                    PrintLine(e, 55, 90, 55, ytot)

                    PrintLine(e, 207, 90, 207, ytot)
                    PrintLine(e, 390, 90, 390, ytot)
                    PrintLine(e, 465, 90, 465, ytot)
                    PrintLine(e, 535, 90, 535, ytot)
                    PrintLine(e, 590, 90, 590, ytot)
                    PrintLine(e, 655, 90, 655, ytot)
                    PrintLine(e, 685, 90, 685, ytot)
                    PDrawWidth = 1 : PrintLine(e, 775, 90, 775, ytot)
                    pageNum += 1
                    newpage += 1
                    ' J is moved past the current row here because Exit Sub skips the increment at
                    ' the bottom of the loop.
                    J += 1
                    Exit Sub
                End If
            End If
            J += 1
        End While

        ' This is reached only after every row has been used, so the bottom rule, the full grid
        ' and the totals land on the last page.
        ytot += 5 : PDrawWidth = 1 : PrintLine(e, 0, ytot, 775, ytot) 'at bottom
        PDrawWidth = 1 : PrintLine(e, 1, 90, 1, ytot)
        PDrawWidth = 0.5 'vertical across page
        PrintLine(e, 55, 90, 55, ytot)
        PrintLine(e, 207, 90, 207, ytot)
        PrintLine(e, 390, 90, 390, ytot)
        PrintLine(e, 465, 90, 465, ytot)
        PrintLine(e, 535, 90, 535, ytot)
        PrintLine(e, 590, 90, 590, ytot)
        PrintLine(e, 655, 90, 655, ytot)
        PrintLine(e, 685, 90, 685, ytot)
        PDrawWidth = 1 : PrintLine(e, 775, 90, 775, ytot)
        ytot += 10 : PFontBold = True
        xtrans = "TAX TOTAL =" : PrintText(e, xtrans, 445, ytot, False)
        xtrans = "TOTAL DEBTORS =" : PrintText(e, xtrans, 670, ytot, False)
        xtrans = "TOTAL LESS PERSONAL & TAX =" : PrintText(e, xtrans, 670, ytot + 12, False)

        PFontBold = False
        xtrans = Format(debtottax, "currency") : PrintText(e, xtrans, 535, ytot, False)
        xtrans = Format(debtot, "currency") : PrintText(e, xtrans, 765, ytot, False)
        xtrans = Format(debXtot, "currency") : PrintText(e, xtrans, 765, ytot + 12, False)

        ' pageNum is cleared once the whole list is printed, the same as on the error path.
        pageNum = 0
        Exit Sub
printerror:

        ' Any error while drawing reports the row index J with the error number and text.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

    End Sub
    ''' <summary>
    ''' Draws the shaded heading box shifted right by w, with the caption centred, the text of
    ''' HEAD0(1), today's long date and the page number. It leaves the font and pen settings
    ''' changed, so callers set their own afterward, as DEBlisttotals does.
    ''' </summary>
    Sub PrintTopBox(ByVal e As System.Object, ByVal captions As String, ByVal w As Integer)
        Dim xtrans As String
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, , 5)


        PFontName = "times new roman" : PFontUnderline = False : PForeColor = Color.Black
        PFontItalic = False : PFontSize = 14 : PFontBold = True
        Dim CapLen As Integer = TextWidth(e, captions)
        ' The caption starts half its width left of w+390; for example, a caption 200 wide starts
        ' at w+290.
        PrintText(e, captions, w + 390 - CapLen / 2, 18) 'center

        PFontSize = 8 : PFontBold = False
        xtrans = Trim(HEAD0(1).textdata0)
        PrintText(e, xtrans, w + 35, 42) 'user
        xtrans = Format(Now, "Long Date")
        PrintText(e, xtrans, w + 735, 42, False)

        xtrans = "PAGE" & Str(pageNum)
        PrintText(e, xtrans, w + 35, 11)
    End Sub
    ''' <summary>
    ''' Computes the closing stock for the selected tax year into totstock and start0(41). It
    ''' returns at once if LoadedBeforeYear already matches taxyear.
    ''' </summary>
    Sub alltotalstock()
        On Error GoTo seterror

        If LoadedBeforeYear = Val(taxyear) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        ' if current tax year then
        ' must open any new pbr files to get stock total
        ' get stock total from setup file and then from PBR files
        ' save to Start.led file
        ' get from start.led file to use

        ' if not current year then get pbr totals from Next Tax year start.led file
        totstock = 0
        ' For a year that is not the current one, the closing stock is start0(0) read from the
        ' next year's file; for example, taxyear 2021 reads "2022START.LED". When NoStock0 is "1",
        ' the value is forced to zero.
        If Val(taxyear) <> Val(todaytaxyear0) Then
            Dim TFILENAME As String = Trim(Str(Val(taxyear) + 1)) & "START.LED"
            loadone(TFILENAME, 0, 41, 11, 15)
            If AllSetup0.NoStock0 = "1" Then
                start0(0) = "0" : totstock = 0
            Else
                totstock = Val(start0(0))
                MsgBox("The " & taxyear & " Tax Year is not the current tax year, So the starting stock amount from the next tax year has been used as the ending stock amount for " & taxyear, vbExclamation)
            End If

        Else
            Me.Cursor = Cursors.WaitCursor
            ' For the current year, each listed file is selected in turn and the last four
            ' characters are cut from its name to form the .pbr name passed to LoadFileStock. The
            ' loop uses the shared J.
            For J = 0 To fileListBox.Items.Count - 1 'for all files
                fileListBox.SelectedIndex = J
                FILENAME = fileListBox.Text
                tax = 0
                filenam = Mid$(FILENAME, 1, Len(FILENAME) - 4)

                LoadFileStock(filenam & ".pbr", I, 448)

            Next J
            Me.Cursor = Cursors.Default

        End If
        ' save to Start.led file
        Dim TFIL As String = Trim(taxyear) & "START.LED"
        loadone(TFIL, 0, 41, 10, 15)
        If Val(taxyear) = Val(todaytaxyear0) Then ' current year
            ' The computed total is saved to this year's START.LED only when start0(41) reads as
            ' zero but is not the literal "0.00", so an explicitly stored 0.00 is kept.
            If Val(start0(41)) = 0 And Trim(start0(41)) <> "0.00" Then
                start0(41) = Trim(Format(totstock, "0.00"))
                saveone(TFIL, 0, 41, 10, 15)
            End If
        End If
        If AllSetup0.NoStock0 = "1" Then start0(41) = "0"
        ' The value is normalised to two decimals with a trailing space before it is used.
        start0(41) = Format(Val(start0(41)), "0.00") & " "
        FILENAME = ""
        Me.Cursor = Cursors.Default
        ' The year is recorded only on success; after an error the next call tries again.
        LoadedBeforeYear = Val(taxyear)
        Exit Sub
seterror:
        MsgBox("Error getting Stock totals.", vbExclamation)
        Me.Cursor = Cursors.Default
        FILENAME = ""
    End Sub
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The spinner value is a percentage; for example, 60 gives zoom 0.6, and any value below
        ' 61 shows two pages side by side.
        PrintPreviewControl1.Zoom = CDbl(NumericUpDown1.Value / 100)
        If NumericUpDown1.Value < 61 Then
            PrintPreviewControl1.Columns = 2
        Else
            PrintPreviewControl1.Columns = 1
        End If
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' viewtype 12 and 20 hand control back to listForm; every other view returns to abkform
        ' and detaches the preview document.
        If viewtype = 12 Or viewtype = 20 Then
            listForm.Enabled = True
            listForm.Activate()
            Me.Hide()
            Exit Sub
        End If
        abkform.Show()
        PrintPreviewControl1.Document = Nothing
        Me.Hide()
        abkform.Activate()
    End Sub
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Maximised goes back to the stored topp, Ht and wt. Otherwise, a window more than 2
        ' smaller than the stored size is restored to it. A taller window, or a screen height Hgt
        ' below 780, is maximised. Any other case fills Hgt-20 from top 5.
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Top = topp
            Height = Ht
            Width = wt
        Else
            If Height < Ht - 2 Or Width < wt - 2 Then
                Top = topp : Height = Ht : Width = wt
            ElseIf (Height > Ht + 1 And WindowState <> FormWindowState.Maximized) Or Hgt < 780 Then
                WindowState = FormWindowState.Maximized
            Else
                Top = 5
                Height = Hgt - 20
                Width = wt
            End If
        End If
    End Sub
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WindowState = FormWindowState.Minimized
    End Sub
    Private Sub stylebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The alignment offsets from CompSetup0 are scaled by 3.78 and shifted by 20 before the
        ' report is redrawn.
        alinex = Val(CompSetup0.LEFTaline0) * 3.78 + 20
        aliney = Val(CompSetup0.TOPaline0) * 3.78 + 20
        If grafstyle = 0 Then
            grafstyle = 1
        Else
            grafstyle = 0
        End If
        ' For views above 11, the shared counters return to the start and totalreport is
        ' reassigned, so the preview reprints from page 1 in the new style.
        If viewtype > 11 Then

            PrintPreviewControl1.InvalidatePreview()
            pageNum = 1 : J = 0 : negtot = 0 : postot = 0 : temptot = 0 : subtot = 0 : tot = 0 : Gtot = 0
            PrintPreviewControl1.Document = totalreport

        End If
    End Sub


    Private Sub viewform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Escape works like the exit button, and F1 opens help; both stop the key from reaching
        ' other controls.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If


    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadhelp("Viewer.htm")

    End Sub
    Private Sub printreportbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The control's Tag text is shown in helpbox when the pointer enters it.
        helpbox.Text = sender.tag
    End Sub

End Class
End Namespace
