' Prints ledger records held in temp0 as a ruled spreadsheet, one page per call to printspread,
' grouping rows by category number 1 to 150 and adding a subtotal row under each category. Each
' row goes through spreadlineprint, which first adds the record into the shared accumulators
' through CalcTotSpread; CatEndTotSpread prints and clears those accumulators at the end of each
' group. The shared I (category) and J (record) cursors, together with pageNum, carry the position
' from one page to the next. The remaining handlers route mouse and key actions on the list and
' panels to button handlers, open viewform for graphs and invoices, reload the year file, and show
' control tags in helpbox.
Namespace WindowsApplication1
Partial Public Class listForm
    Inherits System.Windows.Forms.Form


    Public Sub printspread(ByVal e)
        ' A zero cursor means a fresh listing, so it starts at record 1 and category 1.
        If J = 0 Then J = 1
        If I = 0 Then I = 1
        ' Any runtime error goes to L1, which reports the current record number J and clears
        ' pageNum.
        On Error GoTo L1
        Dim IL As Integer, linestart As Integer
        ' linestart is the top y of the current group's column rules. It starts just under the
        ' header rule, and CatEndTotSpread moves it down after each subtotal.
        linestart = 90
        Rub = toplabel.Text
        ' CNT = 6 prints only the rows selected in Listall and takes its grand totals from the
        ' sublist* values.
        If CNT = 6 Then Rub = "Selected " + Rub

        viewform.PrintTopBox(e, Rub, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        IL = 5
        Dim T As Integer = 70
        Dim TXT As String

        ' The header x positions sit inside the column bands that are bounded by the vertical
        ' rules drawn at L0 (25, 80, 140, 190, 375 ...).
        TXT = "Cat." : PrintText(e, TXT, 1, T, True)
        TXT = "Date" : PrintText(e, TXT, 35, T, True)
        TXT = "Rmt-Dep." : PrintText(e, TXT, 83, T, True)
        TXT = "Created" : PrintText(e, TXT, 145, T, True)
        TXT = "Name  /  Ex Per & Tax" : PrintText(e, TXT, 373, T, False)
        TXT = "Bk." : PrintText(e, TXT, 382, T, True)
        TXT = "Personal" : PrintText(e, TXT, 415, T, True)
        TXT = "Invoice" : PrintText(e, TXT, 500, T, True)
        TXT = "Tax" : PrintText(e, TXT, 585, T, True)
        TXT = "Cheque" : PrintText(e, TXT, 630, T, True)
        TXT = "Amount" : PrintText(e, TXT, 700, T, True)
        T = T + 20

        PDrawWidth = 1.5
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        T = T + 5

        If CNT = 6 Then
            ' The outer loop walks categories 1 to 150, and the inner loop rescans every record
            ' for that category, so rows come out grouped in category order whatever their order
            ' in temp0.
            While I <= 150
                While J <= tempENDI
                    ' temp0 is 1-based while the list items are 0-based, hence J - 1.
                    If Me.Listall.Items.Item(J - 1).Selected = True Then
                        If Val(temp0(J).cat0) = I Then spreadlineprint(e, T, J)
                        ' Past y 1050 the page is full. J is advanced before jumping so the row
                        ' just printed is not repeated on the next page.
                        If T > 1050 Then
                            J = J + 1 : pageNum = pageNum + 1 : GoTo L0
                        End If
                    End If
                    J = J + 1
                End While
                ' A subtotal row appears only when tot is nonzero. For example, a category whose
                ' amounts are +50 and -50 gets no subtotal row, and its accumulators are just
                ' cleared.
                If tot <> 0 Then CatEndTotSpread(e, T, linestart) Else temptot = 0 : negtot = 0 : postot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                ' The record cursor rewinds so the next category rescans from the first record.
                J = 1 : I = I + 1
            End While
        Else
            While I <= 150
                While J <= tempENDI
                    ' Here J is advanced before the page-full test, so the resumed page starts
                    ' after the last printed row.
                    If Val(temp0(J).cat0) = I Then spreadlineprint(e, T, J)
                    J = J + 1
                    If T > 1050 Then pageNum = pageNum + 1 : GoTo L0
                End While
                If tot <> 0 Then CatEndTotSpread(e, T, linestart) Else temptot = 0 : negtot = 0 : postot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                J = 1 : I = I + 1
            End While
        End If
        ' T is moved back up by the 5 units added after the last row or subtotal, so the closing
        ' rule sits right under it.
        T = T - 5
        PDrawWidth = 0.25
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 1
        ' Zero marks the listing as finished, which lets the totals block below print.
        pageNum = 0
' Both the finished and the page-full paths arrive here to close the open group: the outer borders
' run from 90 and the inner column rules from linestart down to T.
L0:     PDrawWidth = 1
        PrintLine(e, 0, 90, 0, T)

        PDrawWidth = 0.25
        PrintLine(e, 25, linestart, 25, T)
        PrintLine(e, 80, linestart, 80, T)
        PrintLine(e, 140, linestart, 140, T)
        PrintLine(e, 190, linestart, 190, T)
        PrintLine(e, 375, linestart, 375, T)
        PrintLine(e, 405, linestart, 405, T)
        PrintLine(e, 485, linestart, 485, T)
        PrintLine(e, 565, linestart, 565, T)
        PrintLine(e, 625, linestart, 625, T)
        PrintLine(e, 680, linestart, 680, T)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, T)


        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T = T + 10
            TXT = "*** MORE ON NEXT PAGE ***"
            PrintText(e, TXT, 5, T, True)
            Exit Sub
        End If
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 0.25
        T = T + 5
        PFontBold = True
        TXT = "TOTALS"
        PrintText(e, TXT, 0, T, True)
        ' The grand totals are the sublist* or list* figures prepared outside this routine, not
        ' the per-category accumulators.
        If CNT = 6 Then
            TXT = Format(sublisttax, "currency")
            PrintText(e, TXT, 625, T, False)
            TXT = Format(sublisttot, "currency")
            PrintText(e, TXT, 763, T, False)
            TXT = Format(sublistper, "currency")
            PrintText(e, TXT, 485, T, False)
            TXT = Format(sublistTotLessPerTax, "currency")
            PrintText(e, TXT, 370, T, False)
        Else
            TXT = Format(listtax, "currency")
            PrintText(e, TXT, 625, T, False)
            TXT = Format(listtot, "currency")
            PrintText(e, TXT, 763, T, False)
            TXT = Format(listper, "currency")
            PrintText(e, TXT, 485, T, False)
            TXT = Format(listTotLessPerTax, "currency")
            PrintText(e, TXT, 370, T, False)
        End If
        PFontBold = False
        Exit Sub
