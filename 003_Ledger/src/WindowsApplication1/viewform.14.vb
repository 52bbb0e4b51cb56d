' Prints the debtor list report and its shared page header, gathers creditor and debtor records
' for a date range into the shared temp20 array with running totals, works out the tax year's
' ending stock, and handles the preview window's buttons. loadDebitCedit fills temp20 from index 1
' to temp2ENDI and sets debtot, debtottax and debXtot. DEBlisttotals then reads those same values,
' so the load must run first for the printed figures to match. DEBlisttotals keeps its place in
' the shared J cursor across calls, and pageNum numbers the pages. stylebut_Click resets J and
' pageNum before it reassigns the preview document.
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.Win32
Imports System.Drawing.Printing

Imports System.IO
Imports Microsoft.VisualBasic.Compatibility

Namespace WindowsApplication1
    Partial Public Class viewform
        Inherits System.Windows.Forms.Form

#Region "CREDITOR/DEBTOR FUNCTIONS"

        ''' <summary>
        ''' Prints one page of the debtor list per call. It walks temp20 from the current J, prints
        ''' only debtor rows and stops at the page limit. When it reaches the end of the records, it
        ''' prints the ruled columns and the grand totals.
        ''' </summary>
        Public Sub DEBlisttotals(ByVal e As Object)
            Dim w As Integer
            Dim h As Integer
            Dim Text As String

            ' temp20 is filled from index 1, so a zero cursor would read an empty slot.
            If J = 0 Then J = 1

            On Error GoTo L0
            Rub = "Debtors list for "
            ' When MonYearselect is 1 the title describes quarters of the tax year, otherwise it
            ' uses the selected month and year.
            If MonYearselect = 1 Then
                ' A subset of quarters is named only when at least one quarter box is cleared.
                ' With all four checked, the title is just "Debtors list for " plus the tax year.
                If (abkform.firstQck.Checked = False) Or (abkform.secondQck.Checked = False) Or (abkform.thirdQck.Checked = False) Or (abkform.ForthQck.Checked = False) Then
                    If abkform.firstQck.Checked = True Then Rub = Rub & "1st "
                    If abkform.secondQck.Checked = True Then Rub = Rub & "2nd, "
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
            PFontSize = 10
            PFontBold = True
            PFontItalic = True
            w = 5
            h = 75
            Text = "Created"
            PrintText(e, Text, 5, h, True)
            Text = "Category"
            PrintText(e, Text, 5 + 90, h, True)
            Text = "Name"
            PrintText(e, Text, 180 + 90, h, True)

            Text = "Invoice"
            PrintText(e, Text, 313 + 95, h, True)

            Text = "Tax"
            PrintText(e, Text, 393 + 97, h, True)
            Text = "Paid/Sent"
            PrintText(e, Text, 437 + 95, h, True)
            Text = "Cheque"
            PrintText(e, Text, 510 + 95, h, True)

            Text = "Bk."
            PrintText(e, Text, 567 + 93, h, True)

            Text = "Amount"
            PrintText(e, Text, 615 + 95, h, True)

            ' The heading rule sits at y=90, which is where every vertical column line starts.
            h = h + 15
            PDrawWidth = 1.5
            PrintLine(e, 0, h, 775, h)
            PDrawWidth = 1
            PFontName = "Arial"
            PFontSize = 8
            PFontBold = False
            PFontItalic = False
            h = h + 5

            ' Category 151 gets this fixed label before every print. loadDebitCedit also forces it
            ' into group "2".
            cat0(151).catnam0 = "Not paid Invoice"
            While J <= temp2ENDI
                ' Categories above 100 are debtors. Creditor rows loaded into the same array are
                ' skipped here.
                If Val(temp20(J).cat0) > 100 Then
                    ' The first six characters of crdate0 become year-month, for example
                    ' "20240315" prints as "2024-03".
                    Text = Mid(temp20(J).crdate0, 1, 4) & "-" & Mid(temp20(J).crdate0, 5, 2)

                    PrintText(e, Text, 5, h, True)

                    ' A category whose name is "XXX" prints a dotted filler instead of a name.
                    If Trim(cat0(Val(temp20(J).cat0)).catnam0) <> "XXX" Then
                        A = Mid(cat0(Val(temp20(J).cat0)).catnam0, 1, 20)
                    Else
                        A = " . . . . . . . . . . . . . . . . . . "
                    End If
                    Text = Trim(temp20(J).cat0) & " " & A
                    PrintText(e, Text, 58, h, True)

                    PrintText(e, temp20(J).nam0, 210, h, True)
                    Text = Trim(temp20(J).inv0)

                    PrintText(e, Text, 465, h, False)

                    Text = Format(temp20(J).tax0, "currency")
                    PrintText(e, Text, 535, h, False)

                    ' Only the last two digits of the year are shown, so day "15", month "03" and
                    ' year "2024" print as "15-03-24".
                    Text = temp20(J).day0 & "-" & temp20(J).mon0 & "-" & Mid(temp20(J).year0, 3, 2)
                    PrintText(e, Text, 590, h, False)
                    PrintText(e, temp20(J).chk0, 655, h, False)
                    ' The bank column appends Y when bkrec0 is 1 and N for any other value.
                    If Val(temp20(J).bkrec0) = 1 Then
                        A = "Y"
                    Else
                        A = "N"
                    End If
                    Text = temp20(J).BANK0 & "-" & A
                    PrintText(e, Text, 685, h, False)
                    Text = Format(temp20(J).RecTot0, "currency")
                    PrintText(e, Text, 765, h, False)

                    h = h + 12
                    ' Past y=1050 the column lines are closed off for this page and the method
                    ' returns early. The totals are printed only on the call that reaches the end
                    ' of temp20.
                    If h > 1050 Then
                        h = h + 10
                        PrintLine(e, 1, 90, 1, h)
                        PDrawWidth = 0.5
                        PrintLine(e, 55, 90, 55, h)
                        PrintLine(e, 207, 90, 207, h)
                        PrintLine(e, 390, 90, 390, h)
                        PrintLine(e, 465, 90, 465, h)
                        PrintLine(e, 535, 90, 535, h)
                        PrintLine(e, 590, 90, 590, h)
                        PrintLine(e, 655, 90, 655, h)
                        PrintLine(e, 685, 90, 685, h)
                        PDrawWidth = 1
                        PrintLine(e, 775, 90, 775, h)
                        pageNum = pageNum + 1
                        newpage = newpage + 1
                        ' J is moved past the row just printed, so the next call resumes with the
                        ' following record instead of repeating it.
                        J = J + 1
                        Exit Sub
                    End If
                End If
                J = J + 1
            End While
            ' After the last record the bottom rule and all column lines are drawn down to the
            ' final row height.
            h = h + 5
            PDrawWidth = 1

            PrintLine(e, 0, h, 775, h)
            PDrawWidth = 1
            PrintLine(e, 1, 90, 1, h)
            PDrawWidth = 0.5
            PrintLine(e, 55, 90, 55, h)
            PrintLine(e, 207, 90, 207, h)
            PrintLine(e, 390, 90, 390, h)
            PrintLine(e, 465, 90, 465, h)
            PrintLine(e, 535, 90, 535, h)
            PrintLine(e, 590, 90, 590, h)
            PrintLine(e, 655, 90, 655, h)
            PrintLine(e, 685, 90, 685, h)
            PDrawWidth = 1
            PrintLine(e, 775, 90, 775, h)

            h = h + 10
            PFontBold = True
            Text = "TAX TOTAL ="

            PrintText(e, Text, 445, h, False)
            Text = "TOTAL DEBTORS ="

            PrintText(e, Text, 670, h, False)
            Text = "TOTAL LESS PERSONAL & TAX ="
            PrintText(e, Text, 670, h + 12, False)
            PFontBold = False

            Text = Format(debtottax, "currency")
            PrintText(e, Text, 535, h, False)

            Text = Format(debtot, "currency")
            PrintText(e, Text, 765, h, False)

            Text = Format(debXtot, "currency")
            PrintText(e, Text, 765, h + 12, False)

            ' pageNum is reset so the next report starts its numbering afresh.
            pageNum = 0

            Exit Sub
' Shows the J position of the failing record and resets pageNum, so a failed print does not carry
' its page count into the next report.
L0:
            MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
            pageNum = 0
        End Sub

        ''' <summary>
        ''' Draws the grey title box. The caption is centred in the box, with the HEAD0(1) text and
        ''' the page number at the left and today's long date near the right. w shifts the whole
        ''' header horizontally.
        ''' </summary>
        Public Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
            Dim Text As String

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

            Dim captionWidth As Integer

            captionWidth = TextWidth(e, captions)

            ' The caption is centred on w+390. For example, a 200-unit-wide caption with w=0
            ' starts at x=290.
            PrintText(e, captions, w + 390 - (captionWidth / 2), 18, True)

            PFontSize = 8
            PFontBold = False

            Text = Trim(HEAD0(1).textdata0)
            PrintText(e, Text, w + 35, 42, True)

            Text = Format(Now, "Long Date")
            PrintText(e, Text, w + 735, 42, False)

            ' Str gives a positive number a leading space, so page 1 prints as "PAGE 1".
            Text = "PAGE" & Str(pageNum)
            PrintText(e, Text, w + 35, 11, True)
        End Sub

