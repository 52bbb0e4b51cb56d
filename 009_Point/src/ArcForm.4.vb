' Keeps running totals for the rows selected in the archall invoice list, handles click, key and
' type-ahead navigation of that list, and lays out printed pages of it. List rows are 0-based
' while toparay0 records are 1-based, so each lookup adds one to the row index. printBut_Click
' sets CNT, where 6 means print selected rows only. When more than one row is selected it also
' refreshes the subarch totals through taggedbut_Click. printlist then reads CNT, the totals and
' the form-level J and pageNum to print one page per call, using PrintTopBox for the header and
' PrintarchLine for each row.
Namespace Point
Partial Public Class ArcForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the subarch totals from zero over only the selected list rows and shows them as
    ''' currency, with all nine total labels turned yellow.
    ''' </summary>
    Private Sub taggedbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taggedbut.Click
        'tagged totals
        NotPaidLabel.BackColor = Color.Yellow
        PaidLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow
        CashoutLabel.BackColor = Color.Yellow
        taxLabel.BackColor = Color.Yellow
        cashlabel.BackColor = Color.Yellow
        CardLabel.BackColor = Color.Yellow
        eftposLabel.BackColor = Color.Yellow
        chqeLabel.BackColor = Color.Yellow
        I = 0
        subarctot = 0
        subarchNPaid = 0
        subarchpaid = 0
        subarchTax = 0
        subarchcost = 0
        subarchCashout = 0
        subarchCash = 0
        subarchChq = 0
        subarchEftpos = 0
        subarchCards = 0
        Dim ive As IEnumerator = archall.SelectedIndices.GetEnumerator
        While ive.MoveNext
            I = ive.Current
            ' Cash out is taken out of the total, so a row with total 120 and cashout 20 adds 100.
            subarctot = subarctot + CDec(Val(toparay0(I + 1).total0)) - CDec(Val(toparay0(I + 1).cashout0))
            subarchcost = subarchcost + CDec(Val(toparay0(I + 1).cost0))
            ' Status "P" counts the whole total as paid. Any other status counts only partpaid0 as
            ' paid and the rest as not paid, so total 200 with partpaid 50 adds 50 paid and 150
            ' not paid.
            If toparay0(I + 1).Stat0 = "P" Then
                subarchpaid = subarchpaid + CDec(Val(toparay0(I + 1).total0))
            Else
                subarchpaid = subarchpaid + CDec(Val(toparay0(I + 1).partpaid0))
                subarchNPaid = subarchNPaid + CDec(Val(toparay0(I + 1).total0) - Val(toparay0(I + 1).partpaid0))
            End If
            subarchTax = subarchTax + CDec(Val(toparay0(I + 1).tottax0))
            ' Cash out is summed as a negative figure, so two rows of 20 show as -40.
            subarchCashout = subarchCashout - CDec(Val(toparay0(I + 1).cashout0))
            subarchCash = subarchCash + CDec(Val(toparay0(I + 1).cash0))
            subarchChq = subarchChq + CDec(Val(toparay0(I + 1).Cheque0))
            subarchEftpos = subarchEftpos + CDec(Val(toparay0(I + 1).eftpos0))
            ' Card takings are the sum of the five card fields of each record.
            subarchCards = subarchCards + CDec(Val(toparay0(I + 1).card10)) + CDec(Val(toparay0(I + 1).card20)) + CDec(Val(toparay0(I + 1).card30)) + CDec(Val(toparay0(I + 1).card40)) + CDec(Val(toparay0(I + 1).card50))
        End While
        NotPaidLabel.Text = Format(subarchNPaid, "currency")
        PaidLabel.Text = Format(subarchpaid, "currency")
        totLabel.Text = Format(subarctot, "currency")
        taxLabel.Text = Format(subarchTax, "currency")
        cashlabel.Text = Format(subarchCash, "currency")
        CashoutLabel.Text = Format(subarchCashout, "currency")
        CardLabel.Text = Format(subarchCards, "currency")
        chqeLabel.Text = Format(subarchChq, "currency")
        eftposLabel.Text = Format(subarchEftpos, "currency")
        archall.Focus()
    End Sub

    'archall

    Private Sub archall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles archall.Click
        ' Remembers the clicked row both as a list index and as a 1-based toparay0 number,
        ' together with its trimmed invoice number.
        archallindex = archall.FocusedItem.Index
        archallnum = archallindex + 1
        archInvNum = Trim(toparay0(archallnum).invoiceNo0)
        nottagbut_Click(0, e)
    End Sub

    Private Sub archall_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles archall.DoubleClick
        nottagbut_Click(0, e)
        ' Details are shown only for a single-row double-click, and only while archPanel is
        ' enabled.
        If archall.SelectedIndices.Count < 2 Then
            If archPanel.Enabled Then
                showbut_Click(0, e)
            End If
        End If
    End Sub

    Private Sub archall_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles archall.KeyDown
        nottagbut_Click(0, e)
        If e.KeyData = Keys.Return Then
            If archPanel.Enabled Then
                showbut_Click(0, e)
            End If
        End If
        ' Arrow keys end the current type-ahead search by clearing its buffer, and any other key
        ' turns Timer1 off.
        If e.KeyData = Keys.Up Then
            keysfind = ""
        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        Else
            Timer1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Type-ahead search by invoice number. Typed characters build keysfind, and the first record
    ''' whose invoice starts with it is focused.
    ''' </summary>
    Private Sub archall_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles archall.KeyPress
