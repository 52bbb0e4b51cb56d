''' <summary>
''' Jobs 4 to 7: Tag To Pay works the pay out on the summary panel, Save and Tag writes the New.run
''' slot, Do Pays commits it to the year file and clears the slot.
''' </summary>
Public Class PayRunTests
    Public Sub New()
        NewCompany()
    End Sub

    <Fact>
    Public Sub TagToPayAndSaveWritesTheRunSlot()
        SaveEmployee(1, Employee(), Adj("1", "1", 25), Adj("0", "3", 50))
        Dim f = PayTab("38")
        f.TagToPayBut.PerformClick()
        Assert.True(f.sumeryPanel.Visible)
        Assert.Equal("1090.00", f.LabelTaxInc.Text)   ' 1140 less 50 salary sacrifice
        f.TagSaveBut.PerformClick()
        loadone("New.run", 0, 1, 12, payLn)
        Assert.Equal(1140D, CDec(Val(paydataRec0.BaseWage0)))
        Assert.Equal(CDec(taxtot), CDec(Val(paydataRec0.Tax0)))
        Assert.Equal("14/12/2026", paydataRec0.Paydate0)
        Assert.Equal(25D, CDec(Val(paydataRec0.Allowance0)))
        Assert.Equal(50D, CDec(Val(paydataRec0.super0)))
        Assert.Equal(1090D - taxtot + 25D, CDec(Val(paydataRec0.inHandTot0)))
        f.Close()
    End Sub
End Class
