' Prints a paged debtors listing into a print document, builds the debtor and creditor totals that
' listing ends with, works out the year-end stock figure, and runs the preview window's zoom, exit
' and size buttons. loadDebitCedit fills the shared temp20 rows up to temp2ENDI and sums them into
' credit totals (category below 101) and debit totals (category above 100). DEBlisttotals reads
' the same rows and debit totals, using the shared J as a cursor so that a later call resumes
' where a full page stopped. loadDebitCedit is cached on its date range through beforestart and
' beforeend, and alltotalstock on the tax year through LoadedBeforeYear.
Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one page of debtor rows. It returns early when the page fills and draws the closing
    ''' totals only after the last row, setting pageNum back to 0 when the listing is done.
    ''' </summary>
    Sub DEBlisttotals(ByVal e As Object)
        ' J of 0 means nothing has been printed yet, and row 1 is the first row loadDebitCedit
        ' fills or sums.
        If J = 0 Then J = 1
        On Error GoTo Err_kanew1
        RUB = "Debtors list for all "
        ' In quarter mode, if any quarter box is unchecked, only the checked quarters are named:
        ' with 1st and 3rd checked, the title ends "1st 3rd Quarters in " plus taxyear. With all
        ' four checked, only taxyear is added.
        If MonYearselect = 1 Then
            If abkform.firstQck.Checked = False Or
                abkform.secondQck.Checked = False Or
                abkform.thirdQck.Checked = False Or
                abkform.ForthQck.Checked = False Then
                If abkform.firstQck.Checked = True Then RUB = RUB & "1st "
                If abkform.secondQck.Checked = True Then RUB = RUB & "2nd "
                If abkform.thirdQck.Checked = True Then RUB = RUB & "3rd "
                If abkform.ForthQck.Checked = True Then RUB = RUB & "4th "
                RUB = RUB & "Quarters in " & taxyear
            Else
                RUB = RUB & taxyear
            End If
        Else ' by month 
            RUB = RUB & datemonth0 & datedash0 & dateyear0
        End If

        PrintTopBox(e, RUB, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Dim x, b As Integer
        Dim A0 As String
        ' x is the left margin and b the running vertical position. Headings sit at 75 and the
        ' column rules later start at 90, just below them.
        x = 5
        b = 75
        A0 = "Created"
        PrintText(e, A0, x, b, True)
        A0 = "Category"
        PrintText(e, A0, x + 90, b, True)
        A0 = "Name"
        PrintText(e, A0, x + 265, b, True)
        A0 = "Invoice"
        PrintText(e, A0, x + 403, b, True)
        A0 = "Tax"
        PrintText(e, A0, x + 485, b, True)
        A0 = "Paid/Sent"
        PrintText(e, A0, x + 527, b, True)
        A0 = "Cheque"
        PrintText(e, A0, x + 600, b, True)
        A0 = "Bk."
        PrintText(e, A0, x + 655, b, True)
        A0 = "Amount"
        PrintText(e, A0, x + 705, b, True)
        b = b + 15
        PDrawWidth = 1.5 : PrintLine(e, 0, b, x + 770, b) : PDrawWidth = 1
        ' Rows use 8-point regular Arial, and each row advances b by 12.
        PFontName = "Arial" : PFontSize = 8 : PFontBold = False : PFontItalic = False : b = b + 5

        ' Gives category entry 151 a printable name so its rows show a label. loadDebitCedit
        ' separately puts the same entry in group 2.
        cat0(151).catnam0 = "Not paid Invoice"
        While J <= temp2ENDI
            ' Only debtor rows (category above 100) are printed; the rest jump to L0, which only
            ' advances J.
            If Not Val(temp20(J).cat0) > 100 Then GoTo L0
            ' The first four characters of crdate0 and the next two are joined with a dash.
            A0 = Mid(temp20(J).crdate0, 1, 4) & "-" & Mid(temp20(J).crdate0, 5, 2)
            PrintText(e, A0, x, b, True)
            ' A category named "XXX" prints as a dotted filler; any other name is cut to 20
            ' characters.
            If Not Trim(cat0(Val(temp20(J).cat0)).catnam0) = "XXX" Then
                A = Mid(cat0(Val(temp20(J).cat0)).catnam0, 1, 20)
            Else
                A = " . . . . . . . . . . . . . . . . . . "
            End If
            A0 = Trim(temp20(J).cat0) & " " & A
            PrintText(e, A0, x + 53, b, True)

            PrintText(e, temp20(J).nam0, x + 205, b, True)
            A0 = Trim(temp20(J).inv0)
            ' From here the columns pass False as the last argument, the alignment choice noted in
            ' PrintTopBox.
            PrintText(e, A0, x + 460, b, False)
            A0 = Format(temp20(J).tax0, "currency")
            PrintText(e, A0, x + 530, b, False)
            ' The paid date is shown as day-month-two-digit year, taking characters 3 and 4 of
            ' year0.
            A0 = temp20(J).day0 & "-" & temp20(J).mon0 & "-" & Mid(temp20(J).year0, 3, 2)
            PrintText(e, A0, x + 585, b, False)
            PrintText(e, temp20(J).chk0, x + 650, b, False)
            ' A bkrec0 of 1 shows "Y" after the bank, anything else "N".
            If Val(temp20(J).bkrec0) = 1 Then
                A = "Y"
            Else
                A = "N"
            End If
            A0 = temp20(J).BANK0 & "-" & A

            PrintText(e, A0, x + 680, b, False)
            A0 = Format(temp20(J).RecTot0, "currency")
            PrintText(e, A0, x + 760, b, False)
            b = b + 12
            ' Once b passes 1050 the page is full. The column rules are drawn from 90 down to b,
            ' the page counters are bumped, and J steps past the row just printed so the next call
            ' starts on a new row.
            If b > 1050 Then

                b = b + 10

                PrintLine(e, x - 4, 90, x - 4, b)
                PDrawWidth = 0.5
                PrintLine(e, x + 50, 90, x + 50, b)
                PrintLine(e, x + 202, 90, x + 202, b)

                PrintLine(e, x + 385, 90, x + 385, b)
                PrintLine(e, x + 460, 90, x + 460, b)
                PrintLine(e, x + 530, 90, x + 530, b)
                PrintLine(e, x + 585, 90, x + 585, b)

                PrintLine(e, x + 650, 90, x + 650, b)
                PrintLine(e, x + 680, 90, x + 680, b)
                PDrawWidth = 1
                PrintLine(e, x + 770, 90, x + 770, b)
                pageNum = pageNum + 1
                newpage = newpage + 1
                J = J + 1
                Return
            End If
L0:
            J = J + 1
        End While
        ' Reached only after the last row. It closes the table and draws the full-height column
        ' rules at the same x positions as the page-break case.
        b = b + 5
        PDrawWidth = 1
        PrintLine(e, 0, b, x + 770, b)

        PDrawWidth = 1
        PrintLine(e, x - 4, 90, x - 4, b)
        PDrawWidth = 0.5
        PrintLine(e, x + 50, 90, x + 50, b)
        PrintLine(e, x + 202, 90, x + 202, b)

        PrintLine(e, x + 385, 90, x + 385, b)
        PrintLine(e, x + 460, 90, x + 460, b)
        PrintLine(e, x + 530, 90, x + 530, b)
        PrintLine(e, x + 585, 90, x + 585, b)

        PrintLine(e, x + 650, 90, x + 650, b)
        PrintLine(e, x + 680, 90, x + 680, b)
        PDrawWidth = 1
        PrintLine(e, x + 770, 90, x + 770, b)

        ' These totals come from loadDebitCedit, so it must run first for the same date range.
        b = b + 10
        PFontBold = True
        A0 = "TAX TOTAL ="
        PrintText(e, A0, x + 440, b, False)
        A0 = "TOTAL DEBTORS ="
        PrintText(e, A0, x + 665, b, False)
        A0 = "TOTAL LESS PERSONAL & TAX ="
        PrintText(e, A0, x + 665, b + 12, False)
        PFontBold = False
        A0 = Format(debtottax, "currency")
        PrintText(e, A0, x + 530, b, False)
        A0 = Format(debtot, "currency")
        PrintText(e, A0, x + 760, b, False)
        A0 = Format(debXtot, "currency")
        PrintText(e, A0, x + 760, b + 12, False)
        pageNum = 0
        Return
Err_kanew1:
        ' The message reports J, the row being printed when the error happened, and pageNum is
        ' reset as on normal completion.
        MsgBox("line" & Str(J) &
        " Error in document " & Str(Err().Number) & Err().Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Draws the page header: a gray-filled rectangle shifted right by w, the caption centred in
    ''' 14-point bold, the HEAD0(1) text at the left, the long date at the right and the page number
    ''' at the top left. It leaves the font at 8-point regular.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)

        PDrawWidth = 0.5 : PForeColor = Color.Black : PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        Dim capw As Integer
        Dim A0 As String
        PFontName = "times new roman" : PFontUnderline = False : PForeColor = Color.Black
        PFontItalic = False : PFontSize = 14 : PFontBold = True
        capw = CInt(TextWidth(e, captions))
        ' The caption is centred on w + 390. With w of 0 and a measured width of 200, it starts at
        ' 290.
        PrintText(e, captions, CInt(w + 390 - capw / 2), 18, True)
        PFontSize = 8 : PFontBold = False : A0 = Trim(HEAD0(1).textdata0)
        PrintText(e, A0, w + 35, 42, True) : A0 = Format(Now, "Long Date")
        PrintText(e, A0, w + 735, 42, False)
        ' Str puts a leading space before a positive number, which gives "PAGE 1" rather than
        ' "PAGE1".
        A0 = "PAGE" & Str(pageNum)
        PrintText(e, A0, w + 35, 11, True) 'TEXT LEFT ALLIGN OR RIGHT
    End Sub
    ''' <summary>
    ''' Rebuilds temp20 and every credit and debit total for a date range, reading the digits of
    ''' enddate as year (characters 1–4) and month (5–6).
    ''' </summary>
    Sub loadDebitCedit(ByVal startdate As Double, ByVal enddate As Double)
        ' Asking again for the same range keeps the earlier rows and totals untouched.
        If beforestart = startdate And beforeend = enddate Then
            Exit Sub
        Else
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
            ' A fresh array with indexes 0 to 10000. Resetting temp2ENDI makes the loaders, which
            ' receive it as the row count, fill from the start.
            temp20 = New reccord(10000) {}
            temp2ENDI = 0
        End If
        beforestart = startdate
        beforeend = enddate
        H = 1
        Dim ssmon0, ssyear0 As Integer
        ssmon0 = Val(Mid(Trim(Str(enddate)), 5, 2))
        ssyear0 = Val(Mid(Trim(Str(enddate)), 1, 4))

        ' Loads the twelve monthly ".LG3" files after the end month. With an end month of 11, the
        ' files are for month 12 of that year, then 01 to 11 of the next.
        While H <= 12
            ssmon0 = ssmon0 + 1
            If ssmon0 > 12 Then
                ssmon0 = 1
                ssyear0 = ssyear0 + 1
            End If

            filedate0 = Trim(Format(ssmon0, "#00")) & "-" & Trim(Format(ssyear0, "#0000"))
            LoadFileDebCredPaidAfter(filedate0 & ".LG3", temp2ENDI,
            RCln, startdate, enddate)
            H = H + 1
        End While
        LoadFileCred("credrec.led", temp2ENDI,
        credln, startdate, enddate)
        Dim pl%
        pl% = Len(prestr)
        H = 1
        ' Each character of prestr is an invoice book prefix. Digits 1 to 9 are refused with a
        ' message, while "0" and non-digits load that book's "invtop.iv3" file.
        While H <= pl%
            pre0 = Mid(prestr, H, 1)

            If Val(pre0) > 0 Then
                MsgBox("INVOICE BOOK PREFIX'S 1 TO 9 CAN NOT BE USED IN DEBTORS.")
            Else
                LoadFileinv(pre0 & "invtop.iv3", temp2ENDI,
                invln, startdate, enddate)
            End If
            H = H + 1
        End While
        Dim I As Integer
        I = temp2ENDI
        H = 1
        While H <= I
            If Val(temp20(H).cat0) < 101 Then
                credtot = credtot + CDec(Val(temp20(H).RecTot0))
                credPer = credPer + CDec(Val(temp20(H).RecPer0))
                credtottax = credtottax + CDec(Val(temp20(H).tax0))
                ' Takes the share of tax0 that is not personal: tax0 − tax0 / (RecTot0 / RecPer0).
                ' With RecTot0 110, RecPer0 11 and tax0 10, this gives 10 − 10/10 = 9.
                If Not Val(temp20(H).RecPer0) = 0 Then
                    tax = Format(Val(temp20(H).tax0) -
                    Val(temp20(H).tax0) /
                    (Val(temp20(H).RecTot0) /
                    Val(temp20(H).RecPer0)), "0.0000")
                Else
                    tax = Val(temp20(H).tax0)
                End If
                ' The amount less personal and tax: 110 − 11 − 9 = 90.00. These amounts build the
                ' X totals that the listing prints as "TOTAL LESS PERSONAL & TAX".
                tax = Format(Val(temp20(H).RecTot0) -
                    Val(temp20(H).RecPer0) - tax, "0.00")
                credXtot = credXtot + tax
                ' A catgroup0 of "1" to "5" adds the amount to one group total; any other group
                ' counts only in the overall X total.
                If cat0(Val(temp20(H).cat0)).catgroup0 = "1" Then credXGENAL = credXGENAL + tax
                If cat0(Val(temp20(H).cat0)).catgroup0 = "2" Then credXSALES = credXSALES + tax
                If cat0(Val(temp20(H).cat0)).catgroup0 = "3" Then credXCAPAL = credXCAPAL + tax
                If cat0(Val(temp20(H).cat0)).catgroup0 = "4" Then credXMISCS = credXMISCS + tax
                If cat0(Val(temp20(H).cat0)).catgroup0 = "5" Then credXTAXES = credXTAXES + tax
            End If
            If Val(temp20(H).cat0) > 100 Then
                debtot = debtot + CDec(Val(temp20(H).RecTot0))
                debPer = debPer + CDec(Val(temp20(H).RecPer0))
                debtottax = debtottax + CDec(Val(temp20(H).tax0))
                If Not Val(temp20(H).RecPer0) = 0 Then
                    tax = Format(Val(temp20(H).tax0) -
                    Val(temp20(H).tax0) /
                    (Val(temp20(H).RecTot0) /
                    Val(temp20(H).RecPer0)), "0.0000")
                Else
                    tax = Val(temp20(H).tax0)
                End If
                tax = Format(Val(temp20(H).RecTot0) -
                                Val(temp20(H).RecPer0) -
                                tax, "0.00")
                debXtot = debXtot + tax
                ' Puts category 151 in group 2 before the group checks, so its rows add to
                ' debXSALES.
                cat0(151).catgroup0 = "2"
                If cat0(Val(temp20(H).cat0)).catgroup0 = "1" Then debXGENAL = debXGENAL + tax
                If cat0(Val(temp20(H).cat0)).catgroup0 = "2" Then debXSALES = debXSALES + tax
                If cat0(Val(temp20(H).cat0)).catgroup0 = "3" Then debXCAPAL = debXCAPAL + tax
                If cat0(Val(temp20(H).cat0)).catgroup0 = "4" Then debXMISCS = debXMISCS + tax
                If cat0(Val(temp20(H).cat0)).catgroup0 = "5" Then debXTAXES = debXTAXES + tax
            End If
            ' tax is a shared field, so it is cleared before the next row.
            tax = 0
            H = H + 1
        End While
        Return
        MsgBox(" There was an error in the loadDebitCedit. ") : Resume Next
    End Sub

    ''' <summary>
    ''' Sets start0(41) to the ending stock for taxyear, once per tax year. For a past year it uses
    ''' the next year's starting stock; for the current year it loads every listed stock file first.
    ''' </summary>
    Sub alltotalstock()
        On Error GoTo ERR_LOGIN1
        If LoadedBeforeYear = CInt(Val(taxyear)) Then Exit Sub
        Cursor = Cursors.WaitCursor
        totstock = 0
        If Not Val(taxyear) = Val(todaytaxyear0) Then
            LoadOne(Trim(Str(Val(taxyear) + 1)) & "START.LED", 0, 41, 11, 15)
            ' With NoStock0 set to "1", stock is zero.
            If AllSetup0.NoStock0 = "1" Then
                start0(0) = "0" : totstock = 0
            Else

                totstock = Val(start0(0))
                MsgBox("The " & taxyear &
                " Tax Year is not the current tax year, So the starting stock amount from the next tax year has been used as the ending stock amount for " & taxyear, MsgBoxStyle.Exclamation)
            End If

        Else
            ' load the whole eyer anyway 
            Cursor = Cursors.WaitCursor
            For J = 0 To fileListBox.Items.Count - 1

                ' Selecting each entry makes fileListBox.Text that entry's name, and the matching
                ' ".Pbr" file is then loaded.
                fileListBox.SelectedIndex = J
                FILENAME = fileListBox.Text
                tax = 0

                ' The last four characters of the file name are dropped and ".Pbr" is added.
                filenam = Mid(FILENAME, 1, Len(FILENAME) - 4)
                LoadFileStock(filenam & ".Pbr", I, partln)
            Next
            Cursor = Cursors.Default
        End If

        LoadOne(Trim(taxyear) & "START.LED", 0, 41, 10, 15) : If Val(taxyear) = Val(todaytaxyear0) Then
            ' Stores totstock only when the saved ending stock reads as zero and is not the
            ' literal "0.00", so an explicit "0.00" is kept.
            If Val(start0(41)) = 0 And Not Trim(start0(41)) = "0.00" Then
                start0(41) = Trim(Format(totstock, "0.00")) 'set stock to be used this tax year ending,
                ' same as the starting stock for next year 
                SaveOne(Trim(taxyear) & "START.LED", 0, 41, 10, 15)
            End If
        End If
        If AllSetup0.NoStock0 = "1" Then start0(41) = "0"
        ' Always held as a two-decimal string with a trailing space.
        start0(41) = Format(Val(start0(41)), "0.00") & " "
        FILENAME = ""
        Cursor = Cursors.Default
        ' The cache year is set only on success; the error path leaves it unset so the next call
        ' tries again.
        LoadedBeforeYear = CInt(Val(taxyear))
        Exit Sub
ERR_LOGIN1:
        MsgBox("Error getting Stock totals.", MsgBoxStyle.Exclamation)
        Cursor = Cursors.Default
        FILENAME = ""
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' NumericUpDown1 is a percentage: 50 gives a zoom of 0.5. Values below 61 show two pages
        ' side by side.
        PrintPreviewControl1.Zoom = NumericUpDown1.Value / 100
        If NumericUpDown1.Value < 61 Then
            PrintPreviewControl1.Columns = 2
        Else
            PrintPreviewControl1.Columns = 1
        End If
    End Sub

    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        ' Views 12 and 20 return to listForm, which is enabled again. Every other view goes back
        ' to abkform and drops the preview document.
        If viewtype = 12 Or viewtype = 20 Then
            listForm.Enabled = True : listForm.Activate() : Me.Hide()
            Return
        End If
        abkform.Show() : PrintPreviewControl1.Document = Nothing : Me.Hide()
        abkform.Activate()
    End Sub

    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click

        ' From maximized, returns to normal at topp, Ht and wt. A window more than 2 smaller than
        ' Ht or wt is restored to them. A window taller than Ht + 1, or any case where Hgt is
        ' under 780, is maximized. Otherwise the window is made Hgt − 20 tall at top 5.
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        ElseIf Me.Height < Ht - 2 Or
            Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt

        ElseIf (Me.Height > Ht + 1 And Not WindowState = FormWindowState.Maximized) Or
        Hgt < 780 Then
            WindowState = FormWindowState.Maximized
        Else
            Me.Top = 5 : Me.Height = Hgt - 20 : Me.Width = wt
        End If

    End Sub

    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

End Class
End Namespace
