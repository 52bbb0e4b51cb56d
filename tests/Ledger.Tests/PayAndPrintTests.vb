Imports Prog = My.MyProject
Imports System.Globalization
Imports System.Threading

''' <summary>
''' The jobs on highlighted transactions (print one, collate, un-pay, bulk deposit, invoice view)
''' and the region check at the start.
''' </summary>
Public Class PayAndPrintTests

    ''' <summary>
    ''' Starts the program, opens the full transaction list through abkform's all button, then
    ''' selects each given zero-based row; the focused item is the first index given, so at least
    ''' one row must be passed or rows(0) throws.
    ''' </summary>
    Private Function ListAll(ParamArray rows() As Integer) As Ledger.listForm
        Start()
        Fire(Prog.Forms.abkform, "allbut_Click")
        Dim lf = Prog.Forms.listForm
        For Each r In rows : lf.Listall.Items(r).Selected = True : Next
        lf.Listall.Items(rows(0)).Focused = True
        Return lf
    End Function

    ''' <summary>Invoice A5 of account 3, paid in full, written with the program's invoice writer.</summary>
    Private Sub Invoice5()
        ' Gives the invoice's bottom lines array twenty slots, indexes 0 to 19, before saveInvoice
        ' writes it.
        ReDim invView.IvBot10.line0(19)
        custrec0 = New cust With {.pointYN0 = "0", .locktag0 = "0"}
        saveone("Anamedata.bw3", 0, 3, 9, custln)
        ' An invoice top for account 00003, record 5, status P and total 40.00; the un-pay test
        ' expects Stat0 to become N after RetINVBut_Click.
        invView.ivtoprec0 = New InvTop With {.Actnum0 = "00003", .recordnum0 = "5", .Stat0 = "P", .invTotal0 = "40.00", .PartPaid0 = "0", .locktag0 = "0", .Page2recnum0 = "0"}
        invView.ivlist0(1).partname0 = Format(40D, "c") & " Part Paid on " & Today.ToString("dd-MM-yyyy") & " by CASH"
        invView.saveInvoice("A", 5)
        Trans(1, Today, 101, "Buyer", 40D)
        ' Trans leaves its record in temprec0, so these fields are added to that record and record
        ' 1 is written again, linking the income to invoice A5 of account 00003.
        temprec0.inv0 = "A5" : temprec0.AcctSuppNum0 = "00003" : temprec0.bulkdep0 = " "
        saveone(Month0() & ".LG3", 0, 1, 1, RCln)
    End Sub

    ' ---- print one transaction ----

    <Fact> Sub Print_one_transaction_gives_a_page()
        Run(Sub()
                Trans(1, Today, 1, "Paper", 12.5D)
                Dim lf = ListAll(0)
                Fire(lf, "changebut_Click")
                ' A PreviewPrintController keeps the printed pages in memory instead of sending
                ' them to a printer, so GetPreviewPageInfo can count them.
                Dim pc As New Drawing.Printing.PreviewPrintController
                lf.PrintDocument1.PrintController = pc
                ' The answer is queued before the click because the input form's print box is
                ' modal and blocks until the timer presses Printbut.
                Answer("Printbut")
                Fire(Prog.Forms.inputform, "printBut_Click")
                Assert.Equal(1, pc.GetPreviewPageInfo().Length)
                ' Printing must leave record 1 unlocked, with locktag0 back at "0".
                Assert.Equal("0", Rec(Today, 1).locktag0)
            End Sub)
    End Sub

    ' ---- collate ----

    <Fact> Sub Collate_joins_the_bills_to_one_payment()
        Run(Sub()
                Trans(1, Today, 1, "Bill A", 10D)
                Trans(2, Today, 1, "Bill B", 20.5D)
                Dim lf = ListAll(0, 1)
                ' Queued first because collateBut_Click opens the input form modally and returns
                ' only after okdoneBut_Click closes it.
                Answer("inputform", Sub(f) Fire(f, "okdoneBut_Click"))
                Fire(lf, "collateBut_Click")
                ' The collated total is written as record 3, after the two bills: 10 + 20.5 =
                ' 30.5, marked COLLATED, and each bill gets pay1tag0 "2" and the total's record
                ' number.
                Dim total = Rec(Today, 3)
                Assert.Equal(30.5D, CDec(Val(total.RecTot0)))
                Assert.Equal("COLLATED", Trim(total.chk0))
                For n = 1 To 2
                    Assert.Equal("2", Rec(Today, n).pay1tag0)
                    Assert.Equal(total.colltotrecnum0, Rec(Today, n).colltotrecnum0)
                Next
            End Sub)
    End Sub

    <Fact> Sub Collate_after_a_change_opens_the_input_form_enabled()
        Run(Sub()
                Trans(1, Today, 1, "Bill A", 10D)
                Trans(2, Today, 1, "Bill B", 20.5D)
                Dim lf = ListAll(0)
                Fire(lf, "changebut_Click")
                Fire(Prog.Forms.inputform, "exitinbut_Click")
                ' Both rows are selected again, with row 0 focused, so the collate runs on the two
                ' bills after the change form has been opened and closed.
                lf.Listall.Items(0).Selected = True : lf.Listall.Items(1).Selected = True : lf.Listall.Items(0).Focused = True
                Dim enabled As Boolean
                Answer("inputform", Sub(f)
                                        ' Read inside the callback, while the input form is open,
                                        ' because the test asserts on this value after the form
                                        ' has closed.
                                        enabled = f.Enabled
                                        Fire(f, "okdoneBut_Click")
                                    End Sub)
                Fire(lf, "collateBut_Click")
                Assert.True(enabled)
            End Sub)
    End Sub

    <Fact> Sub Collate_below_zero_offers_transfer_or_delete_and_delete_clears_the_bills()
        Run(Sub()
                ' 10 plus a credit of -30 gives -20, a collated total below zero.
                Trans(1, Today, 1, "Bill A", 10D)
                Trans(2, Today, 1, "Credit", -30D)
                Dim lf = ListAll(0, 1)
                Dim shown As Boolean
                Answer("inputform", Sub(f)
                                        ' Records whether the transfer-or-delete panel shows while
                                        ' the main panel is disabled, before collDelBut_Click
                                        ' clears both bills.
                                        shown = Prog.Forms.inputform.CollPanel.Visible And Not Prog.Forms.inputform.mainpanel.Enabled
                                        Fire(f, "collDelBut_Click")
                                    End Sub)
                Fire(lf, "collateBut_Click")
                Assert.True(shown)
                Assert.Equal("", Trim(Rec(Today, 1).nam0))
                Assert.Equal("", Trim(Rec(Today, 2).nam0))
            End Sub)
    End Sub

    ' ---- un-pay ----

    <Fact> Sub Unpay_to_creditors_moves_the_bill_to_credrec()
        Run(Sub()
                Trans(1, Today, 1, "Plumber", 80D)
                ' Adds supplier account 00004 to the record Trans left in temprec0 and writes
                ' record 1 again.
                temprec0.AcctSuppNum0 = "00004" : temprec0.bulkdep0 = " " : saveone(Month0() & ".LG3", 0, 1, 1, RCln)
                Dim lf = ListAll(0)
                Fire(lf, "RetCredBut_Click")
                ' Reads record 1 of credrec.led as a random-access file with record length credln.
                FileOpen(1, Company("credrec.led"), OpenMode.Random, , , credln) : FileGet(1, credrec0, 1) : FileClose(1)
                Assert.Equal("Plumber", Trim(credrec0.crednam0))
                Assert.Equal(80D, CDec(Val(credrec0.credprice0)))
                Assert.Equal("", Trim(Rec(Today, 1).nam0))
            End Sub)
    End Sub

    <Fact> Sub Unpay_to_invoicing_sets_the_invoice_unpaid()
        Run(Sub()
                Invoice5()
                Dim lf = ListAll(0)
                Fire(lf, "RetINVBut_Click")
                ' Reloads invoice A5 from disk to check what RetINVBut_Click wrote.
                invView.loadInvoice("A", 5)
                Assert.Equal("N", invView.ivtoprec0.Stat0)
                Assert.Equal("", Trim(invView.ivlist0(1).partname0))
                Assert.Equal("", Trim(Rec(Today, 1).nam0))
            End Sub)
    End Sub

    ' ---- bulk deposit ----

    <Fact> Sub Bulk_deposit_goes_on_every_highlighted()
        Run(Sub()
                Trans(1, Today, 101, "Sale A", 10D)
                Trans(2, Today, 101, "Sale B", 15D)
                Dim lf = ListAll(0, 1)
                ' The InputBox is answered with 25, which is also the sum of the two sales, 10 +
                ' 15; each highlighted record then stores it as 25.00.
                AnswerText("25")
                Fire(lf, "chBulkBut_Click")
                Assert.Equal("25.00", Trim(Rec(Today, 1).bulkdep0))
                Assert.Equal("25.00", Trim(Rec(Today, 2).bulkdep0))
            End Sub)
    End Sub

    ' ---- invoice view ----

    <Fact> Sub Invoice_behind_an_income_shows_in_preview()
        Run(Sub()
                Invoice5()
                Dim lf = ListAll(0)
                Fire(lf, "invbut_Click")
                Assert.Equal(20, viewtype)
                Assert.True(Prog.Forms.viewform.Visible)
                ' Prints the view form's report through a preview controller and needs at least
                ' one page.
                Assert.True(ReportPages() >= 1)
            End Sub)
    End Sub

    ' ---- region ----

    <Fact> Sub Start_outside_Australia_warns_twice()
        Run(Sub()
                Dim was = Thread.CurrentThread.CurrentCulture
                ' With an en-US culture the region check warns twice, and each warning is answered
                ' with Yes.
                Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
                ' Clears the culture's cached data so the switch is seen when Start runs.
                CultureInfo.CurrentCulture.ClearCachedData()
                Try
                    Answer("Yes", "Yes")
                    Start()
                Finally
                    ' Restored in Finally so that the tests after this one run in the original
                    ' culture even when Start throws.
                    Thread.CurrentThread.CurrentCulture = was
                    CultureInfo.CurrentCulture.ClearCachedData()
                End Try
                Assert.True(Prog.Forms.abkform.aMainpanel.Visible)
            End Sub)
    End Sub

End Class