Restart:
        ' Control characters and anything beyond printable ASCII reset the search buffer and are
        ' otherwise ignored.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            'ignor key
            keysfind = ""
            Exit Sub
        End If
        ' The search needs column 1 as the sort key. If another column holds it, that column loses
        ' its leading marker character, column 1 gets the "*" marker, and the list is rebuilt
        ' through resetArchAll after the focused invoice is remembered.
        If sort <> 1 Then
            archall.Columns(sort).Text = Mid(archall.Columns(sort).Text, 2, Len(archall.Columns(sort).Text) - 1)
            sort = 1
            archall.Columns(sort).Text = "*" + archall.Columns(sort).Text
            archallindex = archall.FocusedItem.Index
            archallnum = archallindex + 1
            archInvNum = Trim(toparay0(archallnum).invoiceNo0)
            resetArchAll()
            archall.Focus()
        End If
        ' Linear scan for the first record whose invoice number starts with the buffer, ignoring
        ' case.
        keysfind = keysfind + e.KeyChar
        For I = 1 To postopendi
            If Mid(UCase(toparay0(I).invoiceNo0), 1, Len(keysfind)) = UCase(keysfind) Then
                archallnum = I
                repeat = 0
                Exit For
            End If
        Next
        If I = postopendi + 1 Then
            ' The first miss beeps, clears the buffer and retries with just the latest key, so
            ' buffer "12" plus "9" failing retries "9". A second miss in a row beeps and gives up,
            ' and repeat is reset either way.
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            Else
                Beep()
                keysfind = ""
                repeat = 1
                GoTo Restart
            End If
        End If
        e.KeyChar = ""
        ' Converts the matched record back to a 0-based list row, then focuses, selects and
        ' scrolls to it.
        archallindex = archallnum - 1
        archall.MultiSelect = False
        archall.Items(archallindex).Focused = True
        archall.Items(archallindex).Selected = True
        archall.EnsureVisible(archallindex)
        archall.Focus()
        archall.MultiSelect = True
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' One handler shared by every listed control. Each control's Tag text becomes the help line,
    ''' read late-bound from sender.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsFindBut.MouseEnter, salesbut.MouseEnter, cashbut.MouseEnter, printBut.MouseEnter, OneActBut.MouseEnter, showbut.MouseEnter, exitbut.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, helpbox.MouseEnter, helpBut.MouseEnter, AllActBut.MouseEnter, cashlabel.MouseEnter, salemanCk.MouseEnter, PayCk.MouseEnter, OkTopBut.MouseEnter, findBox.MouseEnter, ExitarchSetupBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        archall.[Select]()
        If archall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        ' CNT 6 matches the Yes result of MsgBox. Any other answer, or a single selection, leaves
        ' CNT at 0, which printlist treats as printing every row.
        CNT = 0
        If archall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
            ' Runs for Yes and No alike, so the labels and subarch totals reflect the selection
            ' either way.
            taggedbut_Click(0, e) 'add values of selected items to total
        End If

        ' doctype, copys and the Next button state are set before setupform.printtype is called,
        ' and then this form is brought back to the front.
        doctype = 4
        copys = 1
        viewform.nextBut.Visible = True
        setupform.printtype()
        Activate()
        BringToFront()
    End Sub

    Private Sub staffSalesBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffSalesBut.Click
        archall.[Select]()
        If archall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        CNT = 0
        ' Same route as printBut but with doctype 24, no selection prompt and the Next button
        ' hidden.
        doctype = 24
        copys = 1
        viewform.nextBut.Visible = False
        setupform.printtype()
        Activate()
        BringToFront()
    End Sub
    ''' <summary>
    ''' Draws a 720-wide framed box shifted right by w. The caption is centred near w + 390 by
    ''' subtracting half its measured width, so a 200-wide caption starts at w + 290. HEAD0(1) text
    ''' goes bottom left, the long date right, and the page number top left.
    ''' </summary>
    Public Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        'Form of print box outline
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)

        'print details
        PFontName = "times new roman"
        PFontUnderline = False
        Dim cn As String
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        Dim captionWidth As Integer = TextWidth(e, captions)
        PrintText(e, captions, w + 390 - captionWidth / 2, 18, True)
        PFontSize = 8
        PFontBold = False
        cn = Trim(HEAD0(1).textdata0)
        PrintText(e, cn, w + 35, 42, True)
        cn = Format(Now, "Long Date")
        PrintText(e, cn, w + 735, 42, False)
        ' Str puts a leading space before a non-negative number, giving "PAGE 2".
        cn = "PAGE" & Str(pageNum)
        PrintText(e, cn, w + 35, 11, True)
    End Sub
    ''' <summary>
    ''' Prints one page of the list per call, continuing from record J, with totals added only on
    ''' the last page.
    ''' </summary>
    Public Sub printlist(ByVal e As Object)
        ' J is the 1-based record cursor kept between calls, and 0 means a fresh print.
        If J = 0 Then J = 1
        On Error GoTo L1
        Rub = ""

        ' aDay 0 means the whole month, so the heading says "All" in place of the day.
        If aDay <> 0 Then
            Rub = Trim(toplabel.Text) & " in " & aDay & "-" & aMonth & "-" & aYear & "  Till " & TillBox.Text
        Else
            Rub = Trim(toplabel.Text) & " in All-" & aMonth & "-" & aYear & "  Till " & TillBox.Text
        End If
        If CNT = 6 Then Rub = "Selected " & Rub
        PrintTopBox(e, Rub, 0)

        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Dim I, R As Integer
        Dim cn As String
        I = 5
        R = 70
        cn = "Dy"
        PrintText(e, cn, -2, R, True)
        cn = "Till"
        PrintText(e, cn, 20, R, True)
        cn = "Invoice"
        PrintText(e, cn, 50, R, True)
        cn = "Name"
        PrintText(e, cn, 150, R, True)
        cn = "Cash Out"
        PrintText(e, cn, 322, R, True)
        cn = "Paid"
        PrintText(e, cn, 415, R, True)
        cn = "Total"
        PrintText(e, cn, 495, R, True)
        cn = "Payment"
        PrintText(e, cn, 550, R, True)
        cn = "Act.No."
        PrintText(e, cn, 612, R, True)
        cn = "Staff"
        PrintText(e, cn, 690, R, True)
        R = R + 20
        PDrawWidth = 1.5
        Dim S As Integer
        ' S marks the top of the vertical column rules drawn at endpage.
        S = R
        PrintLine(e, 0, R, 765, R)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        R = R + 5
        'draw columns
        PFontSize = 8
        ' lcount counts selected rows printed across all pages, so it restarts only on the first
        ' page.
        If J = 1 Then lcount = 0
        If CNT = 6 Then
            While J <= postopendi
                If archall.Items(J - 1).Selected = True Then
                    PrintarchLine(e, R, J)
                    lcount = lcount + 1
                    ' The page is full once a row pushes R past 1050. J is advanced here because
                    ' the increment below is skipped, so the next call resumes at the following
                    ' record.
                    If R > 1050 Then
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo endpage
                    End If
                End If
                J = J + 1
            End While
        Else
            While J <= postopendi
                PrintarchLine(e, R, J)
                J = J + 1
                ' J has already moved past the printed row before the page-full check.
                If R > 1050 Then
                    pageNum = pageNum + 1
                    GoTo endpage
                End If
            End While
        End If
        PDrawWidth = 1
        ' pageNum returns to 0 only after every record has been visited, and endpage reads that as
        ' the last page.
        pageNum = 0