#End Region

        ''' <summary>
        ''' Builds temp20 from the twelve monthly ledger files after the end date, the creditor file
        ''' and the invoice books. It then splits every record into creditor or debtor totals by
        ''' category number.
        ''' </summary>
        Public Sub loadDebitCedit(ByVal startdate As Double, ByVal enddate As Double)

            ' Calling again with the same start and end dates keeps the existing array and totals,
            ' so the files are read only when the range changes.
            If beforestart <> startdate Or beforeend <> enddate Then
                credtot = 0
                credPer = 0
                credXtot = 0
                credtottax = 0
                credXGENAL = 0
                credXSALES = 0
                credXCAPAL = 0
                credXMISCS = 0
                credXTAXES = 0
                debtot = 0
                debPer = 0
                debXtot = 0
                debtottax = 0
                debXGENAL = 0
                debXSALES = 0
                debXCAPAL = 0
                debXMISCS = 0
                debXTAXES = 0
                ' The array is recreated empty and the count reset, so the loaders below append
                ' from index 1.
                ReDim temp20(10000)
                temp2ENDI = 0
            Else
                Exit Sub
            End If

            beforestart = startdate
            beforeend = enddate

            H = 1
            ' enddate is read as a yyyymm… number, for example 20240630 gives year 2024 and month
            ' 6.
            Dim month0 As Integer = Val(Mid(Trim(Str(enddate)), 5, 2))
            Dim year0 As Integer = Val(Mid(Trim(Str(enddate)), 1, 4))
            ' The month is increased before each load, so for June 2024 the files read are
            ' "07-2024.led" through "06-2025.led", wrapping the year after December.
            While H <= 12
                month0 = month0 + 1
                If month0 > 12 Then
                    month0 = 1
                    year0 = year0 + 1
                End If
                filedate0 = Trim(Format(month0, "#00")) + "-" + Trim(Format(year0, "#0000"))
                LoadFileDebCredPaidAfter(filedate0 & ".led", temp2ENDI, RCln, startdate, enddate)
                H = H + 1
            End While

            LoadFileCred("credrec.led", temp2ENDI, credln, startdate, enddate)

            ' Each character of prestr is an invoice book prefix. Digits 1 to 9 are rejected with
            ' a message, while "0" and letters load their "invtop.iv4" file.
            For H = 1 To Len(prestr)

                pre0 = Mid(prestr, H, 1)
                If Val(pre0) > 0 Then
                    MsgBox("INVOICE BOOK PREFIX'S 1 TO 9 CAN NOT BE USED IN DEBITORS.")
                Else
                    LoadFileinv(pre0 & "invtop.iv4", temp2ENDI, invln, startdate, enddate)
                End If
            Next

            ' Categories up to 100 add to the creditor totals and those above 100 to the debtor
            ' totals.
            For H = 1 To temp2ENDI
                If Val(temp20(H).cat0) < 101 Then
                    credtot = credtot + Val(temp20(H).RecTot0)
                    credPer = credPer + Val(temp20(H).RecPer0)
                    credtottax = credtottax + Val(temp20(H).tax0)

                    ' The tax share is reduced by the fraction RecPer0/RecTot0. For example, with
                    ' RecTot0 110, RecPer0 10 and tax0 10, the result is 10 - 10/11 = 9.0909. When
                    ' RecPer0 is zero the full tax is used.
                    If Val(temp20(H).RecPer0) <> 0 Then
                        tax = Format(Val(temp20(H).tax0) - (Val(temp20(H).tax0) / (Val(temp20(H).RecTot0) / Val(temp20(H).RecPer0))), "0.0000")
                    Else
                        tax = Val(temp20(H).tax0)
                    End If
                    ' The remaining amount is total minus RecPer0 minus that tax share, rounded to
                    ' cents. The example above gives 110 - 10 - 9.0909 = 90.91, which feeds the
                    ' "TOTAL LESS PERSONAL & TAX" figure.
                    tax = Format(Val(temp20(H).RecTot0) - Val(temp20(H).RecPer0) - tax, "0.00")
                    credXtot = credXtot + tax

                    ' The category's group code "1" to "5" decides which sub-total receives the
                    ' amount. Any other code adds to none of them.
                    If cat0(Val(temp20(H).cat0)).catgroup0 = "1" Then credXGENAL = credXGENAL + tax
                    If cat0(Val(temp20(H).cat0)).catgroup0 = "2" Then credXSALES = credXSALES + tax
                    If cat0(Val(temp20(H).cat0)).catgroup0 = "3" Then credXCAPAL = credXCAPAL + tax
                    If cat0(Val(temp20(H).cat0)).catgroup0 = "4" Then credXMISCS = credXMISCS + tax
                    If cat0(Val(temp20(H).cat0)).catgroup0 = "5" Then credXTAXES = credXTAXES + tax
                End If
                If Val(temp20(H).cat0) > 100 Then
                    debtot = debtot + Val(temp20(H).RecTot0)
                    debPer = debPer + Val(temp20(H).RecPer0)
                    debtottax = debtottax + Val(temp20(H).tax0)
                    If Val(temp20(H).RecPer0) <> 0 Then
                        tax = Format(Val(temp20(H).tax0) - (Val(temp20(H).tax0) / (Val(temp20(H).RecTot0) / Val(temp20(H).RecPer0))), "0.0000")
                    Else
                        tax = Val(temp20(H).tax0)
                    End If
                    tax = Format(Val(temp20(H).RecTot0) - Val(temp20(H).RecPer0) - tax, "0.00")
                    debXtot = debXtot + tax
                    ' Category 151 is forced into group "2", so its amounts always count toward
                    ' debXSALES.
                    cat0(151).catgroup0 = "2"

                    If cat0(Val(temp20(H).cat0)).catgroup0 = "1" Then debXGENAL = debXGENAL + tax
                    If cat0(Val(temp20(H).cat0)).catgroup0 = "2" Then debXSALES = debXSALES + tax
                    If cat0(Val(temp20(H).cat0)).catgroup0 = "3" Then debXCAPAL = debXCAPAL + tax
                    If cat0(Val(temp20(H).cat0)).catgroup0 = "4" Then debXMISCS = debXMISCS + tax
                    If cat0(Val(temp20(H).cat0)).catgroup0 = "5" Then debXTAXES = debXTAXES + tax
                End If
                ' tax is cleared so no value carries into the next record.
                tax = 0
            Next

            Exit Sub
this:
            MsgBox(" There was an error in the loadDebitCedit. ")
            Resume Next
        End Sub

        ''' <summary>
        ''' Sets totstock and start0(21) for the selected tax year. The work is skipped when that
        ''' year was already loaded.
        ''' </summary>
        Public Sub alltotalstock()
            Dim RH, RL As Integer
            Dim A As String

            On Error GoTo L0

            If LoadedBeforeYear = Val(taxyear) Then Exit Sub

            Cursor = Cursors.WaitCursor

            totstock = 0
            ' For a past tax year the stock is not recounted. The next year's starting stock from
            ' its START.LED file is used as this year's ending stock.
            If Val(taxyear) <> Val(todaytaxyear0) Then
                A = Trim(Str(Val(taxyear) + 1)) & "START.LED"
                RH = 0
                RL = 21
                loadone(A, RH, RL, 11, 15)

                totstock = Val(start0(0))
                MsgBox("The " & taxyear & " Tax Year is not the current tax year, So the" & " starting stock amount from the next tax year has been used as the ending stock amount for " & taxyear, MsgBoxStyle.Exclamation)
            Else
                Cursor = Cursors.WaitCursor

                ' For the current year every stock file in FileList is read and added into
                ' totstock.
                For J = 0 To FileList.Items.Count - 1
                    ' Selecting the item is what makes FileList.Text return that file's name. The
                    ' loop also leaves the shared J at the item count.
                    FileList.SelectedIndex = J

                    'display file name
                    FILENAME = FileList.Text
                    tax = 0
                    ' The last four characters, the extension, are dropped so the ".pbf" file of
                    ' the same name is loaded.
                    filenam = Mid(FILENAME, 1, Len(FILENAME) - 4)

                    LoadFileStock(filenam & ".pbf", I, 416)

                Next J
                Cursor = Cursors.Default
            End If
            A = Trim(taxyear) + "START.LED"

            RH = 0
            RL = 21

            loadone(A, RH, RL, 10, 15)

            If Val(taxyear) = Val(todaytaxyear0) Then
                ' Only a zero-valued entry that is not literally "0.00" is replaced with the
                ' counted stock and saved. An explicit "0.00" is kept.
                If Val(start0(21)) = 0 And Trim(start0(21)) <> "0.00" Then
                    start0(21) = Trim(Format(totstock, "0.00"))
                    A = Trim(taxyear) + "START.LED"
                    RH = 0
                    RL = 21
                    saveone(A, RH, RL, 10, 15)
                End If
            End If

            ' start0(21) is normalised to two decimals followed by a space for display.
            start0(21) = Format(Val(start0(21)), "0.00") & " "
            LoadedBeforeYear = Val(taxyear)
            FILENAME = ""
            Cursor = Cursors.Default

            Exit Sub
L0:
            MsgBox("Error getting Stock totals.", MsgBoxStyle.Exclamation)
            Cursor = Cursors.Default
            FILENAME = ""
        End Sub

        ''' <summary>
        ''' The spin value is a zoom percentage, for example 50 shows at 0.5 scale. Values below 61
        ''' show two pages side by side.
        ''' </summary>
        Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
            PrintPreviewControl1.Zoom = NumericUpDown1.Value / 100
            If NumericUpDown1.Value < 61 Then
                PrintPreviewControl1.Columns = 2
            Else
                PrintPreviewControl1.Columns = 1
            End If
        End Sub

        ''' <summary>
        ''' Views 12 and 20 return to listForm. Every other view returns to abkform and detaches the
        ''' preview document.
        ''' </summary>
        Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
            If viewtype = 12 Or viewtype = 20 Then
                listForm.Enabled = True
                listForm.Activate()
                Hide()
            Else
                abkform.Show()
                PrintPreviewControl1.Document = Nothing
                Hide()
                abkform.Activate()
            End If
        End Sub

        ''' <summary>
        ''' A maximised window is restored to 718 by 1020. A window smaller than 710 by 1010 is
        ''' enlarged to 718 by 1014, and any other size is maximised.
        ''' </summary>
        Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
            Dim reslize As Boolean

            reslize = WindowState = FormWindowState.Maximized
            If reslize = True Then
                WindowState = FormWindowState.Normal
                Height = 718
                Width = 1020
                Exit Sub
            End If
            reslize = Height < 710 And Width < 1010

            If reslize = True Then
                Height = 718
                Width = 1014
            Else
                WindowState = FormWindowState.Maximized
            End If
        End Sub

        Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
            WindowState = FormWindowState.Minimized
        End Sub

        Private Sub stylebut_Click(sender As Object, e As EventArgs) Handles stylebut.Click
            ' The offsets are scaled and padded by 20, for example a setting of 10 gives
            ' CInt(37.8) + 20 = 58.
            alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.78) + 20
            aliney = CInt(Val(CompSetup0.TOPaline0) * 3.78) + 20
            ' Toggles grafstyle, and any value other than 0 becomes 0.
            If grafstyle = 0 Then
                grafstyle = 1
            Else
                grafstyle = 0
            End If

            ' For views above 11 the counters, J and pageNum are reset and the document is
            ' reassigned, so the preview renders again from the first page.
            If viewtype > 11 Then
                PrintPreviewControl1.InvalidatePreview()
                pageNum = 1
                J = 0
                negtot = 0
                postot = 0
                temptot = 0
                subtot = 0
                tot = 0
                Gtot = 0
                PrintPreviewControl1.Document = totalreport
            End If
        End Sub

    End Class

End Namespace
