' Acts as the ledger's main menu form. On load it reads the utility and setup files, picks the
' company network path from the stored company number, asks for a PIN when one is set, and loads
' category, bank and tax-year data for the selected month. The main, bank, setup and report
' buttons switch views by hiding the other panels, docking the chosen one and showing the month or
' year frame according to MonYearselect. The date arrow buttons change the shared
' datemonth0/dateyear0 strings, then call TaxYearSet, datelabelset and loadone on that month's
' .led file, showing in Label17 the value loadone leaves in H.
Namespace WindowsApplication1
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

         ''' <summary>
         ''' Refreshes the date panel whenever the form is shown again, for example after addbut
         ''' hides it for inputform. Hiding the form exits at once.
         ''' </summary>
         Private Sub abkform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
            If Me.Visible = False Then Exit Sub
            botdatepan.Text = Format(Now(), "Long Date")
            datelabelset()
        End Sub

    ''' <summary>
    ''' Order matters here: Util.fil must be read before computer and the company path are used.
    ''' Per-machine file names below are built from computer.
    ''' </summary>
    Private Sub abkform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------- SET SCREEN
        If Screen.PrimaryScreen.WorkingArea.Size.Width < 1000 Then
            MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal)
        End If
        Me.Height = 635
        Me.Width = 732

        '------- LOAD UTIL
        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Trim(Utilfile0.ComputerNum0)
        '------- Setup company network load 
        If tagCompany = 0 Then
            ' A zero or non-numeric company number becomes "1", so company 1 is the default.
            ' Numbers outside 1 to 5 load no path and leave bizName as it was.
            If Val(Utilfile0.CompanyNum0) = 0 Then Utilfile0.CompanyNum0 = "1"
            If Val(Utilfile0.CompanyNum0) = 1 Then
                LoadNetPath(Trim(Utilfile0.Bpath10))
                bizName = Trim(Utilfile0.Bname10)
            End If
            If Val(Utilfile0.CompanyNum0) = 2 Then
                LoadNetPath(Trim(Utilfile0.Bpath20))
                bizName = Trim(Utilfile0.Bname20)
            End If
            If Val(Utilfile0.CompanyNum0) = 3 Then
                LoadNetPath(Trim(Utilfile0.Bpath30))
                bizName = Trim(Utilfile0.Bname30)
            End If
            If Val(Utilfile0.CompanyNum0) = 4 Then
                LoadNetPath(Trim(Utilfile0.Bpath40))
                bizName = Trim(Utilfile0.Bname40)
            End If
            If Val(Utilfile0.CompanyNum0) = 5 Then
                LoadNetPath(Trim(Utilfile0.Bpath50))
                bizName = Trim(Utilfile0.Bname50)
            End If
            ' Setting tagCompany to 1 makes later loads skip the company path selection.
            tagCompany = 1
        End If


        Me.Text = CurDir() & "\ Ledger - " & bizName

        loadone("AllSetup.fil", 0, 1, 6, 1024)
        ' A blank serial, or one whose first character is Chr(0), is treated as "Trial" before its
        ' first three characters go to PUP.
        If Trim(Utilfile0.serialNum0) = "" Or Mid(Utilfile0.serialNum0, 1, 1) = Chr(0) Then Utilfile0.serialNum0 = "Trial"
        PUP(Mid(Utilfile0.serialNum0, 1, 3), D, 4)
        '------- reset flags
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' The machine's own pinSetup file, named with computer, is copied over the shared
        ' pinSetup.fil.
        saveone("pinSetup.fil", 0, 1, 26, pinsetupln)


        '------------ set view
        banklist.Visible = False
        aMainpanel.Visible = True
        aBankpanel.Visible = False
        aReportPanel.Visible = False
        aSetuppanel.Visible = False
        aMainpanel.Dock = DockStyle.Fill
        datefram.Top = 112
        datefram.Left = 274
        YearFram.Visible = False
        YearFram.Top = 112
        YearFram.Left = 274
        banklist.Top = 288
        banklist.Left = 29
        Label17.ForeColor = mainbut.ForeColor
        Label18.ForeColor = mainbut.ForeColor
        YearFram.BackColor = RGB(222, 183, 92)
        datefram.BackColor = RGB(241, 221, 158)

        'LOAD THE HEAD
        group0(1) = "General" : group0(2) = "Sales" : group0(3) = "Capital" : group0(4) = "Other" : group0(5) = "Taxes"
        ' The five group names must be set before LOADHEAD runs.
        LOADHEAD()

        ' From here to the end of Load, any runtime error is skipped silently and the next
        ' statement runs.
        On Error Resume Next
        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ' The first prefix character is upper-cased and must have a code from 48 to 90 ('0' to
        ' 'Z'); a leading space (32) brings up the warning.
        If Asc(UCase(Mid(CompSetup0.ivprelist0, 1, 1))) < 48 Or Asc(UCase(Mid(CompSetup0.ivprelist0, 1, 1))) > 90 Then MsgBox("Invoice Prefix's have not been Setup on the [ GST & Reports Tab ] Please Check")

        ' load pin 
        If Val(Trim(pinSetup0.pinLedger0)) <> 0 Then
            password = 10
            PasswordForm.ShowDialog()
            If password = 0 Then End
        End If
        Me.BringToFront()

        LOADFile("catnames.fil", 150, 2, catln)
        nameXinput("LedName.bw1", Xnameendi, xnLN)
        loaddate()
        MonYearselect = 0
        TaxYearSet()
        loadbanklist()
        datelabelset()
        loadone(datemonth0 + datedash0 + dateyear0 & ".led", H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & H.ToString
        ' Rub is the two-digit bank number, so bank 3 gives "03" and the deposit file name taxyear
        ' & "DL03.led".
        Rub = Format(banknum, "#00")

        LOADFile(taxyear & "DL" & Trim(Rub) & ".led", deposENDI, 7, depln)
        ' loadYearFile runs only when the tax year differs from the one last loaded, and
        ' loadedyear is updated first.
        If Val(taxyear) <> loadedyear Then
            loadedyear = Val(taxyear)
            ' convert the file 
            loadYearFile()
        End If
        If Val(AllSetup0.gstaccrual0) = 1 Then
            Accrualck.Checked = True
        Else
            Accrualck.Checked = False
        End If
        taxbox.Text = Trim(AllSetup0.taxdefault0)
        monthUpDown.Value = firstmonth
        TalineBox.Text = Trim(CompSetup0.TOPaline0)
        LalineBox.Text = Trim(CompSetup0.LEFTaline0)
        ' A windowsXP0 value of "1" turns grid lines off; any other value turns them on.
        If Utilfile0.windowsXP0 = "1" Then banklist.GridLines = False Else banklist.GridLines = True
        viewform.FileList.Path = NetPath
        ' Calling the main button handler applies the main panel's colours and layout as the
        ' starting view.
        mainbut_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Shows the main panel in the main button's colours, with the month or year frame placed at
    ''' 274, 112.
    ''' </summary>
    Public Sub mainbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.Click
        banklist.Visible = False
        Me.BackColor = mainbut.BackColor
        Label17.ForeColor = mainbut.ForeColor
        Label18.ForeColor = mainbut.ForeColor
        ' MonYearselect 0 means month view, so the month frame shows; any other value shows the
        ' year frame. The bank and report handlers repeat this choice.
        If MonYearselect = 0 Then
            datefram.Visible = True
            datefram.BringToFront()
            YearFram.Visible = False
        Else
            datefram.Visible = False
            YearFram.Visible = True
            YearFram.BringToFront()
        End If
        aMainpanel.Visible = True
        aBankpanel.Visible = False
        aReportPanel.Visible = False
        aSetuppanel.Visible = False
        aMainpanel.Dock = DockStyle.Fill
        datefram.Top = 112
        datefram.Left = 274
        YearFram.Top = 112
        YearFram.Left = 274
        YearFram.BackColor = System.Drawing.Color.FromArgb(222, 183, 92)
        datefram.BackColor = System.Drawing.Color.FromArgb(241, 221, 158)
        datefram.BackgroundImage = aMainpanel.BackgroundImage
    End Sub
    ''' <summary>
    ''' The bank list is reloaded each time and shown on the bank panel at 30, 295 with the green
    ''' frame colours.
    ''' </summary>
    Private Sub bankbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bankbut.Click
        loadbanklist()
        ' sender is the clicked button, so the form takes that button's back colour.
        Me.BackColor = sender.BackColor
        Label17.ForeColor = bankbut.ForeColor
        Label18.ForeColor = bankbut.ForeColor
        If MonYearselect = 0 Then
            datefram.Visible = True
            datefram.BringToFront()
            YearFram.Visible = False
        Else
            datefram.Visible = False
            YearFram.Visible = True
            YearFram.BringToFront()
        End If
        aMainpanel.Visible = False
        aSetuppanel.Visible = False
        aReportPanel.Visible = False

        aBankpanel.Visible = True
        aBankpanel.Dock = DockStyle.Fill
        datefram.Top = 112
        datefram.Left = 274
        YearFram.Top = 112
        YearFram.Left = 274
        banklist.Top = 295
        banklist.Left = 30
        banklist.Visible = True
        banklist.BringToFront()
        YearFram.BackColor = System.Drawing.Color.FromArgb(166, 218, 103)
        datefram.BackColor = RGB(215, 238, 187)
        datefram.BackgroundImage = aBankpanel.BackgroundImage
        banklist.Focus()
    End Sub

    ''' <summary>
    ''' The setup view hides both date frames and moves the bank list to 52, 160, where a focused
    ''' row can be edited and saved with chbankbut.
    ''' </summary>
    Private Sub setupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupbut.Click
        loadbanklist()
        Me.BackColor = sender.BackColor
        datefram.Visible = False
        YearFram.Visible = False
        aMainpanel.Visible = False
        aReportPanel.Visible = False
        aSetuppanel.Dock = DockStyle.Fill
        aBankpanel.Visible = False
        aSetuppanel.Visible = True
        banklist.Top = 160
        banklist.Left = 52
        banklist.Visible = True
        banklist.BringToFront()
        banklist.Focus()
    End Sub
    Private Sub reportsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reportsbut.Click
        Me.BackColor = sender.BackColor
        Label17.ForeColor = reportsbut.ForeColor
        Label18.ForeColor = reportsbut.ForeColor
        banklist.Visible = False
        ' Both frames are hidden first; the MonYearselect check below shows one of them again.
        datefram.Visible = False
        YearFram.Visible = False

        aMainpanel.Visible = False
        aReportPanel.Visible = True
        aReportPanel.Dock = DockStyle.Fill
        aBankpanel.Visible = False
        aSetuppanel.Visible = False

        If MonYearselect = 0 Then
            datefram.Visible = True
            datefram.BringToFront()
            YearFram.Visible = False
        Else
            datefram.Visible = False
            YearFram.Visible = True
            YearFram.BringToFront()
        End If
        datefram.Top = 112
        datefram.Left = 274
        YearFram.Top = 112
        YearFram.Left = 274
        YearFram.BackColor = System.Drawing.Color.FromArgb(197, 171, 112)
        datefram.BackColor = RGB(230, 219, 193)
        datefram.BackgroundImage = aReportPanel.BackgroundImage

        ' The stock button is enabled only when the selected tax year is today's tax year.
        If Val(taxyear) <> Val(todaytaxyear0) Then
            setstockbut.Enabled = False
        Else
            setstockbut.Enabled = True
        End If

        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ' A blank prefix becomes a single space so that Mid and Asc get a character. The space
        ' (32) is below 48, so the message shows.
        If Trim(CompSetup0.ivprelist0) = "" Then CompSetup0.ivprelist0 = " "
        ' Unlike the check in Load, this range, 48 to 122, also accepts lower-case letters.
        If (Asc(Mid(CompSetup0.ivprelist0, 1, 1)) < 48 Or Asc(Mid(CompSetup0.ivprelist0, 1, 1)) > 122) Then MsgBox("NO Invoices Books have been set to read unpaid totals " & vbCr & _
            "Please enter Book Prefix's on this screen.", 16)
        If Trim(CompSetup0.ivprelist0) = "" Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        prefixBox.Text = Trim(CompSetup0.ivprelist0)
        ' Element 21 of start0 is shown as the stock total.
        stocktotBox.Text = start0(21)
    End Sub
    Private Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click
        ' In year view the handler only switches to month view and warns; the user must press Add
        ' again to add.
        If MonYearselect = 1 Then
            monlistbut1_Click(Nothing, Nothing)
            MsgBox("List by Year was changed to List by Month to add Data", MsgBoxStyle.Exclamation, "SETTING CHANGED TO ADD NEW TRANSACTIONS")
        Else
            ' Style 49 is OK/Cancel with an exclamation icon. Cancel returns 2 and stops the add
            ' when the selected month is not today's month.
            If todayDate0 <> datemonth0 + datedash0 + dateyear0 Then
                H = MsgBox("PLEASE CHECK " & datemonth0 & datedash0 & dateyear0 & " IS THE MONTH YOU WISH TO ADD TOO.", 49)
                If H = 2 Then Exit Sub
            End If
            filedate0 = datemonth0 + datedash0 + dateyear0
            loadone(filedate0 & ".led", H, 0, 0, RCln)
            ' H > 0 loads record H into temprec0 to build the "category / name = amount" line for
            ' the last entry.
            If H > 0 Then
                loadone(filedate0 & ".led", 0, H, 1, RCln)
                lastrecin = Trim(cat0(Val(temprec0.cat0)).catnam0) & " / " & Trim(temprec0.nam0) & " = " & Format(temprec0.RecTot0, "currency")
            Else
                lastrecin = "No last record"
            End If
            ' newrec is set before catform opens. A catnum above 0 afterwards means a category was
            ' chosen, so inputform opens and this form hides until VisibleChanged refreshes it.
            newrec = 1
            catform.ShowDialog()
            Me.BringToFront()
            If catnum > 0 Then
                inputform.Show()
                Me.Hide()
            End If
        End If
    End Sub
    Private Sub allexpbkbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allexpbkbut.Click
        ' listtype 7 selects which listing listForm shows.
        listtype = 7
        listForm.Show()
        Me.Hide()
    End Sub
    Private Sub banklist_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banklist.MouseDoubleClick
        ' A double-click runs lockbut_Click on the bank panel and moves focus to the bank name box
        ' on the setup panel.
        If aBankpanel.Visible = True Then lockbut_Click(0, e)
        If aSetuppanel.Visible = True Then banknambox.Focus()
    End Sub
    Private Sub abkform_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, PictureBox1.MouseEnter
        If aBankpanel.Visible = True And banklist.Visible = True Then banklist.Focus()
        ' helpbox shows the Tag of whichever control raised the event.
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Shows the selected month and tax year. Each label turns yellow when it differs from today's
    ''' month or tax year, and white when it matches.
    ''' </summary>
    Sub datelabelset()
        datelabel.Text = datemonth0 & datedash0 & dateyear0
        If todayDate0 <> datemonth0 + datedash0 + dateyear0 Then
            datelabel.BackColor = Color.Yellow
        Else
            datelabel.BackColor = Color.White
        End If
        yearLabel.Text = taxyear
        If Val(todaytaxyear0) <> Val(taxyear) Then
            yearLabel.BackColor = Color.Yellow
        Else
            yearLabel.BackColor = Color.White
        End If

    End Sub
    Private Sub dateMupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateMupbut.Click
        Cursor = Cursors.WaitCursor
        ' Str gives a leading space for positive numbers, LTrim removes it, and the "0" pad with
        ' Right(2) gives two digits: 9 becomes "09".
        datemonth0 = Right("0" & LTrim(Str(Val(datemonth0) + 1)), 2)
        ' Moving up from "12" gives "13", which rolls over to "01" of the next year.
        If Val(datemonth0) > 12 Then
            dateyear0 = LTrim(Str(Val(dateyear0) + 1))
            datemonth0 = "01"
        End If
        TaxYearSet()
        datelabelset()
        loadone(datemonth0 + datedash0 + dateyear0 & ".led", H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & H.ToString
        Cursor = Cursors.Arrow
    End Sub
    Private Sub dateMdnbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateMdnbut.Click
        Cursor = Cursors.WaitCursor
        datemonth0 = Right("0" & LTrim(Str(Val(datemonth0) - 1)), 2)
        ' Moving down from "01" gives "00", which rolls back to "12" of the previous year.
        If Val(datemonth0) < 1 Then
            dateyear0 = LTrim(Str(Val(dateyear0) - 1))
            datemonth0 = "12"
        End If
        TaxYearSet()
        datelabelset()
        loadone(datemonth0 + datedash0 + dateyear0 & ".led", H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & H.ToString
        Cursor = Cursors.Arrow
    End Sub
    Private Sub dateydnbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateydnbut.Click
        Cursor = Cursors.WaitCursor
        ' The year changes only when it lies strictly between 1900 and 3000, so a year of 1900
        ' stays as it is.
        If Val(dateyear0) > 1900 And Val(dateyear0) < 3000 Then
            dateyear0 = LTrim(Str(Val(dateyear0) - 1))
        End If
        TaxYearSet()
        datelabelset()
        loadone(datemonth0 + datedash0 + dateyear0 & ".led", H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & H.ToString
        Cursor = Cursors.Arrow
    End Sub
    Private Sub dateyupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateyupbut.Click
        If Val(dateyear0) > 1900 And Val(dateyear0) < 3000 Then
            dateyear0 = LTrim(Str(Val(dateyear0) + 1))
        End If
        TaxYearSet()
        datelabelset()
        loadone(datemonth0 + datedash0 + dateyear0 & ".led", H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & H.ToString
    End Sub
    Private Sub datetodaybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datetodaybut.Click
        ' loaddate resets the selected month to today before the labels and count refresh.
        loaddate()
        datelabelset()
        loadone(datemonth0 + datedash0 + dateyear0 & ".led", H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " & H.ToString
    End Sub
    Private Sub chbankbut_mouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbankbut.Click
        If banklist.FocusedItem Is Nothing Then Exit Sub
        ' The focused row index maps to a bank number one higher: the third row, index 2, edits
        ' bank 3.
        banklistindex = banklist.FocusedItem.Index
        banknum = banklistindex + 1
        ' Most fields are trimmed and given one trailing space; the BSB field is stored trimmed
        ' with no space.
        bank0(banknum).bankname0 = Trim(BCaseF(banknambox.Text)) & " "
        bank0(banknum).bankactnum0 = Trim(accnumbox.Text) & " "
        bank0(banknum).cardname0 = Trim(BCaseF(cardnamebox.Text)) & " "
        bank0(banknum).bankBSB0 = Trim(BSBBox.Text)
        bank0(banknum).Expiry0 = Trim(expirybox.Text) & " "
        bank0(banknum).bankuserNo0 = Trim(userNoBox.Text) & " "
        bank0(banknum).bankcode0 = Trim(bankcodeBox.Text) & " "
        If Val(bank0(banknum).reconlock0) <> 0 Then
            ' Right("0" + Str(3), 2) is " 3", since Str adds a space; two-digit banks such as 12
            ' show as "12". Locked banks get "(locked)" appended.
            banklist.Items(banklistindex).Text = Right("0" + Str(banknum), 2) & " - " & Trim(bank0(banknum).bankname0) & " (locked) "
        Else
            banklist.Items(banklistindex).Text = Right("0" + Str(banknum), 2) & " - " & Trim(bank0(banknum).bankname0)
        End If
        ' Only record banknum of bank.fil is written, using the bkln record length.
        saveone("bank.fil", 20, banknum, 8, bkln)

        banklist.Focus()
        banklist.EnsureVisible(banklistindex)
    End Sub


    Private Sub banklist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banklist.MouseClick
        If aBankpanel.Visible = True Then
            ' On the bank panel, a right-click runs lockbut_Click the same way a double-click
            ' does.
            If e.Button = MouseButtons.Right Then lockbut_Click(0, e)
        End If
    End Sub
End Class
End Namespace
