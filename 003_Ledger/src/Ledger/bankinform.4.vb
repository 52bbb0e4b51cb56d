' Imports a bank statement file for one bank and reconciles its lines against the ledger records
' of that bank. On showing, previously imported lines are reloaded into bankinrec0 and the first
' line whose stat0 is zero becomes bkrecnum, the current bank line. Then, by listtype, either
' bankall or findbyamount fills the shared temp0 buffer with candidate ledger records.
' resetlistall sorts temp0 and sizes the virtual list, whose rows Listall_RetrieveVirtualItem
' builds on demand from temp0 using one-based indexes. After a new file is imported, a panel fixes
' the statement date from the first or last imported line and saves the setup.
Namespace Ledger
Partial Public Class bankinform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on both showing and hiding; only a showing reloads bank lines, and only when
    ''' refreshOnly is 0. The date setup and list refill below run either way.
    ''' </summary>
    Private Sub bankinform_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Dim A As Integer
        If Me.Visible = True Then
            toplabel.Text = "Import From Bank " & banknum.ToString & " To Reconcile "
            MonYearselect = 1
            topdatePanel.Visible = False
            YearLabel.Text = "Tax Year " & taxyear
            If refreshOnly = 0 Then
                ' The branches below test BKinEndi right after this call, so the stored bank-line
                ' count comes from it.
                loadone("bankin" & banknum.ToString & ".lg3", BKinEndi, 0, 0, 128)

                ' The delete button sits exactly over the browse button; the branches below show
                ' it only when lines exist, and browsing is then disabled.
                fileDelBut.Top = browsebut.Top
                fileDelBut.Left = browsebut.Left
                If BKinEndi = 0 Then
                    ' The array is sized one past the count so that indexes 1 to BKinEndi are
                    ' usable; element 0 is not used as a line.
                    ReDim bankinrec0(BKinEndi + 1)
                    browsebut.Enabled = True
                    labelrecord.Text = ""
                    noFileLabel.Visible = True
                    Labeldate.Text = ""
                    Labelname.Text = ""
                    Labelamount.Text = ""
                    ButUpNext.Enabled = False
                    ButDnNext.Enabled = False
                    butpanel.Visible = False
                    fileDelBut.Visible = False
                    OptPanel.Visible = False
                Else
                    ReDim bankinrec0(BKinEndi + 1)
                    browsebut.Enabled = False
                    labelrecord.Text = ""
                    noFileLabel.Visible = False
                    Labeldate.Text = ""
                    Labelname.Text = ""
                    Labelamount.Text = ""
                    ' Stepping between lines only makes sense with two or more lines.
                    If BKinEndi > 1 Then
                        ButUpNext.Enabled = True
                        ButDnNext.Enabled = True
                    Else
                        ButUpNext.Enabled = False
                        ButDnNext.Enabled = False
                    End If
                    butpanel.Visible = True
                    fileDelBut.Visible = True
                    OptPanel.Visible = True
                    For A = 1 To BKinEndi
                        loadone("bankin" & banknum.ToString & ".lg3", 0, A, 27, 128)
                    Next
                    ' If no line has a stat0 of zero, the loop ends with A at BKinEndi + 1, so
                    ' bkrecnum points past the last line and nothing is painted.
                    For A = 1 To BKinEndi
                        If Val(bankinrec0(A).stat0) = 0 Then
                            reconcilPaint(A)

                            Exit For
                        End If
                    Next
                    ' bkrecnum is the line whose date and amount bankall and findbyamount read.
                    bkrecnum = A
                    If BKinEndi > 1 Then ButUpNext.Enabled = True Else ButUpNext.Enabled = False
                    If BKinEndi > 1 Then ButDnNext.Enabled = True Else ButDnNext.Enabled = False
                End If
            End If
        End If
        ' Cleared so that the next showing reloads from the file unless a caller sets it again.
        refreshOnly = 0

        setdates()
        ' Any listtype other than 1 or 2 leaves the list as it was. In both cases the balance
        ' shown is bankrectot for this bank plus its start0 amount.
        Select Case listtype
            Case 1
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                bankall()
            Case 2
                getbankrecbal()
                banktotLabel.Text = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
                findbyamount()

        End Select
        Listall.Focus()
    End Sub


    ''' <summary>
    ''' Lists only the records of the current bank whose own total or bulk deposit total matches the
    ''' current bank line's amount, with the sign adjusted by category.
    ''' </summary>
    Public Sub findbyamount()
        Dim listRecV As Integer = 0
        Dim loadamount As Decimal
        Dim import_startDate As Double
        Dim import_endtDate As Double

        ' With listRecCk ticked, records whose bkrec0 is 1 are skipped.
        If listRecCk.Checked = True Then listRecV = 1
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True
        tempENDI = recENDI
        ReDim temp0(recENDI + 100)
        ' tempENDI starts at 0 for the fill; resetlistall later uses it as the item count.
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0
        ' From here on, a failing step, such as an unparsable date, is skipped and execution
        ' carries on.
        On Error Resume Next

        Dim impDayVal As Double


        impDayVal = Val(AllSetup0.BKimpDays0)

        ' With BKimpDays0 at 0, the window is the whole reporting range: a yyyymm number becomes
        ' yyyymm01 to yyyymm31. Otherwise it is built around the bank line's date as yyyymmdd
        ' numbers. For example, a line on the 10th with BKimpDays0 of 3 starts on day 9 (1 + 10 -
        ' 2) and ends on day 15 (9 + 6).
        If impDayVal = 0 Then
            import_startDate = StartDateNum * 100 + 1
            import_endtDate = EndDateNum * 100 + 31
        Else

            tranDateD = CDate("01/01/0001")
            tranDateD = tranDateD.AddYears(Val(bankinrec0(bkrecnum).year0) - 1)
            tranDateD = tranDateD.AddMonths(Val(bankinrec0(bkrecnum).mon0) - 1)
            tranDateD = tranDateD.AddDays(Val(bankinrec0(bkrecnum).day0) - (impDayVal - 1))
            import_startDate = Val(CDate(tranDateD).Year & (Format(Val(CDate(tranDateD).Month), "#00")) & (Format(Val(CDate(tranDateD).Day), "#00")))
            tranDateD = tranDateD.AddDays(impDayVal * 2)
            import_endtDate = Val(CDate(tranDateD).Year & (Format(Val(CDate(tranDateD).Month), "#00")) & (Format(Val(CDate(tranDateD).Day), "#00")))

        End If

        ' The sign used for matching depends on the category. For a bank line of -50, a category
        ' 20 record must hold 50 and a category 120 record must hold -50. For a bank line of 50,
        ' category 20 needs -50 and category 120 needs 50.
        For I = 1 To recENDI
            If Val(bankinrec0(bkrecnum).RecTot0) < 0 Then


                If Val(rec0(I).cat0) > 100 Then   ' Bank transfers

                    loadamount = CDec(Val(bankinrec0(bkrecnum).RecTot0))
                Else
                    loadamount = System.Math.Abs(Val(bankinrec0(bkrecnum).RecTot0))
                End If
            Else
                If Val(rec0(I).cat0) < 101 Then
                    loadamount = -Val(bankinrec0(bkrecnum).RecTot0)
                Else
                    loadamount = Val(bankinrec0(bkrecnum).RecTot0)
                End If
            End If

            ' The empty Then branch is how reconciled records are skipped when the filter is on.
            If listRecV = 1 And Val(rec0(I).bkrec0) = 1 Then
            Else
                ' Only categories 1 to 150 that belong to the current bank are candidates.
                If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                    If Val(rec0(I).BANK0) = banknum Then
                        ' A bulk deposit total is tried first, so a record joins on either amount,
                        ' but only once.
                        If CDec(Val(rec0(I).bulkdep0)) = loadamount Then
                            importloadMonthYearRec(I, import_startDate, import_endtDate)
                        Else
                            If CDec(Val(rec0(I).RecTot0)) = loadamount Then
                                importloadMonthYearRec(I, import_startDate, import_endtDate)
                            End If
                        End If
                    End If
                End If
            End If
        Next I
        I = 0
        resetlistall()

    End Sub

    ''' <summary>
    ''' Uses the same date window as findbyamount, but lists every record of the bank in categories
    ''' 1 to 150 without any amount test. It also shows the list panel and enables it again at the
    ''' end.
    ''' </summary>
    Public Sub bankall()
        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True
        tempENDI = recENDI
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0
        Dim listRecV As Integer = 0
        If listRecCk.Checked = True Then listRecV = 1
        On Error Resume Next
        Dim import_startDate As Double
        Dim import_endtDate As Double
        Dim impDayVal As Double

        impDayVal = Val(AllSetup0.BKimpDays0)

        If impDayVal = 0 Then
            import_startDate = StartDateNum * 100 + 1
            import_endtDate = EndDateNum * 100 + 31
        Else

            tranDateD = CDate("01/01/0001")
            tranDateD = tranDateD.AddYears(Val(bankinrec0(bkrecnum).year0) - 1)
            tranDateD = tranDateD.AddMonths(Val(bankinrec0(bkrecnum).mon0) - 1)
            tranDateD = tranDateD.AddDays(Val(bankinrec0(bkrecnum).day0) - (impDayVal - 1))
            import_startDate = Val(CDate(tranDateD).Year & (Format(Val(CDate(tranDateD).Month), "#00")) & (Format(Val(CDate(tranDateD).Day), "#00")))
            tranDateD = tranDateD.AddDays(impDayVal * 2)
            import_endtDate = Val(CDate(tranDateD).Year & (Format(Val(CDate(tranDateD).Month), "#00")) & (Format(Val(CDate(tranDateD).Day), "#00")))

        End If


        For I = 1 To recENDI
            If listRecV = 1 And Val(rec0(I).bkrec0) = 1 Then
            Else
                If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                    If Val(rec0(I).BANK0) = banknum Then
                        importloadMonthYearRec(I, import_startDate, import_endtDate)
                    End If
                End If
            End If
        Next I
        resetlistall()
        listPanel.Enabled = True
    End Sub


    ''' <summary>
    ''' Sorts temp0 items 1 to tempENDI by column sort and sizes the virtual list to match. It
    ''' selects the row holding record recnum if one is present, otherwise listallnum, which falls
    ''' back to 1 when it is 0 or out of range.
    ''' </summary>
    Public Sub resetlistall()

        On Error Resume Next
        If listallnum = 0 Or listallnum > tempENDI Then listallnum = 1
        Listall.BeginUpdate()
        ' Sorting is skipped for zero or one items.
        If tempENDI > 1 Then ArraySort(temp0, sort, 1, tempENDI)

        For I = 1 To tempENDI
            If recnum = Val(temp0(I).araynum0) Then
                listallnum = I
                Exit For
            End If
        Next
        Listall.VirtualListSize = tempENDI
        ' temp0 is one-based while list indexes start at 0.
        listallindex = listallnum - 1
        ' Single-select mode during selection leaves exactly one row selected before multi-select
        ' is restored.
        Listall.MultiSelect = False
        ' Guards the Items access, which would fail on an empty virtual list.
        If tempENDI > 0 Then
            Listall.Items(listallindex).Focused = True
            Listall.Items(listallindex).Selected = True
            Listall.EnsureVisible(listallindex)
            Listall.Focus()
        End If
        Listall.MultiSelect = True
        perLabel.Text = Format(listper, "currency")
        taxLabel.Text = Format(listtax, "currency")
        totLabel.Text = Format(listtot, "currency")
        ' Strips the leading character, the "*" added on a previous pass, before the name column
        ' is rewritten.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
        ' This header is written between the strip and the re-add, so column 3 still gets its "*"
        ' when it is the sort column.
        Listall.Columns(3).Text = "   Name   ( " & tempENDI.ToString & " Loaded )"
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
        Listall.EndUpdate()
    End Sub


    ''' <summary>
    ''' Builds the row for list index e.ItemIndex from temp0 at e.ItemIndex + 1. The first column
    ''' holds araynum0, which resetlistall matches against recnum.
    ''' </summary>
    Private Sub Listall_RetrieveVirtualItem(sender As Object, e As RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem


        e.Item = New ListViewItem(temp0(e.ItemIndex + 1).araynum0)

        ' Categories above 100 are drawn in blue shades and the rest in green; a reconciled record
        ' (bkrec0 of 1) gets the brighter shade.
        If Val(temp0(e.ItemIndex + 1).cat0) > 100 Then
            If Val(temp0(e.ItemIndex + 1).bkrec0) = 1 Then
                e.Item.ForeColor = RGB(0, 113, 255)
            Else
                e.Item.ForeColor = System.Drawing.Color.MediumBlue
            End If
        Else
            If Val(temp0(e.ItemIndex + 1).bkrec0) = 1 Then
                e.Item.ForeColor = RGB(0, 160, 0)
            Else
                e.Item.ForeColor = System.Drawing.Color.DarkGreen
            End If
        End If
        ' Even one-based rows are white and odd rows light grey, giving alternate banding.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = System.Drawing.Color.FromArgb(240, 240, 240)
        End If
        ' Shown as day-month-two-digit-year, using characters 3 and 4 of year0.
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).day0 & "-" & temp0(e.ItemIndex + 1).mon0 & "-" & Mid(temp0(e.ItemIndex + 1).year0, 3, 2)))

        ' The category number is followed by its name, looked up in the cat0 table.
        e.Item.SubItems.Add(Val(temp0(e.ItemIndex + 1).cat0).ToString + "-" + Trim(cat0(Val(temp0(e.ItemIndex + 1).cat0)).catnam0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).nam0))
        e.Item.SubItems.Add(temp0(e.ItemIndex + 1).reconDate0)
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).inv0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).chk0))
        If Val(temp0(e.ItemIndex + 1).bulkdep0) <> 0 Then ' May have multiple current account entries making up each bulk deposit
            e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).bulkdep0), "0.00")) 'bulk deposit total
        Else
            If Trim(temp0(e.ItemIndex + 1).bulkdep0) = "" Or Trim(temp0(e.ItemIndex + 1).bulkdep0) = "00000000.00" Then
                e.Item.SubItems.Add(" - ")
            Else
                e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).bulkdep0)) ' bulk deposit total
            End If

        End If
        ' Rub is a shared variable, reused here as a Y/N reconciled flag.
        If Val(temp0(e.ItemIndex + 1).bkrec0) = 1 Then Rub = "Y" Else Rub = "N"
        e.Item.SubItems.Add(temp0(e.ItemIndex + 1).BANK0 & "-" & Rub)
        e.Item.SubItems.Add(Format(temp0(e.ItemIndex + 1).RecTot0, "currency"))
        If Val(temp0(e.ItemIndex + 1).tax0) <> 0 Then
            e.Item.SubItems.Add(Format(temp0(e.ItemIndex + 1).tax0, "currency"))
        Else
            e.Item.SubItems.Add("0")
        End If
        If Val(temp0(e.ItemIndex + 1).RecPer0) <> 0 Then
            e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).RecPer0), "currency"))
        Else
            e.Item.SubItems.Add("0")
        End If
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).order0))
        ' Categories above 100 show deposit0 and the rest show remit0; a column is blank when its
        ' value is not positive.
        If Val(temp0(e.ItemIndex + 1).cat0) > 100 Then
            If Val(temp0(e.ItemIndex + 1).deposit0) > 0 Then
                e.Item.SubItems.Add(temp0(e.ItemIndex + 1).deposit0)
            Else
                e.Item.SubItems.Add("  ")
            End If
        Else
            If Val(temp0(e.ItemIndex + 1).remit0) > 0 Then
                e.Item.SubItems.Add(temp0(e.ItemIndex + 1).remit0)
            Else
                e.Item.SubItems.Add("  ")
            End If
        End If
        ' crdate0 is split after its first four characters and its next two, joined with a dash.
        e.Item.SubItems.Add(Mid(temp0(e.ItemIndex + 1).crdate0, 1, 4) + "-" + Mid(temp0(e.ItemIndex + 1).crdate0, 5, 2))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).AcctSuppNum0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).dis0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).bankname0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).branchdep0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).accountdep0))
    End Sub

    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        ' Returns to abkform, taking the bank number from its focused row; banks are numbered from
        ' 1.
        banklistindex = abkform.banklist.FocusedItem.Index
        banknum = banklistindex + 1
        abkform.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Cycles the window size. A maximized window returns to its stored size, and a window smaller
    ''' than that size is restored to it. A taller window, or a screen height under 780, maximizes
    ''' it. Otherwise the window gets a tall layout from the top. In VB, And binds tighter than Or
    ''' in the third test.
    ''' </summary>
    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        Listall.Focus()
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Top = topp
            Height = Ht
            Width = wt
        ElseIf Height < Ht - 2 Or Width < wt - 2 Then
            Top = topp
            Height = Ht
            Width = wt
        ElseIf Height > Ht + 1 And Not WindowState = FormWindowState.Maximized Or Hgt < 780 Then
            WindowState = FormWindowState.Maximized
        Else
            Top = 5
            Height = Hgt - 20
            Width = wt
        End If
    End Sub

    ''' <summary>
    ''' Shares the return behaviour of the title-bar exit button.
    ''' </summary>
    Private Sub exitbut_Click(sender As Object, e As EventArgs) Handles exitbut.Click
        texitbut_Click(0, e)
    End Sub

    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub


    ''' <summary>
    ''' Opens the dialog in NetPath if set, otherwise the current directory. The current directory
    ''' is then restored with ChDir, because the dialog can change it.
    ''' </summary>
    Private Sub browsebut_Click(sender As Object, e As EventArgs) Handles browsebut.Click
        On Error Resume Next
        currentdirectory = CurDir() & "/"
        If Trim(NetPath) = "" Then
            myDocumentsPath = CurDir() & "/"
        Else
            myDocumentsPath = NetPath
        End If

        If Trim(myDocumentsPath) = "" Then myDocumentsPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)

        OpenFileDialog1.InitialDirectory = myDocumentsPath
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Text Data (*.qif  )|*.qif|All files (*.*)|*.*"
        OpenFileDialog1.ShowDialog()
        Me.Activate()
        Me.BringToFront()

        newfile = OpenFileDialog1.FileName
        ChDir(currentdirectory)
        ' A cancelled dialog leaves the file name empty, which is reported here.
        If newfile.Substring(newfile.LastIndexOf("/") + 1) = "" Or Trim(newfile) = "" Then ' no bank In extract file 
            Beep()
            MsgBox("A file to import has not been Selected", 16)
        Else
            Loadimportfields(Trim(newfile), BKinEndi, banknum)

            ' When the file yields no lines, the panels keep their earlier state.
            If BKinEndi = 0 Then Exit Sub
            noFileLabel.Visible = False
            bkrecnum = 1
            reconcilPaint(1)
            labelrecord.Text = "1 of " & BKinEndi.ToString
            ButUpNext.Enabled = False
            If BKinEndi > 1 Then
                ButDnNext.Enabled = True

                ButDnNext.Enabled = True
            Else

                ButDnNext.Enabled = False
                ButDnNext.Enabled = False
            End If
            ' With lines loaded, the statement-date panel opens next and browsing is locked until
            ' the file is deleted.
            If BKinEndi > 0 Then
                changestatement()
                butpanel.Visible = True
                fileDelBut.Visible = True
                browsebut.Enabled = False
                OptPanel.Visible = True
            Else

                butpanel.Visible = False
                fileDelBut.Visible = False
                browsebut.Enabled = True
                OptPanel.Visible = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Shows the statement-date choice panel and disables the rest of the form until one of its
    ''' three buttons calls nochangeDateBut_Click.
    ''' </summary>
    Private Sub changestatement()
        sChangePanel.Visible = True
        sChangePanel.BringToFront()
        listPanel.Enabled = False
        totalPanel.Enabled = False
        Listall.Enabled = False
        toppanel.Enabled = False
    End Sub

    ''' <summary>
    ''' Uses the first imported line's date. Prefixing "0" and keeping the right 10 characters pads
    ''' a 9-character day/month/year value to 10.
    ''' </summary>
    Private Sub startdateStatementBut_Click(sender As Object, e As EventArgs) Handles firstBut.Click
        Rub = Trim(bankinrec0(1).day0) + "/" + Trim(bankinrec0(1).mon0) + "/" + Trim(bankinrec0(1).year0)
        statementDateAray(banknum) = Strings.Right("0" & Rub, 10)

        abkform.StatementDateBox.Text = (statementDateAray(banknum)).Trim
        listForm.StatementDateBox2.Text = (statementDateAray(banknum)).Trim
        StatementDateBox3.Text = (statementDateAray(banknum)).Trim
        AllSetup0.bankdate0 = ""
        ' bankdate0 is rebuilt from all 40 banks, each date padded or cut to a fixed 10-character
        ' slot, before the setup record is saved.
        For I = 1 To 40
            AllSetup0.bankdate0 = AllSetup0.bankdate0 + Mid(statementDateAray(I) & Space(10), 1, 10)
        Next
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        nochangeDateBut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Same as the first-date button, but uses the last imported line, BKinEndi.
    ''' </summary>
    Private Sub lastdateStatementBut_Click(sender As Object, e As EventArgs) Handles lastBut.Click
        Rub = Trim(bankinrec0(BKinEndi).day0) + "/" + Trim(bankinrec0(BKinEndi).mon0) + "/" + Trim(bankinrec0(BKinEndi).year0)
        statementDateAray(banknum) = Strings.Right("0" & Rub, 10)
        abkform.StatementDateBox.Text = (statementDateAray(banknum)).Trim
        listForm.StatementDateBox2.Text = (statementDateAray(banknum)).Trim
        StatementDateBox3.Text = (statementDateAray(banknum)).Trim
        AllSetup0.bankdate0 = ""
        For I = 1 To 40
            AllSetup0.bankdate0 = AllSetup0.bankdate0 + Mid(statementDateAray(I) & Space(10), 1, 10)
        Next
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        nochangeDateBut_Click(0, e)
    End Sub
    ''' <summary>
    ''' Hides the panel and undoes every disabling done by changestatement.
    ''' </summary>
    Private Sub nochangeDateBut_Click(sender As Object, e As EventArgs) Handles nochangeDateBut.Click
        sChangePanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True
    End Sub
End Class
End Namespace
