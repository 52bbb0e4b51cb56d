Imports Prog = My.MyProject
Imports System.Collections.Generic
Imports System.Linq

''' <summary>
''' The cash book's jobs, each driven through the program's own forms, handlers and modules over
''' data made in a fresh folder, then the rules and error paths the jobs rest on.
''' </summary>
Public Class LedgerTests

    ' ---- start: Util.fil, company folder, licence, region ----

    <Fact> Sub Start_opens_the_main_panel_on_the_company_named_in_Util_fil()
        ' Start loads the company named in Util.fil. Its folder comes back relative and with a
        ' trailing slash, and the business and category names come back padded, hence Trim. The
        ' date label reads the same as Month0().
        Run(Sub()
                Start()
                Assert.Equal("company1/", NetPath)
                Assert.Equal("My Business", Trim(bizName))
                Assert.True(Prog.Forms.abkform.aMainpanel.Visible)
                Assert.Equal(Month0(), Prog.Forms.abkform.datelabel.Text)
                ' After Start, TRIsysbt7.dll is present in the working folder.
                Assert.True(File.Exists(Path.Combine(Dir, "TRIsysbt7.dll")))
                Assert.Equal("Supplies", Trim(cat0(1).catnam0))
            End Sub)
    End Sub

    ' ---- working month ----

    <Fact> Sub Month_buttons_load_the_month_file()
        Run(Sub()
                ' A transaction goes into next month's file before Start, so the up-month button
                ' has a month with data to load. AddMonths keeps the month right even at a month
                ' end: 31/01/2026 becomes 28/02/2026, and the label shows "02-2026".
                Dim nxt As Date = Today.AddMonths(1)
                Trans(1, nxt, 1, "Next month bill", 10D)
                Start()
                Fire(Prog.Forms.abkform, "dateMupbut_Click")
                Assert.Equal(nxt.ToString("MM-yyyy"), Prog.Forms.abkform.datelabel.Text)
                ' The today button brings the label back to the current month.
                Fire(Prog.Forms.abkform, "datetodaybut_Click")
                Assert.Equal(Month0(), Prog.Forms.abkform.datelabel.Text)
            End Sub)
    End Sub

    ' ---- lists ----

    <Fact> Sub All_lists_the_month_with_its_total()
        ' Two transactions land in the current month, one in category 1 and one in category 101.
        ' The list is virtual, so its row count is VirtualListSize and not Items.Count.
        Run(Sub()
                Trans(1, Today, 1, "Paper", 12.5D)
                Trans(2, Today, 101, "Cash sale", 40D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                Assert.Equal(2, lf.Listall.VirtualListSize)
                ' Column 3 of each row holds the name. The order of the two rows is not pinned
                ' down, so Paper's row is found first.
                Dim names = {lf.Listall.Items(0).SubItems(3).Text, lf.Listall.Items(1).SubItems(3).Text}
                Assert.Contains("Paper", names)
                Assert.Contains("Cash sale", names)
                Dim paper = If(names(0) = "Paper", 0, 1)
                ' Column 9 holds the amount in the culture's currency format, so 12.5 is compared
                ' with Format(12.5D, "currency"), not with a fixed string.
                Assert.Equal(Format(12.5D, "currency"), lf.Listall.Items(paper).SubItems(9).Text)
            End Sub)
    End Sub
    ' ---- add, quick payee, transfer ----

    <Fact> Sub Add_saves_a_transaction_into_the_month_file()
        ' A category must be picked before Add opens the input form. Save-name puts the payee into
        ' the quick-name file LedName.bw1, and OK-done writes record 1 of the month.
        Run(Sub()
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                Assert.True(f.Visible)
                f.namebox.Text = "Office Works" : f.amtbox.Text = "22.00" : f.taxbox.Text = "2.00" : f.personbox.Text = "0"
                f.bankbox.Text = "1" : f.daybox.Text = "3" : f.cqhbox.Text = "CARD"
                Fire(f, "savenamebut_Click")
                Fire(f, "okdoneBut_Click")
                Dim r = Rec(Today, 1)
                ' Codes are stored zero-padded: category 1 becomes "001", and bank "1" is stored
                ' as "01".
                Assert.Equal("001", r.cat0)
                Assert.Equal("Office Works", Trim(r.nam0))
                Assert.Equal(22D, CDec(Val(r.RecTot0)))
                Assert.Equal("01", r.BANK0)
                ' The quick-name record is read back, and its name sits in the first 30 characters
                ' of name0.
                nameXinput("LedName.bw1", Xnameendi, xnLN)
                Assert.Equal("Office Works", Trim(Mid(nameXinput0.name0, 1, 30)))
            End Sub)
    End Sub

    <Fact> Sub Delete_quick_name_is_in_view_and_clears_the_name()
        ' A quick name is saved as record 1 before Start, so the input form opens with it.
        Run(Sub()
                nameXinput0.name0 = "Office Works" : saveone("LedName.bw1", 0, 1, 14, xnLN)
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                ' No other visible control in the main panel overlaps the Delete button's bounds,
                ' so the button can be seen and clicked.
                Assert.Empty(f.mainpanel.Controls.Cast(Of Control).Where(Function(c) c IsNot f.delBut AndAlso c.Visible AndAlso c.Bounds.IntersectsWith(f.delBut.Bounds)))
                ' Answers are queued before the click. The confirmation box is modal, and the
                ' timer in UI answers it while PerformClick waits.
                Answer("Yes")
                f.delBut.PerformClick()
                loadone("LedName.bw1", 0, 1, 14, xnLN)
                Assert.Equal("", Trim(nameXinput0.name0))
            End Sub)
    End Sub

    <Fact> Sub Bulk_deposit_box_is_blue_only_while_in_it()
        ' Setting ActiveControl moves the focus into the box and then out again. The box must be
        ' DodgerBlue while it holds the focus and White once it has left.
        Run(Sub()
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                f.ActiveControl = f.bulkDepBox
                Assert.Equal(Drawing.Color.DodgerBlue, f.bulkDepBox.BackColor)
                f.ActiveControl = f.amtbox
                Assert.Equal(Drawing.Color.White, f.bulkDepBox.BackColor)
            End Sub)
    End Sub

    <Fact> Sub Ok_without_an_amount_saves_nothing()
        ' An empty amount brings up a message, answered OK. No month file for the current month is
        ' created at all, so its absence shows that nothing was written.
        Run(Sub()
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                f.namebox.Text = "No amount" : f.amtbox.Text = "" : f.bankbox.Text = "1"
                Answer("OK")
                Fire(f, "okdoneBut_Click")
                Assert.False(File.Exists(Company(Month0() & ".LG3")))
            End Sub)
    End Sub

    <Fact> Sub Funds_transfer_writes_both_legs()
        ' The funds button shows the transfer panel, and bank2box gives the other bank. OK then
        ' opens the category form modally, and the queued answer closes it with its exit handler.
        Run(Sub()
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                f.namebox.Text = "To savings" : f.amtbox.Text = "100.00" : f.taxbox.Text = "0" : f.personbox.Text = "0"
                f.bankbox.Text = "1" : f.daybox.Text = "5"
                Fire(f, "fundsbut_Click")
                Assert.True(f.fundspanel.Visible)
                f.bank2box.Text = "2"
                Answer("catform", Sub(c) Fire(c, "exitBut_Click"))
                Fire(f, "okfundsbut_Click")
                ' The two legs are records 1 and 2 in whichever order they were written. The swap
                ' makes a the bank 01 leg before the signs are checked: +100 on bank 01 and −100
                ' on bank 02.
                Dim a = Rec(Today, 1), b = Rec(Today, 2)
                If a.BANK0 = "02" Then Dim t = a : a = b : b = t
                Assert.Equal("01", a.BANK0) : Assert.Equal("02", b.BANK0)
                Assert.Equal(-100D, CDec(Val(b.RecTot0)))
                Assert.Equal(100D, CDec(Val(a.RecTot0)))
            End Sub)
    End Sub

    ' ---- change / delete ----

    <Fact> Sub Delete_clears_the_record()
        ' Both Selected and Focused are set on the row, since a ListView keeps selection and focus
        ' apart. The delete confirmation is answered with OK.
        Run(Sub()
                Trans(1, Today, 1, "Mistake", 9D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                lf.Listall.Items(0).Selected = True : lf.Listall.Items(0).Focused = True
                Answer("OK")
                Fire(lf, "deletebut_Click")
                ' The deleted transaction stays as record 1 of the month, but its name is blank.
                Assert.Equal("", Trim(Rec(Today, 1).nam0))
            End Sub)
    End Sub

    ' ---- find ----

    <Fact> Sub Find_lists_only_matches_in_the_ticked_fields()
        ' Two names are in the month, and only "Ink Co" contains "ink". The match ignores case, so
        ' the name search lists exactly that row.
        Run(Sub()
                Trans(1, Today, 1, "Paper Co", 5D)
                Trans(2, Today, 1, "Ink Co", 7D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                PickCategory(1)
                Fire(lf, "findBut_Click")
                Assert.True(lf.Enabled)
                lf.NameCk.Checked = True : lf.allOpt.Checked = True
                lf.findTextBox.Text = "ink"
                Fire(lf, "findOkBut_Click")
                Assert.Equal(1, lf.Listall.VirtualListSize)
                Assert.Equal("Ink Co", lf.Listall.Items(0).SubItems(3).Text)
                ' With only the description field ticked, neither description contains "ink", so
                ' the list comes back empty.
                lf.NameCk.Checked = False : lf.DesCk.Checked = True
                Fire(lf, "findOkBut_Click")
                Assert.Equal(0, lf.Listall.VirtualListSize)
                ' Save keeps the tick states in pinSetup1.fil. The name box was just unticked, so
                ' NameCk0 reads "0".
                Fire(lf, "findsavebut_Click")
                loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                Assert.Equal("0", pinSetup0.NameCk0)
            End Sub)
    End Sub

    ' ---- multi-change ----

    <Fact> Sub Multi_change_moves_the_highlighted_to_another_bank()
        ' Both rows are highlighted, and the focused one is row 0.
        Run(Sub()
                Trans(1, Today, 1, "A", 5D)
                Trans(2, Today, 1, "B", 7D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                lf.Listall.Items(0).Selected = True : lf.Listall.Items(1).Selected = True : lf.Listall.Items(0).Focused = True
                Fire(lf, "multiChangebut_Click")
                Assert.True(lf.multiChangePanel.Visible)
                ' The bank change asks for the new bank in an InputBox, so the text is queued
                ' before the handler runs. Bank 3 is stored two-digit as "03" on both records, and
                ' the panel closes afterwards.
                AnswerText("3")
                Fire(lf, "multiBankChangeBut_Click")
                Assert.Equal("03", Rec(Today, 1).BANK0)
                Assert.Equal("03", Rec(Today, 2).BANK0)
                Assert.False(lf.multiChangePanel.Visible)
            End Sub)
    End Sub

    <Fact> Sub Multi_change_refuses_a_reconciled_transaction()
        Run(Sub()
                ' The sixth argument gives the bank and the seventh a reconcile date in
                ' dd/MM/yyyy. A reconciled entry makes the multi-change button show a message,
                ' answered OK, and the panel never opens.
                Trans(1, Today, 1, "Done", 5D, 1, Today.ToString("dd/MM/yyyy"))
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                lf.Listall.Items(0).Selected = True : lf.Listall.Items(0).Focused = True
                Answer("OK")
                Fire(lf, "multiChangebut_Click")
                Assert.False(lf.multiChangePanel.Visible)
            End Sub)
    End Sub

    ' ---- bank setup, statement date, setup values ----

    <Fact> Sub Bank_setup_saves_the_bank_details()
        ' The setup handler is passed the setup button as its sender. List row 1 is the second
        ' bank, so its details are read back from bank0(2): list rows count from 0 and the bank
        ' array from 1.
        Run(Sub()
                Start()
                Dim a = Prog.Forms.abkform
                Fire(a, "setupbut_Click", a.setupbut)
                a.banklist.Items(1).Focused = True : a.banklist.Items(1).Selected = True
                a.banknambox.Text = "savings acc" : a.accnumbox.Text = "123456" : a.BSBBox.Text = "062000"
                Fire(a, "chbankbut_mouseClick")
                LOADFile("bank.fil", 40, 8, bkln)
                ' The name is typed as "savings acc" and stored with each word capitalised, as
                ' "Savings Acc".
                Assert.Equal("Savings Acc", Trim(bank0(2).bankname0))
                Assert.Equal("062000", Trim(bank0(2).bankBSB0))
            End Sub)
    End Sub

    <Fact> Sub Tax_rate_tax_year_offsets_and_invoice_books_are_saved_by_the_Save_on_their_row()
        Run(Sub()
                Start()
                Dim a = Prog.Forms.abkform
                Fire(a, "setupbut_Click", a.setupbut)
                ' saveOnRow clicks the one "Save" button in the setup panel whose Top equals the
                ' field's Top. Single throws if a row has no Save button or more than one, so the
                ' layout must keep exactly one per row.
                Dim saveOnRow = Sub(field As Control) a.aSetuppanel.Controls.OfType(Of Button).Single(Function(b) b.Text = "Save" AndAlso b.Top = field.Top).PerformClick()
                a.taxbox.Text = "10" : a.Accrualck.Checked = True
                saveOnRow(a.taxbox)
                a.monthUpDown.Value = 8
                saveOnRow(a.monthUpDown)
                a.TalineBox.Text = "5" : a.LalineBox.Text = "3"
                saveOnRow(a.TalineBox)
                a.prefixBox.Text = "A B"
                saveOnRow(a.prefixBox)
                ' The tax rate, accrual tick and start month are saved to AllSetup.fil. The
                ' invoice prefix and line offsets are saved to invSetup1.fil.
                loadone("AllSetup.fil", 0, 1, 6, SUln)
                Assert.Equal("10", Trim(AllSetup0.taxdefault0))
                Assert.Equal("1", AllSetup0.gstaccrual0)
                Assert.Equal("8", Trim(AllSetup0.startmonth0))
                loadone("invSetup1.fil", 0, 1, 7, compsetupln)
                Assert.Equal("A B", Trim(CompSetup0.ivprelist0))
                Assert.Equal("5", Trim(CompSetup0.TOPaline0))
                Assert.Equal("3", Trim(CompSetup0.LEFTaline0))
            End Sub)
    End Sub

    <Fact> Sub Statement_date_is_kept_per_bank_in_AllSetup()
        Run(Sub()
                ' The bank button's message is answered OK, and the bank number is then set
                ' directly to 2.
                Start()
                Dim a = Prog.Forms.abkform
                Answer("OK")
                Fire(a, "bankbut_Click")
                banknum = 2
                ' A day picked in Mono's calendar sets the picker's Value; no CloseUp comes.
                a.reconDatebox.Value = New Date(2026, 3, 31)
                loadone("AllSetup.fil", 0, 1, 6, SUln)
                ' Bank 2's statement date occupies characters 11 to 20 of bankdate0.
                Assert.Equal("31/03/2026", Mid(AllSetup0.bankdate0, 11, 10))
                Assert.Equal("31/03/2026", a.StatementDateBox.Text)
                ' A bank list button taking the focus sets the list's picker to it, and keeps it.
                Fire(a, "allunrecbut_Enter")
                loadone("AllSetup.fil", 0, 1, 6, SUln)
                Assert.Equal("31/03/2026", Mid(AllSetup0.bankdate0, 11, 10))
                Fire(a, "allunrecbut_Click")
                ' A new date set on the list form's picker is stored for the bank as well and
                ' shown in the list form's date box.
                Prog.Forms.listForm.listDatePicker.Value = New Date(2026, 4, 30)
                loadone("AllSetup.fil", 0, 1, 6, SUln)
                Assert.Equal("30/04/2026", Mid(AllSetup0.bankdate0, 11, 10))
                Assert.Equal("30/04/2026", Prog.Forms.listForm.StatementDateBox2.Text)
            End Sub)
    End Sub

    <Fact> Sub Date_pickers_drop_down_calendars_show_the_days()
        Run(Sub()
                ' Reading My.Forms creates each form's default instance, so the pickers can be
                ' checked without showing their forms. The failure message names both the form and
                ' the picker.
                Start()
                Dim lf = Prog.Forms.listForm
                For Each picker As DateTimePicker In {Prog.Forms.abkform.reconDatebox, Prog.Forms.inputform.reconDatebox, lf.PayDatebox, lf.MultiDatePicker, lf.listDatePicker, Prog.Forms.bankinform.listDatePicker}
                    Assert.True(RunningProgram.CalendarShowsDays(picker), picker.FindForm().Name & "." & picker.Name & " calendar has no day grid")
                Next
            End Sub)
    End Sub

    ' ---- bank listings, reconcile ----

    <Fact> Sub Bank_unreconciled_lists_only_that_bank()
        ' The three transactions are: bank 1 open, bank 1 reconciled today, and bank 2. Only the
        ' first belongs in bank 1's unreconciled list.
        Run(Sub()
                Trans(1, Today, 1, "Bank one open", 5D, 1)
                Trans(2, Today, 1, "Bank one done", 6D, 1, Today.ToString("dd/MM/yyyy"))
                Trans(3, Today, 1, "Bank two", 7D, 2)
                Start()
                Dim a = Prog.Forms.abkform
                Answer("OK")
                Fire(a, "bankbut_Click")
                Fire(a, "allunrecbut_Click")
                Dim lf = Prog.Forms.listForm
                Assert.Equal(1, lf.Listall.VirtualListSize)
                Assert.Equal("Bank one open", lf.Listall.Items(0).SubItems(3).Text)
            End Sub)
    End Sub

    ' ---- QIF import ----

    <Fact> Sub A_qif_statement_is_imported_into_bankin_file()
        ' The QIF text holds two transactions, each ended by "^". D gives the date, T the amount,
        ' P the payee and M the memo.
        Run(Sub()
                Start()
                Dim qif = Path.Combine(Dir, "st.qif")
                File.WriteAllText(qif, "!Type:Bank" & vbCrLf & "D03/12/2026" & vbCrLf & "T-45.50" & vbCrLf & "PPower bill" & vbCrLf & "^" & vbCrLf &
                                  "D05/12/2026" & vbCrLf & "T120.00" & vbCrLf & "MDeposit" & vbCrLf & "^" & vbCrLf)
                Dim n As Integer
                Loadimportfields(qif, n, 1)
                ' Two imports give bankin1.lg3 a size of 2 × 128 bytes. The amount is kept as its
                ' text, "-45.50".
                Assert.Equal(2, n)
                Assert.Equal(2 * 128, New FileInfo(Company("bankin1.lg3")).Length)
                Assert.Equal("-45.50", Trim(bankinrec0(1).RecTot0))
                Assert.Equal("Power bill", Trim(bankinrec0(1).nam0))
                ' The date D05/12/2026 is read day first, so the month field is "12" and not "05".
                Assert.Equal("12", bankinrec0(2).mon0)
            End Sub)
    End Sub

    ' ---- reports ----

    <Fact> Sub Category_totals_report_gives_a_page_in_preview()
        ' The category totals report opens the view form, whose preview control is refreshed so
        ' the preview has been drawn. Printing must then switch the report to
        ' StandardPrintController, which sends pages to the printer and not to the preview.
        Run(Sub()
                Trans(1, Today, 1, "Paper", 12.5D)
                Trans(2, Today, 101, "Sale", 40D)
                Start()
                Fire(Prog.Forms.abkform, "categorybut_Click")
                Assert.True(Prog.Forms.viewform.Visible)
                ' Print after the preview goes to the printer, not back into the preview.
                Prog.Forms.viewform.PrintPreviewControl1.Refresh()
                Fire(Prog.Forms.viewform, "PrintReportBut_Click")
                Assert.IsType(Of Drawing.Printing.StandardPrintController)(Prog.Forms.viewform.totalreport.PrintController)
                Assert.True(ReportPages() >= 1)
            End Sub)
    End Sub

    <Fact> Sub Profit_and_loss_report_gives_a_page_in_preview()
        Run(Sub()
                Trans(1, Today, 101, "Sale", 40D)
                Start()
                ' The report type and the debit/credit answer are set directly, and showing the
                ' view form draws the report.
                viewtype = 5 : debcredYes = vbNo
                Prog.Forms.viewform.Show()
                Assert.True(ReportPages() >= 1)
            End Sub)
    End Sub

    <Fact> Sub BAS_setup_panel_stays_usable_while_the_rest_is_locked()
        Run(Sub()
                Start()
                ' The tax rate is set to 10 in memory, and the button's message is answered OK.
                AllSetup0.taxdefault0 = "10"
                Answer("OK")
                Fire(Prog.Forms.abkform, "basGSTBut_Click")
                ' The report panel is disabled, yet the BAS OK button stays enabled.
                Assert.False(Prog.Forms.abkform.aReportPanel.Enabled)
                Assert.True(Prog.Forms.abkform.okbasbut.Enabled)
            End Sub)
    End Sub

    ' ---- launch, help ----

    <Fact> Sub A_program_outside_the_suite_fails_with_the_programs_message()
        ' Launching a program outside the suite shows a message, answered OK. Rub is left holding
        ' the current folder joined with "/calc.exe".
        Run(Sub()
                Start()
                Answer("OK")
                loadprogram("calc.exe")
                Assert.Equal(CurDir() & "/calc.exe", Rub)
            End Sub)
    End Sub

    <Fact> Sub Wage_entry_starts_Wages_exe_of_the_working_folder()
        Run(Sub()
                Start()
                Dim wages = Path.Combine(Dir, "Wages.exe")
                ' A shell script named Wages.exe writes its arguments to a temporary file and
                ' renames it to "started". The rename makes the file appear only once it is
                ' complete, so the poll below never reads half a file.
                File.WriteAllText(wages, "#!/bin/sh" & vbLf & "echo ""$@"" > s && mv s started" & vbLf)
                Diagnostics.Process.Start("chmod", "+x " & wages).WaitForExit()
                Fire(Prog.Forms.abkform, "wageBut_Click")
                ' The poll waits up to 50 × 100 ms, which is 5 seconds, for the script to run. The
                ' script must have received "A" as its argument.
                For i = 1 To 50
                    If File.Exists(Path.Combine(Dir, "started")) Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.Equal("A", File.ReadAllText(Path.Combine(Dir, "started")).Trim())
            End Sub)
    End Sub

    ' ---- PIN ----

    <Fact> Sub A_wrong_ledger_PIN_ends_the_program()
        Run(Sub()
                ' A ledger PIN of 1234 is saved. taxyear is then set, and a blank deposit-list
                ' record of depln spaces is written for that year before launch.
                pinSetup0.pinLedger0 = "1234"
                saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                loaddate() : TaxYearSet()
                File.WriteAllText(Company(taxyear & "DL01.led"), Space(depln))
                Dim p As New RunningProgram(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Ledger.exe"), Dir)
                Assert.NotEqual("", p.WaitWindow("PIN"))
                ' Typing 9999 at the PIN window does not match 1234, so Ledger.exe must end.
                p.Key("9 9 9 9 Return")
                Assert.True(p.Ended(), "the program went on after a wrong PIN")
            End Sub)
    End Sub

    ' ---- slips and file names ----

    <Fact> Sub Export_writes_the_format_of_the_utilform_button()
        Run(Sub()
                Trans(1, Today, 1, "Paper", 12.5D)
                Start()
                ' The export folder is made before export. The utility form's JPEG button picks
                ' the format, and the next question is answered No.
                Directory.CreateDirectory(Company("documents/computer1"))
                Fire(Prog.Forms.abkform, "categorybut_Click")
                Answer("utilform", Sub(f) Fire(f, "Jpegbut_Click"))
                Answer("No")
                Fire(Prog.Forms.viewform, "pdfbut_Click")
                ' Only page.JPG may appear, with no Page.PDF. The names are checked with their
                ' exact case.
                Assert.True(File.Exists(Company("documents/computer1/page.JPG")))
                Assert.False(File.Exists(Company("documents/computer1/Page.PDF")))
            End Sub)
    End Sub

    <Fact> Sub A_new_second_invoice_page_is_appended()
        Run(Sub()
                Dim j As Integer = 0
                ' line0 is sized to 60 entries before the record is written.
                ReDim IvBot20.line0(59)
                ' Passing record number 0 appends a new record and returns its number in j. After
                ' two calls j is 2, and the file holds 2 × Ivbot2Ln bytes.
                saveone("Ainvbot2.iv4", 0, j, 23, Ivbot2Ln)
                saveone("Ainvbot2.iv4", 0, j, 23, Ivbot2Ln)
                Assert.Equal(2, j)
                Assert.Equal(2 * Ivbot2Ln, New FileInfo(Company("Ainvbot2.iv4")).Length)
            End Sub)
    End Sub

    <Fact> Sub The_opening_balances_are_read_from_START_LED()
        Run(Sub()
                loaddate() : TaxYearSet()
                ' "250.00" is written as record 1 of the tax year's START.LED. It is then blanked
                ' in memory, so only Start can bring it back.
                start0(1) = "250.00"
                saveone(taxyear & "START.LED", 0, 1, 10, 15)
                start0(1) = ""
                Start()
                Assert.Equal("250.00", Trim(start0(1)))
            End Sub)
    End Sub

    ' ---- account picker ----

    <Fact> Sub Accounts_list_fills_the_name_from_the_chosen_supplier()
        Run(Sub()
                ' Two supplier records are saved, and list row 1 is the second, "Power Co".
                custrec0 = New cust With {.name0 = "Holding"} : saveone("Snamedata.bw3", 0, 1, 9, custln)
                custrec0.name0 = "Power Co" : saveone("Snamedata.bw3", 0, 2, 9, custln)
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                Answer("CustSuppform", Sub(c)
                                           Dim cs = Prog.Forms.CustSuppform
                                           cs.custlist.Items(1).Selected = True
                                           Fire(cs, "selectbut_Click")
                                       End Sub)
                Fire(f, "listcustBut_Click")
                Assert.Equal("Power Co", Trim(f.namebox.Text))
                ' Picking a supplier fills in the name and puts its record number, 2, in the
                ' account box.
                Assert.Equal("2", f.AccountBox.Text)
            End Sub)
    End Sub

    ' ---- deposit slips ----

    <Fact> Sub Deposit_list_shows_the_income_on_the_current_slip()
        Run(Sub()
                Start()
                ' The deposit-list file is read, and deposENDI ends on its last slip.
                LOADFile(taxyear & "DL01.led", deposENDI, 7, depln)
                Trans(1, Today, 101, "Banked sale", 30D)
                ' Record 1 of the month is saved again, now carrying the last slip's number.
                ' Record 2 carries no slip.
                temprec0.deposit0 = deposit0(deposENDI).deposnum0
                saveone(Today.ToString("MM-yyyy") & ".LG3", 0, 1, 1, RCln)
                Trans(2, Today, 101, "Not banked", 20D)
                ' loadedyear is reset to 0 before loadYearFile, so the year file is loaded again.
                loadedyear = 0 : loadYearFile()
                Fire(Prog.Forms.abkform, "depbut_Click")
                Dim lf = Prog.Forms.listForm
                ' Only the income on that slip is listed.
                Assert.Equal(1, lf.Listall.VirtualListSize)
                Assert.Equal("Banked sale", lf.Listall.Items(0).SubItems(3).Text)
            End Sub)
    End Sub

    ' ---- stock value ----

    <Fact> Sub Stock_value_sums_the_price_books_into_START_LED()
        Run(Sub()
                Dim part As String = Space(partln)
                ' The part record is built at fixed columns: name at 21, price 10.00 at 145,
                ' quantity 3 at 281 and "Y" at 305. The stock value is then 10.00 × 3 = 30.00.
                Mid(part, 21, 15) = "Widget" : Mid(part, 145, 10) = "10.00" : Mid(part, 281, 8) = "3" : Mid(part, 305, 1) = "Y"
                File.WriteAllText(Company("A.Pbr"), part)
                Start()
                Answer("OK")
                Fire(Prog.Forms.abkform, "setstockbut_Click")
                ' 30.00 is shown in the stock total box and also saved as record 41 of START.LED.
                Assert.Equal("30.00", Prog.Forms.abkform.stocktotBox.Text)
                ' The value is blanked in memory and record 41 read back from START.LED, so the
                ' check sees what is on disk.
                loadedyear = 0 : start0(41) = "" : TaxYearSet() : LOADFile(Trim(taxyear) & "START.LED", 41, 3, 15)
                Assert.Equal("30.00", Trim(start0(41)))
            End Sub)
    End Sub

    ' ---- print list, graph ----

    <Fact> Sub Print_list_gives_pages_through_the_lists_print_document()
        Run(Sub()
                Trans(1, Today, 1, "Paper", 12.5D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                ' A PreviewPrintController is swapped in, so the printed pages are collected in
                ' memory, where they can be counted.
                Dim pc As New Drawing.Printing.PreviewPrintController
                lf.PrintDocument1.PrintController = pc
                ' The box that comes up is answered by clicking its button named Printbut.
                Answer("Printbut")
                Fire(lf, "printBut_Click")
                Assert.True(pc.GetPreviewPageInfo().Length >= 1)
            End Sub)
    End Sub

    <Fact> Sub Graph_of_the_list_gives_a_page_in_preview()
        Run(Sub()
                Trans(1, Today, 1, "Paper", 12.5D)
                Trans(2, Today, 101, "Sale", 40D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                ' The graph's question is answered No. The list's graph then sets the report type
                ' to 12 and draws at least one page.
                Answer("No")
                Fire(Prog.Forms.listForm, "graphbut_Click")
                Assert.Equal(12, viewtype)
                Assert.True(ReportPages() >= 1)
            End Sub)
    End Sub

    ' ---- reconcile lock ----

    <Fact> Sub Lock_bank_toggles_the_lock_in_bank_fil()
        Run(Sub()
                Start()
                Dim a = Prog.Forms.abkform
                Fire(a, "setupbut_Click", a.setupbut)
                ' List row 2 is the third bank, which is bank0(3). Locking it stores "1" in
                ' reconlock0, and the row text ends with "(locked) ", trailing space included.
                a.banklist.Items(2).Focused = True
                Fire(a, "lockbut_Click")
                LOADFile("bank.fil", 40, 8, bkln)
                Assert.Equal("1", bank0(3).reconlock0)
                Assert.EndsWith("(locked) ", a.banklist.Items(2).Text)
            End Sub)
    End Sub

    ' ---- categories ----

    <Fact> Sub Category_change_is_saved_in_catnames()
        Run(Sub()
                Start()
                ' The category form is modal. Everything done inside it runs in the queued answer
                ' while catchbut's handler waits.
                Answer("catform", Sub(f)
                                      Dim cf = Prog.Forms.catform
                                      cf.catlist.Items(1).Focused = True : cf.catlist.Items(1).Selected = True
                                      catnum = 2
                                      Fire(cf, "changebut_Click")
                                      ' The change panel's OK is inside the window.
                                      Assert.True(cf.RectangleToClient(cf.chokbut.RectangleToScreen(cf.chokbut.ClientRectangle)).Bottom <= cf.ClientSize.Height)
                                      ' The name is typed lower case and saved as "Office Rent",
                                      ' and the percentage is saved as "10". Both go to record 2
                                      ' of catnames.fil.
                                      cf.catnamebox.Text = "office rent" : cf.perbox.Text = "10"
                                      Fire(cf, "chokbut_Click")
                                      Fire(cf, "exitBut_Click")
                                  End Sub)
                Fire(Prog.Forms.abkform, "catchbut_Click")
                loadone("catnames.fil", 0, 2, 3, catln)
                Assert.Equal("Office Rent", Trim(CATREC0.catnam0))
                Assert.Equal("10", Trim(CATREC0.catper0))
            End Sub)
    End Sub

    ' ---- reconcile ----

    <Fact> Sub Reconcile_marks_the_highlighted_with_the_statement_date()
        Run(Sub()
                Trans(1, Today, 1, "Cheque 100", 50D, 1)
                Start()
                Dim a = Prog.Forms.abkform
                Answer("OK")
                Fire(a, "bankbut_Click")
                ' The statement date is set to today and CloseUp is fired, so the bank takes that
                ' date before the unreconciled list is opened.
                a.reconDatebox.Value = Today
                Fire(a, "reconDatebox_CloseUp")
                Fire(a, "allunrecbut_Click")
                Dim lf = Prog.Forms.listForm
                lf.Listall.Items(0).Selected = True : lf.Listall.Items(0).Focused = True
                ' Confirming with Yes marks the row reconciled: bkrec0 becomes "1", and reconDate0
                ' holds today as dd/MM/yyyy.
                Answer("Yes")
                Fire(lf, "reconcileBut_Click")
                Dim r = Rec(Today, 1)
                Assert.Equal("1", r.bkrec0)
                Assert.Equal(Today.ToString("dd/MM/yyyy"), Trim(r.reconDate0))
            End Sub)
    End Sub

    <Fact> Sub Reconcile_on_the_first_start_setup_asks_for_the_statement_date()
        Run(Sub()
                ' The AllSetup.fil from the build output folder is copied over the company's copy.
                ' With that setup, reconciling asks for the statement date, and the record stays
                ' unreconciled.
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "company1", "AllSetup.fil"), Company("AllSetup.fil"), True)
                Trans(1, Today, 1, "Cheque 100", 50D, 1)
                ReconcileFirstUnreconciled()
                Assert.Equal("0", Rec(Today, 1).bkrec0)
            End Sub)
    End Sub

    <Fact> Sub Reconcile_is_refused_while_the_bank_is_locked()
        Run(Sub()
                Trans(1, Today, 1, "Cheque 100", 50D, 1)
                ' Bank 1 is locked in bank.fil, so the reconcile is refused and bkrec0 stays "0".
                bank0(1).reconlock0 = "1" : saveone("bank.fil", 40, 1, 8, bkln)
                ReconcileFirstUnreconciled()
                Assert.Equal("0", Rec(Today, 1).bkrec0)
            End Sub)
    End Sub

    ''' <summary>Starts the program, lists the bank's unreconciled entries and presses Reconcile on the
    ''' first, answering each message with OK.</summary>
    Sub ReconcileFirstUnreconciled()
        ' Each Answer is queued just before the call that brings up its box: one for the bank
        ' button's message and one for Reconcile's. Any left unused are dropped by Run when the
        ' body ends. The helper touches forms, so it must be called inside Run.
        Start()
        Answer("OK")
        Fire(Prog.Forms.abkform, "bankbut_Click")
        Fire(Prog.Forms.abkform, "allunrecbut_Click")
        Dim lf = Prog.Forms.listForm
        lf.Listall.Items(0).Selected = True : lf.Listall.Items(0).Focused = True
        Answer("OK")
        Fire(lf, "reconcileBut_Click")
    End Sub

    ' ---- month files, bulk deposit, reconcile date, statement list ----

    <Fact> Sub A_record_with_a_blank_record_number_is_read_in_its_columns()
        Run(Sub()
                Trans(1, Today, 1, "Paper", 12.5D)
                Dim bytes = File.ReadAllBytes(Company(Month0() & ".LG3"))
                ' The first five bytes of the record are overwritten with spaces. The category,
                ' name and amount must still be read from their own columns.
                For i = 0 To 4 : bytes(i) = AscW(" "c) : Next
                File.WriteAllBytes(Company(Month0() & ".LG3"), bytes)
                ' rec0 and recENDI are reset so the load starts from an empty list.
                ReDim rec0(5) : recENDI = 0
                LOADrecFile(Month0() & ".LG3", recENDI, RCln)
                Assert.Equal("001", rec0(1).cat0)
                Assert.Equal("Paper", Trim(rec0(1).nam0))
                Assert.Equal(12.5D, CDec(Val(rec0(1).RecTot0)))
            End Sub)
    End Sub

    <Fact> Sub An_empty_month_file_does_not_stop_the_next_month_loading()
        Run(Sub()
                Trans(1, Today, 1, "Paper", 12.5D)
                ' The empty 01-2001.LG3 adds no records. The next load still brings in this
                ' month's one record, so recENDI ends at 1.
                File.WriteAllText(Company("01-2001.LG3"), "")
                ReDim rec0(5) : recENDI = 0
                LOADrecFile("01-2001.LG3", recENDI, RCln)
                LOADrecFile(Month0() & ".LG3", recENDI, RCln)
                Assert.Equal(1, recENDI)
                Assert.Equal("Paper", Trim(rec0(1).nam0))
            End Sub)
    End Sub

    <Fact> Sub A_bulk_deposit_that_is_not_a_number_changes_nothing()
        Run(Sub()
                Trans(1, Today, 1, "A", 5D)
                Dim before = Rec(Today, 1).bulkdep0
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                lf.Listall.Items(0).Selected = True : lf.Listall.Items(0).Focused = True
                ' "ten" is typed into the InputBox, and the error message that follows is answered
                ' OK. bulkdep0 must keep the value it had before.
                AnswerText("ten")
                Answer("OK")
                Fire(lf, "chBulkBut_Click")
                Assert.Equal(before, Rec(Today, 1).bulkdep0)
            End Sub)
    End Sub

    <Fact> Sub A_reconciled_entry_is_not_saved_without_its_date_on_a_second_OK()
        Run(Sub()
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                f.namebox.Text = "Office Works" : f.amtbox.Text = "22.00" : f.taxbox.Text = "2.00" : f.personbox.Text = "0"
                f.bankbox.Text = "1" : f.daybox.Text = "3"
                ' Reconciled is ticked but the date is blank. Each of the two OKs brings a
                ' message, answered in turn, and the month file is still never created.
                f.recyesbut.Checked = True : f.recdateBox.Text = ""
                Answer("OK", "OK")
                Fire(f, "okbut_Click")
                Fire(f, "okbut_Click")
                Assert.False(File.Exists(Company(Month0() & ".LG3")))
            End Sub)
    End Sub

    <Fact> Sub A_statement_on_the_first_day_of_the_tax_year_is_listed()
        Run(Sub()
                ' A tax year of "2026" that starts in month 7 begins on 01/07/2025. A statement
                ' dated that day must appear in the form's list. The record is set up in memory
                ' with no file behind it.
                taxyear = "2026" : firstmonth = 7 : banknum = 1 : listtype = -12
                ReDim rec0(2) : recENDI = 1
                rec0(1) = New reccord With {.BANK0 = "01", .bkrec0 = "1", .cat0 = "001", .reconDate0 = "01/07/2025"}
                Prog.Forms.statementDateForm.Show()
                Assert.Equal({"01/07/2025"}, Prog.Forms.statementDateForm.StatmentCombo.Items.Cast(Of String)().ToArray())
            End Sub)
    End Sub


    <Fact> Sub BAS_codes_take_out_the_tax_inclusive_amount_at_the_set_rate_or_none()
        Run(Sub()
                ' basSetup0(1) is shared by every test on the thread, so it is saved here and
                ' restored in Finally.
                Dim saved = basSetup0(1)
                Try
                    ' Category 1 is coded G13, and the transaction has a total of 230.00 with
                    ' 15.00 tax at a rate of 15. G13 is reset before each call so each assertion
                    ' sees one call's amount.
                    AllSetup0.taxdefault0 = "15" : endmonth = 1
                    basSetup0(1).BasTic0 = "1" : basSetup0(1).G21amount0 = "0"
                    cat0(1).Field10 = "G13"
                    temprec0 = New reccord With {.cat0 = "001", .RecTot0 = "230.00", .tax0 = "15.00", .RecPer0 = "0"}
                    G13 = 0
                    Prog.Forms.viewform.addBAScodes()
                    ' At rate 15 the call leaves 115 in G13.
                    Assert.Equal(115D, G13)
                    ' A business without GST sets the rate to 0.
                    AllSetup0.taxdefault0 = "0" : G13 = 0
                    temprec0.tax0 = "0.00"
                    Prog.Forms.viewform.addBAScodes()
                    Assert.Equal(230D, G13)
                Finally
                    basSetup0(1) = saved
                End Try
            End Sub)
    End Sub

    <Fact> Sub A_statement_is_drawn_at_a_tax_rate_of_0()
        Run(Sub()
                ' basSetup0(1) is again saved and restored around the changes.
                Dim saved = basSetup0(1)
                Try
                    Start()
                    ' With a tax rate of 0, the statement report, type 8, must still draw at least
                    ' one page.
                    AllSetup0.taxdefault0 = "0" : endmonth = 1 : viewtype = 8
                    basSetup0(1).BasTic0 = "1" : basSetup0(1).G21amount0 = "0"
                    Prog.Forms.viewform.Show()
                    Assert.True(ReportPages() >= 1)
                Finally
                    basSetup0(1) = saved
                End Try
            End Sub)
    End Sub

End Class
