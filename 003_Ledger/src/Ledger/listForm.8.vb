Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Math
Imports System.IO.File
Imports System.Drawing.Imaging
Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

#Region " PRINT LIST "
    ''' <summary>
    ''' Prints one page of the list. Y is the running vertical position, and once a row pushes it
    ''' past 1050 the page is closed with the column rules and a continuation notice instead of
    ''' totals, so totals print only on the call that gets through to tempENDI.
    ''' </summary>
    Public Sub printlist(ByVal e As Object)
        ' Records are 1-based, so a zero counter means the print is starting from the first
        ' record.
        If j = 0 Then j = 1
        ' Any runtime error shows the record number and resets pageNum to 0.
        On Error GoTo L1

        Rub = toplabel.Text
        ' CNT = 6 is the mode where only rows selected in Listall print, and the same test picks
        ' the sublist totals below.
        If CNT = 6 Then Rub = "Selected " & Rub

        viewform.PrintTopBox(e, Rub, 0)

        PFontSize = 10 : PFontBold = True : PFontItalic = True
        Dim X, Y As Integer
        X = 5 : Y = 70
        PrintText(e, "Dates", 10, Y, True)
        ' P = 0 is the two-line-per-record layout, whose second line holds remit/deposit,
        ' description and order number; other values print one line per record.
        If P = 0 Then
            PrintText(e, "Category/Remit-Depos", 60, Y, True)
            PrintText(e, "Name / Description", 235, Y, True)
            PrintText(e, "Invoice/Order", 452, Y, True)
        Else
            PrintText(e, "Category", 90, Y, True)
            PrintText(e, "Name ", 255, Y, True)
            PrintText(e, "Invoice", 475, Y, True)
        End If
        PrintText(e, "Personal", 385, Y, True)
        PrintText(e, "Bk.", 540, Y, True)
        PrintText(e, "Tax", 585, Y, True)
        PrintText(e, "Cheque", 630, Y, True)
        PrintText(e, "Amount", 700, Y, True)

        ' Heavy rule under the headings at y = 90, which is also where the vertical column rules
        ' start.
        Y = Y + 20 : PDrawWidth = 1.5 : PrintLine(e, 0, Y, 765, Y) : PDrawWidth = 1
        PFontName = "Arial" : PFontSize = 8 : PFontBold = False : PFontItalic = False : Y = Y + 5
        PFontSize = 8
        If CNT = 6 Then
            While j <= tempENDI
                ' ListView items are 0-based while temp0 is 1-based, hence j - 1.
                If Listall.Items.Item(j - 1).Selected() = True Then
                    ' j is advanced before jumping out because the GoTo skips the increment below;
                    ' without it the last printed row would repeat at the top of the next page.
                    PrintListLine(e, Y, j) : If Y > 1050 Then j = j + 1 : pageNum = pageNum + 1 : GoTo 10
                End If
                j = j + 1
            End While
        Else
            While j <= tempENDI
                ' Here j is already advanced, so the next page starts at the following record.
                PrintListLine(e, Y, j) : j = j + 1 : If Y > 1050 Then pageNum = pageNum + 1 : GoTo 10
            End While
        End If

        ' In the two-line layout each row already ends 2 below its separator rule, so Y steps back
        ' onto it; single-line rows get 5 of padding instead.
        If P = 0 Then Y = Y - 2 Else Y = Y + 5

        ' Reaching this point means all rows fit, so pageNum is cleared and the totals block below
        ' runs.
        PDrawWidth = 1 : PrintLine(e, 0, Y, 765, Y) : PDrawWidth = 1 : pageNum = 0
10:     'Print uppet box
        ' Vertical rules run from the heading rule down to the last row, at the column boundaries
        ' that the headings and row values line up against.
        PDrawWidth = 1 : PrintLine(e, 0, 90, 0, Y)
        PDrawWidth = 0.25 : PrintLine(e, 55, 90, 55, Y) : PrintLine(e, 198, 90, 198, Y)
        PrintLine(e, 375, 90, 375, Y) : PrintLine(e, 455, 90, 455, Y)
        PrintLine(e, 535, 90, 535, Y)
        PrintLine(e, 565, 90, 565, Y) : PrintLine(e, 625, 90, 625, Y)
        PrintLine(e, 680, 90, 680, Y) : PDrawWidth = 1
        PrintLine(e, 765, 90, 765, Y)
        ' A full page ends here with the notice, leaving j and pageNum set for the next call.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, Y, 765, Y) : Y = Y + 10 : PrintText(e, "*** MORE ON NEXT PAGE ***", 5, Y, True) : Exit Sub
        End If
        PrintLine(e, 0, Y, 765, Y)

        PDrawWidth = 0.25 : Y = Y + 10
        PFontBold = True
        PrintText(e, "Total Personal =", 370, Y, False)
        PrintText(e, "Total Tax =", 555, Y, False)
        PrintText(e, "Total =", 675, Y, False)
        PrintText(e, "Total Less Personal & Tax =", 160, Y, False)
        PFontBold = False


        ' Money values are placed at column right edges (455, 625, 763) with the False flag, the
        ' same way the row amounts are.
        If CNT = 6 Then
            PrintText(e, Format(sublisttax, "currency"), 625, Y, False)
            PrintText(e, Format(sublisttot, "currency"), 763, Y, False)
            PrintText(e, Format(sublistper, "currency"), 455, Y, False)
            PrintText(e, Format(sublistTotLessPerTax, "currency"), 160, Y, True)

        Else
            PrintText(e, Format(listtax, "currency"), 625, Y, False)
            PrintText(e, Format(listtot, "currency"), 763, Y, False)
            PrintText(e, Format(listper, "currency"), 455, Y, False)
            PrintText(e, Format(listTotLessPerTax, "currency"), 160, Y, True)
        End If
        Exit Sub
L1:     MsgBox("line" & Str(j) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Prints record AC at height T and advances T through ByRef: 13 for the one-line layout, or 13
    ''' - 1 + 14 + 2 = 28 for P = 0 including the separator rule.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim THESTR As String
        ' Day-month-year, taking characters 3 and 4 of year0, so a four-digit year prints its last
        ' two digits.
        THESTR = temp0(AC).day0 & "-" & temp0(AC).mon0 & "-" & Mid(temp0(AC).year0, 3, 2)
        PrintText(e, THESTR, 53, T, False)
        ' The record's category number indexes cat0; a name of "XXX" prints as dotted filler, and
        ' only the first 20 characters of a name are used.
        If Trim(cat0(Val(temp0(AC).cat0)).catnam0) <> "XXX" Then
            A = cat0(Val(temp0(AC).cat0)).catnam0
        Else : A = " . . . . . . . . . . . . . . . . . "
        End If

        THESTR = Trim(temp0(AC).cat0) & " " & Strings.Left(A, 20)
        PrintText(e, THESTR, 56, T, True)

        PrintText(e, temp0(AC).nam0, 200, T, True)

        THESTR = Format(temp0(AC).RecPer0, "currency")
        PrintText(e, THESTR, 455, T, False)
        THESTR = Trim(temp0(AC).inv0)
        PrintText(e, THESTR, 535, T, False)
        ' Bank number joined with Y when bkrec0 is 1 and N otherwise, e.g. bank 2 reconciled
        ' prints "2-Y".
        If Val(temp0(AC).bkrec0) = 1 Then A = "Y" Else : A = "N"
        THESTR = temp0(AC).BANK0 & "-" & A
        PrintText(e, THESTR, 565, T, False)
        THESTR = Format(temp0(AC).tax0, "currency")
        PrintText(e, THESTR, 625, T, False)

        PrintText(e, temp0(AC).chk0, 626, T, True)
        THESTR = Format(temp0(AC).RecTot0, "currency")
        PrintText(e, THESTR, 763, T, False) : T = T + 13
        If P = 0 Then
            T = T - 1
            ' Characters 5-6 then 3-4 of crdate0, prefixed "cr.".
            THESTR = "cr." & Mid(temp0(AC).crdate0, 5, 2) & "-" & Mid(temp0(AC).crdate0, 3, 2)
            PrintText(e, THESTR, 53, T, False)
            ' Categories above 100 print the deposit field, and only when it is non-zero; lower
            ' categories print the remit field.
            If Val(temp0(AC).cat0) > 100 Then
                If Val(temp0(AC).deposit0) <> 0 Then PrintText(e, temp0(AC).deposit0, 197, T, False)
            Else : PrintText(e, temp0(AC).remit0, 197, T, False)
            End If
            PrintText(e, temp0(AC).dis0, 200, T, True)
            THESTR = Trim(temp0(AC).order0) : PrintText(e, THESTR, 535, T, False)
            ' printlist relies on this trailing 2 when it backs Y up after the last row.
            T = T + 14 : PDrawWidth = 0.25 : PrintLine(e, 0, T, 765, T) : T = T + 2
        End If
    End Sub