endpage:
        R = R + 5
        PDrawWidth = 1
        ' Column rules run from S down to just below the last printed row.
        PrintLine(e, 0, S, 0, R)
        PDrawWidth = 0.25
        PrintLine(e, 20, S, 20, R)
        PrintLine(e, 41, S, 41, R)
        PrintLine(e, 115, S, 115, R)
        PrintLine(e, 330, S, 330, R)
        PrintLine(e, 380, S, 380, R)
        PrintLine(e, 460, S, 460, R)
        PrintLine(e, 540, S, 540, R)
        PrintLine(e, 610, S, 610, R)
        PrintLine(e, 660, S, 660, R)
        PDrawWidth = 1
        PrintLine(e, 765, S, 765, R)
        ' A non-zero pageNum means more pages follow, so this page ends with the notice and gets
        ' no totals.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, R, 765, R)
            R = R + 10
            cn = "*** MORE ON NEXT PAGE ***"
            PrintText(e, cn, 5, R, True)
            Exit Sub
        End If
        PrintLine(e, 0, R, 765, R)
        PDrawWidth = 0.25
        R = R + 10
        PFontBold = True
        ' Selected mode prints the subarch totals from taggedbut_Click and counts with lcount.
        ' Whole-list mode uses the arch totals and postopendi as the invoice count.
        If CNT = 6 Then
            cn = "Cards =  " & Format(subarchCards, "currency")
            PrintText(e, cn, 10, R, True)
            cn = "Cheque =  " & Format(subarchChq, "currency")
            PrintText(e, cn, 160, R, True)
            cn = "Eftpos =  " & Format(subarchEftpos, "currency")
            PrintText(e, cn, 320, R, True)
            cn = "Cash =  " & Format(subarchCash, "currency")
            PrintText(e, cn, 480, R, True)
            cn = "Tax ="
            PrintText(e, cn, 680, R, False)
            cn = Format(subarchTax, "currency")
            PrintText(e, cn, 763, R, False)
            R = R + 13
            cn = "On Account ="
            PrintText(e, cn, 680, R, False)
            cn = Format(subarchNPaid, "currency")
            PrintText(e, cn, 763, R, False)
            R = R + 13
            cn = "Number of Invoice Transactions =  " & Format(lcount, "0")
            PrintText(e, cn, 10, R, True)
            cn = "Paid Amount="
            PrintText(e, cn, 680, R, False)
            cn = Format(subarchpaid, "currency")
            PrintText(e, cn, 763, R, False)
            R = R + 13
            ' Net profit is total minus cost minus tax, averaged over the invoices printed. A
            ' total of 1000, cost 600 and tax 90 over 5 invoices gives 310 and 62.
            cn = "Average Profit per Invoice =  " & Format(((subarctot - subarchcost) - subarchTax) / lcount, "currency") & _
                "  Total Net Profit = " & Format(((subarctot - subarchcost) - subarchTax), "currency") & " Less Tax & Cost"
            PrintText(e, cn, 10, R, True)
            cn = "Cash Out ="
            PrintText(e, cn, 680, R, False)
            cn = Format(subarchCashout, "currency")
            PrintText(e, cn, 763, R, False)
            R = R + 13
            cn = "Average $ per Invoice =  " & Format((subarctot / lcount), "currency")
            PrintText(e, cn, 10, R, True)
            cn = "Total ="
            PrintText(e, cn, 680, R, False)
            cn = Format(subarctot, "currency")
            PrintText(e, cn, 763, R, False)
        Else
            cn = "Cards =  " & Format(archCards, "currency")
            PrintText(e, cn, 10, R, True)
            cn = "Cheque =  " & Format(archChq, "currency")
            PrintText(e, cn, 160, R, True)
            cn = "Eftpos =  " & Format(archEftpos, "currency")
            PrintText(e, cn, 320, R, True)
            cn = "Cash =  " & Format(archCash, "currency")
            PrintText(e, cn, 480, R, True)
            cn = "Tax ="
            PrintText(e, cn, 680, R, False)
            cn = Format(archTax, "currency")
            PrintText(e, cn, 763, R, False)
            R = R + 13
            cn = "On Account ="
            PrintText(e, cn, 680, R, False)
            cn = Format(archNPaid, "currency")
            PrintText(e, cn, 763, R, False)
            R = R + 13
            cn = "Number of Invoice Transactions =  " & Format(postopendi, "0")
            PrintText(e, cn, 10, R, True)
            cn = "Paid ="
            PrintText(e, cn, 680, R, False)
            cn = Format(archpaid, "currency")
            PrintText(e, cn, 763, R, False)
            R = R + 13
            cn = "Average Profit per Invoice =  " & Format(((arctot - archcost) - archTax) / postopendi, "currency") & _
                  "  Total Net Profit = " & Format(((arctot - archcost) - archTax), "currency") & " Less Tax & Cost"
            PrintText(e, cn, 10, R, True)
            cn = "Cash Out ="
            PrintText(e, cn, 680, R, False)
            cn = Format(archCashout, "currency")
            PrintText(e, cn, 763, R, False)
            R = R + 13
            cn = "Average $ total per Invoice =  " & Format((arctot / postopendi), "currency")
            PrintText(e, cn, 10, R, True)
            cn = "Total Income ="
            PrintText(e, cn, 680, R, False)
            cn = Format(arctot, "currency")
            PrintText(e, cn, 763, R, False)
        End If
        PFontBold = False
        Exit Sub