L1:     MsgBox("line" & Str(J) & " Error in document " & _
         Str(Err.Number) & Err.Description) : pageNum = 0
    End Sub
    Public Sub CatEndTotSpread(ByVal e As Object, ByRef T As Integer, ByRef linestart As Integer)
        T = T + 2
        PDrawWidth = 1
        PrintLine(e, 0, 90, 0, T)
        PDrawWidth = 0.25
        PrintLine(e, 25, linestart, 25, T)
        PrintLine(e, 80, linestart, 80, T)
        PrintLine(e, 140, linestart, 140, T)
        PrintLine(e, 190, linestart, 190, T)
        PrintLine(e, 375, linestart, 375, T)
        PrintLine(e, 405, linestart, 405, T)
        PrintLine(e, 485, linestart, 485, T)
        PrintLine(e, 565, linestart, 565, T)
        PrintLine(e, 625, linestart, 625, T)
        PrintLine(e, 680, linestart, 680, T)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, T)

        PDrawWidth = 0.25
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 1
        T = T + 3
        PFontBold = True
        ' A category named "XXX" is printed with a dotted filler instead of its name.
        If Trim(cat0(I).catnam0) <> "XXX" Then A = (cat0(I).catnam0) _
           Else A = " . . . . . . . . . . . . . . . . . "
        ' The category number is zero-padded, so category 7 prints as "007".
        Dim t2 As String = Trim(Format(I, "000")) & " " & UCase(A)
        PrintText(e, t2, 2, T, True)
        t2 = Format(temptot, "currency")
        PrintText(e, t2, 625, T, False)
        t2 = Format(tot, "currency")
        PrintText(e, t2, 763, T, False)
        t2 = Format(postot, "currency")
        PrintText(e, t2, 485, T, False)
        t2 = Format(Gtot, "currency")
        PrintText(e, t2, 370, T, False)
        PFontBold = False
        T = T + 18

        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 0.25
        linestart = T
        T = T + 5
        ' Clearing the accumulators here keeps each subtotal limited to its own category.
        temptot = 0 : negtot = 0 : postot = 0 : tot = 0 : subtot = 0 : Gtot = 0

    End Sub
    ''' <summary>
    ''' Prints one record on line T and advances T by 13. Totals are added first, so the group
    ''' subtotal includes this row.
    ''' </summary>
    Public Sub spreadlineprint(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Call CalcTotSpread(e, AC)
        Dim t2 As String
        t2 = (Trim(temp0(AC).cat0))
        PrintText(e, t2, 25, T, False)

        ' The date is printed day-month-two-digit-year, taking characters 3 and 4 of year0, so
        ' "2019" becomes "19".
        t2 = temp0(AC).day0 + "-" + temp0(AC).mon0 + "-" + Mid(temp0(AC).year0, 3, 2)
        PrintText(e, t2, 80, T, False)
        ' Categories above 100 show the deposit field, and only when it is nonzero; the others
        ' show the remittance field.
        If Val(temp0(AC).cat0) > 100 Then
            If Val(temp0(AC).deposit0) <> 0 Then PrintText(e, temp0(AC).deposit0, 138, T, False)
        Else : PrintText(e, temp0(AC).remit0, 138, T, False)
        End If
        ' crdate0 is rearranged from characters 5-6 and 1-4, so "201903" prints as "03-2019".
        t2 = Mid(temp0(AC).crdate0, 5, 2) + "-" + Mid(temp0(AC).crdate0, 1, 4)
        PrintText(e, t2, 190, T, False)
        PrintText(e, temp0(AC).nam0, 192, T, True)
        ' A bank record flag of 1 is shown as Y, anything else as N, after the bank code.
        If Val(temp0(AC).bkrec0) = 1 Then A = "Y" Else : A = "N"
        t2 = temp0(AC).BANK0 + "-" + A
        PrintText(e, t2, 405, T, False)
        t2 = Format(temp0(AC).RecPer0, "currency")
        PrintText(e, t2, 485, T, False)
        t2 = Trim(temp0(AC).inv0)
        PrintText(e, t2, 565, T, False)
        t2 = Format(temp0(AC).tax0, "currency")
        PrintText(e, t2, 625, T, False)
        PrintText(e, temp0(AC).chk0, 626, T, True)
        t2 = Format(temp0(AC).RecTot0, "currency")
        PrintText(e, t2, 763, T, False)
        T = T + 13

    End Sub
    ''' <summary>
    ''' Adds one record to the group accumulators. Gtot collects the amount less the personal part
    ''' and less the tax scaled to the non-personal share.
    ''' </summary>
    Public Sub CalcTotSpread(ByVal e As Object, ByVal AC As Integer)
        ' Both values must be nonzero, because each one ends up as a divisor below.
        If Val(temp0(AC).tax0) <> 0 And Val(temp0(AC).RecTot0) <> 0 Then
            tax = Format(Val(temp0(AC).RecTot0) / Val(temp0(AC).tax0), "0.0000")
            ' Worked example: RecTot0 110, tax0 10 and RecPer0 22 give a ratio of 11, then tax =
            ' (110 - 22) / 11 = 8 and taxxper = 110 - 22 - 8 = 80.
            tax = Format((Val(temp0(AC).RecTot0) - Val(temp0(AC).RecPer0)) / tax, "0.0000")
        Else : tax = 0
        End If
        taxxper = Format(Val(temp0(AC).RecTot0) - Val(temp0(AC).RecPer0) - tax, "0.00")
        tot = tot + CDec(Val(temp0(AC).RecTot0))
        temptot = temptot + CDec(Val(temp0(AC).tax0))
        postot = postot + CDec(Val(temp0(AC).RecPer0))
        Gtot = Gtot + taxxper
    End Sub

    ''' <summary>
    ''' A double-click acts as a reconcile request only while the reconcile button is visible.
    ''' </summary>
    Private Sub Listall_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseDoubleClick
        If reconcileBut.Visible Then
            reconcileBut_Click(" ", e)
        End If
    End Sub

    Private Sub Listall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then changebut_Click(" ", e)
    End Sub

    ''' <summary>
    ''' Enter and Escape on the deposit list act as its OK and exit buttons, and the key is
    ''' suppressed so it does not reach other handlers.
    ''' </summary>
    Private Sub deposlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles deposlist.KeyDown
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            Call okdepbut_Click(" ", e)
        End If
        If e.KeyData = Keys.Escape Then
            e.SuppressKeyPress = True
            exitdepbut_Click(" ", e)
        End If
    End Sub

    Private Sub deposlist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles deposlist.DoubleClick
        okdepbut_Click(" ", e)
    End Sub

    Private Sub graphbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles graphbut.Click
        Cursor = Cursors.WaitCursor
        ' The Yes/No answer is stored in nopt, and viewtype 12 tells viewform which view to build.
        ' This form stays disabled while viewform is active.
        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, " SELECT OPTION ")
        viewtype = 12
        viewform.Show()
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Enabled = False
        viewform.Activate()
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        Call loadhelp("ledlist.htm")
    End Sub

    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Escape Then
            ' While the deposit list or move panel is open, Escape is swallowed so the form does
            ' not close underneath the panel.
            If deposlistpanel.Visible = True Then e.SuppressKeyPress = True : Exit Sub
            If movePanel.Visible = True Then e.SuppressKeyPress = True : Exit Sub
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
        End If

    End Sub

    Private Sub Listall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseEnter
        Listall.Focus()
        ' The rf flag is set when the pointer leaves the list and cleared over the total panels,
        ' so the list is repainted only when the pointer returns directly and windowsXP0 is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then Listall.Refresh() : rf = 0
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles depostotPanel.MouseEnter, totalPanel.MouseEnter, toplabel.MouseEnter
        rf = 0
    End Sub

    Private Sub Listall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave
        rf = 1
    End Sub

    Private Sub Listall_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseMove
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Opens the invoice of the record that is both focused and the only one selected.
    ''' </summary>
    Private Sub invbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles invbut.Click, invbut2.Click
        If Listall.Items.Count < 1 Then Beep() : Exit Sub
        If Listall.FocusedItem Is Nothing Then Beep() : Exit Sub

        listallindex = Listall.FocusedItem.Index
        If Listall.Items.Item(listallindex).Selected <> True Or Listall.SelectedIndices.Count > 1 Then _
          MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation) : Exit Sub

        listallnum = listallindex + 1
        ' The list index plus one gives the temp0 entry, whose araynum0 points into rec0. A zero
        ' there means no backing record.
        recnum = Val(temp0(listallnum).araynum0)
        If recnum = 0 Then Beep() : Exit Sub

        If Trim(rec0(recnum).inv0) = "" Then Beep() : Exit Sub
        ' The first character of the invoice field is its prefix and the rest is the number, so
        ' "A123" gives prefix "A" and number 123.
        invView.Pre = Mid(Trim(rec0(recnum).inv0), 1, 1)
        invView.InvNumber = Val(Mid(Trim(rec0(recnum).inv0), 2, Len(Trim(rec0(recnum).inv0))))
        If invView.InvNumber = 0 Then Beep() : Exit Sub
        ' Only categories 101 and above are accepted.
        If Val(rec0(recnum).cat0) < 101 Then Beep() : Exit Sub
        invView.loadInvoice(invView.Pre, invView.InvNumber)

        viewtype = 20
        viewform.Show()
        Application.DoEvents()
        Cursor = Cursors.Default
        Me.Enabled = False
        viewform.Activate()
    End Sub


    Private Sub refreshBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles refreshBut.Click, dRefreshBut.Click
        Cursor = Cursors.WaitCursor

        ' With no focused item the Index read fails, and Resume Next leaves listallindex at 0, so
        ' the first record's number is used. The year file is then reloaded and the list rebuilt
        ' through the VisibleChanged handler.
        On Error Resume Next
        listallindex = 0
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        recnum = Val(temp0(listallnum).araynum0)
        Call loadYearFile()
        listForm_VisibleChanged(0, e)
        Cursor = Cursors.Default

    End Sub

    Private Sub refreshBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles refreshBut.MouseEnter, Label2.MouseEnter, Label3.MouseEnter, exitdepbut.MouseEnter, helpBut.MouseEnter, datelabel.MouseEnter, datetodaybut.MouseEnter, dateMupbut.MouseEnter, dateMdnbut.MouseEnter, dateyupbut.MouseEnter, dateydnbut.MouseEnter, olddepositbut.MouseEnter, helpbox.MouseEnter, Tminbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, addbut2.MouseEnter, changebut2.MouseEnter, deletebut2.MouseEnter, exitbut2.MouseEnter, addbut.MouseEnter, changebut.MouseEnter, deletebut.MouseEnter, dRefreshBut.MouseEnter
        ' Each listed control's Tag text is shown in helpbox as the pointer enters it.
        helpbox.Text = sender.tag
    End Sub

End Class
End Namespace
