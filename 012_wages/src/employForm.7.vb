' Prints one employee's pay slip for the current pay onto the page or export surface passed in as
' e, using the employee record employrec0, the pay record paydataRec0, the adjustment tables and
' the year-to-date totals held on the form. Output goes through the Printing helpers, and each
' line is placed by absolute coordinates, with QY tracking the current row as sections are added.
' The order is: optional letterhead and boxes, title, address and contact block, period dates and
' leave balances, hours and rate lines, before-tax adjustments, tax, after-tax adjustments, net
' pay and super, an optional memo, and finally fixed-position totals and YTD blocks. Any runtime
' error after the handler is armed shows a message box and ends the slip early, and both exits
' reset pageNum to 0.
Imports System.Math
Imports C1.Win.C1Spell
Imports System.Net.Mail
Imports System.ComponentModel
Imports RareFind.DigitalDocumentCreation
Partial Public Class employForm
    Inherits System.Windows.Forms.Form
    Public Sub Print_A_Pay(e As Object)
        ' When exportboxs is 1 the letterhead is always drawn; otherwise it depends on the company
        ' setup flag being "0".
        If exportboxs = 1 Or CompSetup0.noprintHead0 = "0" Then
            PrintLetterhead(e)
        End If
        ' From here on any runtime error, such as a short adjcost0 string or an out-of-range array
        ' index, jumps to lineToGo instead of propagating.
        On Error GoTo lineToGo
        If exportboxs = 1 Or CompSetup0.noprintBoxs0 = "0" Then
            PrintlongformBoxs(e)
        End If
        ' Font size must be set before TextWidth, because the centering below depends on the
        ' measured width at size 16.
        Printing.PFontSize = 16
        Dim wc As String = "Pay Slip " & paydataRec0.Paydate0
        Dim IC0 As Integer = Printing.TextWidth(e, wc)
        wc = "Pay Slip " & paydataRec0.Paydate0
        ' Centres the title within a 250-unit band starting at HEAD0(1).width0; for example width0
        ' = 100 and a text width of 150 gives x = 100 + (250 - 150) / 2 = 150.
        Printing.PrintText(e, wc, Val(HEAD0(1).width0) + (250 - IC0) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
        ' Labels indexed by Val(SpecialDeduct0) for deduction rows; valid indices are 0 to 8, and
        ' any other value raises an error that goes to the handler.
        Dim DE(8) As String
        DE(0) = "Deduction"
        DE(1) = "FBT Deduct."
        DE(2) = "Tax"
        DE(3) = "Super BTSS"
        DE(4) = "Super ATax"
        DE(5) = "Super BTSS"
        DE(6) = "Super ATax"
        DE(7) = "Work/Fees."
        DE(8) = "Charity"

        Dim QX As Integer = 5
        Dim QY As Integer = 225
        Printing.PFontSize = 12
        Printing.PFontName = "Times New Roman"
        Printing.PFontBold = False
        Printing.PFontItalic = False
        QY = QY + 15
        wc = "To: "
        Printing.PrintText(e, wc, 65, QY, True)
        ' With no first name only the surname is printed; otherwise first name and surname are
        ' separated by two spaces.
        If Trim(employrec0.first0) = "" Then
            wc = Trim(employrec0.name0)
            Printing.PrintText(e, wc, 100, QY, True)
        Else
            wc = Trim(employrec0.first0) & "  " & Trim(employrec0.name0)
            Printing.PrintText(e, wc, 100, QY, True)
        End If
        QY = QY + 18
        wc = Trim(employrec0.add0)
        Printing.PrintText(e, wc, 100, QY, True)
        QY = QY + 18
        wc = Trim(employrec0.city0) & " " & Trim(employrec0.State0) & "  " & Trim(employrec0.post0)
        Printing.PrintText(e, wc, 100, QY, True)
        ' The contact line is placed at a fixed row, not one relative to the address, so it does
        ' not move with the address block.
        QY = 337
        QX = 25
        Printing.PFontSize = 10
        ' Each present contact item shifts QX right by 150 so the following item is printed beside
        ' it, and empty items leave no gap.
        If Trim(employrec0.ph0) <> "" Then
            wc = "Phone " & Trim(employrec0.ph0)
            Printing.PrintText(e, wc, QX + 6, QY, True)
            QX = QX + 150
        End If
        If Trim(employrec0.MOB0) <> "" Then
            wc = "Mobile " & Trim(employrec0.MOB0)
            Printing.PrintText(e, wc, QX, QY, True)
            QX = QX + 150
        End If
        If Trim(employrec0.fax0) <> "" Then

            wc = "Spouse " & Trim(employrec0.fax0)
            Printing.PrintText(e, wc, QX, QY, True)
        End If
        Printing.PFontSize = 8
        QY = QY + 25
        wc = "Hours"
        Printing.PrintText(e, wc, 30, QY, True)
        wc = "Description"
        Printing.PrintText(e, wc, 210, QY, True)
        wc = "Detail"
        Printing.PrintText(e, wc, 415, QY, True)
        wc = "Earnings"
        Printing.PrintText(e, wc, 490, QY, True)
        wc = "Withheld"
        Printing.PrintText(e, wc, 570, QY, True)
        wc = "Totals"
        Printing.PrintText(e, wc, 720, QY, True)
        Printing.PFontSize = 10

        ' The employee number and the period details are printed at fixed coordinates on the
        ' right, so the QY advance here only affects the rows below.
        QY = QY + 25
        wc = "Employee No: "
        Printing.PrintText(e, wc, 500, 204, True)
        Printing.PrintText(e, employrec0.employnum0, 645, 204, True)

        wc = "Paid On Date"
        Printing.PrintText(e, wc, 500, 229, True)
        Printing.PrintText(e, paydataRec0.PaidOnDate0, 645, 229, True)

        ' PaidToDate0 is read as dd/MM/yyyy text and rebuilt as yyyy/MM/dd before CDate so that
        ' the conversion does not depend on the culture's day/month order; text of another shape
        ' fails here and goes to the handler.
        Dim ps As Date = CDate(Mid(paydataRec0.PaidToDate0, 7, 4) & "/" & Mid(paydataRec0.PaidToDate0, 4, 2) & "/" & Mid(paydataRec0.PaidToDate0, 1, 2))
        ' From date = to date minus daystot0 plus one day, so both ends are inclusive; with
        ' daystot0 = 14 the from date is 13 days before the to date.
        ps = ps.AddDays(-Val(paydataRec0.daystot0))
        wc = "Paid From Date"
        Printing.PrintText(e, wc, 500, 254, True)
        ps = ps.AddDays(1)
        wc = ps.ToString("dd/MM/yyyy")
        Printing.PrintText(e, wc, 645, 254, True)

        wc = "Paid To Date"
        Printing.PrintText(e, wc, 500, 279, True)
        Printing.PrintText(e, paydataRec0.PaidToDate0, 645, 279, True)

        ' Holiday-earning hours always include rate 1 hours, plus rate 2, rate 3 and both overtime
        ' rates only when their CalcHols flags on the employee are "1".
        Dim HourHol As Decimal = Val(paydataRec0.HoursWorked10)
        If employrec0.rate2CalcHols0 = "1" Then HourHol += CDec(Val(paydataRec0.HoursWorked20))
        If employrec0.rate3CalcHols0 = "1" Then HourHol += CDec(Val(paydataRec0.HoursWorked30))

        If employrec0.Orate1CalcHolidays0 = "1" Then HourHol += CDec(Val(paydataRec0.HoursWorkedOvT10))
        If employrec0.Orate2CalcHolidays0 = "1" Then HourHol += CDec(Val(paydataRec0.HoursWorkedOvT20))

        Dim DHr As Decimal = 0
        ' DHr converts holiday-earning hours to days and is capped at the days actually worked;
        ' for example 76 hours at 7.6 per day gives 10, but with daysWork0 = 9 it becomes 9. A
        ' zero HoursPerDay0 leaves DHr at 0.
        If Val(employrec0.HoursPerDay0) <> 0 Then DHr = CDec(HourHol / Val(employrec0.HoursPerDay0))
        If Val(paydataRec0.daysWork0) < DHr Then DHr = CDec(Val(paydataRec0.daysWork0))
        ' PeriodInHolidays and PeriodWorkDays are rounded integer forms of the day counts.
        Dim PeriodInHolidays As Integer = Val(Format(DHr, "0"))
        Dim PeriodWorkDays As Integer = Val(paydataRec0.daysWork0)
        Dim inDayHoursOne As Decimal = CDec(Val(paydataRec0.HoursWorked10))
        Dim inDayHoursTwo As Decimal = CDec(Val(paydataRec0.HoursWorked20))
        Dim inDayHoursThr As Decimal = CDec(Val(paydataRec0.HoursWorked30))
        ' When preCommit is 1 the displayed holiday balance adds this pay's accrual to the stored
        ' HoliDaysDue0 and subtracts the holiday days taken; otherwise the stored balance is shown
        ' unchanged.
        If preCommit = 1 Then
            Dim ThProp As Decimal = CDec(Val(employrec0.YearHoliDays0))
            ' Accrual = YearHoliDays0 / 260 * DHr, added to the stored balance and rounded to one
            ' decimal; for example 20 / 260 * 10 = 0.769, and with a balance of 5 this gives
            ' 5.769, shown as 5.8.
            ThProp = ThProp / CDec(260)
            ThProp = CDec(ThProp * DHr)
            ThProp = CDec(Val(Format(Val(employrec0.HoliDaysDue0) + CDbl(ThProp), "0.0")))
            wc = "YTD Holidays Due"
            Printing.PrintText(e, wc, 500, 304, True)
            ThProp = CDec(ThProp - CDec(Val(paydataRec0.holiday0)))
            ThProp = ThProp
            ' The balance is held in days and printed in hours; 4.8 days at 7.6 hours per day
            ' prints as 36.5 Hrs.
            wc = Format(CDec(Val(employrec0.HoursPerDay0)) * ThProp, "0.0 Hrs")
            Printing.PrintText(e, wc, 745, 304, False)
            ' The RDO balance is shown only for a positive RDO type with a non-zero HoursPerDay0,
            ' and in the preCommit case it includes this pay's rdoacrue0.
            If Val(employrec0.Rdotype0) > 0 And Val(employrec0.HoursPerDay0) <> 0 Then
                wc = "YTD RDO Due"
                Printing.PrintText(e, wc, 500, 329, True)
                wc = Format(Val(employrec0.RdoDue0) + Val(paydataRec0.rdoacrue0), "0.0 Hrs")
                Printing.PrintText(e, wc, 745, 329, False)
            End If
        Else
            wc = "YTD Holidays Due"
            Printing.PrintText(e, wc, 500, 304, True)
            Dim ThProp As Decimal = CDec(Val(employrec0.HoliDaysDue0))
            wc = Format(CDec(Val(employrec0.HoursPerDay0)) * ThProp, "0.0 Hrs")
            Printing.PrintText(e, wc, 745, 304, False)
            If Val(employrec0.Rdotype0) > 0 And Val(employrec0.HoursPerDay0) <> 0 Then
                wc = "YTD RDO Due"
                Printing.PrintText(e, wc, 500, 329, True)
                wc = Format(Val(employrec0.RdoDue0), "0.0 Hrs")
                Printing.PrintText(e, wc, 745, 329, False)
            End If
        End If

        Printing.PFontSize = 10
        If Trim(employrec0.jobtitle0) <> "" Then
            wc = "Employee Job Title = " & employrec0.jobtitle0
            Printing.PrintText(e, wc, 100, 306, True)
        End If

        ' The itemised hours section always starts at this fixed row, below the period and balance
        ' block.
        QY = 385
        ' For RDO types 1 to 3 the rate 1 line uses Hours1base0 as its hours in place of
        ' HoursWorked10, and both the hours column and the dollar amount use that figure.
        If Val(employrec0.Rdotype0) > 0 And Val(employrec0.Rdotype0) < 4 Then
            inDayHoursOne = CDec(Val(paydataRec0.Hours1base0))
            ' The "less RDO being accrued" wording is used only when RdoPerweek0 is positive,
            ' since the RDO type is already known to be below 4 here.
            If Val(employrec0.Rdotype0) < 4 And Val(employrec0.RdoPerweek0) > 0 Then
                wc = Format(Val(paydataRec0.Hours1base0), "0.##")
                Printing.PrintText(e, wc, 73, QY, False)
                wc = "Hours Base less " & Format(Val(paydataRec0.rdoacrue0), "0.0") & " hours RDO being Accrued"
                Printing.PrintText(e, wc, 90, QY, True)
            Else
                wc = Format(inDayHoursOne, "0.##")
                Printing.PrintText(e, wc, 73, QY, False)
                wc = "Hours Base rate 1"
                Printing.PrintText(e, wc, 90, QY, True)
            End If
            wc = "@ $" & paydataRec0.StdHrRate10
            Printing.PrintText(e, wc, 455, QY, False)
            ' Rate 1 earnings are computed here as hours times StdHrRate10 and formatted as
            ' currency; they are not read from a stored amount.
            wc = Format(CDbl(inDayHoursOne) * Val(paydataRec0.StdHrRate10), "c")
            Printing.PrintText(e, wc, 545, QY, False)
        Else
            wc = Format(inDayHoursOne, "0.##")
            Printing.PrintText(e, wc, 73, QY, False)
            wc = "Hours Base rate 1"
            Printing.PrintText(e, wc, 90, QY, True)
            wc = "@ $" & paydataRec0.StdHrRate10
            Printing.PrintText(e, wc, 455, QY, False)
            wc = Format(CDbl(inDayHoursOne) * Val(paydataRec0.StdHrRate10), "c")
            Printing.PrintText(e, wc, 545, QY, False)
        End If
        ' The rate 2 and rate 3 lines are skipped when their hours are zero, so a pay with only
        ' base hours prints a single rate line.
        If inDayHoursTwo <> 0 Then
            QY = QY + 15
            wc = inDayHoursTwo.ToString
            Printing.PrintText(e, wc, 73, QY, False)
            wc = Trim(employrec0.StdTimeName20) & " Rate 2"
            Printing.PrintText(e, wc, 90, QY, True)
            wc = "@ $" & paydataRec0.StdHrRate20
            Printing.PrintText(e, wc, 455, QY, False)
            wc = Format(CDbl(inDayHoursTwo) * Val(paydataRec0.StdHrRate20), "c")
            Printing.PrintText(e, wc, 545, QY, False)
        End If
        If inDayHoursThr <> 0 Then
            QY = QY + 15
            wc = inDayHoursThr.ToString
            Printing.PrintText(e, wc, 73, QY, False)
            wc = Trim(employrec0.StdTimeName30) & " Rate 3"
            Printing.PrintText(e, wc, 90, QY, True)
            wc = "@ $" & paydataRec0.StdHrRate30
            Printing.PrintText(e, wc, 455, QY, False)
            wc = Format(CDbl(inDayHoursThr) * Val(paydataRec0.StdHrRate30), "c")
            Printing.PrintText(e, wc, 545, QY, False)
        End If
        ' Overtime lines take their rates from the employee record rather than the pay record, and
        ' print only for positive hours.
        If Val(paydataRec0.HoursWorkedOvT10) > 0 Then
            QY = QY + 15
            Printing.PrintText(e, paydataRec0.HoursWorkedOvT10, 73, QY, False)
            wc = Trim(employrec0.OvTimeName10) & " Rate 1"
            Printing.PrintText(e, wc, 90, QY, True)
            wc = "@ $" & employrec0.overTimeRate10
            Printing.PrintText(e, wc, 455, QY, False)
            wc = Format(Val(paydataRec0.HoursWorkedOvT10) * Val(employrec0.overTimeRate10), "c")
            Printing.PrintText(e, wc, 545, QY, False)
        End If
        If Val(paydataRec0.HoursWorkedOvT20) > 0 Then
            QY = QY + 15
            Printing.PrintText(e, paydataRec0.HoursWorkedOvT20, 73, QY, False)
            wc = Trim(employrec0.OvTimeName20) & " Rate 2"
            Printing.PrintText(e, wc, 90, QY, True)
            wc = "@ $" & employrec0.overTimeRate20
            Printing.PrintText(e, wc, 455, QY, False)
            wc = Format(Val(paydataRec0.HoursWorkedOvT20) * Val(employrec0.overTimeRate20), "c")
            Printing.PrintText(e, wc, 545, QY, False)
        End If
        Dim ed0 As Decimal = Nothing
        ' ed0 is the daily RDO deduction, RdoPerweek0 / 5; for example 2 hours per week gives 0.4
        ' hours per day. It stays 0 when there is no RDO type.
        If Val(employrec0.Rdotype0) > 0 Then ed0 = CDec(Val(employrec0.RdoPerweek0) / 5)
        If Val(paydataRec0.Rdo0) > 0 Then
            QY = QY + 15
            ' RDO types above 3 are unpaid. Their hours are printed negative, their value at rate
            ' 1 goes in the Withheld column, and they are removed from inDayHoursOne for the total
            ' hours line. Lower types are only noted as already included in base.
            If Val(employrec0.Rdotype0) > 3 Then
                wc = "-" & paydataRec0.Rdo0
                Printing.PrintText(e, wc, 73, QY, False)
                wc = "Less hours taken Non-Paid RDO"
                Printing.PrintText(e, wc, 90, QY, True)
                wc = Format(Val(paydataRec0.StdHrRate10) * Val(paydataRec0.Rdo0), "c")
                Printing.PrintText(e, wc, 625, QY, False)
                inDayHoursOne = CDec(CDbl(inDayHoursOne) - Val(paydataRec0.Rdo0))
            Else

                Printing.PrintText(e, paydataRec0.Rdo0, 73, QY, False)
                wc = "Hours taken Funded RDO included in base"
                Printing.PrintText(e, wc, 90, QY, True)
            End If
        End If
        If Val(paydataRec0.holiday0) > 0 Then
            QY = QY + 15
            If Val(employrec0.Rdotype0) > 0 And Val(employrec0.Rdotype0) < 4 And Val(employrec0.RdoPerweek0) > 0 Then
                ' Leave days are turned into hours at the reduced daily figure; for example 7.6 -
                ' 0.4 = 7.2 hours times 2 holiday days gives 14.4.
                wc = ((Val(employrec0.HoursPerDay0) - CDbl(ed0)) * Val(paydataRec0.holiday0)).ToString
                Printing.PrintText(e, wc, 73, QY, False)
                wc = "Hrs Holiday are included in base RDO adjusted in base hours."
                Printing.PrintText(e, wc, 90, QY, True)
                QY = QY + 15
                wc = "Note: No RDO's are Accrued on Holidays"
                Printing.PrintText(e, wc, 90, QY, True)
            Else
                ' Without an accruing RDO setup, leave hours are the full HoursPerDay0 times the
                ' days taken.
                wc = (Val(employrec0.HoursPerDay0) * Val(paydataRec0.holiday0)).ToString
                Printing.PrintText(e, wc, 73, QY, False)
                wc = "Hours Holiday taken included in base "
                Printing.PrintText(e, wc, 90, QY, True)
            End If
        End If
        ' Sick leave follows the same two-way RDO rule as holidays.
        If Val(paydataRec0.sick0) > 0 Then
            QY = QY + 15
            If Val(employrec0.Rdotype0) > 0 And Val(employrec0.Rdotype0) < 4 And Val(employrec0.RdoPerweek0) > 0 Then
                wc = ((Val(employrec0.HoursPerDay0) - CDbl(ed0)) * Val(paydataRec0.sick0)).ToString
                Printing.PrintText(e, wc, 73, QY, False)
                wc = "Hrs Sick are included in base RDO adjusted in base hours."
                Printing.PrintText(e, wc, 90, QY, True)
                QY = QY + 15
                wc = "Note: No RDO's are Accrued on Sick"
                Printing.PrintText(e, wc, 90, QY, True)
            Else
                wc = (Val(employrec0.HoursPerDay0) * Val(paydataRec0.sick0)).ToString
                Printing.PrintText(e, wc, 73, QY, False)
                wc = "Hours Sick taken included in base "
                Printing.PrintText(e, wc, 90, QY, True)
            End If
        End If
        ' Long service leave follows the same two-way RDO rule as holidays and sick leave.
        If Val(paydataRec0.LSerLeve0) > 0 Then
            QY = QY + 15
            If Val(employrec0.Rdotype0) > 0 And Val(employrec0.Rdotype0) < 4 And Val(employrec0.RdoPerweek0) > 0 Then
                wc = ((Val(employrec0.HoursPerDay0) - CDbl(ed0)) * Val(paydataRec0.LSerLeve0)).ToString
                Printing.PrintText(e, wc, 73, QY, False)
                wc = "Hrs L.S.Leave are included in base RDO adjusted in base hours."
                Printing.PrintText(e, wc, 90, QY, True)
                QY = QY + 15
                wc = "Note: No RDO's are Accrued on L.S.Leave"
                Printing.PrintText(e, wc, 90, QY, True)
            Else
                wc = (Val(employrec0.HoursPerDay0) * Val(paydataRec0.LSerLeve0)).ToString
                Printing.PrintText(e, wc, 73, QY, False)
                wc = "Hours L.S.Leave taken included in base "
                Printing.PrintText(e, wc, 90, QY, True)
            End If
        End If
        QY = QY + 20
        ' tot is form-level state reused here to hold the unpaid RDO hours, and it stays 0 unless
        ' the RDO type is above 3.
        tot = 0
        If Val(employrec0.Rdotype0) > 3 Then tot = CDec(Val(paydataRec0.Rdo0))
        ' Total hours add the three standard rate hours, after any unpaid RDO reduction, to both
        ' overtime hours.
        wc = Format(inDayHoursOne + inDayHoursTwo + inDayHoursThr + CDec(Val(paydataRec0.HoursWorkedOvT10) + Val(paydataRec0.HoursWorkedOvT20)), "0.##")
        Printing.PrintText(e, wc, 73, QY, False)
        Printing.PFontBold = True
        wc = "Total Hours of Income "
        Printing.PrintText(e, wc, 90, QY, True)
        ' The income total is BaseWage0 less unpaid RDO hours at rate 1; for example 1000 - 25 * 8
        ' = 800.
        wc = Format(Val(paydataRec0.BaseWage0) - Val(paydataRec0.StdHrRate10) * tot, "c")
        Printing.PrintText(e, wc, 760, QY, False)
        Printing.PFontBold = False
        ' Holiday loading is shown only when holidays were taken and the employee has a loading
        ' percentage, and the amount comes from the stored Holidayloading0.
        If Val(paydataRec0.holiday0) > 0 And Val(employrec0.LevLoading0) > 0 Then
            QY = QY + 15
            wc = "Holiday loading on holidays taken"
            Printing.PrintText(e, wc, 90, QY, True)
            wc = Trim(employrec0.LevLoading0) & "%"
            Printing.PrintText(e, wc, 455, QY, False)
            wc = Format(Val(paydataRec0.Holidayloading0), "c")
            Printing.PrintText(e, wc, 545, QY, False)
        End If
        ' The adjustment definitions in Adjmain0 are loaded from the employee's list before they
        ' are matched against this pay's amounts below.
        rwmod.loadAdjlist(employrec0.listdata0)

        Dim adjPos As Integer = 0
        ' adjcost0 is a fixed-width string of 20 ten-character fields, which are split into
        ' adjcost0(1) to adjcost0(20). A string shorter than 200 characters makes Substring throw,
        ' and the handler then takes over.
        For I = 1 To 20
            adjcost0(I) = paydataRec0.adjcost0.Substring(adjPos, 10)
            adjPos = adjPos + 10
        Next
        QY = QY + 20
        ' followQY keeps the row just above the first adjustment so the section heading can be
        ' printed there after the loop, once it is known whether any rows were printed.
        Dim followQY As Integer = QY
        Rub = ""
        For I = 1 To 20
            ' Only non-zero adjustments flagged before tax are printed here.
            If Val(adjcost0(I)) <> 0 And Adjmain0(I).beforetax0 = "1" Then
                QY = QY + 15
                ' Adjustments calculated by method 4 show a quantity of amount / KlmRate0; for
                ' example 68 / 0.85 prints "x 80".
                If Val(Adjmain0(I).calcBy0) = 4 And Val(employrec0.KlmRate0) <> 0 Then
                    wc = Adjmain0(I).DesAdjust0.Trim & " x " & Format(CDec(Val(adjcost0(I)) / Val(employrec0.KlmRate0)), "0.###")
                    Printing.PrintText(e, wc, 90, QY, True)
                Else
                    Printing.PrintText(e, Adjmain0(I).DesAdjust0, 90, QY, True)
                End If
                ' Allowances go in the Earnings column and everything else goes in the Withheld
                ' column, with a label chosen from DE.
                If Adjmain0(I).AdjustType0 = "1" Then
                    wc = "Allowance"
                    Printing.PrintText(e, wc, 455, QY, False)
                    wc = Format(Val(adjcost0(I)), "c")
                    Printing.PrintText(e, wc, 545, QY, False)
                Else
                    Printing.PrintText(e, DE(Val(Adjmain0(I).SpecialDeduct0)), 455, QY, False)
                    wc = Format(Val(adjcost0(I)), "c")
                    Printing.PrintText(e, wc, 625, QY, False)
                End If
                ' Rub is set only when at least one row is printed, so an empty heading is drawn
                ' at followQY when there are none.
                Rub = "Before Tax Adjustments"
            End If
        Next
        Printing.PFontItalic = True
        Printing.PFontBold = True
        Printing.PrintText(e, Rub, 90, followQY, True)
        Printing.PFontBold = False
        Printing.PFontItalic = False
        QY = QY + 20
        Printing.PFontBold = True
        wc = "Taxable Income"
        Printing.PrintText(e, wc, 90, QY, True)
        ' Lump-sum amounts in BulkAmt0 are taken out of taxable income here because their tax is
        ' shown on its own line further down.
        wc = Format(Val(paydataRec0.TaxableIncTot0) - Val(paydataRec0.BulkAmt0), "c")
        Printing.PrintText(e, wc, 760, QY, False)
        Printing.PFontBold = False
        QY = QY + 15
        Printing.PFontBold = False
        wc = "PAYG Tax on Taxable Income"
        Printing.PrintText(e, wc, 90, QY, True)
        wc = "@" & Format(Val(paydataRec0.TaxableIncTot0) - Val(paydataRec0.BulkAmt0), "c")
        Printing.PrintText(e, wc, 455, QY, False)
        Printing.PFontBold = False
        wc = Format(Val(paydataRec0.Tax0), "c")
        Printing.PrintText(e, wc, 625, QY, False)
        Printing.PFontBold = False
        ' The Medicare variation line appears for any non-zero value, positive or negative.
        If Val(paydataRec0.medicare0) <> 0 Then
            QY = QY + 15
            wc = "Medicare Levy Variation "
            Printing.PrintText(e, wc, 90, QY, True)
            wc = Format(Val(paydataRec0.medicare0), "c")
            Printing.PrintText(e, wc, 625, QY, False)
        End If
        QY = QY + 20
        followQY = QY
        ' The after-tax heading defaults to a single space and becomes the real heading only when
        ' a row is printed.
        Rub = " "
        For I = 1 To 20
            ' After-tax rows require an amount greater than 1, not just non-zero.
            If Val(adjcost0(I)) > 1 And Adjmain0(I).beforetax0 = "0" Then
                QY = QY + 15
                Printing.PFontBold = False
                If Adjmain0(I).AdjustType0 = "1" Then
                    ' Allowance special types below 3 are printed as Allowance or Spec Leave,
                    ' types 3 and 4 as Lump Sum, type 7 as C.D.E.P., and all others as Lump Sum.
                    ' All of them go in the Earnings column.
                    If Val(Adjmain0(I).SpecialAlowType0) < 3 Then
                        If Val(Adjmain0(I).calcBy0) = 4 And Val(employrec0.KlmRate0) <> 0 Then
                            wc = Adjmain0(I).DesAdjust0.Trim & " x " & Format(CDec(Val(adjcost0(I)) / Val(employrec0.KlmRate0)), "0.###")
                            Printing.PrintText(e, wc, 90, QY, True)
                        Else
                            Printing.PrintText(e, Adjmain0(I).DesAdjust0, 90, QY, True)
                        End If
                        If Val(Adjmain0(I).SpecialAlowType0) < 2 Then
                            wc = "Allowance"
                            Printing.PrintText(e, wc, 455, QY, False)
                        End If
                        If Val(Adjmain0(I).SpecialAlowType0) = 2 Then
                            wc = "Spec Leave"
                            Printing.PrintText(e, wc, 455, QY, False)
                        End If

                        wc = Format(Val(adjcost0(I)), "currency")
                        Printing.PrintText(e, wc, 545, QY, False)
                    Else
                        If Val(Adjmain0(I).SpecialAlowType0) = 3 Or Val(Adjmain0(I).SpecialAlowType0) = 4 Then
                            Printing.PFontBold = False
                            Printing.PrintText(e, Adjmain0(I).DesAdjust0, 90, QY, True)
                            Printing.PFontBold = False
                            wc = "Lump Sum"
                            Printing.PrintText(e, wc, 455, QY, False)
                            wc = Format(Val(adjcost0(I)), "currency")
                            Printing.PrintText(e, wc, 545, QY, False)
                        Else
                            If Val(Adjmain0(I).SpecialAlowType0) = 7 Then
                                Printing.PFontBold = False
                                Printing.PrintText(e, Adjmain0(I).DesAdjust0, 90, QY, True)
                                Printing.PFontBold = False
                                wc = "C.D.E.P. "
                                Printing.PrintText(e, wc, 455, QY, False)
                                wc = Format(Val(adjcost0(I)), "currency")
                                Printing.PrintText(e, wc, 545, QY, False)
                            Else
                                Printing.PFontBold = False
                                Printing.PrintText(e, Adjmain0(I).DesAdjust0, 90, QY, True)
                                Printing.PFontBold = False
                                wc = "Lump Sum"
                                Printing.PrintText(e, wc, 455, QY, False)
                                wc = Format(Val(adjcost0(I)), "currency")
                                Printing.PrintText(e, wc, 545, QY, False)
                            End If
                        End If
                    End If
                Else
                    ' The leading space keeps Trim working on an empty reference, and a non-blank
                    ' reference is appended after a slash.
                    If Trim(" " & Adjmain0(I).RefPayAdj0) > "" Then
                        wc = Trim(Adjmain0(I).DesAdjust0) & "  /  " & Trim(Adjmain0(I).RefPayAdj0)
                        Printing.PrintText(e, wc, 90, QY, True)
                    Else
                        Printing.PrintText(e, Adjmain0(I).DesAdjust0, 90, QY, True)
                    End If
                    ' Special deduction "3" is printed with its sign reversed; all others print
                    ' the stored amount as is.
                    If Adjmain0(I).SpecialDeduct0 <> "3" Then
                        Printing.PrintText(e, DE(Val(Adjmain0(I).SpecialDeduct0)), 455, QY, False)
                        wc = Format(Val(adjcost0(I)), "c")
                        Printing.PrintText(e, wc, 625, QY, False)
                    Else
                        Printing.PrintText(e, DE(Val(Adjmain0(I).SpecialDeduct0)), 455, QY, False)
                        wc = Format(-Val(adjcost0(I)), "c")
                        Printing.PrintText(e, wc, 625, QY, False)
                    End If
                End If

                Rub = "After Tax Adjustments"
            End If

        Next
        ' Tax on lump sums is reported separately whenever it is non-zero.
        If Val(paydataRec0.BulkTaxAmt0) <> 0 Then
            QY = QY + 15
            Printing.PFontBold = True
            wc = "Tax Payable on Lump Sums"
            Printing.PrintText(e, wc, 90, QY, True)
            Printing.PFontBold = False
            wc = "Tax"
            Printing.PrintText(e, wc, 455, QY, False)
            wc = Format(Val(paydataRec0.BulkTaxAmt0), "c")
            Printing.PrintText(e, wc, 625, QY, False)
        End If
        Printing.PFontItalic = True
        Printing.PFontBold = True
        ' The heading is written back at followQY after the rows, using the Rub value left by the
        ' after-tax loop.
        Printing.PrintText(e, Rub, 90, followQY, True)
        Printing.PFontBold = False
        Printing.PFontItalic = False
        QY = QY + 20
        Printing.PFontBold = True
        wc = "Net Wage Payable to Employee"
        Printing.PrintText(e, wc, 90, QY, True)
        wc = Format(Val(paydataRec0.inHandTot0), "c")
        Printing.PrintText(e, wc, 760, QY, False)
        Printing.PFontBold = False
        ' The super lines need both a positive contribution on this pay and a non-zero company
        ' super percentage.
        If Val(paydataRec0.supercon0) > 0 And Val(AllSetup0.SuperCon0) > 0 Then
            QY = QY + 20
            wc = "Employer Super Contribution "
            Printing.PrintText(e, wc, 90, QY, True)
            wc = Trim(AllSetup0.SuperCon0) & "%"
            Printing.PrintText(e, wc, 455, QY, False)
            wc = Format(Val(paydataRec0.supercon0), "c")
            Printing.PrintText(e, wc, 545, QY, False)
            QY = QY + 15
            ' The super fund name is looked up in custaray0 by the employee's super account
            ' number, so a number outside the array's bounds goes to the handler.
            wc = Trim(custaray0(CInt(Val(employrec0.superCredActNo0))).name0) & "  /  " & employrec0.superPayRefer0
            Printing.PrintText(e, wc, 90, QY, True)
        End If
        QY = QY + 20

        ' The memo is printed only when its text starts with "*", and that marker is removed
        ' before printing.
        If Mid(paymemo0.MemoText0, 1, 1) = "*" Then
            Printing.PFontBold = True
            wc = "NOTE:"
            Printing.PrintText(e, wc, 90, QY, True)
            Printing.PFontBold = False
            QY = QY + 15
            Call Printing.TextLongprint(e, Mid(paymemo0.MemoText0, 2), 370, 90, QY, 20, 12, 0)
        End If

        Printing.PFontSize = 12
        ' The totals block sits at a fixed position near the page foot, whatever QY reached above,
        ' so very long detail sections can run into it.
        QY = 1005
        wc = "Taxable Gross Wage"
        Printing.PrintText(e, wc, 625, QY, False)
        ' The taxable gross wage here is formatted without subtracting BulkAmt0, unlike the
        ' Taxable Income line above.
        wc = Format(paydataRec0.TaxableIncTot0, "currency")
        Printing.PrintText(e, wc, 760, QY, False)
        QY = QY + 19
        wc = "Deductions Total"
        Printing.PrintText(e, wc, 625, QY, False)
        wc = Format(Val(paydataRec0.deductions0), "currency")
        Printing.PrintText(e, wc, 760, QY, False)
        QY = QY + 19
        wc = "Total All Taxes"
        Printing.PrintText(e, wc, 625, QY, False)
        wc = Format(Val(paydataRec0.allTaxTot0), "currency")
        Printing.PrintText(e, wc, 760, QY, False)
        QY = QY + 19
        QY = QY + 27
        wc = "Net In-hand Total"
        Printing.PrintText(e, wc, 625, QY, False)
        wc = Format(Val(paydataRec0.inHandTot0), "currency")
        Printing.PrintText(e, wc, 760, QY, False)
        Printing.PFontSize = 10

        ' The YTD block reuses the same starting row as the totals block but sits in the left-hand
        ' columns.
        QY = 1005
        wc = "YTD Gross No SuperCon"
        Printing.PrintText(e, wc, 167, QY, False)
        wc = "YTD Tax Total + Medi."
        Printing.PrintText(e, wc, 310, QY, False)
        wc = "YTD Taxable Inc Total"
        Printing.PrintText(e, wc, 455, QY, False)
        QY = QY + 17
        ' YTD gross is shown with employer super removed, and YTD super total adds the employee
        ' and employer super amounts.
        wc = Format(YTDgross - YTDsupercon, "currency")
        Printing.PrintText(e, wc, 145, QY, False)
        wc = Format(YTDtaxTot, "currency")
        Printing.PrintText(e, wc, 295, QY, False)
        wc = Format(YTDtaxableINC, "currency")
        Printing.PrintText(e, wc, 445, QY, False)
        QY = QY + 20
        wc = "YTD Net In-hand Total"
        Printing.PrintText(e, wc, 160, QY, False)
        wc = "YTD Super Total"
        Printing.PrintText(e, wc, 295, QY, False)
        wc = "YTD Dedutions Total"
        Printing.PrintText(e, wc, 455, QY, False)
        QY = QY + 17
        wc = Format(YTDnet, "currency")
        Printing.PrintText(e, wc, 145, QY, False)
        wc = Format(YTDsuper + YTDsupercon, "currency")
        Printing.PrintText(e, wc, 295, QY, False)
        wc = Format(YTDdeductions, "currency")
        Printing.PrintText(e, wc, 445, QY, False)
        QY = 1092
        Printing.PFontBold = True
        ' The note stamps the current print date in short date format, not the pay date.
        wc = "NOTE: YTD Total are calculated as of last Pay run done " & Format(Now(), "d")
        Printing.PrintText(e, wc, 20, QY, True)
        ' pageNum is reset on both the normal and error exits, so the next print starts from zero.
        pageNum = 0
        employlist.Focus()
        Exit Sub

lineToGo:
        ' The handler reports the error number and description, then stops printing this slip
        ' part-way through.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

        Exit Sub

    End Sub


End Class
