Imports System.Windows.Forms

''' <summary>The employee list, and delete refused for someone still employed.</summary>
Public Class EmployeeTests
    ''' <summary>
    ''' xUnit makes a new instance of the class for each Fact, so NewCompany runs before every test
    ''' here.
    ''' </summary>
    Public Sub New()
        NewCompany()
    End Sub

    <Fact>
    Public Sub ListShowsTheEmployeesAndAnEmployedOneIsNotDeleted()
        SaveEmployee(1, Employee())
        ' The second record differs from the first only in its name, so the list check can tell
        ' the two apart.
        Dim b = Employee() : b.name0 = "Brown" : b.first0 = "Sam"
        SaveEmployee(2, b)
        Dim f As New employForm()
        f.Show()
        Assert.Equal(2, f.employlist.Items.Count)
        ' This only asserts that Brown is in one of the first two array slots; it does not fix the
        ' order of the two.
        Assert.Contains("Brown", {Trim(employtemparay0(1).name0), Trim(employtemparay0(2).name0)})
        ' The first row is both selected and focused before Delete is clicked.
        f.employlist.Items(0).Selected = True
        f.employlist.FocusedItem = f.employlist.Items(0)
        Dim t = Answer("OK")
        f.deletebut.PerformClick()
        t.Stop()
        ' Both records are read again after the refused delete, and salarytype0 still reads "1" in
        ' each.
        loadone("employdata7.bw1", 0, 1, 10, employln)
        Assert.Equal("1", employrec0.salarytype0)
        loadone("employdata7.bw1", 0, 2, 10, employln)
        Assert.Equal("1", employrec0.salarytype0)
        f.Close()
    End Sub

    <Fact>
    Public Sub LeaveAccrualReportValuesTheLeaveOwed()
        Dim e = Employee() : e.HoliDaysDue0 = "10" : e.SickDaysDue0 = "2"
        SaveEmployee(1, e)
        get_Leave_accural_tot()
        Assert.Equal(2280D, CDec(holTot(1, 5)))     ' 10 days x 7.6 h x $30
        ' Sick leave of 2 days x 7.6 h x $30 is valued at 456 in column 6.
        Assert.Equal(456D, CDec(holTot(1, 6)))
        ' doctype 10 selects the leave report for PrintDocument1, and J and pageNum are reset so
        ' the count starts at page 1.
        doctype = 10 : J = 0 : pageNum = 1
        Dim f As New employForm()
        Assert.Equal(1, PrintedPages(f.PrintDocument1))
        f.Close()
    End Sub

    <Fact>
    Public Sub EveryDatePickersDropDownCalendarShowsItsDays()
        SaveEmployee(1, Employee())
        Dim e As New employForm(), i As New employInputForm(), u As New utilform()
        Dim pickers As DateTimePicker() = {e.PayDatebox, e.PaidToDateBox, i.StopDate, i.DOBBox, i.StartDatebox, i.LastPayDatebox, i.PaidToDate, u.PaidOnDrop, u.PayDatebox}
        ' The names of pickers whose calendar has no day grid are joined with spaces. An empty
        ' string means all nine passed, and the failure message lists the ones that did not.
        Dim blank As String = String.Join(" ", pickers.Where(Function(d) Not RunningProgram.CalendarShowsDays(d)).Select(Function(d) d.Name))
        Assert.True(blank = "", "no day grid: " & blank)
        e.Close() : i.Close() : u.Close()
    End Sub

    <Fact>
    Public Sub AddAnAdjustmentOpensItsEditPanelWithTodayAsStopDate()
        SaveEmployee(1, Employee())
        ' Record 1 is made current and loaded into employrec0 before employInputForm is created.
        employrecnum = 1 : employNEW = 0
        loadone("employdata7.bw1", 0, 1, 10, employln)
        Dim f As New employInputForm()
        f.Show()
        f.Button1.PerformClick()
        Dim t = Answer("OK")
        f.addAdjustBut.PerformClick()
        t.Stop()
        Assert.True(f.adjeditpanel.Visible)
        ' The stop date defaults to the current day, compared without the time.
        Assert.Equal(Date.Today, f.StopDate.Value.Date)
        f.Close()
    End Sub

    <Fact>
    Public Sub AnABNWithTheVoluntaryAgreementTaxTypeChosenSaves()
        SaveEmployee(1, Employee())
        employrecnum = 1 : employNEW = 0 : employlistnum = 1
        loadone("employdata7.bw1", 0, 1, 10, employln)
        Dim f As New employInputForm()
        f.Show()
        f.TaxfileBox.Text = "" : f.contatorABNBox.Text = "53004085616"
        f.TaxCodeCombo.SelectedIndex = 18   ' as the mouse wheel picks it: no SelectionChangeCommitted
        Dim t = Answer("OK", "No")
        f.okbut.PerformClick()
        t.Stop()
        loadone("employdata7.bw1", 0, 1, 10, employln)
        ' Reading record 1 again shows that index 18 was stored as TAXindex0 and the ABN was kept,
        ' even though no SelectionChangeCommitted fired.
        Assert.Equal("18", Trim(employrec0.TAXindex0))
        Assert.Equal("53004085616", Trim(employrec0.contratorABN0))
        f.Close()
    End Sub

    <Fact>
    Public Sub AfterThePreviewTheReportPrintsToThePrinterAgain()
        SaveEmployee(1, Employee())
        get_Leave_accural_tot()
        doctype = 10 : J = 0 : pageNum = 1
        Dim doc = wages.My.MyProject.Forms.employForm.PrintDocument1
        ' The document's print controller is kept here so it can be compared after the preview.
        Dim keep = doc.PrintController
        Dim ticks As Integer = 0
        Dim t As New System.Windows.Forms.Timer With {.Interval = 300}
        ' Ticks come 300 ms apart. The first repaints the preview, and the second closes viewform
        ' so that ShowDialog returns.
        AddHandler t.Tick, Sub()
                               ticks += 1
                               If ticks = 1 Then wages.My.MyProject.Forms.viewform.PrintPreviewControl1.Refresh() Else wages.My.MyProject.Forms.viewform.Close()
                           End Sub
        t.Start()
        wages.My.MyProject.Forms.viewform.ShowDialog()
        t.Stop()
        ' The same controller object must be back on the document, so a later print goes to the
        ' printer and not to the preview.
        Assert.Same(keep, doc.PrintController)
    End Sub
End Class
