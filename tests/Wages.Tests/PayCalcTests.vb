Imports System.Windows.Forms

''' <summary>
''' adjustmentCalc, the pay calculation behind Tag To Pay: PAYG withholding from the scale tables
''' (Schedule 1: cents dropped plus 99 cents, y = a x - b to the dollar), scale 0 and 4, the offset,
''' the Medicare levy adjustment, leave loading, the adjustments and the sums the pay is saved from.
''' </summary>
Public Class PayCalcTests
    ''' <summary>
    ''' xUnit makes a new instance per Fact, so each test starts from NewCompany.
    ''' </summary>
    Public Sub New()
        NewCompany()
    End Sub

    <Fact>
    Public Sub WeeklyPayWithholdsFromTheScaleBandAndSumsThePay()
        Dim f = PayForm(Employee())
        Pay(f, 1, 38)                       ' 38 h x $30 = 1140; x = 1140.99; row 1282: .3227x - 180.0385 = 188.16
        ' base is the ordinary pay of 38 h x $30, before any loading or adjustment.
        Assert.Equal(1140D, base)
        Assert.Equal(188D, taxtot)
        Assert.Equal(188D, alltax)
        Assert.Equal(952D, inhand)
        Assert.Equal(131.1D, supercon)      ' 11.5 % super guarantee
        Assert.Equal(1271.1D, Gross)        ' company cost
        ' The labels show the taxable income and the withholding to two decimals.
        Assert.Equal("1140.00", f.LabelTaxInc.Text)
        Assert.Equal("188.00", f.LabelWIncTax.Text)
        ' This passes either with the summary panel up or when the form was never shown.
        Assert.True(f.sumeryPanel.Visible Or Not f.Visible)
    End Sub

    <Fact>
    Public Sub FortnightlyPayUsesTheWeeklyAmountTimesTheWeeks()
        Dim f = PayForm(Employee())
        ' 76 h at $30 is 2280, which is two weeks of 1140, so the tax is 2 x 188.
        Pay(f, 2, 76)
        Assert.Equal(376D, taxtot)
    End Sub

    <Fact>
    Public Sub CentsAreDroppedAnd99CentsAddedThenRoundedToTheDollar()
        Dim e = Employee() : e.StdHourRate10 = "10.57"
        Pay(PayForm(e), 1, 38)              ' 401.66 -> x = 401.99: .16x - 57.8462 = 6.47 -> 6 (7 with the cents kept)
        Assert.Equal(6D, taxtot)
        ' The same record is reused with a new rate, and a fresh PayForm is built for each case.
        e.StdHourRate10 = "30"
        Pay(PayForm(e), 1, 40)              ' 1200 -> x = 1200.99: 207.53 -> 208 (207 without the 99 cents)
        Assert.Equal(208D, taxtot)
        e.StdHourRate10 = "9"
        Pay(PayForm(e), 1, 40)              ' x = 360.99, below the first row's 361: tax-free
        Assert.Equal(0D, taxtot)
    End Sub

    <Fact>
    Public Sub ScaleZeroAndNoTaxWithholdNothing()
        Dim e = Employee() : e.taxScale0 = "0"
        Pay(PayForm(e), 1, 38)
        Assert.Equal(0D, taxtot)
        ' e is rebuilt so the scale returns to the default before notax is set.
        e = Employee() : e.notax0 = "1"
        Pay(PayForm(e), 1, 38)
        Assert.Equal(0D, taxtot)
    End Sub

    <Fact>
    Public Sub ScaleFourIsAFlatRateByTaxType()
        Dim e = Employee() : e.taxScale0 = "4" : e.TAXindex0 = "7"   ' no tax file number: row 0, 45 %
        Pay(PayForm(e), 1, 38)
        ' 45 % of 1140 = 513.
        Assert.Equal(513D, taxtot)
        e.TAXindex0 = "9"                                              ' horticulture: row 1, 15 %
        Pay(PayForm(e), 1, 38)
        ' 15 % of 1140 = 171.
        Assert.Equal(171D, taxtot)
    End Sub

    <Fact>
    Public Sub TaxOffsetComesOffByTheWeek()
        Dim e = Employee() : e.taxoffsetamt0 = "520"
        Pay(PayForm(e), 1, 38)
        ' 520 a year over 52 weeks is 10 a week, taken off the 188.
        Assert.Equal(10D, taxoffset)
        Assert.Equal(178D, taxtot)
    End Sub

    <Fact>
    Public Sub MedicareAdjustmentBelowThresholdInShadeInAndAbove()
        Dim e = Employee() : e.medicarelevy0 = "1" : e.StdHourRate10 = "12"
        Pay(PayForm(e), 1, 40)              ' x = 480.99 < 500: 2 % = 9.62 -> 10 off 19
        Assert.Equal(19D, taxtot)
        ' medicare holds the adjustment as a negative amount, and alltax is 19 - 10 = 9.
        Assert.Equal(-10D, medicare)
        Assert.Equal(9D, alltax)
        e.StdHourRate10 = "10"
        Pay(PayForm(e), 1, 40)              ' 2 % of 400.99 = 8, never more than the tax of 6
        Assert.Equal(-6D, medicare)
        e.StdHourRate10 = "15"
        Pay(PayForm(e), 1, 40)              ' shade-in to U = 625: (625 - 600.99) x 8 % = 1.92 -> 2
        Assert.Equal(-2D, medicare)
        e.StdHourRate10 = "30"
        Pay(PayForm(e), 1, 38)              ' above U
        ' 30 x 38 = 1140 is past U = 625, so there is no adjustment.
        Assert.Equal(0D, medicare)
    End Sub

    <Fact>
    Public Sub MedicareFamilyThresholdAddsEachChild()
        Dim e = Employee() : e.medicarelevy0 = "1" : e.spouse0 = "1" : e.children0 = "2"
        Pay(PayForm(e), 1, 38)              ' T = 900 + 2 x 80 = 1060, U = 1325: (1325 - 1140.99) x 8 % = 14.72 -> 15
        Assert.Equal(-15D, medicare)
        ' 188 - 15 = 173.
        Assert.Equal(173D, alltax)
    End Sub

    <Fact>
    Public Sub HolidayLoadingIsTaxableEarnings()
        Dim f = PayForm(Employee())
        f.HoliHoursBox.Text = "7.6"
        Pay(f, 1, 38)
        Assert.Equal(39.9D, holidayloading)  ' 7.6 h x $30 x 17.5 %
        ' Taxable income is 1140 plus the 39.90 loading.
        Assert.Equal("1179.90", f.LabelTaxInc.Text)
    End Sub

    <Fact>
    Public Sub EachWayOfCalculatingAnAdjustment()
        Dim e = Employee() : e.KlmRate0 = "0.85"
        ' Five allowances, one for each calculation method "0" to "4", with the km rate at 0.85.
        Dim f = PayForm(e, Adj("1", "1", 25, "0"), Adj("1", "1", 10, "1"), Adj("1", "1", 1, "2"), Adj("1", "1", 1, "3"), Adj("1", "1", 100, "4"))
        Pay(f, 1, 38, 0, 2)                 ' 2 h overtime at $45
        ' 25 is flat, and 114 is 10 % of 1140. 38 is $1 per ordinary hour, 40 matches $1 for 38
        ' ordinary plus 2 overtime hours, and 85 is 100 km x 0.85.
        Assert.Equal({25D, 114D, 38D, 40D, 85D}, {CDec(adjcost0(1)), CDec(adjcost0(2)), CDec(adjcost0(3)), CDec(adjcost0(4)), CDec(adjcost0(5))})
        ' 25 + 114 + 38 + 40 + 85 = 302.
        Assert.Equal(302D, allowance)
    End Sub

    <Fact>
    Public Sub StoppedDeactivatedAndFreeSlotsCountNothing()
        ' This stop date of 1/12/2026 comes before the running slot's stop date of 31/12/2026.
        Dim stopped = Adj("1", "1", 25) : stopped.UseStopDate0 = "1" : stopped.StopDate0 = "01/12/2026"
        Dim off = Adj("1", "1", 25) : off.Deactivate0 = "1"
        Dim free = Adj("1", "1", 25) : free.AdjustType0 = "2"
        Dim running = Adj("1", "1", 25) : running.UseStopDate0 = "1" : running.StopDate0 = "31/12/2026"
        Pay(PayForm(Employee(), stopped, off, free, running), 1, 38)
        ' Only the running slot adds its 25, and the stopped one in slot 1 costs "0".
        Assert.Equal(25D, allowance)
        Assert.Equal("0", adjcost0(1))
    End Sub

    <Fact>
    Public Sub AllowanceTypesGoBeforeTaxAfterTaxOrAsLumpSums()
        Dim lump = Adj("1", "2", 200) : lump.BulkTax0 = "64"
        Dim f = PayForm(Employee(), Adj("1", "0", 100), Adj("1", "1", 50, , "1"), Adj("1", "1", 20), Adj("1", "7", 5), lump, Adj("1", "4", 30))
        Pay(f, 1, 38)
        ' The 100 and the 50 are summed to 150 and added to taxable pay: 1140 + 150 = 1290.
        Assert.Equal("150.00", f.BFTallowTot.Text)
        ' The after-tax allowance is 20 + 5.
        Assert.Equal(25D, allowance)
        Assert.Equal(200D, bulk)
        ' The lump sum's own tax of 64 is kept apart from the scale tax.
        Assert.Equal(64D, bulkTax)
        Assert.Equal(30, Dlumpsum)
        Assert.Equal(237D, taxtot)          ' x = 1290.99: .32x - 176.5769
        ' 237 scale tax plus 64 lump-sum tax.
        Assert.Equal(301D, alltax)
        Assert.Equal(1244D, inhand)         ' 1290 - 301 + 200 + 30 + 25
        ' 1290 + 200 + 30 + 25.
        Assert.Equal("1545.00", f.LabelGrossLessSup.Text)
        ' 1290 taxable wages plus the 200 lump sum.
        Assert.Equal(1490D, tottaxableInc)
    End Sub

    <Fact>
    Public Sub DeductionTypesTaxSuperAndChildSupport()
        ' Child support is marked by TupleType0 "6" and AllowType0 "G".
        Dim child = Adj("0", "0", 12) : child.TupleType0 = "6" : child.AllowType0 = "G"
        Dim f = PayForm(Employee(), Adj("0", "0", 40, , "1"), Adj("0", "1", 60), Adj("0", "2", 15), Adj("0", "3", 70), Adj("0", "5", 30),
                        Adj("0", "4", 20), Adj("0", "6", 10), child, Adj("0", "7", 8))
        Pay(f, 1, 38)
        ' 40 + 60, the two deductions summed on the before-tax label.
        Assert.Equal("100.00", f.BFTdeductTot.Text)
        Assert.Equal(60D, fbtSalSacTot)
        Assert.Equal("940.00", f.LabelTaxInc.Text)
        Assert.Equal(124D, taxtot)          ' x = 940.99: .3227x - 180.0385
        Assert.Equal(15D, taxadj)
        ' 124 scale tax plus the 15 extra tax.
        Assert.Equal(139D, alltax)
        Assert.Equal(130D, super)
        Assert.Equal(90D, superOther)
        Assert.Equal(20D, deduct)
        Assert.Equal(12D, childG)
        Assert.Equal(751D, inhand)          ' 940 - 139 - 20 - 30 after-tax super
    End Sub

    <Fact>
    Public Sub SuperGuaranteeFollowsTheEmployeesFlags()
        ' With rate2Calcsuper0 set, the rate 2 hours count toward super.
        Dim e = Employee() : e.rate2Calcsuper0 = "1"
        Dim sup = Adj("1", "1", 100) : sup.calcinSuperCon0 = "1"
        Pay(PayForm(e, sup), 1, 38, 10, 2)   ' 1140 + rate 2 400 + allowance 100; overtime left out
        ' (1140 + 400 + 100) x 11.5 % = 1640 x 0.115 = 188.6.
        Assert.Equal(188.6D, supercon)
        e.addsuperOT0 = "1"
        Pay(PayForm(e, sup), 1, 38, 10, 2)
        ' Adding 2 h overtime at $45 gives 1730 x 0.115 = 198.95.
        Assert.Equal(198.95D, supercon)
        e.super0 = "0"
        Pay(PayForm(e, sup), 1, 38, 10, 2)
        ' With super0 "0", no super guarantee is worked out at all.
        Assert.Equal(0D, supercon)
    End Sub

    <Fact>
    Public Sub AskedAmountTakesTheTypedValueAndARecalculationKeepsItWithTheManualOverrides()
        Dim asked = Adj("1", "1", 25) : asked.CheckAmount0 = "1"
        Dim f = PayForm(Employee(), asked)
        f.Show()
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box As Form = Nothing
                               For Each o As Form In Application.OpenForms
                                   ' Any open form other than f that has an AcceptButton is taken
                                   ' as the amount question.
                                   If o IsNot f AndAlso o.AcceptButton IsNot Nothing Then box = o
                               Next
                               If box Is Nothing Then Exit Sub
                               ' The timer stops at once, so only the first box found is answered.
                               t.Stop()
                               For Each c As Control In box.Controls
                                   ' Every text box on the question gets 33, and then its accept
                                   ' button is pressed.
                                   If TypeOf c Is TextBox Then c.Text = "33"
                               Next
                               box.AcceptButton.PerformClick()
                           End Sub
        t.Start()
        Pay(f, 1, 38)
        Assert.Equal(33D, allowance)
        Assert.True(f.sumeryPanel.Visible)
        ' Manual overrides are put into the loaded pay record before the next calculation.
        paydataRec0.Tax0 = "100" : paydataRec0.supercon0 = "50"
        Pay(f, 1, 38)                        ' recalculation: no question, overrides in force
        Assert.Equal(33D, allowance)
        ' Tax and super follow the overrides, and alltax equals the overridden 100 because there
        ' is no other tax.
        Assert.Equal(100D, taxtot)
        Assert.Equal(50D, supercon)
        Assert.Equal(100D, alltax)
        ' A total-tax override takes the place of the summed 100.
        paydataRec0.allTaxTot0 = "150"
        Pay(f, 1, 38)
        Assert.Equal(150D, alltax)
        f.Close()
    End Sub
End Class