#End Region
#Region " PRINT CATERGORY SPREAD SHEET "
    Public Sub printspread(ByVal e)
        If j = 0 Then j = 1
        If I = 0 Then I = 1
        On Error GoTo L1
        Dim X, sstart, Y As Integer
        ' Top of the current category block's vertical rules: 90 on each page, then moved below
        ' each category total by CatEndTotSpread.
        sstart = 90
        Rub = toplabel.Text
        If CNT = 6 Then Rub = "Selected " & Rub

        viewform.PrintTopBox(e, Rub, 0)

        PFontSize = 10 : PFontBold = True : PFontItalic = True
        X = 5 : Y = 70
        PrintText(e, "Cat.", 1, Y, True)
        PrintText(e, "Date", 35, Y, True)
        PrintText(e, "Rmt-Dep.", 83, Y, True)
        PrintText(e, "Created", 145, Y, True)
        PrintText(e, "Name  /  Ex Per & Tax", 373, Y, False)
        PrintText(e, "Bk.", 382, Y, True)
        PrintText(e, "Personal", 415, Y, True)
        PrintText(e, "Invoice", 500, Y, True)
        PrintText(e, "Tax", 585, Y, True)
        PrintText(e, "Cheque", 630, Y, True)
        PrintText(e, "Amount", 700, Y, True)

        Y = Y + 20 : PDrawWidth = 1.5 : PrintLine(e, 0, Y, 765, Y) : PDrawWidth = 1
        PFontName = "Arial" : PFontSize = 8 : PFontBold = False : PFontItalic = False : Y = Y + 5
        If CNT = 6 Then
            While I <= 150
                While j <= tempENDI
                    If Listall.Items.Item(j - 1).Selected() = True Then
                        If Val(temp0(j).cat0) = I Then spreadlineprint(e, Y, j)
                        ' The page-full check sits inside the selected test, so it runs only after
                        ' a selected record.
                        If Y > 1050 Then j = j + 1 : pageNum = pageNum + 1 : GoTo 10
                    End If
                    j = j + 1
                End While
                ' linecnt is set by spreadlineprint and cleared here, so a category total prints
                ' only when a row printed or its running total is non-zero.
                If tot <> 0 Or linecnt = 1 Then
                    linecnt = 0 : CatEndTotSpread(e, Y, sstart)
                End If
                j = 1 : I = I + 1
            End While
        Else
            While I <= 150
                While j <= tempENDI
                    If Val(temp0(j).cat0) = I Then spreadlineprint(e, Y, j)
                    j = j + 1
                    ' j is already past the printed record, so the next page continues with the
                    ' next record of category I.
                    If Y > 1050 Then pageNum = pageNum + 1 : GoTo 10
                End While
                If tot <> 0 Or linecnt = 1 Then
                    linecnt = 0 : CatEndTotSpread(e, Y, sstart)
                End If
                j = 1 : I = I + 1
            End While
        End If
        ' Takes back the 5 that CatEndTotSpread added after its last rule.
        Y = Y - 5
        PDrawWidth = 0.25 : PrintLine(e, 0, Y, 765, Y)
        PDrawWidth = 1 : pageNum = 0
        'Print uppet box
