Imports System.Windows.Forms

''' <summary>
''' Jobs 8 to 10 on the committed pays: the year list and its totals, the STP file, the super upload.
''' </summary>
Public Class ListTests
    Public Sub New()
        NewCompany()
    End Sub

    Private Shared Sub CloseAll()
        For Each o As Form In Application.OpenForms.Cast(Of Form).ToArray() : o.Close() : Next
    End Sub

    Private Shared Sub FillPayer(ByVal l As listForm)
        l.ABNBox.Text = "53004085616" : l.companybox.Text = "My Business" : l.AddBox.Text = "1 High St" : l.CityBox.Text = "Sydney"
        l.stateBox.Text = "NSW" : l.pcodeBox.Text = "2000" : l.contactBox.Text = "Fred" : l.clientidBox.Text = "12345"
        l.CertNamebox.Text = "Fred" : l.BizPhBox.Text = "0299998888" : l.emailBox.Text = "pay@mybiz.example"
    End Sub

    <Fact>
    Public Sub YearListShowsTheCommittedPayWithItsTotals()
        CommitOnePay(Employee())
        Dim l = wages.My.MyProject.Forms.listForm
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
        Dim t = Answer("OK", "No")
        l.updateSTPBut.PerformClick()
        t.Stop()
        Dim files = Directory.GetFiles(NetPath & "ATO-Wages/STP", "*.XML")
        Assert.Equal(1, files.Length)
        Dim xml As String = File.ReadAllText(files(0))
        Assert.Contains("53004085616", xml)
        Assert.Contains("188", xml)
        CloseAll()
    End Sub
End Class
