Imports System.Windows.Forms

''' <summary>Job 2: the employee list, and delete refused for someone still employed.</summary>
Public Class EmployeeTests
    Public Sub New()
        NewCompany()
    End Sub

    <Fact>
    Public Sub ListShowsTheEmployeesAndAnEmployedOneIsNotDeleted()
        SaveEmployee(1, Employee())
        Dim b = Employee() : b.name0 = "Brown" : b.first0 = "Sam"
        SaveEmployee(2, b)
        Dim f As New employForm()
        f.Show()
        Assert.Equal(2, f.employlist.Items.Count)
        Assert.Contains("Brown", {Trim(employtemparay0(1).name0), Trim(employtemparay0(2).name0)})
        f.employlist.Items(0).Selected = True
        f.employlist.FocusedItem = f.employlist.Items(0)
        Dim t = Answer("OK")
        f.deletebut.PerformClick()
        t.Stop()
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
        Assert.Equal(456D, CDec(holTot(1, 6)))
        doctype = 10 : J = 0 : pageNum = 1
        Dim f As New employForm()
        Assert.Equal(1, PrintedPages(f.PrintDocument1))
        f.Close()
    End Sub
End Class