10:     PDrawWidth = 1 : PrintLine(e, 0, 90, 0, Y)
        PDrawWidth = 0.25
        ' These rules start at sstart rather than 90, so they cover only the last block and do not
        ' cross earlier category totals.
        PrintLine(e, 25, sstart, 25, Y) : PrintLine(e, 80, sstart, 80, Y)
        PrintLine(e, 140, sstart, 140, Y) : PrintLine(e, 190, sstart, 190, Y)
        PrintLine(e, 375, sstart, 375, Y) : PrintLine(e, 405, sstart, 405, Y)
        PrintLine(e, 485, sstart, 485, Y)
        PrintLine(e, 565, sstart, 565, Y) : PrintLine(e, 625, sstart, 625, Y)
        PrintLine(e, 680, sstart, 680, Y) : PDrawWidth = 1
        PrintLine(e, 765, 90, 765, Y)
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, Y, 765, Y) : Y = Y + 10 : PrintText(e, "*** MORE ON NEXT PAGE ***", 5, Y, True) : Exit Sub
        End If
        PrintLine(e, 0, Y, 765, Y)
        PDrawWidth = 0.25 : Y = Y + 5

        PFontBold = True
        PrintText(e, "TOTALS", 0, Y, True)

        If CNT = 6 Then
            PrintText(e, Format(sublisttax, "currency"), 625, Y, False)
            PrintText(e, Format(sublisttot, "currency"), 763, Y, False)
            PrintText(e, Format(sublistper, "currency"), 485, Y, False)
            PrintText(e, Format(sublistTotLessPerTax, "currency"), 370, Y, False)

        Else
            PrintText(e, Format(listtax, "currency"), 625, Y, False)
            PrintText(e, Format(listtot, "currency"), 763, Y, False)
            PrintText(e, Format(listper, "currency"), 485, Y, False)
            PrintText(e, Format(listTotLessPerTax, "currency"), 370, Y, False)
        End If
        PFontBold = False
        Exit Sub
