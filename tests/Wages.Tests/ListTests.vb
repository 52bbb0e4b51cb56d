Imports System.Windows.Forms

''' <summary>
''' The committed pays: the year list and its totals, the STP file, the super upload.
''' </summary>
Public Class ListTests
    Public Sub New()
        NewCompany()
    End Sub

    Private Shared Sub CloseAll()
        ' OpenForms is copied with ToArray first, because closing a form removes it from the
        ' collection being walked.
        For Each o As Form In Application.OpenForms.Cast(Of Form).ToArray() : o.Close() : Next
    End Sub

    ''' <summary>
    ''' Fills every payer field on listForm, which the tests do before updateSTPBut or stpexitbut is
    ''' pressed.
    ''' </summary>
    Private Shared Sub FillPayer(ByVal l As listForm)
        l.ABNBox.Text = "53004085616" : l.companybox.Text = "My Business" : l.AddBox.Text = "1 High St" : l.CityBox.Text = "Sydney"
        l.stateBox.Text = "NSW" : l.pcodeBox.Text = "2000" : l.contactBox.Text = "Fred" : l.clientidBox.Text = "12345"
        l.CertNamebox.Text = "Fred" : l.BizPhBox.Text = "0299998888" : l.emailBox.Text = "pay@mybiz.example"
    End Sub

    <Fact>
    Public Sub YearListShowsTheCommittedPayWithItsTotals()
        CommitOnePay(Employee())
        Dim l = wages.My.MyProject.Forms.listForm
        ' One committed pay gives one row. Its 188 tax and 952 net are the weekly figures, where
        ' 952 is 1140 less 188.
        Assert.Equal(1, l.Listall.VirtualListSize)
        Assert.Equal(Format(188D, "currency"), l.taxbox.Text)
        Assert.Equal(Format(952D, "currency"), l.netBox.Text)
        CloseAll()
    End Sub

    <Fact>
    Public Sub STPUpdateWritesThePayrollEventFile()
        CommitOnePay(Employee())
        Dim l = wages.My.MyProject.Forms.listForm
        Assert.True(l.BizSetupPanel.Visible)
        l.certCk.Checked = True
        FillPayer(l)
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 300}
        ' Polls every 300 ms and presses the help form's exit button as soon as the form shows, so
        ' the Yes path does not wait on it.
        AddHandler closer.Tick, Sub() If wages.My.MyProject.Forms.helpstpform.Visible Then wages.My.MyProject.Forms.helpstpform.texitbut.PerformClick()
        closer.Start()
        Dim t = Answer("OK", "Yes")   ' Yes: open the portal, show the lodgement help, record the run as sent
        l.updateSTPBut.PerformClick()
        t.Stop() : closer.Stop()
        ' Exactly one XML file must have been written to the STP folder.
        Dim files = Directory.GetFiles(NetPath & "ATO-Wages/STP", "*.XML")
        Assert.Equal(1, files.Length)
        Dim xml As String = File.ReadAllText(files(0))
        Assert.Contains("53004085616", xml)
        ' 188 is the tax withheld on the one pay.
        Assert.Contains("188", xml)
        loadone(dateyear0 & "payruns.fil", 0, 1, 28, stpln)
        ' The run is recorded under the pay date 14/12/2026, written as year, month, day.
        Assert.Equal("20261214", Trim(stpdates0.payruntag0))
        CloseAll()
    End Sub

    <Fact>
    Public Sub ACommittedPayIsDeletedAndUndeleted()
        CommitOnePay(Employee())
        Dim l = wages.My.MyProject.Forms.listForm
        Dim t = Answer("OK", "Yes")
        FillPayer(l)
        l.stpexitbut.PerformClick()
        ' The row is both selected by index and focused before Delete is pressed.
        l.Listall.SelectedIndices.Add(0)
        l.Listall.FocusedItem = l.Listall.Items(0)
        l.deletebut.PerformClick()
        ' The year file for a December 2026 pay is named from taxYearF(12, 2026).
        Dim yr As String = taxYearF(12, 2026).ToString
        loadone("wages" & yr & ".run", 0, 1, 12, payLn)
        ' The deleted pay keeps its place as record 1 with tax 0, and undelete brings the 188 back
        ' to the same record.
        Assert.Equal(0D, CDec(Val(paydataRec0.Tax0)))
        l.undeletebut.PerformClick()
        t.Stop()
        loadone("wages" & yr & ".run", 0, 1, 12, payLn)
        Assert.Equal(188D, CDec(Val(paydataRec0.Tax0)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub SuperUploadWritesTheContributionFile()
        Dim e = Employee() : e.superCredActNo0 = "2" : e.WageCredActNo0 = "2" : e.superbankNo0 = "1"
        e.email0 = "jo@smith.example" : e.ph0 = "0299998888" : e.superPayRefer0 = "MEM123"
        ' One fund record is written to both record 1 and record 2 of Snamedata.bw3.
        custrec0 = New cust With {.name0 = "Super Fund", .contactNum0 = "1", .taxnum0 = "53004085616", .spare20 = "STA0100AU", .SMSF0 = "0"}
        saveone("Snamedata.bw3", 0, 1, 9, custln) : saveone("Snamedata.bw3", 0, 2, 9, custln)
        ' Bank 1, the number given in superbankNo0, gets the payer's BSB, account and name.
        bank0(1).bankBSB0 = "062-000" : bank0(1).bankactnum0 = "12345678" : bank0(1).cardname0 = "My Business"
        CommitOnePay(e)
        Dim l = wages.My.MyProject.Forms.listForm
        Dim t = Answer("OK", "No")
        FillPayer(l)
        l.stpexitbut.PerformClick()
        l.SuperUpBut.PerformClick()
        ' Super Upload opens SuperPanel, whose payer fields are filled next.
        Assert.True(l.SuperPanel.Visible)
        l.companybox2.Text = "My Business" : l.ABNBox2.Text = "53004085616" : l.AddBox2.Text = "1 High St" : l.CityBox2.Text = "Sydney"
        l.stateBox2.Text = "NSW" : l.pcodeBox2.Text = "2000" : l.contactBox2.Text = "Fred" : l.BizPhBox2.Text = "0299998888"
        l.uploadSuperbut.PerformClick()
        t.Stop()
        Dim files = Directory.GetFiles(NetPath & "ATO-Wages/SUPER", "*.csv")
        Assert.Equal(1, files.Length)
        ' 131.1 is the super guarantee on the pay, 11.5 % of 1140.
        Assert.Contains("131.1", File.ReadAllText(files(0)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub PaySlipFromTheYearListLoadsTheSelectedPay()
        CommitOnePay(Employee())
        Dim l = wages.My.MyProject.Forms.listForm
        Dim t = Answer("OK", "Yes")
        FillPayer(l)
        l.stpexitbut.PerformClick()
        paydataRec0 = New paydata   ' as after a restart: nothing loaded yet
        ' The row is selected by index and focused, as in the delete test.
        l.Listall.SelectedIndices.Add(0)
        l.Listall.FocusedItem = l.Listall.Items(0)
        Dim u As New System.Windows.Forms.Timer With {.Interval = 300}   ' the print menu: leave it unprinted
        ' The utilform print menu is exited whenever it appears, so no slip is printed.
        AddHandler u.Tick, Sub() If wages.My.MyProject.Forms.utilform.Visible Then wages.My.MyProject.Forms.utilform.PExitbut.PerformClick()
        u.Start()
        l.printslipBut.PerformClick()
        u.Stop() : t.Stop()
        ' Tax of 188 in the cleared paydataRec0 shows that the selected year-file pay was loaded
        ' for the slip.
        Assert.Equal(188D, CDec(Val(paydataRec0.Tax0)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub STPFileKeepsTheMobilesLeadingZero()
        ' The phone is blanked so that the mobile, with its spaces, is the number written.
        Dim emp = Employee() : emp.ph0 = "" : emp.MOB0 = "0412 345 678"
        CommitOnePay(emp)
        Dim l = wages.My.MyProject.Forms.listForm
        l.certCk.Checked = True
        FillPayer(l)
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub() If wages.My.MyProject.Forms.helpstpform.Visible Then wages.My.MyProject.Forms.helpstpform.texitbut.PerformClick()
        closer.Start()
        Dim t = Answer("OK", "Yes")
        l.updateSTPBut.PerformClick()
        t.Stop() : closer.Stop()
        Dim xml As String = File.ReadAllText(Directory.GetFiles(NetPath & "ATO-Wages/STP", "*.XML")(0))
        ' The spaces are dropped and the leading zero stays.
        Assert.Contains("<tns:TelephoneMinimalN>0412345678</tns:TelephoneMinimalN>", xml)
        CloseAll()
    End Sub
End Class
