Imports System.Windows.Forms
''' <summary>
''' Tag To Pay works the pay out on the summary panel, Save and Tag writes the New.run
''' slot, Do Pays commits it to the year file and clears the slot.
''' </summary>
Public Class PayRunTests
    Public Sub New()
        NewCompany()
    End Sub

    <Fact>
    Public Sub TagToPayAndSaveWritesTheRunSlot()
        ' The employee has an allowance of 25 and a type "3" deduction of 50.
        SaveEmployee(1, Employee(), Adj("1", "1", 25), Adj("0", "3", 50))
        Dim f = PayTab("38")
        f.TagToPayBut.PerformClick()
        Assert.True(f.sumeryPanel.Visible)
        Assert.Equal("1090.00", f.LabelTaxInc.Text)   ' 1140 less 50 salary sacrifice
        f.TagSaveBut.PerformClick()
        loadone("New.run", 0, 1, 12, payLn)
        Assert.Equal(1140D, CDec(Val(paydataRec0.BaseWage0)))
        ' The saved tax is whatever the calculation left in taxtot.
        Assert.Equal(CDec(taxtot), CDec(Val(paydataRec0.Tax0)))
        Assert.Equal("14/12/2026", paydataRec0.Paydate0)
        Assert.Equal(25D, CDec(Val(paydataRec0.Allowance0)))
        Assert.Equal(50D, CDec(Val(paydataRec0.super0)))
        ' In hand is the taxable 1090, less tax, plus the 25 allowance.
        Assert.Equal(1090D - taxtot + 25D, CDec(Val(paydataRec0.inHandTot0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub DoPaysCommitsTheTaggedPayOnceToTheYearFileAndClearsTheSlot()
        Dim b = Employee() : b.name0 = "Brown"
        SaveEmployee(2, b)                   ' not tagged: New.run holds only slot 1
        CommitOnePay(Employee())
        Dim yr As String = taxYearF(12, 2026).ToString
        ' The year file is exactly one record of payLn bytes long, so the pay went in once and
        ' employee 2 was not committed.
        Assert.Equal(CLng(payLn), New FileInfo(NetPath & "wages" & yr & ".run").Length)
        loadone("wages" & yr & ".run", 0, 1, 12, payLn)
        Assert.Equal(188D, CDec(Val(paydataRec0.Tax0)))
        Assert.Equal("1", Trim(paydataRec0.YearRecnum0))
        loadone("New.run", 0, 1, 12, payLn)
        ' Slot 1 of New.run no longer holds the committed pay date.
        Assert.NotEqual("14/12/2026", paydataRec0.Paydate0)
        loadone("employdata7.bw1", 0, 1, 10, employln)
        ' The employee's last pay date moves to the committed pay date, and the run date in
        ' AllSetup is cleared.
        Assert.Equal("14/12/2026", employrec0.datelastpay0)
        Assert.Equal("", Trim(AllSetup0.PayRunDate0))
        For Each o As Form In Application.OpenForms.Cast(Of Form).ToArray() : o.Close() : Next
    End Sub

    <Fact>
    Public Sub PaySlipTakesYearToDateFromTheYearFileAndPrints()
        SaveEmployee(1, Employee(), Adj("0", "3", 50))
        Dim f = PayTab("38")
        f.TagToPayBut.PerformClick()
        f.TagSaveBut.PerformClick()
        Dim t = Answer("No", "OK")
        ' DoPayPanel is set visible directly before its button is pressed.
        f.DoPayPanel.Visible = True
        f.DoPaysBut.PerformClick()
        t.Stop()
        ' Year-to-date totals for employee 1 are summed from the year file.
        getYTDtotals("wages" & taxYearF(12, 2026).ToString & ".run", payyearendi, 1, payLn)
        Assert.Equal(50D, YTDsuper)                 ' the sent flag beside it is not read
        Assert.Equal(172D, YTDtaxTot)                ' 1090 taxable after the salary sacrifice
        loadone("employdata7.bw1", 0, 1, 10, employln)
        ' The employee and the year pay are loaded into employrec0 and paydataRec0 before the slip
        ' is drawn.
        loadone("wages" & taxYearF(12, 2026).ToString & ".run", 0, 1, 12, payLn)
        ' doctype 5 is the pay slip, and the page and loop counters are reset.
        doctype = 5 : pageNum = 1 : J = 0 : I = 0
        Assert.Equal(1, PrintedPages(f.PrintDocument1))
        For Each o As Form In Application.OpenForms.Cast(Of Form).ToArray() : o.Close() : Next
    End Sub

    <Fact>
    Public Sub EndOfYearStatementAndPaymentSummaryPrint()
        ' CommitOnePay returns the pay form, which stays in use for the year-end buttons.
        Dim f = CommitOnePay(Employee())
        f.Show()
        Dim t = Answer("OK", "No")
        f.endYearBut.PerformClick()
        Assert.True(f.groupFormPanel.Visible)
        f.statmentBut.PerformClick()
        Assert.True(f.layoutPanel.Visible)
        ' doctype 12 prints the statement.
        doctype = 12 : J = 0 : pageNum = 1
        Assert.Equal(1, PrintedPages(f.PrintDocument1))
        Assert.Equal(188D, Gtaxtot)                  ' the year's PAYG of the one pay
        ' doctype 2, with employee 1 current, prints the payment summary.
        doctype = 2 : J = 0 : pageNum = 1 : employrecnum = 1
        Assert.Equal(1, PrintedPages(f.PrintDocument1))
        t.Stop()
        f.Close()
    End Sub

    <Fact>
    Public Sub TheStatementOnItsOwnOffsetsPrintsOnePageExportsAndEmailsFromThePrintDialog()
        Dim f = CommitOnePay(Employee())
        f.Show()
        Dim t = Answer("OK", "No", "Cancel")   ' the mail form is cancelled
        f.endYearBut.PerformClick()
        f.statmentBut.PerformClick()
        ' choice is a variable that the timer's lambda captures, so later assignments change which
        ' button it presses.
        Dim u = wages.My.MyProject.Forms.utilform, choice As Button = u.Printbut
        Dim pick As New System.Windows.Forms.Timer With {.Interval = 300}
        ' When the format panel is up, DOC is chosen; otherwise the current choice is pressed.
        AddHandler pick.Tick, Sub() If u.Visible Then CType(If(u.formatPanel.Visible, u.DocBut, choice), Button).PerformClick()
        ' A page routine that never ends the document is cut at 5 pages instead of printing on.
        Dim n As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, a)
                                                   ' From the fifth page on, HasMorePages is forced to
                                                   ' False.
                                                   n += 1 : If n >= 5 Then a.HasMorePages = False
                                               End Sub
        ' A PreviewPrintController keeps the pages in memory so they can be counted.
        Dim pc As New System.Drawing.Printing.PreviewPrintController()
        f.PrintDocument1.PrintController = pc
        doctype = 32 : pick.Start()
        f.printtype()
        pick.Stop()
        ' The statement alone ends after one page, under the 5-page cap.
        Assert.Equal(1, pc.GetPreviewPageInfo().Length)
        ' An export loop without its page routine never ends: the guard stops it.
        Dim hung As Boolean = False
        ' Fires once after 5 s (the period is Infinite) on a pool thread. It sets hung and zeroes
        ' pageNum to break a loop that keeps going on it.
        Dim guard As New Threading.Timer(Sub()
                                             hung = True : pageNum = 0
                                         End Sub, Nothing, 5000, Threading.Timeout.Infinite)
        choice = u.Exportbut : pick.Start()
        f.printtype()
        ' Disposing the guard stops it when the export ended first.
        pick.Stop() : guard.Dispose()
        Assert.False(hung)
        Assert.True(File.Exists(NetPath & "documents/computer1/page.DOC"))
        ' Preview, then E-mail from the preview.
        guard = New Threading.Timer(Sub()
                                        hung = True : pageNum = 0
                                    End Sub, Nothing, 5000, Threading.Timeout.Infinite)
        Dim v = wages.My.MyProject.Forms.viewform
        ' A second Tick handler presses viewform's E-mail button once it is up, while the first
        ' handler still picks ViewBut from utilform.
        AddHandler pick.Tick, Sub() If v.Visible Then v.emailbut.PerformClick()
        choice = u.ViewBut : pick.Start()
        f.printtype()
        pick.Stop() : guard.Dispose() : t.Stop()
        ' The guard must not have fired on the preview path either.
        Assert.False(hung)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheStatementExportsAndTheStatementAndGroupTotalsOnFormEmail()
        Dim f = CommitOnePay(Employee())
        f.Show()
        Dim u = wages.My.MyProject.Forms.utilform, m = wages.My.MyProject.Forms.EmailForm
        Dim t = Answer("OK", "Yes", "Cancel")   ' the selected employee only; the mail form is cancelled
        ' Each string, split on spaces, gives the form button, the print button, the utilform
        ' choice and the file expected in documents/computer1.
        For Each c In {"statmentBut PrintOnBlankBut Exportbut page.DOC", "statmentBut PrintOnBlankBut emailbut Statement_wages.PDF",
                       "GroupPrintbut PrintOnFromBut emailbut Smith_grp.PDF"}
            Dim b = c.Split(" "c)
            Dim pick As New System.Windows.Forms.Timer With {.Interval = 300}
            AddHandler pick.Tick, Sub()
                                      If Not u.Visible Then Exit Sub
                                      ' Find searches nested controls, and PExitbut is pressed
                                      ' instead when the chosen button is hidden.
                                      Dim k As Control = If(u.formatPanel.Visible, u.DocBut, u.Controls.Find(b(2), True)(0))
                                      CType(If(k.Visible, k, u.PExitbut), Button).PerformClick()
                                  End Sub
            ' A document whose page routine an export loop lacks never ends it: this stops the loop.
            Dim hung As Boolean = False
            ' The same guard, but allowing 20 s for each case.
            Dim guard As New Threading.Timer(Sub()
                                                 hung = True : pageNum = 0
                                             End Sub, Nothing, 20000, Threading.Timeout.Infinite)
            ' The attachment list is cleared so that Items(0) is this case's file.
            m.Attachlst.Items.Clear()
            ' Each case enters again through End of Year before pressing its own buttons.
            f.endYearBut.PerformClick()
            CType(f.Controls.Find(b(0), True)(0), Button).PerformClick()
            pick.Start()
            CType(f.Controls.Find(b(1), True)(0), Button).PerformClick()
            pick.Stop() : guard.Dispose()
            Assert.False(hung, c)
            Assert.True(File.Exists(NetPath & "documents/computer1/" & b(3)), c)
            ' Only the e-mail cases check that the attachment ends with the expected file name.
            If b(2) = "emailbut" Then Assert.EndsWith(b(3), m.Attachlst.Items(0).ToString)
            Assert.False(f.notePanel.Visible, c)   ' "Email Working" is taken down
        Next
        t.Stop()
        f.Close()
    End Sub

    <Fact>
    Public Sub DeletingTheCurrentRunClearsTheTaggedSlotsAndTheRunDate()
        SaveEmployee(1, Employee())
        Dim f = PayTab("38")
        f.TagToPayBut.PerformClick()
        f.TagSaveBut.PerformClick()
        f.Close()
        Dim w As New wageform()
        w.Show()
        w.setupBut.PerformClick()
        Dim t = Answer("Yes")
        ' The delete asks for confirmation, which the "Yes" reply gives.
        w.delfilebut.PerformClick()
        t.Stop()
        loadone("New.run", 0, 1, 12, payLn)
        ' Slot 1 of New.run no longer has a pay date.
        Assert.Equal("", Trim(paydataRec0.Paydate0))
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' Record 1 of AllSetup.fil keeps no run date.
        Assert.Equal("", Trim(AllSetup0.PayRunDate0))
        w.Close()
    End Sub

    <Fact>
    Public Sub PaySlipExportsAsAPdfForEmail()
        SaveEmployee(1, Employee())
        Dim f = PayTab("38")
        f.TagToPayBut.PerformClick()
        f.TagSaveBut.PerformClick()
        loadone("New.run", 0, 1, 12, payLn)
        doctype = 5
        Dim t = Answer("OK")
        ' exportToEmail writes the slip to the file named by attachfile.
        f.exportToEmail()
        t.Stop()
        Assert.Equal(0, t.Tag)   ' no "Error in document" box while the slip is drawn
        Assert.True(File.Exists(attachfile), attachfile)
        ' The first four characters must be the %PDF header.
        Assert.StartsWith("%PDF", File.ReadAllText(attachfile).Substring(0, 4))
        ' Then mailed through the e-mail form (Send) to a one-message SMTP listener on this machine.
        Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint below.
        server.Start()
        Dim got As New Text.StringBuilder
        Dim th As New Threading.Thread(Sub()
                                           ' A single client is served with CRLF line endings and
                                           ' AutoFlush on, so each reply goes out at once.
                                           Using c = server.AcceptTcpClient(), r As New StreamReader(c.GetStream()), w As New StreamWriter(c.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
                                               w.WriteLine("220 test")
                                               Dim l As String = r.ReadLine()
                                               While l IsNot Nothing AndAlso Not l.StartsWith("QUIT")
                                                   got.AppendLine(l)
                                                   ' After DATA, lines are gathered up to the lone "."
                                                   ' that ends the message, and 250 then acknowledges
                                                   ' it.
                                                   If l = "DATA" Then w.WriteLine("354 go") : Do : l = r.ReadLine() : got.AppendLine(l) : Loop Until l = "."
                                                   ' Every other command gets 250, and a Nothing from
                                                   ' ReadLine ends the loop when the client drops.
                                                   w.WriteLine("250 ok") : l = r.ReadLine()
                                               End While
                                               w.WriteLine("221 bye")
                                           End Using
                                       End Sub)
        th.Start()
        ' SMTP is pointed at loopback with the listener's port, and the sender and employee
        ' addresses are set.
        pinSetup0.EmailSMTP0 = "127.0.0.1:" & CType(server.LocalEndpoint, Net.IPEndPoint).Port
        pinSetup0.EmailAdd0 = "pay@biz.example" : employrec0.email0 = "jo@home.example"
        Dim guard As New System.Windows.Forms.Timer With {.Interval = 15000}
        ' After 15 s the mail form is cancelled, so a stalled send cannot hold the test.
        AddHandler guard.Tick, Sub() wages.My.MyProject.Forms.EmailForm.cancelbut.PerformClick()
        guard.Start() : t = Answer("Send", "OK")
        f.emailRemit()
        t.Stop() : guard.Stop()
        ' The server thread must finish within 5 s.
        Assert.True(th.Join(5000))
        Assert.Contains("RCPT TO:<jo@home.example>", got.ToString())
        ' The attachment's file name appears in the message data.
        Assert.Contains(Path.GetFileName(attachfile), got.ToString())
        server.Stop()
        f.Close()
    End Sub

    <Fact>
    Public Sub PaySlipExportsInEachFormatOfTheFormatPanel()
        SaveEmployee(1, Employee())
        Dim f = PayTab("38")
        f.TagToPayBut.PerformClick()
        f.TagSaveBut.PerformClick()
        loadone("New.run", 0, 1, 12, payLn)
        doctype = 5
        Dim u = wages.My.MyProject.Forms.utilform
        ' Each pair gives a format button and the file it should produce.
        For Each fmt In {"pdfbut Page.PDF", "Htmlbut page.HTM", "DocBut page.DOC", "Jpegbut page.JPG", "EXCELbut page.XLS"}
            Dim b = fmt.Split(" "c)
            Dim pick As New System.Windows.Forms.Timer With {.Interval = 300}
            AddHandler pick.Tick, Sub()
                                      If Not u.Visible Then Exit Sub
                                      ' Export is pressed first, and once the format panel shows,
                                      ' that format's button is pressed.
                                      CType(If(u.formatPanel.Visible, u.Controls.Find(b(0), True)(0), u.Exportbut), System.Windows.Forms.Button).PerformClick()
                                  End Sub
            pick.Start()
            Dim t = Answer("No")   ' old export files are kept
            f.printtype()
            pick.Stop() : t.Stop()
            ' Any file with the name's stem at the start and the same extension counts.
            Assert.True(Directory.GetFiles(NetPath & "documents/computer1", Path.GetFileNameWithoutExtension(b(1)) & "*" & Path.GetExtension(b(1))).Length > 0, b(1))
        Next
        Assert.StartsWith("%PDF", File.ReadAllText(NetPath & "documents/computer1/Page.PDF").Substring(0, 4))
        f.Close()
    End Sub

    <Fact>
    Public Sub DoPaysPostsEachEntryFromAClearedRecordAndTheAllowanceToItsOwnBank()
        Dim a = Adj("1", "1", 25) : a.AdjBank0 = "3"
        ' creddata0 holds a leftover remit before the commit.
        creddata0.remit0 = "OLD"                     ' left over from an earlier entry
        CommitOnePay(Employee(), a)
        Dim led As String = File.ReadAllText(NetPath & "credrec.led")
        ' credrec.led is cut into fixed 256-character records.
        Dim recs = Enumerable.Range(0, led.Length \ 256).Select(Function(r) led.Substring(r * 256, 256)).ToList()
        ' The allowance entry is the one record with "Adjust" at column 47.
        Dim allowance = recs.Single(Function(r) Mid(r, 47, 6) = "Adjust")
        ' Its two characters at column 99 hold bank "3", the allowance's own bank.
        Assert.Equal("3", Trim(Mid(allowance, 99, 2)))
        ' Every record is blank for 8 characters from column 138, so "OLD" was carried into no
        ' entry.
        Assert.All(recs, Sub(r) Assert.Equal("", Trim(Mid(r, 138, 8))))
        For Each o As Form In Application.OpenForms.Cast(Of Form).ToArray() : o.Close() : Next
    End Sub

    <Fact>
    Public Sub TagToPayStopsWhenLeaveHoursExceedTheStandardHours()
        SaveEmployee(1, Employee())
        ' 10 standard hours are entered, then 15.2 leave hours.
        Dim f = PayTab("10")
        f.HoliHoursBox.Text = "15.2"
        Dim t = Answer("OK")
        f.TagToPayBut.PerformClick()
        t.Stop()
        ' The summary panel stays hidden and the employee is not locked.
        Assert.False(f.sumeryPanel.Visible)
        loadone("employdata7.bw1", 0, 1, 10, employln)
        Assert.NotEqual("1", employrec0.locktag0)
        f.Close()
    End Sub
End Class
