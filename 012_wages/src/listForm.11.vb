' Builds one employee's PAYEVNTEMP child record as hand-written XML text and appends it to the pay
' event file named from pathSTP, FileABN and FileID. All input comes from shared state, which the
' caller must fill first: the employee record employrec0, the STP20 array of categorised pay
' items, and the period figures such as GGross, Gtaxtot, Gsupercon, taxoffset, gbonuses and the
' pay dates. Elements are written in a fixed order. Optional collections are opened only when a
' matching item turns up. Bad required data or any runtime error shows a message, deletes the
' output file and ends the whole application.
Imports RareFind.DigitalDocumentCreation


Partial Public Class listForm
    Inherits Form

    '*********************************************************
    Private Sub MakeSTP_EMPfileXML(ByVal employcnt As Integer, ByVal stpUPDATE As String)
        ' Make the employee rec for STP
        Dim j, l, superSum As Decimal
        ' Flags whether the current optional collection's opening tag has been written. Each
        ' section resets it to 0 after closing its collection, so the next section starts fresh.
        Dim ReSubTotal As Integer
        Dim outFile As String
        ' Holds the double-quote character that wraps every XML attribute value written below.
        Dim qoute As Char = Chr(34)

        ' Any runtime error jumps to errorend. For example, CDate on an unparseable datebirth0
        ' does this, and so does a failed file open.
        On Error GoTo errorend
        ' Validation runs before the file is opened, so a short name or address leaves no partial
        ' record. A holds the field name that the error message reports.
        If Len(Trim(employrec0.name0)) < 2 Then
            A = "Name"
            GoTo BADemployComplete
        End If
        If Len(Trim(xmlclean1(employrec0.add0))) < 3 Then
            A = "Address"
            GoTo BADemployComplete
        End If
        outFile = pathSTP & FileABN & "-" & FileID & ".XML"
        ' Opens the file in append mode, so this record goes after whatever the file already
        ' holds. Every employee written with the same FileABN and FileID shares one file.
        Dim payeeFile As New IO.StreamWriter(outFile, True)


        ' The DocumentID joins a four-digit employee number, the first name and a three-digit
        ' counter. For example, employrecnum 12, first name "Ann" and employcnt 3 give
        ' "0012Ann-003". RelatedDocumentID ties the child back to the file's ABN-ID pair.
        payeeFile.Write("<Record_Delimiter DocumentID=" & qoute & Format(employrecnum, "0000") & Trim(xmlclean1(employrec0.first0)) & "-" & Format(employcnt, "000") & qoute & " DocumentType=" & qoute & "CHILD" & qoute & " DocumentName=" & qoute & "PAYEVNTEMP" & qoute & " RelatedDocumentID=" & qoute & FileABN & "-" & FileID & qoute & "/>" & vbNewLine)

        payeeFile.Write("<tns:PAYEVNTEMP xsi:schemaLocation=" & qoute & "http://www.sbr.gov.au/ato/payevntemp ato.payevntemp.0004.2020.01.00.xsd" & qoute & " xmlns:tns=" & qoute & "http://www.sbr.gov.au/ato/payevntemp" & qoute & " xmlns:xsi=" & qoute & "http://www.w3.org/2001/XMLSchema-instance" & qoute & "> " & vbNewLine)

        payeeFile.Write("<tns:Payee>" & vbNewLine)
        payeeFile.Write("<tns:Identifiers>" & vbNewLine)
        Rub = cleannumber(employrec0.taxfileno0)
        ' The TFN element is written only when the cleaned number has more than 8 characters. The
        ' ABN check below needs more than 10.
        If Len(Trim(Rub)) > 8 Then
            payeeFile.Write("<tns:TaxFileNumberId>" & Rub & "</tns:TaxFileNumberId>" & vbNewLine)
        End If
        Rub = cleannumber(employrec0.contratorABN0)
        If Len(Trim(Rub)) > 10 Then
            payeeFile.Write("<tns:AustralianBusinessNumberId>" & Rub & "</tns:AustralianBusinessNumberId>" & vbNewLine)
        End If
        ' The payroll id is FileABN, then the branch padded to two digits, then the employee
        ' number padded to four. For example, branch "1" and employee 12 give "<ABN>-01-0012".
        payeeFile.Write("<tns:EmploymentPayrollNumberId>" & FileABN & "-" & Format(Val(AllSetup0.abnWageBranch0), "00") & "-" & Format(employrecnum, "0000") & "</tns:EmploymentPayrollNumberId>" & vbNewLine)
        payeeFile.Write("</tns:Identifiers>" & vbNewLine)
        payeeFile.Write("<tns:PersonNameDetails>" & vbNewLine)
        payeeFile.Write("<tns:FamilyNameT>" & Trim(xmlclean1(employrec0.name0)) & "</tns:FamilyNameT>" & vbNewLine)
        payeeFile.Write("<tns:GivenNameT>" & Trim(xmlclean1(employrec0.first0)) & "</tns:GivenNameT>" & vbNewLine)
        If Len(Trim(xmlclean1(employrec0.middle0))) > 0 Then
            payeeFile.Write("<tns:OtherGivenNameT>" & Trim(xmlclean1(employrec0.middle0)) & "</tns:OtherGivenNameT>" & vbNewLine)
        End If
        payeeFile.Write("</tns:PersonNameDetails>" & vbNewLine)
        payeeFile.Write("<tns:PersonDemographicDetailsBirth>" & vbNewLine)
        ' Each CDate call parses the stored birth date. A value it cannot parse sends control to
        ' errorend.
        payeeFile.Write("<tns:Dm>" & Format(CDate(employrec0.datebirth0), "dd") & "</tns:Dm>" & vbNewLine)
        payeeFile.Write("<tns:M>" & Format(CDate(employrec0.datebirth0), "MM") & "</tns:M>" & vbNewLine)
        payeeFile.Write("<tns:Y>" & Format(CDate(employrec0.datebirth0), "yyyy") & "</tns:Y>" & vbNewLine)
        payeeFile.Write("</tns:PersonDemographicDetailsBirth>" & vbNewLine)

        payeeFile.Write("<tns:AddressDetails>" & vbNewLine)
        Rub = Trim(xmlclean1(employrec0.add0))
        ' Addresses longer than 38 characters are split at the last space inside the first 38. If
        ' that space sits at 0-based index 30, Line1 takes the first 30 characters and Line2
        ' starts at 1-based position 32, just after the space, for up to 38 characters. With no
        ' space there, sp0 is -1, Mid raises an error, and errorend runs.
        If Len(Rub) > 38 Then
            Dim sp0 As Integer = Mid(Rub, 1, 38).LastIndexOf(" ")
            payeeFile.Write("<tns:Line1T>" & Trim(Mid(Rub, 1, sp0)) & "</tns:Line1T>" & vbNewLine)
            payeeFile.Write("<tns:Line2T>" & Trim(Mid(Rub & Space(38), sp0 + 2, 38)) & "</tns:Line2T>" & vbNewLine)
        Else
            payeeFile.Write("<tns:Line1T>" & Rub & "</tns:Line1T>" & vbNewLine)
        End If
        payeeFile.Write("<tns:LocalityNameT>" & Trim(dotclean(employrec0.city0)) & "</tns:LocalityNameT>" & vbNewLine)
        payeeFile.Write("<tns:StateOrTerritoryC>" & UCase(Trim(dotclean(employrec0.State0))) & "</tns:StateOrTerritoryC>" & vbNewLine)
        ' Val drops non-digits that follow the number, and the format pads to four digits, so
        ' "800" is written as "0800".
        payeeFile.Write("<tns:PostcodeT>" & Format(Val(employrec0.post0), "0000") & "</tns:PostcodeT>" & vbNewLine)
        payeeFile.Write("<tns:CountryC>au</tns:CountryC>" & vbNewLine)
        payeeFile.Write("</tns:AddressDetails>" & vbNewLine)
        payeeFile.Write("<tns:ElectronicContact>" & vbNewLine)
        ' A space is appended before ascClean and trimmed afterwards, so an empty email still
        ' gives an empty element and not an error.
        payeeFile.Write("<tns:ElectronicMailAddressT>" & Trim(ascClean(employrec0.email0 & " ")) & "</tns:ElectronicMailAddressT>" & vbNewLine)
        Rub = cleannumber(employrec0.ph0)
        ' The mobile is used only when the phone has no numeric value. Leading zeros are kept, so
        ' "0412345678" is written as it is.
        If Val(Rub) = 0 Then
            Rub = cleannumber(employrec0.MOB0)
        End If
        If Val(Rub) > 0 Then
            payeeFile.Write("<tns:TelephoneMinimalN>" & Trim(Rub) & "</tns:TelephoneMinimalN>" & vbNewLine)
        End If
        payeeFile.Write("</tns:ElectronicContact>" & vbNewLine)
        payeeFile.Write("<tns:EmployerConditions>" & vbNewLine)
        ' The date is read by fixed positions: day from 1–2, month from 4–5, year from 7–10. So
        ' "05/03/2019" becomes "2019-03-05". A different stored layout gives wrong parts rather
        ' than an error.
        payeeFile.Write("<tns:EmploymentStartD>" & Format(Val(Mid(employrec0.DateEmploy0, 7, 4)), "0000") & "-" & Format(Val(Mid(employrec0.DateEmploy0, 4, 2)), "00") & "-" & Format(Val(Mid(employrec0.DateEmploy0, 1, 2)), "00") & "</tns:EmploymentStartD>" & vbNewLine)

        ' A zero salary type or zero pay term marks the employee as finished. The same test adds
        ' CessationTypeC below and forces the final indicator to true.
        If Val(employrec0.salarytype0) = 0 Or Val(employrec0.payterm0) = 0 Then
            payeeFile.Write("<tns:EmploymentEndD>" & Format(Val(Mid(employrec0.datelastpay0, 7, 4)), "0000") & "-" & Format(Val(Mid(employrec0.datelastpay0, 4, 2)), "00") & "-" & Format(Val(Mid(employrec0.datelastpay0, 1, 2)), "00") & "</tns:EmploymentEndD>" & vbNewLine)
        End If
        If Trim(employrec0.salarytype0) = "" Then
            A = "Salary type"
            GoTo BADemployComplete
        End If
        Rub = "F"
        ' Maps salarytype0 to a payment basis letter: 0–2 and 8 give F, 3 gives P, 4 gives C, 5
        ' gives L, 6 gives V and 7 gives D. Any other value keeps the default F.
        If Val(employrec0.salarytype0) < 3 Or Val(employrec0.salarytype0) = 8 Then Rub = "F"
        If Val(employrec0.salarytype0) = 3 Then Rub = "P"
        If Val(employrec0.salarytype0) = 4 Then Rub = "C"
        If Val(employrec0.salarytype0) = 5 Then Rub = "L"
        If Val(employrec0.salarytype0) = 6 Then Rub = "V"
        If Val(employrec0.salarytype0) = 7 Then Rub = "D"
        If Val(employrec0.salarytype0) = 0 Then Rub = "F"
        payeeFile.Write("<tns:PaymentBasisC>" & Rub & "</tns:PaymentBasisC>" & vbNewLine)
        ' Rub is reused here. If sakedtype0 is outside 1–7, it still holds the payment basis
        ' letter from above, and that letter is written as the cessation type.
        If Val(employrec0.salarytype0) = 0 Or Val(employrec0.payterm0) = 0 Then
            If Val(employrec0.sakedtype0) = 1 Then Rub = "V"
            If Val(employrec0.sakedtype0) = 2 Then Rub = "I"
            If Val(employrec0.sakedtype0) = 3 Then Rub = "D"
            If Val(employrec0.sakedtype0) = 4 Then Rub = "R"
            If Val(employrec0.sakedtype0) = 5 Then Rub = "F"
            If Val(employrec0.sakedtype0) = 6 Then Rub = "C"
            If Val(employrec0.sakedtype0) = 7 Then Rub = "T"
            payeeFile.Write("<tns:CessationTypeC>" & Rub & "</tns:CessationTypeC>" & vbNewLine)
        End If
        payeeFile.Write("<tns:TaxTreatmentC>" & employrec0.TAXcode0 & "</tns:TaxTreatmentC>" & vbNewLine)
        If taxoffset > 0 Then
            ' Fix drops the cents before formatting, so 123.87 is written as 123.00. The tax
            ' withheld below and the fringe benefits amount are truncated the same way, but GGross
            ' is not.
            payeeFile.Write("<tns:TaxOffsetClaimTotalA>" & Format(Fix(taxoffset), "0.00") & "</tns:TaxOffsetClaimTotalA>" & vbNewLine)
        End If
        payeeFile.Write("</tns:EmployerConditions>" & vbNewLine)
        payeeFile.Write("<tns:PayrollPeriod>" & vbNewLine)
        ' In update mode the shared paydateEnd is overwritten with rundate, so start and end are
        ' the same date. This change stays visible to other code after the call.
        If stpUPDATE = "true" Then
            paydateEnd = Format(CDate(rundate), "yyyy-MM-dd")
            payeeFile.Write("<tns:StartD>" & paydateEnd & "</tns:StartD>" & vbNewLine)
        Else
            payeeFile.Write("<tns:StartD>" & paydatestart & "</tns:StartD>" & vbNewLine)
        End If
        payeeFile.Write("<tns:EndD>" & paydateEnd & "</tns:EndD>" & vbNewLine)

        ' The event is marked final when alldone is 1 or when the employee is finished by the test
        ' used above.
        If alldone = 1 Or Val(employrec0.salarytype0) = 0 Or Val(employrec0.payterm0) = 0 Then
            payeeFile.Write("<tns:RemunerationPayrollEventFinalI>true</tns:RemunerationPayrollEventFinalI>" & vbNewLine)
        Else
            payeeFile.Write("<tns:RemunerationPayrollEventFinalI>false</tns:RemunerationPayrollEventFinalI>" & vbNewLine)
        End If
        payeeFile.Write("<tns:RemunerationCollection>" & vbNewLine)
        payeeFile.Write("<tns:Remuneration>" & vbNewLine)
        payeeFile.Write("<tns:IncomeStreamTypeC>" & employrec0.incomeStream0 & "</tns:IncomeStreamTypeC>" & vbNewLine)

        ' A country element is added only for a two-character code other than "au". The comparison
        ' is case-sensitive, so "AU" would be written.
        If employrec0.country0 <> "au" And Len(Trim(employrec0.country0)) = 2 Then
            payeeFile.Write("<tns:AddressDetailsCountryC>" & employrec0.country0 & "</tns:AddressDetailsCountryC>" & vbNewLine)
        End If
        payeeFile.Write("<tns:IncomeTaxPayAsYouGoWithholdingTaxWithheldA>" & Format(Fix(Gtaxtot), "0.00") & "</tns:IncomeTaxPayAsYouGoWithholdingTaxWithheldA>" & vbNewLine)
        payeeFile.Write("<tns:GrossA>" & Format(GGross, "0.00") & "</tns:GrossA>" & vbNewLine)

        ' paid leave
        ReSubTotal = 0
        ' Paid leave takes STP20 entries with tuple0 = 1 and a positive amount. Each entry becomes
        ' its own PaidLeave element.
        For I = 1 To 21
            If Val(STP20(I).tuple0) = 1 And Val(STP20(I).amount0) > 0 Then
                If ReSubTotal = 0 Then
                    payeeFile.Write("<tns:PaidLeaveCollection>" & vbNewLine)
                    ReSubTotal = 1
                End If
                payeeFile.Write("<tns:PaidLeave>" & vbNewLine)
                payeeFile.Write("<tns:TypeC>" & STP20(I).code0 & "</tns:TypeC>" & vbNewLine)
                payeeFile.Write("<tns:PaymentA>" & Trim(STP20(I).amount0) & "</tns:PaymentA>" & vbNewLine)
                payeeFile.Write("</tns:PaidLeave>" & vbNewLine)
            End If
        Next
        If ReSubTotal > 0 Then
            payeeFile.Write("</tns:PaidLeaveCollection>" & vbNewLine)
            ReSubTotal = 0
        End If

        'Allowance
        For I = 1 To 20
            If Val(STP20(I).tuple0) = 2 And Val(STP20(I).amount0) > 0 Then
                If ReSubTotal = 0 Then
                    payeeFile.Write("<tns:AllowanceCollection>" & vbNewLine)
                    ReSubTotal = 1
                End If
                payeeFile.Write("<tns:Allowance>" & vbNewLine)
                ' The allowance type is the item code plus a suffix: "N" for K and Q, "D" for any
                ' other code. So code "T" is written as "TD". Only code O also carries a cleaned
                ' description.
                If STP20(I).code0 = "K" Or STP20(I).code0 = "Q" Then
                    C = "N"
                Else
                    C = "D"
                End If
                payeeFile.Write("<tns:TypeC>" & STP20(I).code0 & C & "</tns:TypeC>" & vbNewLine)
                If STP20(I).code0 = "O" Then
                    payeeFile.Write("<tns:OtherAllowanceTypeDe>" & Trim(xmlclean1(Trim(STP20(I).Descript0))) & "</tns:OtherAllowanceTypeDe>" & vbNewLine)
                End If
                payeeFile.Write("<tns:EmploymentAllowancesA>" & Trim(STP20(I).amount0) & "</tns:EmploymentAllowancesA>" & vbNewLine)
                payeeFile.Write("</tns:Allowance>" & vbNewLine)
            End If
        Next
        If ReSubTotal > 0 Then
            payeeFile.Write("</tns:AllowanceCollection>" & vbNewLine)
            ReSubTotal = 0
        End If


        'Overtime
        If Val(STP20(22).amount0) > 0 Then

            payeeFile.Write("<tns:OvertimePaymentA>" & Trim(STP20(22).amount0) & "</tns:OvertimePaymentA>" & vbNewLine)
        End If

        ' gross bonuses
        If gbonuses > 0 Then
            payeeFile.Write("<tns:GrossBonusesAndCommissionsA>" & Format(gbonuses, "0.00") & "</tns:GrossBonusesAndCommissionsA>" & vbNewLine)
        End If
        ' director
        If gdirector > 0 Then
            payeeFile.Write("<tns:GrossDirectorsFeesA>" & Format(gdirector, "0.00") & "</tns:GrossDirectorsFeesA>" & vbNewLine)
        End If
        ' cdp
        If cdep > 0 Then
            payeeFile.Write("<tns:IndividualNonBusinessCommunityDevelopmentEmploymentProjectA>" & Format(cdep, "0.00") & "</tns:IndividualNonBusinessCommunityDevelopmentEmploymentProjectA>" & vbNewLine)
        End If
        j = 0
        l = 0
        ' Salary sacrifice entries (tuple0 = 3) are summed by code S into j and by code O into l.
        ' For example, S entries of 100 and 50 produce one PaymentA of 150.00.
        For I = 1 To 20
            If Val(STP20(I).tuple0) = 3 And Val(STP20(I).amount0) > 0 And STP20(I).code0 = "S" Then
                j += CDec(Val(STP20(I).amount0))
            End If
            If Val(STP20(I).tuple0) = 3 And Val(STP20(I).amount0) > 0 And STP20(I).code0 = "O" Then
                l += CDec(Val(STP20(I).amount0))
            End If
        Next
        If j > 0 Or l > 0 Then
            payeeFile.Write("<tns:SalarySacrificeCollection>" & vbNewLine)
            ReSubTotal = 1
        End If
        If j > 0 Then
            payeeFile.Write("<tns:SalarySacrifice>" & vbNewLine)
            payeeFile.Write("<tns:TypeC>S</tns:TypeC>" & vbNewLine)
            payeeFile.Write("<tns:PaymentA>" & Format(j, "0.00") & "</tns:PaymentA>" & vbNewLine)
            payeeFile.Write("</tns:SalarySacrifice>" & vbNewLine)
        End If
        If l > 0 Then
            payeeFile.Write("<tns:SalarySacrifice>" & vbNewLine)
            payeeFile.Write("<tns:TypeC>O</tns:TypeC>" & vbNewLine)
            payeeFile.Write("<tns:PaymentA>" & Format(l, "0.00") & "</tns:PaymentA>" & vbNewLine)
            payeeFile.Write("</tns:SalarySacrifice>" & vbNewLine)
        End If
        If ReSubTotal > 0 Then
            payeeFile.Write("</tns:SalarySacrificeCollection>" & vbNewLine)
            ReSubTotal = 0
        End If

        'lump sum
        For I = 1 To 20
            If Val(STP20(I).tuple0) = 4 And Val(STP20(I).amount0) > 0 Then
                If ReSubTotal = 0 Then
                    payeeFile.Write("<tns:LumpSumCollection>" & vbNewLine)
                    ReSubTotal = 1
                End If
                payeeFile.Write("<tns:LumpSum>" & vbNewLine)
                payeeFile.Write("<tns:TypeC>" & STP20(I).code0 & "</tns:TypeC>" & vbNewLine)
                ' The lump sum year comes from characters 3–7 of the description, with only digits
                ' kept. It is written only for code E, and only when it exceeds 1900.
                Rub = Mid(STP20(I).Descript0, 3, 5)
                Rub = cleannumber(Rub)
                If STP20(I).code0 = "E" And Val(Rub) > 1900 Then
                    payeeFile.Write("<tns:FinancialY>" & Rub & "</tns:FinancialY>" & vbNewLine)
                End If
                payeeFile.Write("<tns:PaymentsA>" & Trim(STP20(I).amount0) & "</tns:PaymentsA>" & vbNewLine)
                payeeFile.Write("</tns:LumpSum>" & vbNewLine)
            End If
        Next
        If ReSubTotal > 0 Then
            payeeFile.Write("</tns:LumpSumCollection>" & vbNewLine)
            ReSubTotal = 0
        End If

        ' termination
        For I = 1 To 20
            If Val(STP20(I).tuple0) = 5 And Val(STP20(I).amount0) > 0 Then
                If ReSubTotal = 0 Then
                    payeeFile.Write("<tns:EmploymentTerminationPaymentCollection>" & vbNewLine)
                    ReSubTotal = 1
                End If
                payeeFile.Write("<tns:EmploymentTerminationPayment>" & vbNewLine)
                payeeFile.Write("<tns:IncomeTaxPayAsYouGoWithholdingTypeC>" & STP20(I).code0 & "</tns:IncomeTaxPayAsYouGoWithholdingTypeC>" & vbNewLine)
                payeeFile.Write("<tns:IncomeD>" & Format(Val(Mid(employrec0.datelastpay0, 7, 4)), "0000") & "-" & Format(Val(Mid(employrec0.datelastpay0, 4, 2)), "00") & "-" & Format(Val(Mid(employrec0.datelastpay0, 1, 2)), "00") & "</tns:IncomeD>" & vbNewLine)
                ' For termination payments, a zero bulktax0 writes the whole amount as tax-free. A
                ' positive bulktax0 writes the amount as taxable and bulktax0 as the tax withheld.
                If Val(STP20(I).bulktax0) = 0 Then
                    payeeFile.Write("<tns:IncomeTaxFreeA>" & Trim(STP20(I).amount0) & "</tns:IncomeTaxFreeA>" & vbNewLine)
                End If
                If Val(STP20(I).bulktax0) > 0 Then
                    payeeFile.Write("<tns:IncomeTaxableA>" & Trim(STP20(I).amount0) & "</tns:IncomeTaxableA>" & vbNewLine)
                End If
                If Val(STP20(I).bulktax0) > 0 Then
                    payeeFile.Write("<tns:IncomePayAsYouGoWithholdingA>" & Trim(STP20(I).bulktax0) & "</tns:IncomePayAsYouGoWithholdingA>" & vbNewLine)
                End If
                payeeFile.Write("</tns:EmploymentTerminationPayment>" & vbNewLine)
            End If
        Next
        If ReSubTotal > 0 Then
            payeeFile.Write("</tns:EmploymentTerminationPaymentCollection>" & vbNewLine)
            ReSubTotal = 0
        End If
        payeeFile.Write("</tns:Remuneration>" & vbNewLine)
        payeeFile.Write("</tns:RemunerationCollection>" & vbNewLine)

        ' deduction
        For I = 1 To 20
            ' Deductions take tuple0 = 6 entries except code O. The amount is not checked here, so
            ' a zero amount is still written.
            If Val(STP20(I).tuple0) = 6 And STP20(I).code0 <> "O" Then
                If ReSubTotal = 0 Then
                    payeeFile.Write("<tns:DeductionCollection>" & vbNewLine)
                    ReSubTotal = 1
                End If
                payeeFile.Write("<tns:Deduction>" & vbNewLine)
                payeeFile.Write("<tns:RemunerationTypeC>" & STP20(I).code0 & "</tns:RemunerationTypeC>" & vbNewLine)
                payeeFile.Write("<tns:RemunerationA>" & Trim(STP20(I).amount0) & "</tns:RemunerationA>" & vbNewLine)
                payeeFile.Write("</tns:Deduction>" & vbNewLine)
            End If
        Next
        If ReSubTotal > 0 Then
            payeeFile.Write("</tns:DeductionCollection>" & vbNewLine)
            ReSubTotal = 0
        End If

        'supere
        If ReSubTotal = 0 Then
            payeeFile.Write("<tns:SuperannuationContributionCollection>" & vbNewLine)
            ReSubTotal = 1
        End If
        payeeFile.Write("<tns:SuperannuationContribution>" & vbNewLine)
        payeeFile.Write("<tns:EntitlementTypeC>L</tns:EntitlementTypeC>" & vbNewLine)
        payeeFile.Write("<tns:EmployerContributionsYearToDateA>" & Format(Gsupercon, "0.00") & "</tns:EmployerContributionsYearToDateA>" & vbNewLine)
        payeeFile.Write("</tns:SuperannuationContribution>" & vbNewLine)
        superSum = 0
        ' The R entry reuses the same tuple 3, code S total as the salary sacrifice S figure.
        ' ReSubTotal = 2 records that at least one such entry exists.
        For I = 1 To 20
            If Val(STP20(I).tuple0) = 3 And Val(STP20(I).amount0) > 0 And STP20(I).code0 = "S" Then
                superSum += CDec(Val(STP20(I).amount0))
                ReSubTotal = 2
            End If
        Next
        If ReSubTotal = 2 Then
            payeeFile.Write("<tns:SuperannuationContribution>" & vbNewLine)
            payeeFile.Write("<tns:EntitlementTypeC>R</tns:EntitlementTypeC>" & vbNewLine)
            payeeFile.Write("<tns:EmployerContributionsYearToDateA>" & Format(superSum, "0.00") & "</tns:EmployerContributionsYearToDateA>" & vbNewLine)
            payeeFile.Write("</tns:SuperannuationContribution>" & vbNewLine)
        End If
        If ReSubTotal > 0 Then
            payeeFile.Write("</tns:SuperannuationContributionCollection>" & vbNewLine)
            ReSubTotal = 0
        End If
        If fbtreportabletot > 0 Then
            If ReSubTotal = 0 Then
                payeeFile.Write("<tns:IncomeFringeBenefitsReportableCollection>" & vbNewLine)
                ReSubTotal = 1
            End If
            payeeFile.Write("<tns:IncomeFringeBenefitsReportable>" & vbNewLine)
            ' The exemption code is X when FBTexTax0 is positive and T otherwise. The whole block
            ' runs only for a positive fringe benefits total.
            If Val(employrec0.FBTexTax0) > 0 And fbtreportabletot > 0 Then
                payeeFile.Write("<tns:FringeBenefitsReportableExemptionC>X</tns:FringeBenefitsReportableExemptionC>" & vbNewLine)
            Else
                payeeFile.Write("<tns:FringeBenefitsReportableExemptionC>T</tns:FringeBenefitsReportableExemptionC>" & vbNewLine)
            End If
            payeeFile.Write("<tns:A>" & Format(Fix(fbtreportabletot), "0.00") & "</tns:A>" & vbNewLine)
            payeeFile.Write("</tns:IncomeFringeBenefitsReportable>" & vbNewLine)
        End If
        If ReSubTotal > 0 Then
            payeeFile.Write("</tns:IncomeFringeBenefitsReportableCollection>" & vbNewLine)
            ReSubTotal = 0
        End If
        payeeFile.Write("</tns:PayrollPeriod>" & vbNewLine)
        payeeFile.Write("</tns:Payee>" & vbNewLine)
        payeeFile.Write("</tns:PAYEVNTEMP>" & vbNewLine)


        ' The file is closed only on the success path. Both error labels close it themselves
        ' before deleting it.
        payeeFile.Close()
        Exit Sub
' Reached from the validation checks, with A naming the bad field. The whole output file is
' deleted, including records that other employees appended earlier, and the application ends.
BADemployComplete:
        On Error Resume Next
        MsgBox("WAGES WILL CLOSE Bad Data in employee number " & employrec0.employnum0 & "-" & Trim(employrec0.name0) & " " & Trim(employrec0.first0) & " in the " & A, vbCritical + vbOKOnly + vbMsgBoxSetForeground)
        If payeeFile IsNot Nothing Then payeeFile.Close()
        Kill(outFile)
        Application.Exit()
        End
errorend:
        ' The error text is captured first, because the On Error Resume Next on the next line
        ' clears Err.
        Dim errText As String = Str(Err.Number) & " - " & Err.Description
        On Error Resume Next
        MsgBox("Error in Header Record Wages program will end!. " & errText)
        If payeeFile IsNot Nothing Then payeeFile.Close()
        Kill(outFile)
        Application.Exit()
        End
    End Sub
End Class