' A runtime error anywhere in the layout reports J and the error, and resets pageNum so this page
' is treated as the last.
L1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

    ''' <summary>
    ''' Prints record AC on the row at height T. T is passed ByRef so the caller's row position
    ''' moves on after each record.
    ''' </summary>
    Private Sub PrintarchLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        ' print part of line in list
        Dim cn As String
        ' Text printed with False sits just left of a column rule and True just right, as with day
        ' ending at 18 and till starting at 21 around the rule at 20.
        PrintText(e, toparay0(AC).day0, 18, T, False)
        PrintText(e, toparay0(AC).Tillnum0, 21, T, True)
        cn = Trim(toparay0(AC).invoiceNo0) & "-" & toparay0(AC).Stat0
        PrintText(e, cn, 115, T, False)
        TextLongprint(e, (Trim(toparay0(AC).Name0)), 220, 120, T, 1, 10, 0)
        ' The amount columns print 10 units above where TextLongprint left T. The net advance per
        ' row is 3 plus whatever TextLongprint adds to T.
        T = T - 10
        cn = Format(Val(toparay0(AC).cashout0), "c")
        PrintText(e, cn, 378, T, False)
        Dim paidAmt As Decimal
        ' Uses the same paid rule as taggedbut_Click: the full total for status "P", otherwise
        ' only the part paid.
        If toparay0(AC).Stat0 <> "P" Then
            paidAmt = Val(toparay0(AC).partpaid0)
        Else
            paidAmt = Val(toparay0(AC).total0)
        End If
        cn = Format(paidAmt, "c")
        PrintText(e, cn, 458, T, False)

        cn = Format(Val(toparay0(AC).total0), "c")
        PrintText(e, cn, 538, T, False)
        cn = Trim(toparay0(AC).actnum0)
        PrintText(e, cn, 655, T, False)
        PrintText(e, toparay0(AC).chequeNo0, 608, T, False)
        ' Staff0 is a 1-based index into the salesCombo items, so "3" prints the item at index 2.
        ' Zero or a non-numeric value prints "0 = none".
        If Val(toparay0(AC).Staff0) > 0 Then
            cn = salesCombo.Items(Val(toparay0(AC).Staff0) - 1).ToString
            PrintText(e, cn, 665, T, True)
        Else
            cn = "0 = none"
            PrintText(e, cn, 665, T, True)
        End If
        T = T + 13
    End Sub
End Class
End Namespace
