Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The setup panel (OK needs an e-mail address) and the tax tables kept as 12-row grids
''' (scale 4 as three rates).
''' </summary>
Public Class SetupTests
    ''' <summary>
    ''' The form every test drives. xUnit builds a new instance of the class for each fact, so each
    ''' test gets its own temporary company and its own shown form.
    ''' </summary>
    Private ReadOnly f As wageform

    Public Sub New()
        ' NewCompany closes every open form and points NetPath at a fresh company folder, so it
        ' has to run before the form is built; the form then loads that company when shown.
        NewCompany()
        f = New wageform()
        f.Show()
    End Sub

    Private Sub ClickCell(ByVal handler As String, ByVal cell As Label)
        ' Calls the form's non-public click handler by name with the label as sender, as a real
        ' click would. The handler and the cell need not match: row2_0_Click is handed row2_5, so
        ' the handler takes the cell from its sender.
        GetType(wageform).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {cell, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub SetupOkNeedsAnEmailAddressThenSavesTheSetup()
        f.setupBut.PerformClick()
        f.EmailBox.Text = "" : f.companybox.Text = "Smith Plumbing" : f.taxReferBox.Text = "53 004 085 616"
        ' Answer starts a timer that clicks OK on any modal dialog, so the message refusing the
        ' empty e-mail box cannot block the first click; it is stopped once both clicks are done.
        Dim t = Answer("OK")
        f.setupOkBut.PerformClick()
        ' With no e-mail address the setup panel stays open and nothing is saved yet.
        Assert.True(f.asetupPanel.Visible)
        f.EmailBox.Text = "pay@smith.example"
        f.setupOkBut.PerformClick()
        t.Stop()
        Assert.True(f.amainpanel.Visible)
        ' The record is cleared before it is read back from AllSetup.fil, so the asserts see what
        ' was written to disk, not what stayed in memory.
        AllSetup0 = Nothing
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        Assert.Equal("Smith Plumbing", Trim(AllSetup0.BizName0))
        ' The reference is typed with spaces and has to be stored without them: "53 004 085 616"
        ' is saved as "53004085616".
        Assert.Equal("53004085616", Trim(AllSetup0.TaxPayRef0))
        f.Close()
    End Sub

    <Fact>
    Public Sub ATaxScaleCellEditedOnTheGridIsSavedToItsTable()
        f.ageBut.PerformClick()
        f.Button2.PerformClick()
        ' 1282 is the income bound of the sixth row (index 5) of Scale2, which NewCompany wrote to
        ' taxscale2.fil. Seeing it in row 1, cell 5 shows that this button shows scale 2, one
        ' table row per grid column.
        Assert.Equal("1282", f.row1_5.Text)
        ClickCell("row2_0_Click", f.row2_5)
        f.EditBox.Text = "0.33"
        ' Clicking a second cell commits the edit box to the cell picked before, here the a value
        ' of table row 5.
        ClickCell("row1_0_Click", f.row1_0)
        f.savescaleBut.PerformClick()
        ReDim scale0.taxline0(11)
        loadNoPath("taxscale2.fil", 0, 1, 21, scaleln)
        Assert.Equal("0.33", Trim(scale0.taxline0(5).A0))
        ' Only the edited a value changes; b of the same row keeps the 180.0385 that NewCompany
        ' wrote.
        Assert.Equal("180.0385", Trim(scale0.taxline0(5).B0))
        f.Close()
    End Sub

    <Fact>
    Public Sub AMedicareCellEditedOnTheGridIsSavedToMedicareFil()
        f.ageBut.PerformClick()
        f.mediBut.PerformClick()
        ' NewCompany wrote the Medicare amounts 500, 900, 80, 2 and 10 into rows 0 to 4, so cell 3
        ' of row 1 shows 2.
        Assert.Equal("2", f.row1_3.Text)
        ClickCell("row3_0_Click", f.row3_3)
        f.EditBox.Text = "1"
        ClickCell("row1_0_Click", f.row1_0)
        f.savemedicareBut.PerformClick()
        ReDim medicare0.taxline0(11)
        loadNoPath("Medicare.fil", 0, 1, 22, scaleln)
        ' The edit in grid row 3 lands in B0 of table row 3, and the amount of that row stays 2.
        Assert.Equal({"2", "1"}, {Trim(medicare0.taxline0(3).amount0), Trim(medicare0.taxline0(3).B0)})
        f.Close()
    End Sub

    <Fact>
    Public Sub ScaleFourKeepsThreeRatesInTheFirstRows()
        f.ageBut.PerformClick()
        f.Button4.PerformClick()
        f.Tax4Box1.Text = "47" : f.tax4Box2.Text = "15" : f.Tax4box3.Text = "30"
        f.savescale4But.PerformClick()
        ReDim scale0.taxline0(11)
        loadNoPath("taxscale4.fil", 0, 1, 21, scaleln)
        ' The three rates go into A0 of rows 0 to 2. Row 3 stays 0 because NewCompany's WriteScale
        ' zero-fills every row past the rows it is given.
        Assert.Equal({"47", "15", "30", "0"}, {Trim(scale0.taxline0(0).A0), Trim(scale0.taxline0(1).A0), Trim(scale0.taxline0(2).A0), Trim(scale0.taxline0(3).A0)})
        f.Close()
    End Sub

    <Fact>
    Public Sub TaxCreditorIsEditedAndSavedUnlocked()
        custnum = 2
        ' A locked tax creditor in slot 2 with one contact; the form reads custrec0 and custnum
        ' when it is shown.
        custrec0 = New cust With {.name0 = "Tax Office", .locktag0 = "1", .contactNum0 = "1"}
        ReDim contactaray0.cLine0(4)
        Dim c As New custInputForm()
        c.Show()
        Assert.Equal("Tax Office", c.namebox.Text)
        c.namebox.Text = "Australian Taxation Office" : c.bsbNoBox.Text = "092009" : c.bankactbox.Text = "12345678"
        c.okbut.PerformClick()
        custrec0 = Nothing
        loadone("Snamedata.bw3", 0, 2, 9, custln)
        Assert.Equal("Australian Taxation Office", Trim(custrec0.name0))
        ' Saving through the form clears the lock, so "1" comes back as "0".
        Assert.Equal("0", custrec0.locktag0)
        loadone("SNamebank.bw1", 0, 2, 14, 128)
        ' The BSB is stored with a hyphen after its third digit, followed by the account: "092009"
        ' and "12345678" give "092-00912345678".
        Assert.Equal("092-00912345678", Trim(custbank0.BsbAcct0))
        c.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub SuperCreditorTakesItsUsi()
        custnum = 3
        custrec0 = New cust With {.name0 = "Super Fund", .employtag0 = "S", .locktag0 = "1", .contactNum0 = "1"}
        ReDim contactaray0.cLine0(4)
        Dim c As New custInputForm()
        c.Show()
        ' An employtag0 of "S" marks a super fund, and only then is the USI box shown.
        Assert.True(c.USIbox.Visible)
        c.USIbox.Text = "STA0100AU"
        c.okbut.PerformClick()
        custrec0 = Nothing
        loadone("Snamedata.bw3", 0, 3, 9, custln)
        ' The USI is kept in the record's spare20 field.
        Assert.Equal("STA0100AU", Trim(custrec0.spare20))
        c.Close()
        f.Close()
    End Sub
End Class