L1:     MsgBox("line" & Str(j) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Closes the current category block. It draws the block's vertical rules from linestart to T,
    ''' then a bold heading with the category's sums and a heavy rule. linestart is moved below that
    ''' rule so the next block's rules begin there, and every accumulator is zeroed.
    ''' </summary>
    Public Sub CatEndTotSpread(ByVal e As Object, ByRef T As Integer, ByRef linestart As Integer)
        Dim THESTR As String
        T = T + 2 : PDrawWidth = 1
        PrintLine(e, 0, 90, 0, T)
        PDrawWidth = 0.25
        PrintLine(e, 25, linestart, 25, T) : PrintLine(e, 80, linestart, 80, T)
        PrintLine(e, 140, linestart, 140, T) : PrintLine(e, 190, linestart, 190, T)
        PrintLine(e, 375, linestart, 375, T) : PrintLine(e, 405, linestart, 405, T)
        PrintLine(e, 485, linestart, 485, T)
        PrintLine(e, 565, linestart, 565, T) : PrintLine(e, 625, linestart, 625, T)
        PrintLine(e, 680, linestart, 680, T) : PDrawWidth = 1
        PrintLine(e, 765, 90, 765, T) : PDrawWidth = 0.25
        PrintLine(e, 0, T, 765, T) : PDrawWidth = 1

        T = T + 3 : PFontBold = True
        ' Uses I, the class-level category being printed.
        If Trim(cat0(I).catnam0) <> "XXX" Then
            A = cat0(I).catnam0
        Else : A = " . . . . . . . . . . . . . . . . . "
        End If
        ' Format "000" pads the number, e.g. category 7 prints as "007".
        THESTR = Trim(Format(I, "000")) & " " & UCase(A)

        PrintText(e, THESTR, 2, T, True)

        ' temptot holds the raw tax sum and Gtot the amount less personal and tax, as built by
        ' CalcTotSpread.
        THESTR = Format(temptot, "currency") : PrintText(e, THESTR, 625, T, False)
        THESTR = Format(tot, "currency") : PrintText(e, THESTR, 763, T, False)
        THESTR = Format(postot, "currency") : PrintText(e, THESTR, 485, T, False)
        THESTR = Format(Gtot, "currency") : PrintText(e, THESTR, 370, T, False)
        PFontBold = False

        T = T + 18 : PDrawWidth = 1 : PrintLine(e, 0, T, 765, T) : PDrawWidth = 0.25
        ' Over the whole call T advances by 2 + 3 + 18 + 5 = 28.
        linestart = T : T = T + 5 : temptot = 0 : negtot = 0 : postot = 0 : tot = 0 : subtot = 0 : Gtot = 0
    End Sub
    ''' <summary>
    ''' Adds record AC to the category sums, marks the category as having a row, and prints it at T.
    ''' Name and description are joined for TextLongprint; only its count argument changes with P (1
    ''' when P = 1, 2 otherwise).
    ''' </summary>
    Public Sub spreadlineprint(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim THESTR As String
        linecnt = 1 : CalcTotSpread(e, AC)

        THESTR = Trim(temp0(AC).cat0)
        PrintText(e, THESTR, 25, T, False)

        THESTR = temp0(AC).day0 & "-" & temp0(AC).mon0 & "-" & Mid(temp0(AC).year0, 3, 2)
        PrintText(e, THESTR, 80, T, False)
        If Val(temp0(AC).cat0) > 100 Then
            If Val(temp0(AC).deposit0) <> 0 Then PrintText(e, temp0(AC).deposit0, 138, T, False)
        Else : PrintText(e, temp0(AC).remit0, 138, T, False)
        End If

        ' Characters 5-6 then 1-4 of crdate0, unlike the list, which takes 3-4.
        THESTR = Mid(temp0(AC).crdate0, 5, 2) & "-" & Mid(temp0(AC).crdate0, 1, 4)
        PrintText(e, THESTR, 190, T, False)

        If Val(temp0(AC).bkrec0) = 1 Then A = "Y" Else : A = "N"
        THESTR = temp0(AC).BANK0 & "-" & A
        PrintText(e, THESTR, 405, T, False)

        THESTR = Format(temp0(AC).RecPer0, "currency")
        PrintText(e, THESTR, 485, T, False)
        THESTR = Trim(temp0(AC).inv0)
        PrintText(e, THESTR, 565, T, False)
        THESTR = Format(temp0(AC).tax0, "currency")
        PrintText(e, THESTR, 625, T, False)

        PrintText(e, temp0(AC).chk0, 626, T, True)
        THESTR = Format(temp0(AC).RecTot0, "currency")
        PrintText(e, THESTR, 763, T, False)
        If P = 1 Then
            TextLongprint(e, Trim(temp0(AC).nam0) & " " & Trim(temp0(AC).dis0), 180, 192, T, 1, 10, 0)
            T = T + 3
        Else
            TextLongprint(e, Trim(temp0(AC).nam0) & " " & Trim(temp0(AC).dis0), 180, 192, T, 2, 10, 0)
            T = T + 3
        End If
    End Sub
    ''' <summary>
    ''' Reduces the tax to the non-personal share, then takes the net as what remains. Example:
    ''' RecTot0 110, tax0 10, RecPer0 22 gives ratio 11.0000, tax 88 / 11 = 8.0000, taxxper 110 - 22
    ''' - 8 = 80.00; tot gains 110, temptot 10, postot 22 and Gtot 80.
    ''' </summary>
    Public Sub CalcTotSpread(ByVal e As Object, ByVal AC As Integer)
        ' Both non-zero tests keep both divisions off zero; if either value is zero the tax counts
        ' as 0.
        If Val(temp0(AC).tax0) <> 0 And Val(temp0(AC).RecTot0) <> 0 Then
            tax = Format(Val(temp0(AC).RecTot0) / Val(temp0(AC).tax0), "0.0000")
            tax = Format((Val(temp0(AC).RecTot0) - Val(temp0(AC).RecPer0)) / tax, "0.0000")
        Else : tax = 0
        End If
        taxxper = Format(Val(temp0(AC).RecTot0) - Val(temp0(AC).RecPer0) - tax, "0.00")

        ' temptot sums the raw tax, not the reduced figure used for Gtot.
        tot = tot + CDec(Val(temp0(AC).RecTot0)) : temptot = temptot + CDec(Val(temp0(AC).tax0))
        postot = postot + CDec(Val(temp0(AC).RecPer0))
        Gtot = Gtot + taxxper

    End Sub
#End Region
    ''' <summary>
    ''' Works only while the reconcile button is enabled, and reconciles only a single selected row;
    ''' with several selected the user is pointed to the button.
    ''' </summary>
    Private Sub Listall_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseDoubleClick


        If reconcileBut.Enabled = True Then

            If Listall.SelectedIndices.Count = 1 Then
                reconcileBut_Click(" ", e)
            Else
                MsgBox("To Reconcile more than one Transaction press the Reconcile button!", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly Or MsgBoxStyle.MsgBoxSetForeground)
            End If

        End If


    End Sub

    Private Sub Listall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick

        ' Right-click runs the multi-record change when several rows are selected, otherwise the
        ' single change.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If Listall.SelectedIndices.Count > 1 Then
                multiChangebut_Click(" ", e)
            Else
                changebut_Click(" ", e)
            End If

        End If
    End Sub


    Private Sub deposlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles deposlist.KeyDown
        ' SuppressKeyPress keeps Enter and Escape from being passed on as key presses after the
        ' deposit list acts on them.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True : okdepbut_Click(" ", e)
        End If
        If e.KeyData = Keys.Escape Then
            e.SuppressKeyPress = True : exitdepbut_Click(" ", e)
        End If

    End Sub
    Private Sub deposlist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles deposlist.DoubleClick
        okdepbut_Click(" ", e)

    End Sub
    Sub graphbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphbut.Click
        Cursor = Cursors.WaitCursor
        ' The Yes/No answer is kept in nopt, viewtype 12 selects the view to show, DoEvents lets
        ' viewform paint under the wait cursor, and this form is disabled while viewform is
        ' active.
        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton1, " SELECT OPTION ")
        viewtype = 12
        viewform.Show()
        Application.DoEvents()
        Cursor = Cursors.Default
        Enabled = False
        viewform.Activate()
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("ledlist.htm")
    End Sub


    Private Sub listForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Escape Then
            ' While the deposit list or move panel is open, Escape is swallowed so it does not
            ' close the form.
            If deposlistpanel.Visible = True Then
                e.SuppressKeyPress = True : Exit Sub
            End If
            If movePanel.Visible = True Then
                e.SuppressKeyPress = True : Exit Sub
            End If

            texitbut_Click(0, e) : e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e) : e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub Listall_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listall.MouseEnter
        Listall.Focus()
        ' rf is set on leaving the list and cleared over the totals panels and top label, so the
        ' list repaints once when the pointer comes back to it without passing those controls, and
        ' only when windowsXP0 is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            Listall.Refresh() : rf = 0
        End If
    End Sub
    Private Sub totalPanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter, depostotPanel.MouseEnter, toplabel.MouseEnter
        rf = 0
    End Sub
    Private Sub Listall_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave
        rf = 1
    End Sub
    Private Sub Listall_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseMove
        ' Shows the Tag of the control under the pointer as help text.
        helpbox.Text = sender.tag
    End Sub

End Class
End Namespace
