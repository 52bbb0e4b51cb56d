Imports System.Reflection
Imports Prog = creditors.My.MyProject

''' <summary>
''' The creditors' jobs, each driven through the program's own forms, handlers and modules over
''' data made in a fresh folder, then the rules and error paths the jobs rest on.
''' </summary>
Public Class CreditorsTests

    ''' <summary>Calls a form's own handler, as its control's event does.</summary>
    Private Shared Sub Fire(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        ' Finds the handler by name at any visibility and calls it with a Nothing sender and
        ' either the given args or EventArgs.Empty. A misspelt name makes GetMethod return
        ' Nothing, so the Invoke call fails with a null reference instead of running anything.
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, New Object() {Nothing, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Ledger(ByVal d As Date) As String
        ' Ledger files are named by the month and year of the posting: a posting in month 3 of
        ' 2026 goes to 03-2026.LG3 in the company folder.
        Return Company(d.ToString("MM-yyyy") & ".LG3")
    End Function

    Private Shared Sub SelectSupplier(ByVal row As Integer)
        ' Both Focused and Selected are set because the list handlers tested below need both; a
        ' row that is selected but not focused is shown further down to do nothing. Row 0 is the
        ' first listed supplier, which is slot 2.
        Prog.Forms.custForm.custlist.Items(row).Focused = True
        Prog.Forms.custForm.custlist.Items(row).Selected = True
    End Sub

    ' ---- start, licence, PIN gate ----

    <Fact> Sub Start_opens_the_menu_on_the_company_and_counts_the_trial()
        Run(Sub()
                Start()
                ' The company comes from Util.fil, and NetPath is relative to the working folder.
                Assert.Equal("company1/", NetPath)
                Assert.True(Prog.Forms.credform.amainpanel.Visible)
                Assert.True(File.Exists(Path.Combine(Dir, "TRIsysbt7.dll")))
                ' catnames.fil must be exactly 9600 bytes after the start, so the start leaves it
                ' at full size, not merely present.
                Assert.Equal(150 * 64, New FileInfo(Company("catnames.fil")).Length)
            End Sub)
    End Sub

    <Fact> Sub First_start_on_a_computer_copies_the_shared_settings_file()
        Run(Sub()
                ' With the computer's own settings file gone the start takes its first-start path.
                ' That path asks one question, answered OK here, and leaves CrdSetup1.fil in place
                ' again.
                File.Delete(Company("CrdSetup1.fil"))
                Answer("OK")
                Start()
                Assert.True(File.Exists(Company("CrdSetup1.fil")))
            End Sub)
    End Sub

    <Fact> Sub A_company_folder_without_catnames_is_refused()
        Run(Sub()
                Directory.CreateDirectory(Path.Combine(Dir, "empty"))
                ' A folder without catnames.fil is refused: LoadNetPath leaves NetPath empty
                ' instead of switching to that folder.
                LoadNetPath(Path.Combine(Dir, "empty"))
                Assert.Equal("", NetPath)
            End Sub)
    End Sub

    <Fact> Sub A_wrong_creditors_PIN_ends_the_program()
        Run(Sub()
                pinSetup0.pinCredit0 = "1234"
                saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                ' The built program runs as a separate process in the test folder, so the PIN form
                ' and the program's exit are real, not simulated.
                Dim p As New RunningProgram(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "creditors.exe"), Dir)
                Assert.NotEqual("", p.WaitWindow("Form3"))
                ' Types 9999 and Enter against the saved 1234; Ended must report that the process
                ' has exited.
                p.Key("9 9 9 9 Return")
                Assert.True(p.Ended(), "the program went on after a wrong PIN")
            End Sub)
    End Sub

    <Fact> Sub A_staff_logon_takes_the_users_PIN_and_writes_an_audit_line()
        Run(Sub()
                pinSetup0.pinwages0 = "1234"
                saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                User0(1).userNum0 = "01" : User0(1).username0 = "Kim" : User0(1).userpin0 = "4321"
                ' User 1, Kim, with PIN 4321 goes to company1's user file, which the start reads
                ' for the staff logon.
                saveNoPath("company1/UserName6.fil", 0, 1, 4, Userln)
                ' Clearing the year makes the start read the date itself, so the audit file is
                ' named for this year.
                dateyear0 = ""
                Answer("PasswordForm", Sub(f)
                                           Prog.Forms.PasswordForm.PasswordBox.Text = "4321"
                                           Prog.Forms.PasswordForm.OK_Button.PerformClick()
                                       End Sub)
                ' The start itself asks for the staff logon.
                Start()
                Assert.Equal(DialogResult.OK, Prog.Forms.Dialog1.DialogResult)
                ' The logon line goes to the year's C.aud file in the company folder as "name -
                ' logon".
                Assert.Contains("Kim - logon", File.ReadAllText(Company(Today.Year & "C.aud")))
            End Sub)
    End Sub

    ' ---- automatic deductions ----

    <Fact> Sub A_due_automatic_deduction_goes_to_the_ledger_and_rolls_a_month()
        Run(Sub()
                Supplier(2, "Power Co")
                ' Supplier 2 gets a bill of 55 that fell due three days ago; the date of the
                ' rolled bill is checked below.
                Bill(1, 2, 55, -3, "1", "30")
                Dim due As Date = Today.AddDays(-3)
                Answer("Yes")
                Start()
                ' The rolled date is the first of the month after the due month. A bill due in
                ' month 11 rolls to month 12 of the same year, and one due in month 12 rolls to
                ' month 1 of the next year. The posting lands in the ledger file of that rolled
                ' month.
                Dim rolled As Date = New Date(due.Year, due.Month, 1).AddMonths(1)
                Dim lg As String = File.ReadAllText(Ledger(rolled))
                ' One 320-byte record means the deduction was posted exactly once.
                Assert.Equal(320, lg.Length)
                ' The five characters from offset 266 must read 00002, supplier 2 padded to five
                ' digits.
                Assert.Equal("00002", lg.Substring(266, 5))
                ' Mid counts from 1, so the amount is the 12 characters from offset 101, and they
                ' must parse to 55.
                Assert.Equal(55D, CDec(Val(Mid(lg, 102, 12))))
                loadone("credrec.led", 0, 1, 1, RCln)
                ' The bill itself, record 1 of credrec.led, now carries the rolled month.
                Assert.Equal(rolled.Month, CInt(Val(temprec0.mon0)))
            End Sub)
    End Sub

    ' ---- ageing panel and its print ----

    <Fact> Sub Ageing_puts_bills_in_their_bands_and_takes_the_limit_once()
        Run(Sub()
                Supplier(2, "Alpha", "500")
                Bill(1, 2, 100, -45)
                Bill(2, 2, 50, 3)
                Start()
                ' The ageing table is rebuilt from the bills by this handler; agetemp0 is counted
                ' from 1, one entry per supplier.
                Fire(Prog.Forms.credform, "ageBut_Click")
                Dim a As agearray = agetemp0(1)
                Assert.Equal(100D, a.a1)
                Assert.Equal(50D, a.a3)
                Assert.Equal(150D, a.a0)
                ' The bill 45 days past goes to a1 and the one due in 3 days to a3, and a0 sums
                ' them to 150. a7 holds the 500 limit once, not once per bill, and the virtual
                ' list shows one row for the one supplier.
                Assert.Equal(500D, a.a7)
                Assert.Equal(1, Prog.Forms.credform.agelist.VirtualListSize)
            End Sub)
    End Sub

    <Fact> Sub The_ageing_list_prints()
        Run(Sub()
                Supplier(2, "Alpha") : Bill(1, 2, 100, -45)
                Start()
                Fire(Prog.Forms.credform, "ageBut_Click")
                ' Printing the ageing list through a preview controller must give one page and
                ' leave doctype at 6.
                Assert.Equal(1, PrintedPages(Sub() Fire(Prog.Forms.credform, "printBut_Click")))
                Assert.Equal(6, doctype)
            End Sub)
    End Sub

    <Fact> Sub Pay_on_a_list_with_rows_but_no_focused_row_beeps()
        Run(Sub()
                Supplier(2, "Alpha") : Bill(1, 2, 100, -45)
                Start()
                Dim c = Prog.Forms.credform
                Fire(c, "ageBut_Click")
                ' Row 0 stays selected but loses focus, so Pay has no row to act on and no list
                ' form opens.
                c.agelist.Items(0).Focused = False
                Fire(c, "paylistBut_Click")
                Assert.False(Prog.Forms.listForm.Visible)
                custrecnum = 2 : listtype = 1
                Dim l = Prog.Forms.listForm
                l.Show()
                ' The same rule holds on the bill list: a selected row without focus must not open
                ' the input form.
                l.Listall.Items(0).Selected = True : l.Listall.Items(0).Focused = False
                Fire(l, "PayBut_Click")
                Assert.False(Prog.Forms.inputform.Visible)
            End Sub)
    End Sub

    ' ---- bill lists ----

    <Fact> Sub All_unpaid_bills_are_listed_with_their_total()
        Run(Sub()
                Supplier(2, "Alpha") : Supplier(3, "Beta")
                Bill(1, 2, 100, -5) : Bill(2, 3, 20, 2)
                Start()
                Fire(Prog.Forms.credform, "listallbut_Click")
                Dim l = Prog.Forms.listForm
                ' Two bills of two suppliers are listed, and the total label shows 100 + 20 = 120
                ' in currency format.
                Assert.Equal(2, l.Listall.VirtualListSize)
                Assert.Equal(Format(120, "currency"), l.totLabel.Text)
                ' temp0 is counted from 1 and holds the listed bills in list order.
                Assert.Equal("Bill 1", Trim(temp0(1).nam0))
            End Sub)
    End Sub

    <Fact> Sub A_print_after_a_preview_still_goes_to_the_printer()
        Run(Sub()
                Supplier(2, "Alpha") : Bill(1, 2, 10, 1)
                Start()
                Fire(Prog.Forms.credform, "listallbut_Click")
                Answer("ViewBut")
                ' The second dialog, answered by an empty name, is the preview window: its preview
                ' control is refreshed so it draws the pages, then the window is closed.
                Answer("", Sub(f)
                               f.Controls.OfType(Of PrintPreviewControl)().First().Refresh()
                               f.Close()
                           End Sub)
                Fire(Prog.Forms.listForm, "spreadbut_Click")
                ' After the preview, the document's controller must be a StandardPrintController
                ' again, so a later print goes to the printer and not to another preview.
                Assert.IsType(Of Drawing.Printing.StandardPrintController)(Prog.Forms.listForm.PrintDocument1.PrintController)
            End Sub)
    End Sub

    <Fact> Sub The_spread_sheet_prints_every_bill_sorted_on_name()
        Run(Sub()
                Supplier(2, "Alpha") : Supplier(3, "Beta")
                ' Bill 1 belongs to Beta and Bill 2 to Alpha. Bill 1 still coming first after the
                ' sort shows that the sort is on the bill's name, not on the supplier's.
                Bill(1, 3, 10, 1) : Bill(2, 2, 20, 1)
                Start()
                Fire(Prog.Forms.credform, "listallbut_Click")
                Assert.Equal(1, PrintedPages(Sub() Fire(Prog.Forms.listForm, "spreadbut_Click")))
                ' The spread sheet prints as doctype 5 and fits on one page for two bills.
                Assert.Equal(5, doctype)
                Assert.Equal("Bill 1", Trim(temp0(1).nam0))
            End Sub)
    End Sub

    <Fact> Sub A_supplier_list_holds_its_bills_and_a_text_find_narrows_it()
        Run(Sub()
                Supplier(2, "Alpha") : Supplier(3, "Beta")
                Bill(1, 2, 10, 1) : Bill(2, 2, 20, 1) : Bill(3, 3, 30, 1)
                Start()
                ' listtype 1 with custrecnum 2 lists only supplier 2's bills, so Beta's bill is
                ' left out.
                custrecnum = 2 : listtype = 1
                Prog.Forms.listForm.Show()
                Assert.Equal(2, Prog.Forms.listForm.Listall.VirtualListSize)
                Prog.Forms.listForm.findTextBox.Text = "inv2"
                Fire(Prog.Forms.listForm, "SubFindBut_Click")
                ' A sub-find narrows the current list and switches to listtype 5. It matches
                ' without regard to case: "inv2" finds INV2.
                Assert.Equal(5D, listtype)
                Assert.Equal(1, tempENDI)
                Assert.Equal("INV2", Trim(temp0(1).inv0))
                ' Every category tag is set to 0, and the full find then finds nothing, so it only
                ' searches bills in tagged categories.
                For n As Integer = 1 To 150 : cat0(n).tag0 = "0" : Next
                Prog.Forms.listForm.findTextBox.Text = "inv"
                Fire(Prog.Forms.listForm, "findOkBut_Click")
                Assert.Equal(0, tempENDI)
                cat0(1).tag0 = "1"
                Fire(Prog.Forms.listForm, "findOkBut_Click")
                ' With category 1 tagged the find uses listtype 3 and returns all three bills of
                ' both suppliers.
                Assert.Equal(3D, listtype)
                Assert.Equal(3, tempENDI)
            End Sub)
    End Sub

    <Fact> Sub A_deleted_bill_comes_back_only_by_undelete()
        Run(Sub()
                Supplier(2, "Alpha")
                Bill(1, 2, 10, 1) : Bill(2, 2, 20, 1)
                Start()
                custrecnum = 2 : listtype = 1
                Prog.Forms.listForm.Show()
                Dim l = Prog.Forms.listForm
                l.Listall.SelectedIndices.Clear()
                l.Listall.Items(0).Focused = True : l.Listall.Items(0).Selected = True
                Answer("OK")
                ' The OK answers the delete question; the deleted bill leaves the list, taking it
                ' from 2 bills to 1.
                Fire(l, "deletebut_Click")
                Assert.Equal(1, tempENDI)
                ' Undelete brings the bill back, taking the list from 1 to 2.
                Fire(l, "undeletebut_Click")
                Assert.Equal(2, tempENDI)
            End Sub)
    End Sub

    ' ---- setup ----

    <Fact> Sub Setup_is_saved_on_leaving_the_panel()
        Run(Sub()
                Start()
                Dim c = Prog.Forms.credform
                Fire(c, "setupBut_Click")
                ' Both options are set on the setup panel, and nothing is saved until the panel is
                ' left through the main button.
                c.CutOpt.Checked = True
                c.boxsChk.Checked = True
                Fire(c, "mainbut_Click")
                ' CompSetup0 is emptied first, so the values checked below can only come from
                ' CrdSetup1.fil on disk.
                CompSetup0 = New CompSetup
                loadone("CrdSetup1.fil", 0, 1, 7, compsetupln)
                ' The cut option is stored as RemitType0 = "1" and the boxes tick as printboxcred0
                ' = "1".
                Assert.Equal("1", CompSetup0.RemitType0)
                Assert.Equal("1", CompSetup0.printboxcred0)
            End Sub)
    End Sub

    ' ---- ATO contractors ----

    <Fact> Sub The_contractor_report_writes_704_character_records()
        Run(Sub()
                Supplier(2, "Builder")
                ' employtag0 "C" makes supplier 2 a reportable contractor with 500 paid; the ABN
                ' is given with spaces.
                custrec0.employtag0 = "C" : custrec0.taxnum0 = "12 345 678 901" : custrec0.pointBAL0 = "500"
                custrec0.add0 = "1 Main St" : custrec0.city0 = "Sydney NSW" : custrec0.post0 = "2000"
                saveone("Snamedata.bw3", 0, 2, 10, custln)
                Start()
                Dim c = Prog.Forms.credform
                Fire(c, "Button1_Click")
                c.yearCombo.Text = "2026" : reportyear = "2026"
                c.companybox.Text = "Test Co" : c.ABNBox.Text = "98765432109" : c.AddBox.Text = "2 High St"
                c.CityBox.Text = "Perth" : c.stateBox.Text = "WA" : c.pcodeBox.Text = "6000" : c.contactBox.Text = "Jo"
                c.phBox.Text = "0899999999"
                ' The tick must be set before the report runs; the report is answered with OK.
                c.CrCk.Checked = True
                Answer("OK")
                Fire(c, "contractorOKBut_Click")
                Dim lines() As String = File.ReadAllLines(Company("ATO-contractors/2026/TPAR.C01"))
                ' TPAR.C01 goes under ATO-contractors/<year>; here it has 7 lines, and every line
                ' must be exactly 704 characters, padded where a field is short.
                Assert.Equal(7, lines.Length)
                Assert.All(lines, Sub(l) Assert.Equal(704, l.Length))
                ' The contractor's line holds the ABN with its spaces removed and the name in
                ' upper case.
                Assert.Contains(lines, Function(l) l.Contains("12345678901") AndAlso l.ToUpper().Contains("BUILDER"))
            End Sub)
    End Sub

    ' ---- ABA ----

    <Fact> Sub An_ABA_file_prints()
        Run(Sub()
                Start()
                Directory.CreateDirectory(Company("ABA"))
                ' A reel file of three 120-character lines of record types 0, 1 and 7, named as
                ' the payments name them.
                File.WriteAllLines(Company("ABA/BANK1r1.ABA"), {"0".PadRight(120), "1".PadRight(120), "7".PadRight(120)})
                ' The picker lists the .ABA files the payments write.
                Answer("Cancel")
                Fire(Prog.Forms.credform, "ABAfileBut_Click")
                ' The second field of the file dialog's filter is its pattern, which must match
                ' exactly the one .ABA file in the folder.
                Assert.Single(Directory.GetFiles(Company("ABA"), Prog.Forms.credform.OpenFileDialog1.Filter.Split("|"c)(1)))
                abafile = Company("ABA/BANK1r1.ABA")
                doctype = 7
                ' printtype prints the file named in abafile when doctype is 7; the file here fits
                ' on one page.
                Assert.Equal(1, PrintedPages(Sub() Prog.Forms.listForm.printtype()))
            End Sub)
    End Sub

    ' ---- launching ----

    <Fact> Sub A_program_of_the_suite_is_started_from_the_working_folder()
        Run(Sub()
                Start()
                ' The host runs shell scripts, so a script named phone.exe, made executable below,
                ' stands in for that program; running it creates the file "started".
                File.WriteAllText(Path.Combine(Dir, "phone.exe"), "#!/bin/sh" & vbLf & "touch started" & vbLf)
                Process.Start("chmod", "+x " & Path.Combine(Dir, "phone.exe")).WaitForExit()
                ' The handler has to start phone.exe from the working folder. The loop below waits
                ' up to 5 seconds, 50 times 100 ms, for the script to run.
                Fire(Prog.Forms.credform, "phonebut_Click")
                For n As Integer = 1 To 50
                    If File.Exists(Path.Combine(Dir, "started")) Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.True(File.Exists(Path.Combine(Dir, "started")))
            End Sub)
    End Sub

    <Fact> Sub A_program_outside_the_suite_gives_the_programs_own_message()
        Run(Sub()
                Start()
                ' invbut shows two messages, each answered with OK.
                Answer("OK", "OK")
                Fire(Prog.Forms.credform, "invbut_Click")
                loadhelp("credmain.htm")
                ' After those messages, loadhelp must still build the help path from the working
                ' folder: Dir & "/help/credmain.htm".
                Assert.Equal(Dir & "/help/credmain.htm", Rub)
            End Sub)
    End Sub

    ' ---- exit ----

    <Fact> Sub Exit_saves_the_shared_settings_and_ends()
        Run(Sub()
                Dim p As New RunningProgram(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "creditors.exe"), Dir)
                Assert.NotEqual("", p.WaitWindow("Creditors"))
                ' A click into the window first, so that the key sent next goes to the program's
                ' window.
                p.Click(300, 100)
                RunningProgram.Xdo("key alt+x")
                Assert.True(p.Ended(), "the program did not end")
                ' On exit the program writes the shared CrdSetup.fil next to the per-computer
                ' file.
                Assert.True(File.Exists(Company("CrdSetup.fil")))
            End Sub)
    End Sub

    <Fact> Sub Exit_from_the_setup_panel_keeps_the_ABA_tick()
        Run(Sub()
                Dim p As New RunningProgram(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "creditors.exe"), Dir)
                ' The title starts with the working folder, so a form left by another test is not taken.
                Assert.NotEqual("", p.WaitWindow(Dir))
                ' Clicks at fixed window positions: moving the program's buttons or panels changes
                ' what these three clicks hit. The last click ends the program.
                p.Click(463, 73)
                p.Click(394, 278)
                p.Click(888, 23)
                Assert.True(p.Ended(), "the program did not end")
                loadone("CrdSetup1.fil", 0, 1, 7, compsetupln)
                ' The ABA tick set on the setup panel must reach CrdSetup1.fil even though the
                ' program was left from that panel.
                Assert.Equal("1", CompSetup0.ABAfileType0)
            End Sub)
    End Sub

    ' ---- suppliers ----

    <Fact> Sub Suppliers_are_listed_from_slot_2()
        Run(Sub()
                Supplier(2, "Alpha") : Supplier(3, "Beta")
                Start()
                Prog.Forms.custForm.Show()
                ' Slot 1 is not listed: slots 2 and 3 give two entries, and custtemparay0 is
                ' counted from 1.
                Assert.Equal(2, custtempendi)
                Assert.Equal("Alpha", Trim(custtemparay0(1).name0))
            End Sub)
    End Sub

    <Fact> Sub A_new_supplier_is_saved_in_a_free_slot()
        Run(Sub()
                Supplier(2, "Alpha")
                Start()
                Prog.Forms.custForm.Show()
                ' Counts how many times the contacts form was seen open; the test needs exactly
                ' one.
                Dim opened As Integer = 0
                Answer("custInputForm", Sub(f)
                                            ' A mouse press on the phone box opens the contacts once and leaves the mouse
                                            ' free (under Mono the press goes on after the box's Enter).
                                            Dim ci = Prog.Forms.custInputForm
                                            ' While the mouse message runs, the timer closes any
                                            ' contacts form it opens, so the message call can
                                            ' return.
                                            Dim shut As New Timer With {.Interval = 200}
                                            AddHandler shut.Tick, Sub()
                                                                      If Prog.Forms.contactform.Visible Then opened += 1 : Prog.Forms.contactform.exitbut.PerformClick()
                                                                  End Sub
                                            ' The X11 back end keeps the mouse button state in a
                                            ' private static field; setting it to Left makes the
                                            ' control treat the left button as held.
                                            Dim mouse As FieldInfo = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("MouseState", BindingFlags.Static Or BindingFlags.NonPublic)
                                            mouse.SetValue(Nothing, MouseButtons.Left)
                                            shut.Start()
                                            ' Sends left-button-down (0x201) straight to the phone
                                            ' box's WndProc, with the left button flagged in
                                            ' wParam and the point x 10, y 10 packed into lParam.
                                            GetType(TextBox).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ci.phbox, New Object() {Message.Create(ci.phbox.Handle, &H201, New IntPtr(1), New IntPtr(&HA000A))})
                                            shut.Stop()
                                            ' The button state is reset, or later tests would see
                                            ' a button that is still held.
                                            mouse.SetValue(Nothing, MouseButtons.None)
                                            ci.namebox.Text = "Gamma"
                                            ci.okbut.PerformClick()
                                        End Sub)
                Fire(Prog.Forms.custForm, "addbut_Click")
                Assert.Equal(1, opened)
                loadone("Snamedata.bw3", 0, 3, 10, custln)
                ' Slot 2 is taken by Alpha, so the new supplier goes to slot 3, the first free
                ' slot.
                Assert.Equal("Gamma", Trim(custrec0.name0))
            End Sub)
    End Sub

    <Fact> Sub A_reportable_contractor_needs_a_state_and_an_ABN()
        Run(Sub()
                Start()
                Dim ci = Prog.Forms.custInputForm
                ' checkcust leaves ok at 1 when the record passes and sets it to 0 when the record
                ' is refused.
                Dim ok As Integer = 1
                ci.citybox1.Text = "Sydney"
                Answer("OK")
                ci.checkcust(ok)
                ' A city with no state after it is refused.
                Assert.Equal(0, ok)
                ok = 1
                ci.citybox1.Text = "Sydney NSW" : ci.namebox.Text = "Builder" : ci.Contactbox.Text = "Jo" : ci.taxbox.Text = "123"
                Answer("OK")
                ci.checkcust(ok)
                ' The city now carries NSW, but a tax number of "123" is still refused.
                Assert.Equal(0, ok)
            End Sub)
    End Sub

    <Fact> Sub A_supplier_with_open_bills_is_not_deleted_and_the_last_delete_can_be_undone()
        Run(Sub()
                Supplier(2, "Alpha") : Bill(1, 2, 10, 1) : Supplier(3, "Beta")
                Start()
                Prog.Forms.custForm.Show()
                SelectSupplier(0)
                Answer("OK")
                ' Row 0 is Alpha, which has an open bill, so the delete is refused and the record
                ' keeps its name.
                Fire(Prog.Forms.custForm, "deletebut_Click")
                loadone("Snamedata.bw3", 0, 2, 10, custln)
                Assert.Equal("Alpha", Trim(custrec0.name0))
                Prog.Forms.custForm.custlist.SelectedIndices.Clear()
                SelectSupplier(1)
                Answer("OK")
                Fire(Prog.Forms.custForm, "deletebut_Click")
                loadone("Snamedata.bw3", 0, 3, 10, custln)
                ' Beta has no bills: its slot is blanked on delete.
                Assert.Equal("", Trim(custrec0.name0))
                Fire(Prog.Forms.custForm, "undeletebut_Click")
                loadone("Snamedata.bw3", 0, 3, 10, custln)
                ' Undelete puts back the supplier deleted last.
                Assert.Equal("Beta", Trim(custrec0.name0))
            End Sub)
    End Sub

    <Fact> Sub The_supplier_list_prints()
        Run(Sub()
                Supplier(2, "Alpha") : Supplier(3, "Beta")
                Start()
                Prog.Forms.custForm.Show()
                Dim pc As New Drawing.Printing.PreviewPrintController
                ' The controller is set before printing, so pages are counted instead of being
                ' sent to a printer.
                Prog.Forms.custForm.PrintDocument1.PrintController = pc
                Answer("No", "Printbut")
                Fire(Prog.Forms.custForm, "printlistbut_Click")
                Assert.Equal(1, pc.GetPreviewPageInfo().Length)
            End Sub)
    End Sub

    <Fact> Sub Reset_purchases_sets_every_balance_to_0()
        Run(Sub()
                ' A balance of 250 is saved in slot 2 before the start reads the suppliers.
                Supplier(2, "Alpha") : custrec0.pointBAL0 = "250" : saveone("Snamedata.bw3", 0, 2, 10, custln)
                Start()
                Prog.Forms.custForm.Show()
                Answer("OK")
                Fire(Prog.Forms.custForm, "ResetBut_Click")
                loadone("Snamedata.bw3", 0, 2, 10, custln)
                ' The reset sets every supplier's purchase balance to 0.
                Assert.Equal(0, Val(custrec0.pointBAL0))
            End Sub)
    End Sub

    ' ---- mail ----

    <Fact> Sub A_supplier_is_mailed_through_the_SMTP_host()
        Run(Sub()
                Using smtp As New Smtp()
                    ' The fourth argument is the supplier's e-mail address, which the mail is sent
                    ' to.
                    Supplier(2, "Alpha", , "alpha@example.com")
                    Start()
                    ' The SMTP host and port are given together in one "host:port" string.
                    pinSetup0.EmailSMTP0 = "127.0.0.1:" & smtp.Port : pinSetup0.EmailAdd0 = "me@example.com"
                    ' A small file under the company letterhead picture name, which the mail
                    ' embeds.
                    File.WriteAllBytes(Company("lheadpic-1.jpg"), {255, 216, 255, 217})
                    Prog.Forms.custForm.Show()
                    SelectSupplier(0)
                    Answer("EmailForm", Sub(f)
                                            Prog.Forms.EmailForm.MessageTxt.Text = "Hello Alpha"
                                            Prog.Forms.EmailForm.sendbut.PerformClick()
                                        End Sub)
                    Fire(Prog.Forms.custForm, "Emailbut_Click")
                    Dim got As String = smtp.Received()
                    ' The listener prints the recipients on a line of their own; AppendLine ends
                    ' it with the host's newline, a line feed on this host.
                    Assert.Contains("RCPT alpha@example.com" & vbLf, got)
                    Assert.Contains("Hello Alpha", got)
                    ' The letterhead picture is sent inline, referred to by the Content-ID pic1.
                    Assert.Contains("Content-ID: <pic1>", got, StringComparison.OrdinalIgnoreCase)
                End Using
            End Sub)
    End Sub

    ' ---- documents ----

    <Fact> Sub Documents_are_added_listed_and_removed_per_owner()
        Run(Sub()
                Start()
                Dim d = Prog.Forms.docmanform
                d.listNameLabel.Text = "For Alpha"
                File.WriteAllText(Path.Combine(Dir, "quote.txt"), "q")
                ' The first add of quote.txt returns 1. A second add of the same file returns 2
                ' and is copied as quote(1).txt, so the first copy is not overwritten.
                Assert.Equal(1, d.AddDocument(Path.Combine(Dir, "quote.txt"), "Quote"))
                Assert.Equal(2, d.AddDocument(Path.Combine(Dir, "quote.txt"), ""))
                Assert.True(File.Exists(Company("docman/quote(1).txt")))
                d.listNameLabel.Text = "For Beta"
                ' Documents belong to the owner named in the label: Beta sees none of Alpha's.
                d.LoadList()
                Assert.Equal(0, d.docList.Items.Count)
                d.listNameLabel.Text = "For Alpha"
                d.RemoveDocument(1)
                Assert.Equal(1, d.docList.Items.Count)
                ' Removing a document also deletes its copy in docman.
                Assert.False(File.Exists(Company("docman/quote.txt")))
                Assert.Equal(1, d.AddDocument(Path.Combine(Dir, "quote.txt"), "again"))
                ' The menu's documents have no owner.
                d.listNameLabel.Text = ""
                d.AddDocument(Path.Combine(Dir, "quote.txt"), "menu doc")
                Assert.Equal(1, d.docList.Items.Count)
            End Sub)
    End Sub

    ' ---- dialling ----

    <Fact> Sub Dialling_sends_the_modem_commands_to_the_port_file()
        Run(Sub()
                Answer("OK")
                ' On this host the port name is a plain file in the working folder, so the
                ' commands sent can be read back from it.
                DialComPort("COM1", "9600", "0299998888")
                Dim sent As String = File.ReadAllText(Path.Combine(Dir, "COM1"))
                Assert.Contains("0299998888", sent)
                ' The dialled number and the hang-up command ATH both go to the port.
                Assert.Contains("ATH", sent)
            End Sub)
    End Sub

    ' ---- bills: enter, change, pay, remittance ----

    Private Shared Sub AssertLabelsDraw(ByVal parent As Control)
        ' Checks every control on the form, going down through nested panels; the assertion
        ' message names the form and the label.
        For Each c As Control In parent.Controls
            ' Mono draws nothing in a label whose padding leaves no more than the font's height.
            If TypeOf c Is Label AndAlso Trim(c.Text) <> "" Then Assert.True(c.Height - c.Padding.Vertical > c.Font.Height, parent.FindForm().Name & "." & c.Name & " draws no text")
            AssertLabelsDraw(c)
        Next
    End Sub

    <Fact> Sub The_entry_labels_draw_and_the_ageing_limit_column_is_on_the_form()
        Run(Sub()
                Start()
                AssertLabelsDraw(Prog.Forms.inputform)
                AssertLabelsDraw(Prog.Forms.custInputForm)
                AssertLabelsDraw(Prog.Forms.credform)
                Dim c = Prog.Forms.credform
                ' Label41 sits inside agePanel, so its right edge on the form is the panel's Left
                ' plus its own Right.
                Assert.True(c.agePanel.Left + c.Label41.Right <= c.ClientSize.Width, "the Credit Limit heading is off the form")
            End Sub)
    End Sub

    <Fact> Sub A_two_digit_invoice_year_becomes_this_year()
        Run(Sub()
                Start()
                Prog.Forms.inputform.invyearbox.Text = "25"
                Fire(Prog.Forms.inputform, "invyearbox_Leave")
                ' Leaving the year box turns a two-digit year into this year's four digits; it
                ' does not put a century in front of the 25.
                Assert.Equal(CStr(Today.Year), Prog.Forms.inputform.invyearbox.Text)
            End Sub)
    End Sub

    <Fact> Sub A_new_bill_is_saved_and_added_to_the_balance()
        Run(Sub()
                Supplier(2, "Alpha")
                Start()
                Prog.Forms.custForm.Show()
                SelectSupplier(0)
                ' Selecting a supplier opens the category picker first, then the bill entry form;
                ' each is answered in that order.
                Answer("catform", Sub(f) Prog.Forms.catform.selectbut.PerformClick())
                Answer("inputform", Sub(f)
                                        Dim i = Prog.Forms.inputform
                                        ' The bill is 110 with 10 tax.
                                        i.invbox.Text = "X1" : i.amtbox.Text = "110" : i.taxbox.Text = "10"
                                        i.okbut.PerformClick()
                                    End Sub)
                Fire(Prog.Forms.custForm, "Selectbut_Click")
                loadone("credrec.led", 0, 1, 1, RCln)
                ' The new bill is record 1 of credrec.led.
                Assert.Equal("X1", Trim(temprec0.inv0))
                Assert.Equal(110D, CDec(Val(temprec0.RecTot0)))
                loadone("Snamedata.bw3", 0, 2, 10, custln)
                ' The bill is added to the supplier's balance, taking it from 0 to 110.
                Assert.Equal(110D, CDec(Val(custrec0.pointBAL0)))
            End Sub)
    End Sub

    <Fact> Sub Paying_a_bill_posts_it_to_the_ledger_and_rolls_a_yearly_repeat_one_year()
        Run(Sub()
                Supplier(2, "Alpha")
                ' A bill of 80, due two days ago, that repeats every 365 days.
                Bill(1, 2, 80, -2, , "365")
                Start()
                custrecnum = 2 : listtype = 1
                Prog.Forms.listForm.Show()
                Prog.Forms.listForm.Listall.Items(0).Focused = True : Prog.Forms.listForm.Listall.Items(0).Selected = True
                Answer("inputform", Sub(f) Prog.Forms.inputform.payoneBut.PerformClick())
                Fire(Prog.Forms.listForm, "PayBut_Click")
                Dim lg As String = File.ReadAllText(Ledger(Today))
                Assert.Equal(320, lg.Length)
                ' Paying posts one 320-byte record to this month's ledger file for supplier 2.
                Assert.Equal("00002", lg.Substring(266, 5))
                loadone("credrec.led", 0, 1, 1, RCln)
                Dim due As Date = Today.AddDays(-2)
                Assert.Equal(due.Year + 1, CInt(Val(temprec0.year0)))
                ' The repeat moves the bill on by one year and keeps its month.
                Assert.Equal(due.Month, CInt(Val(temprec0.mon0)))
                ' listtype 4 with a blank finddata lists the bills as the form does when it is
                ' shown.
                listtype = 4 : finddata = " "
                Fire(Prog.Forms.listForm, "listForm_VisibleChanged")
                Assert.Equal(2, tempENDI)
                ' The paid bill is kept, marked Paid, next to the rolled one, so the list holds
                ' two.
                Assert.Contains("Paid", {temp0(1).Age0, temp0(2).Age0})
            End Sub)
    End Sub

    <Fact> Sub Bills_of_a_linked_account_paid_together_post_the_paying_account()
        Run(Sub()
                Supplier(2, "Alpha") : Supplier(3, "Beta")
                ' Beta is linked to Alpha, slot 2, as the account that pays.
                custrec0.LINK0 = "2" : custrec0.ActToPay0 = "1"
                saveone("Snamedata.bw3", 0, 3, 10, custln)
                Bill(1, 2, 40, -2)
                Bill(2, 3, 30, -2)
                ' Beta's bill, record 2, carries the same link, so it is paid through supplier 2.
                temprec0.supplink0 = "2" : temprec0.SupPay0 = "1"
                saveone("credrec.led", 0, 2, 1, RCln)
                Start()
                custrecnum = 2 : listtype = 2
                Prog.Forms.listForm.Show()
                For i As Integer = 0 To 1
                    Prog.Forms.listForm.Listall.Items(i).Selected = True
                    ' Both rows are selected, and the focus goes to the row of supplier 2's bill.
                    Prog.Forms.listForm.Listall.Items(i).Focused = (Val(temp0(i + 1).supplier0) = 2)
                Next
                Answer("inputform", Sub(f) Prog.Forms.inputform.Paybut.PerformClick())
                Fire(Prog.Forms.listForm, "PayBut_Click")
                Dim lg As String = File.ReadAllText(Ledger(Today))
                Assert.Equal(640, lg.Length)
                Assert.Equal("00002", lg.Substring(266, 5))
                ' Two 320-byte records, at offsets 0 and 320; both name supplier 2, the paying
                ' account, even though one bill is Beta's.
                Assert.Equal("00002", lg.Substring(320 + 266, 5))
            End Sub)
    End Sub

    <Fact> Sub A_remittance_prints_on_payment()
        Run(Sub()
                Supplier(2, "Alpha")
                Bill(1, 2, 80, -2)
                Start()
                custrecnum = 2 : listtype = 1
                Prog.Forms.listForm.Show()
                Prog.Forms.listForm.Listall.Items(0).Focused = True : Prog.Forms.listForm.Listall.Items(0).Selected = True
                Dim pc As New Drawing.Printing.PreviewPrintController
                Prog.Forms.listForm.PrintDocument1.PrintController = pc
                Answer("inputform", Sub(f)
                                        ' The print tick makes a payment print a remittance; the
                                        ' print preview that follows is answered Printbut, then
                                        ' PExitbut.
                                        Prog.Forms.inputform.printCk.Checked = True
                                        Prog.Forms.inputform.payoneBut.PerformClick()
                                    End Sub)
                Answer("Printbut", "PExitbut")
                Fire(Prog.Forms.listForm, "PayBut_Click")
                ' doctype goes back to 0 after the remittance, and the remittance fits on one
                ' page.
                Assert.Equal(0, doctype)
                Assert.Equal(1, pc.GetPreviewPageInfo().Length)
            End Sub)
    End Sub

    <Fact> Sub A_changed_bill_is_saved_with_its_new_amount_and_balance()
        Run(Sub()
                ' The balance starts at 80, matching the one bill, so the change has to replace
                ' the old amount, not add to it.
                Supplier(2, "Alpha") : custrec0.pointBAL0 = "80" : saveone("Snamedata.bw3", 0, 2, 10, custln)
                Bill(1, 2, 80, -2)
                Start()
                custrecnum = 2 : listtype = 1
                Prog.Forms.listForm.Show()
                Prog.Forms.listForm.Listall.Items(0).Focused = True : Prog.Forms.listForm.Listall.Items(0).Selected = True
                Answer("inputform", Sub(f)
                                        Prog.Forms.inputform.amtbox.Text = "100" : Prog.Forms.inputform.taxbox.Text = "9.09"
                                        Prog.Forms.inputform.okbut.PerformClick()
                                    End Sub)
                Fire(Prog.Forms.listForm, "changebut_Click")
                loadone("credrec.led", 0, 1, 1, RCln)
                Assert.Equal(100D, CDec(Val(temprec0.RecTot0)))
                loadone("Snamedata.bw3", 0, 2, 10, custln)
                ' The balance follows the changed amount, 80 to 100, instead of gaining both
                ' amounts.
                Assert.Equal(100D, CDec(Val(custrec0.pointBAL0)))
            End Sub)
    End Sub

    <Fact> Sub A_changed_supplier_is_saved_and_audited()
        Run(Sub()
                Supplier(2, "Alpha")
                Start()
                Prog.Forms.custForm.Show()
                SelectSupplier(0)
                Answer("custInputForm", Sub(f)
                                            Prog.Forms.custInputForm.namebox.Text = "Alpha Two"
                                            Prog.Forms.custInputForm.okbut.PerformClick()
                                        End Sub)
                Fire(Prog.Forms.custForm, "changebut_Click")
                loadone("Snamedata.bw3", 0, 2, 10, custln)
                Assert.Equal("Alpha Two", Trim(custrec0.name0))
                ' The change writes a " - Change " line to the year's C.aud audit file.
                Assert.Contains(" - Change ", File.ReadAllText(Company(Today.Year & "C.aud")))
            End Sub)
    End Sub

    <Fact> Sub The_bill_list_exports_as_PDF_and_a_remittance_mails_with_its_PDF()
        Run(Sub()
                Using smtp As New Smtp()
                    Supplier(2, "Alpha", , "alpha@example.com")
                    Bill(1, 2, 80, -2)
                    Start()
                    pinSetup0.EmailSMTP0 = "127.0.0.1:" & smtp.Port : pinSetup0.EmailAdd0 = "me@example.com"
                    custrecnum = 2 : listtype = 1
                    Prog.Forms.listForm.Show()
                    Answer("Exportbut", "pdfbut")
                    doctype = 4
                    Prog.Forms.listForm.printtype()
                    ' doctype 4 exported as PDF goes to documents/BWlist4.PDF and must not be
                    ' empty.
                    Assert.True(New FileInfo(Company("documents/BWlist4.PDF")).Length > 0)
                    ' The export sets emailCleantag to 1.
                    Assert.Equal(1, emailCleantag)
                    Prog.Forms.listForm.Listall.Items(0).Focused = True : Prog.Forms.listForm.Listall.Items(0).Selected = True
                    Answer("inputform", Sub(f)
                                            Prog.Forms.inputform.printCk.Checked = True
                                            Prog.Forms.inputform.payoneBut.PerformClick()
                                        End Sub)
                    Answer("emailbut")
                    Answer("EmailForm", Sub(f) Prog.Forms.EmailForm.sendbut.PerformClick())
                    Fire(Prog.Forms.listForm, "PayBut_Click")
                    Dim got As String = smtp.Received()
                    Assert.Contains("RCPT alpha@example.com" & vbLf, got)
                    ' The mailed remittance is attached as Remit-<remittance number>.PDF.
                    Assert.Contains("Remit-" & Trim(remitNum) & ".PDF", got)
                    Assert.Contains("Remittance", got)
                End Using
            End Sub)
    End Sub

    <Fact> Sub A_second_ABA_payment_on_the_same_reel_counts_its_records_once()
        Run(Sub()
                Start()
                ' An empty reel number; the reel file asserted below is named r1.
                bank0(1) = New bank With {.bankname0 = "Bank", .bankcode0 = "CBA", .bankuserNo0 = "123", .bankBSB0 = "062-000", .bankactnum0 = "1234567", .bankreelNo0 = ""}
                custbank0 = New cbank With {.BsbAcct0 = "123-45611112222", .CustBankActName0 = "Alpha"}
                banknum = 1 : recnum = 1
                Prog.Forms.inputform.amtbox.Text = "10"
                Dim aba As Reflection.MethodInfo = GetType(inputform).GetMethod("abaMakeFile2", BindingFlags.Instance Or BindingFlags.NonPublic)
                Answer("OK")
                aba.Invoke(Prog.Forms.inputform, Nothing)
                ' A second payment on the same reel adds to the file the first call made.
                aba.Invoke(Prog.Forms.inputform, Nothing)
                Dim lines() As String = File.ReadAllLines(Company("ABA/BANK1r1.ABA"))
                ' Two payments leave 5 lines, every one exactly 120 characters.
                Assert.Equal(5, lines.Length)
                Assert.All(lines, Sub(l) Assert.Equal(120, l.Length))
                ' The last line's six characters from offset 74 must read 000003, the three lines
                ' between the first and the last. So the second call counts the first call's
                ' records once, not twice.
                Assert.Equal("000003", lines(4).Substring(74, 6))
            End Sub)
    End Sub

    <Fact> Sub An_ABA_file_of_another_layout_is_left_as_it_was()
        Run(Sub()
                Start()
                ' Reel 1 with a 9-digit account, and newABA(1) = 1.
                bank0(1) = New bank With {.bankname0 = "Bank", .bankcode0 = "CBA", .bankuserNo0 = "123", .bankBSB0 = "062-000", .bankactnum0 = "123456789", .bankreelNo0 = "1"}
                custbank0 = New cbank With {.BsbAcct0 = "123-45611112222", .CustBankActName0 = "Alpha"}
                banknum = 1 : recnum = 1 : newABA(1) = 1
                Prog.Forms.inputform.amtbox.Text = "10"
                Directory.CreateDirectory(Company("ABA"))
                ' A reel file holding only a type 0 line, not laid out as these makers write.
                File.WriteAllText(Company("ABA/BANK1r1.ABA"), "0".PadRight(120) & vbCrLf)
                For Each maker As String In {"abaMakeFile1", "abaMakeFile2"}
                    Dim aba As Reflection.MethodInfo = GetType(inputform).GetMethod(maker, BindingFlags.Instance Or BindingFlags.NonPublic)
                    Assert.ThrowsAny(Of Exception)(Sub() aba.Invoke(Prog.Forms.inputform, Nothing))
                    ' Each maker throws, and the file is left byte for byte as it was.
                    Assert.Equal("0".PadRight(120) & vbCrLf, File.ReadAllText(Company("ABA/BANK1r1.ABA")))
                Next
            End Sub)
    End Sub

    <Fact> Sub A_payment_whose_ABA_file_cannot_be_built_stops_with_a_message()
        Run(Sub()
                Supplier(2, "Alpha") : Bill(1, 2, 80, -2) : Bill(2, 2, 20, -2)
                bank0(1) = New bank With {.bankname0 = "Bank", .bankcode0 = "CBA", .bankuserNo0 = "123", .bankBSB0 = "062-000", .bankactnum0 = "123456789", .bankreelNo0 = "1"}
                ' Fills bank.fil from slot 40 down to 1 before the start reads it.
                For n As Integer = 40 To 1 Step -1 : saveone("bank.fil", 40, n, 8, bkln) : Next
                newABA(1) = 1
                Directory.CreateDirectory(Company("ABA"))
                File.WriteAllText(Company("ABA/BANK1r1.ABA"), "0".PadRight(120) & vbCrLf)
                Start()
                custrecnum = 2 : listtype = 1
                Dim l = Prog.Forms.listForm
                l.Show()
                For Each way As String In {"Paybut", "payoneBut"}
                    l.Listall.SelectedIndices.Clear()
                    l.Listall.Items(0).Selected = True : l.Listall.Items(0).Focused = True
                    ' The Paybut run pays both selected bills; the payoneBut run pays only the
                    ' focused one.
                    If way = "Paybut" Then l.Listall.Items(1).Selected = True
                    Answer("inputform", Sub(f)
                                            Dim i = Prog.Forms.inputform
                                            i.cqhbox.Text = "DDEPOSIT" : i.bsbNoBox.Text = "123-456" : i.acctBox.Text = "11112222" : i.bsbnameBox.Text = "Alpha"
                                            i.ABAck.Checked = True
                                            CType(i.Controls.Find(way, True)(0), Button).PerformClick()
                                            i.exitinbut.PerformClick()
                                        End Sub)
                    Answer("OK")
                    Fire(l, "PayBut_Click")
                    ' When the ABA file cannot be built, no ledger posting is made, whichever pay
                    ' button was used.
                    Assert.False(File.Exists(Ledger(Today)))
                Next
                loadone("credrec.led", 0, 1, 1, RCln)
                ' The first bill is unchanged, still 80 and unpaid.
                Assert.Equal(80D, CDec(Val(temprec0.RecTot0)))
            End Sub)
    End Sub

    <Fact> Sub A_renamed_category_is_saved_in_catnames()
        Run(Sub()
                Start()
                Dim c = Prog.Forms.catform
                ' CredNew = 1 sets the flag the category form is opened with here.
                CredNew = 1
                Answer("catform", Sub(f)
                                      c.catlist.Items(0).Focused = True : c.catlist.Items(0).Selected = True
                                      Fire(c, "changebut_Click")
                                      c.catnamebox.Text = "Stationery"
                                      Fire(c, "chokbut_Click")
                                      Fire(c, "exitBut_Click")
                                  End Sub)
                c.ShowDialog()
                ' In catnames.fil the first category's name is the 25 characters from offset 3.
                Assert.Equal("Stationery", File.ReadAllText(Company("catnames.fil")).Substring(3, 25).Trim())
            End Sub)
    End Sub

    <Fact> Sub The_category_wizard_builds_the_BAS_codes_and_the_sort_flag_goes_to_both_settings_files()
        Run(Sub()
                Start()
                Dim c = Prog.Forms.catform
                CredNew = 1
                Answer("catform", Sub(f)
                                      c.catlist.Items(0).Focused = True : c.catlist.Items(0).Selected = True
                                      Fire(c, "changebut_Click")
                                      c.wizzck.Checked = True : Fire(c, "wizzck_Click")
                                      Assert.True(c.wizPanel.Visible)
                                      ' The wizard options chosen here are dot3 and the basck5
                                      ' tick.
                                      c.dot3.Checked = True : Fire(c, "dot3_Click")
                                      c.basck5.Checked = True
                                      Fire(c, "Buildbut_Click")
                                      Fire(c, "chokbut_Click")
                                      c.catsortCk.Checked = True : Fire(c, "catsortCk_Click")
                                      Fire(c, "exitBut_Click")
                                  End Sub)
                c.ShowDialog()
                loadone("catnames.fil", 150, 1, 3, catln)
                ' These choices give group 3 with the codes G10, G14 and G15.
                Assert.Equal("3 G10 G14 G15", CATREC0.catgroup0 & " " & Trim(CATREC0.Field10) & " " & Trim(CATREC0.Field20) & " " & Trim(CATREC0.Field30))
                For Each fn As String In {"pinSetup1.fil", "pinSetup.fil"}
                    ' catsort0 is cleared before each load, so the "1" can only come from that
                    ' file.
                    pinSetup0.catsort0 = ""
                    loadone(fn, 0, 1, 26, pinsetupln)
                    Assert.Equal("1", pinSetup0.catsort0)
                Next
            End Sub)
    End Sub

    <Fact> Sub The_find_panel_searches_the_ticked_fields_and_the_recent_combo_keeps_picked_suppliers()
        Run(Sub()
                Supplier(2, "Alpha") : Supplier(3, "Beta", email:="beta@example.com")
                Start()
                Dim cf = Prog.Forms.custForm
                cf.Show()
                Fire(cf, "findBut_Click")
                ' The find settings: name off, e-mail on, saved before the find runs.
                cf.NameCk.Checked = False : cf.EmailCk.Checked = True
                Fire(cf, "findsavebut_Click")
                cf.findTextBox.Text = "beta@"
                Fire(cf, "findOkBut_Click")
                ' Only Beta's address holds "beta@".
                Assert.Equal("Beta", Trim(custtemparay0(1).name0))
                Assert.Equal(1, custtempendi)
                CompSetup0.findemail0 = "" : loadone("CrdSetup1.fil", 0, 1, 7, compsetupln)
                ' The e-mail tick is saved in CrdSetup1.fil.
                Assert.Equal("1", CompSetup0.findemail0)
                custrecnum = 3 : loadone("Snamedata.bw3", 0, 3, 10, custln)
                ' Adds the loaded supplier, slot 3, to the recent list.
                cf.RecentListAadd()
                custrecnum = 0
                cf.recentList.SelectedIndex = 0
                ' Picking the recent entry makes supplier 3 current and sets CUSTfindList to 0.
                Assert.Equal(3, custrecnum)
                Assert.Equal(0, CUSTfindList)
                ' The recent list is saved as lines starting "00003 - Beta".
                Assert.StartsWith("00003 - Beta", File.ReadAllText(Company("recentSupp1.bw1")))
            End Sub)
    End Sub

    <Fact> Sub A_staff_user_gets_a_new_PIN_a_new_name_and_email()
        Run(Sub()
                Start()
                User0(1).userNum0 = "01" : User0(1).username0 = "Kim" : User0(1).userpin0 = "4321"
                saveNoPath(memoPath & "UserName6.fil", 0, 1, 4, Userln)
                Dim d = Prog.Forms.Dialog1
                ' The PIN form is answered once per question, with the PIN passed in.
                Dim pin = Sub(p As String) Answer("PasswordForm", Sub(f)
                                                                      Prog.Forms.PasswordForm.PasswordBox.Text = p
                                                                      Prog.Forms.PasswordForm.OK_Button.PerformClick()
                                                                  End Sub)
                Answer("Exit_Button")
                Answer("Dialog1", Sub(f)
                                      Fire(d, "chgStaffPinBut_Click")
                                      d.userpinBox.Text = "5555"
                                      Fire(d, "chgStaffPinBut_Click")
                                      Fire(d, "UserChangeBut_Click")
                                      Fire(d, "staffOKBut_Click")
                                  End Sub)
                ' The old PIN 4321 unlocks the change; the two text boxes that follow take the new
                ' name and the e-mail address.
                pin("4321")
                For Each typed As String In {"kimberly", "kim@example.com"}
                    Answer("", Sub(f)
                                               f.Controls.OfType(Of TextBox)().First().Text = typed
                                               Click(f, "OK")
                                           End Sub)
                Next
                ' The new PIN 5555 is asked for again before the change is accepted.
                pin("5555")
                d.ShowDialog()
                Assert.Equal(DialogResult.OK, d.DialogResult)
                User0(1) = Nothing : loadNoPath(memoPath & "UserName6.fil", 0, 1, 4, Userln)
                ' The comparison ignores case, so only the values are checked, not their capitals.
                Assert.Equal("5555 Kimberly Kim@example.com", Trim(User0(1).userpin0) & " " & Trim(User0(1).username0) & " " & Trim(User0(1).userEmail0), ignoreCase:=True)
            End Sub)
    End Sub

    ' ---- rules ----

    <Fact> Sub A_ledger_record_keeps_320_bytes_with_accented_names()
        Run(Sub()
                Start()
                LEDrec0 = New LedReccord With {.cat0 = "001", .mon0 = "03", .year0 = "2026", .nam0 = "Café Müller"}
                FindEmptyLedRec("03-2026.LG3", 0, 0, lgln)
                ' Two empty records are written; é and ü each take two bytes in UTF-8, yet the
                ' file must grow by exactly 320 bytes per record.
                FindEmptyLedRec("03-2026.LG3", 0, 0, lgln)
                Assert.Equal(640L, New FileInfo(Company("03-2026.LG3")).Length)
            End Sub)
    End Sub

    <Fact> Sub Mail_to_nobody_but_Cc_goes_as_Bcc_and_failures_are_reported()
        Run(Sub()
                Using smtp As New Smtp()
                    Dim m = Prog.Forms.EmailForm
                    pinSetup0.port0 = ""
                    ' A blank To with a Cc list holding a blank entry and a duplicate: the mail
                    ' still goes out.
                    Assert.Equal(EmailForm.EmailModError.None, m.SendSMTPEmail("127.0.0.1:" & smtp.Port, "body", "", "me@example.com", " ", "a@example.com, ,b@example.com,a@example.com", "Bulk", Nothing))
                    Dim got As String = smtp.Received()
                    ' The recipients come out as a and b, once each, and no Cc header is written,
                    ' so the Cc addresses travel as Bcc.
                    Assert.Contains("RCPT a@example.com,b@example.com" & vbLf, got)
                    Assert.DoesNotContain("Cc:", got)
                End Using
                mailSent = False
                ' A missing attachment gives AttachmentMissing and still leaves mailSent set.
                Assert.Equal(EmailForm.EmailModError.AttachmentMissing, Prog.Forms.EmailForm.SendSMTPEmail("127.0.0.1:1", "b", "", "me@example.com", "x@example.com", "", "s", {"nofile.pdf"}))
                Assert.True(mailSent)
                Assert.Equal(EmailForm.EmailModError.SendFailed, Prog.Forms.EmailForm.SendSMTPEmail("127.0.0.1:1", "b", "", "me@example.com", "x@example.com", "", "s", Nothing))
                ' Port 1 has no listener, so the send fails; the message in Rub names the host
                ' without the port.
                Assert.StartsWith("email settings (127.0.0.1): ", Rub)
                ' With neither a To nor a Cc address the send returns NoRecipient.
                Assert.Equal(EmailForm.EmailModError.NoRecipient, Prog.Forms.EmailForm.SendSMTPEmail("127.0.0.1:1", "b", "", "me@example.com", "", "", "s", Nothing))
            End Sub)
    End Sub

    <Fact> Sub Contacts_are_edited_in_place_slot_by_slot()
        Run(Sub()
                ReDim contactaray0.cLine0(4)
                conpos = 2
                Dim c = Prog.Forms.contactform
                c.cindex = 1
                Answer("contactform", Sub(f)
                                          c.nameBox.Text = "Jo"
                                          ' Moving to slot 3 commits the name typed into slot 1
                                          ' first.
                                          c.slotList.SelectedIndex = 3
                                          c.nameBox.Text = "Sam" : c.invoiceCk.Checked = True
                                          c.exitbut.PerformClick()
                                      End Sub)
                c.ShowDialog()
                Assert.Equal("Jo", Trim(contactaray0.cLine0(1).contactname0))
                Assert.Equal("Sam", Trim(contactaray0.cLine0(3).contactname0))
                ' The invoice tick is stored as ctype0 = "1".
                Assert.Equal("1", contactaray0.cLine0(3).ctype0)
                ' cindex follows the slot picked last.
                Assert.Equal(3, c.cindex)
            End Sub)
    End Sub

    <Fact> Sub A_memo_goes_to_the_first_free_record_of_the_users_memo_file()
        Run(Sub()
                memoPath = Dir & "/company1/"
                User0(1).username0 = " " : User0(2).userNum0 = "2" : User0(2).username0 = "Kim" : User0(2).userEmail0 = "kim@example.com"
                saveNoPath(memoPath & "UserName6.fil", 0, 1, 4, Userln)
                saveNoPath(memoPath & "UserName6.fil", 0, 2, 4, Userln)
                ' The sending user is 3; the two characters from offset 20 below read 03 from this
                ' setting.
                pinSetup0.user0 = "3"
                Dim m = Prog.Forms.MemoNewForm
                Answer("MemoNewForm", Sub(f)
                                          m.typeCombo.SelectedIndex = 0 : m.urgentCombo.SelectedIndex = 1
                                          m.memoBox.Text = "Call Alpha" : m.AccountBox.Text = "2"
                                          m.sendbut.PerformClick()
                                      End Sub)
                m.ShowDialog()
                Dim f2 As String = File.ReadAllText(Company("memo-2.fil"))
                ' The memo file holds exactly one record of memoLn characters.
                Assert.Equal(memoLn, f2.Length)
                ' The first character of the memo record must be "1".
                Assert.Equal("1", f2.Substring(0, 1))
                Assert.Contains("Call Alpha", f2)
                Assert.Contains("kim@example.com", f2)
                Assert.Equal("03", f2.Substring(20, 2))
            End Sub)
    End Sub

    ' ---- PIN box, user number, contractor save and report, sub-find, shared sort flag ----

    <Fact> Sub An_empty_PIN_box_does_not_open_an_area_while_no_master_PIN_is_set()
        Run(Sub()
                ' The master PIN is four spaces, so a blank entry cannot match it either.
                pinSetup0.pinCredit0 = "1234" : pinSetup0.pinMaster0 = Space(4)
                saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                Dim p = Prog.Forms.PasswordForm
                password = 8
                p.Show()
                p.PasswordBox.Text = ""
                p.OK_Button.PerformClick()
                ' An empty entry leaves password at 0, which opens no area.
                Assert.Equal(0, password)
            End Sub)
    End Sub

    <Fact> Sub A_user_number_past_the_list_selects_no_user_and_does_not_fail()
        Run(Sub()
                Start()
                Dim d = Prog.Forms.Dialog1
                ' With no users the load and the Enter both say "No Name selected".
                Answer("OK", "OK")
                d.Show()
                ' User 60 is past the end of the list.
                d.userBox.Text = "60"
                Fire(d, "userBox_Leave")
                Fire(d, "userBox_KeyDown", New KeyEventArgs(Keys.Enter))
                ' The user combo falls back to index 0 instead of failing.
                Assert.Equal(0, d.salesCombo.SelectedIndex)
            End Sub)
    End Sub

    <Fact> Sub An_abort_after_a_refused_contractor_save_keeps_the_supplier_as_it_was()
        Run(Sub()
                Supplier(2, "Alpha")
                Start()
                Prog.Forms.custForm.Show()
                SelectSupplier(0)
                Dim ci = Prog.Forms.custInputForm
                Answer("custInputForm", Sub(f)
                                            ci.namebox.Text = "Alpha Two" : ci.Contactbox.Text = "Jo" : ci.taxbox.Text = "12345678901"
                                            ci.Addressbox1.Text = "1 Main St" : ci.citybox1.Text = "Sydney NSW" : ci.Pcodebox1.Text = "2000"
                                            ci.optContr.Checked = True
                                            ' The city is cut back to one with no state, after the
                                            ' contractor option is ticked, so the save is refused.
                                            ci.citybox1.Text = "Sydney"
                                            ci.okbut.PerformClick()
                                        End Sub)
                Answer("OK")
                Answer("custInputForm", Sub(f) Fire(ci, "texitbut_Click"))
                Answer("Yes")
                ' After the refusal the input form is left, and its question is answered Yes.
                Fire(Prog.Forms.custForm, "changebut_Click")
                loadone("Snamedata.bw3", 0, 2, 10, custln)
                ' The name typed before the refused save is not kept.
                Assert.Equal("Alpha", Trim(custrec0.name0))
            End Sub)
    End Sub

    <Fact> Sub A_sub_find_keeps_the_first_supplier_of_the_results()
        Run(Sub()
                Supplier(2, "Alpha") : Supplier(3, "Beta") : Supplier(4, "Alfred")
                Start()
                Dim cf = Prog.Forms.custForm
                cf.Show()
                cf.findLetBox.Text = "A"
                Fire(cf, "findOkBut_Click")
                ' The letter A matches Alpha and Alfred, so two results.
                Assert.Equal(2, custtempendi)
                Fire(cf, "SubFindBut_Click")
                ' The sub-find keeps the two results it starts from instead of emptying the list.
                Assert.Equal(2, custtempendi)
                Fire(cf, "exitbut_Click")
            End Sub)
    End Sub

    <Fact> Sub The_sort_flag_keeps_the_other_settings_of_the_shared_file()
        Run(Sub()
                pinSetup0.EmailAdd0 = "shared@example.com"
                ' The shared file gets an e-mail address, then the in-memory copy is emptied, so
                ' the address can only come back from disk.
                saveone("pinSetup.fil", 0, 1, 26, pinsetupln)
                pinSetup0 = New pinSetup
                Start()
                Dim c = Prog.Forms.catform
                CredNew = 1
                Answer("catform", Sub(f)
                                      c.catsortCk.Checked = True : Fire(c, "catsortCk_Click")
                                      Fire(c, "exitBut_Click")
                                  End Sub)
                c.ShowDialog()
                loadone("pinSetup.fil", 0, 1, 26, pinsetupln)
                ' Writing the sort flag keeps the address already in the shared file.
                Assert.Equal("1 shared@example.com", pinSetup0.catsort0 & " " & Trim(pinSetup0.EmailAdd0))
            End Sub)
    End Sub

    <Fact> Sub The_contractor_report_takes_no_state_from_a_city_merely_ending_in_nt()
        Run(Sub()
                Supplier(2, "Builder")
                custrec0.employtag0 = "C" : custrec0.taxnum0 = "12 345 678 901" : custrec0.pointBAL0 = "500"
                ' Kent ends in "nt", the same letters as a state code.
                custrec0.add0 = "1 Main St" : custrec0.city0 = "Kent" : custrec0.post0 = "2000"
                saveone("Snamedata.bw3", 0, 2, 10, custln)
                Start()
                Dim c = Prog.Forms.credform
                Fire(c, "Button1_Click")
                c.yearCombo.Text = "2026" : reportyear = "2026"
                c.companybox.Text = "Test Co" : c.ABNBox.Text = "98765432109" : c.AddBox.Text = "2 High St"
                c.CityBox.Text = "Perth" : c.stateBox.Text = "WA" : c.pcodeBox.Text = "6000" : c.contactBox.Text = "Jo"
                c.phBox.Text = "0899999999"
                Answer("OK")
                Fire(c, "contractorOKBut_Click")
                Dim lines() As String = File.ReadAllLines(Company("ATO-contractors/2026/TPAR.C01"))
                ' The city must stay whole in its field: KENT, 23 spaces, then WA, with no state
                ' split off the end of the name.
                Assert.Contains(lines, Function(l) l.ToUpper().Contains("KENT" & Space(23) & "WA "))
            End Sub)
    End Sub
End Class

''' <summary>A local SMTP listener (aiosmtpd) that prints each mail's recipients and content.</summary>
Friend Class Smtp
    Implements IDisposable
    ''' <summary>
    ''' A port picked from 20000 to 39999; Next excludes its upper bound.
    ''' </summary>
    Public ReadOnly Port As Integer = New Random().Next(20000, 40000)
    Private ReadOnly p As Process
    Private ReadOnly got As New Text.StringBuilder

    Sub New()
        Dim script As String = Path.Combine(Path.GetTempPath(), "smtp-listener.py")
        ' The listener prints an RCPT line of comma-joined recipients, then the mail content, then
        ' an END MESSAGE marker, flushing the output. It stays up for 600 seconds, then exits.
        File.WriteAllText(script, String.Join(vbLf, {"import sys, time", "from aiosmtpd.controller import Controller", "class H:",
            "    async def handle_DATA(self, server, session, env):",
            "        print('RCPT ' + ','.join(env.rcpt_tos)); print(env.content.decode('utf8', 'replace')); print('END MESSAGE', flush=True)",
            "        return '250 OK'", "c = Controller(H(), hostname='127.0.0.1', port=int(sys.argv[1])); c.start(); time.sleep(600)"}))
        ' Output is redirected so the test can read what the listener prints.
        Dim info As New ProcessStartInfo("/usr/bin/python3", script & " " & Port) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p = Process.Start(info)
        AddHandler p.OutputDataReceived, Sub(s, e)
                                              ' Output lines arrive on another thread, so
                                              ' appending and reading both lock the builder.
                                              SyncLock got
                                                  got.AppendLine(e.Data)
                                              End SyncLock
                                          End Sub
        p.BeginOutputReadLine()
        ' Gives the listener time to bind its port before a test connects.
        Threading.Thread.Sleep(1500)
    End Sub

    Function Received() As String
        ' Polls for up to 6 seconds, 30 times 200 ms, until a whole mail has been printed.
        For n As Integer = 1 To 30
            SyncLock got
                If got.ToString().Contains("END MESSAGE") Then Return got.ToString()
            End SyncLock
            Threading.Thread.Sleep(200)
        Next
        ' On timeout it returns whatever has arrived, so the test's Contains checks fail, not this
        ' call.
        Return got.ToString()
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        ' Stops the listener when the test ends, if it has not already exited.
        If Not p.HasExited Then p.Kill()
    End Sub
End Class
