' Builds a comma-separated superannuation contribution file with one row per pending super entry,
' and opens a helper dialog pre-filled for uploading it. MakeSuperExpFile writes three heading
' rows, then walks Supertemp0 from 1 to supercnt. For each entry it loads the employee, the super
' fund creditor and the fund bank record through loadone, then writes sender, payer, payee,
' employer, employee and contribution fields in a fixed column order. It depends on shared state
' that must be filled before it runs: supercnt, Supertemp0, superPaidDate, pathSTP, FileABN,
' FileID, AllSetup0, pinSetup0 and bank0. Any failed check or runtime error closes and deletes the
' partial file and ends the whole application.
Imports System.IO
Imports C1.Win.C1Spell

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the export file by validating each entry's records before writing its fields. A
    ''' validation failure goes to baddata, and any runtime error goes to BadHead.
    ''' </summary>
    Private Sub MakeSuperExpFile(employcnt As Integer)
        Dim Dcommatwo, recapit As String
        ' This handler stays active for the whole method, not just the heading rows. A runtime
        ' error anywhere, such as CDate failing on a bad date inside the loop, jumps to BadHead.
        On Error GoTo BadHead
        Dcommatwo = ","
        ' The path is pathSTP followed by the ABN and the file id, so ABN 11222333444 with id 7
        ' gives 11222333444-7.csv. The False argument means an existing file of that name is
        ' overwritten.
        recapit = pathSTP & FileABN & "-" & FileID & ".csv"
        Dim idx3 As New StreamWriter(recapit, False)
        ' Three heading rows come first: a version row, a section row naming the party each column
        ' belongs to, and the column-name row. Every data row below must keep the same column
        ' order.
        idx3.Write("Version, <version data>,NEGATIVES SUPPORTED,<negatives supported data>,FILE ID,<file ID data>,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,," & vbCrLf)
        idx3.Write("LINE ID,HEADER,,,,SENDER,SENDER,SENDER ,SENDER ,,SENDER ,SENDER  ,PAYER,,PAYER,PAYER,PAYER,PAYEE/RECEIVER,APRA FUNDS ONLY,PAYEE/RECEIVER,SELF MANAGED FUNDS ONLY,,Blank=load date,,,,SMSF ONLY,SMSF ONLY,SMSF ONLY,EMPLOYER,,,,EMPLOYEE,,,EMPLOYEE,EMPLOYEE,,EMPLOYEE,EMPLOYEE,,EMPLOYEE,EMPLOYEE,EMPLOYEE,EMPLOYEE,EMPLOYEE,EMPLOYEE,EMPLOYEE,,EMPLOYEE,EMPLOYEE - one phone no reqd,EMPLOYEE - one phone no reqd,EMPLOYEE,EMPLOYEE,EMPLOYEE - termination,EMPLOYEE - termination,EMPLOYEE CONTRIBUTIONS,EMPLOYEE CONTRIBUTIONS,EMPLOYEE CONTRIBUTIONS,EMPLOYEE CONTRIBUTIONS,EMPLOYEE CONTRIBUTIONS,EMPLOYEE CONTRIBUTIONS,EMPLOYEE CONTRIBUTIONS,EMPLOYEE CONTRIBUTIONS,EMPLOYEE CONTRIBUTIONS,EMPLOYEE CONTRIBUTIONS,SUPER FUND MEMBER REGISTRATION,,,,,,,,,,,,,,,,DEFINED BENEFITS CONTRIBUTIONS,,,,,,,,,,,,,,,,DEFINED BENEFITS REGISTRATION,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,," & vbCrLf)
        idx3.Write("ID,SourceEntityID,SourceEntityIDType,SourceElectronicServiceAddress,ElectronicErrorMessaging,ABN,Organisation Name ,Contact Family Name,Contact Given Name,Other Given Name,Contact E-mail Address  ,Contact Telephone No,ABN,Organisational Name Text,Your BSB No,Your Account No,Your Bank Account Name ,ABN,USI,Organisation Name ,TargetElectronicServiceAddress,Payment Method Code,Payment Date,Payment/Customer Reference Number,Bpay Biller Code,Payment Amount,BSB Number,Account Number,Account Name,ABN,Location ID,Organisational Name Text,Superannuation Fund Generated Employer Identifier,TFN TaxFileNo or Emp ID ,Person Name Title Text,Person Name Suffix text,Family Name,Given Name,Other Given Name,1=M 2=F 0=other,Birth Date,Address Usage Code,Address Details Line 1 Text,Address Details Line 2 Text,Address Details Line 3 Text,Address Details Line 4 Text,Locality (Suburb),Postcode ,State Code,Country Code,E-mail Address ,Telephone No Landline,Telephone No Mobile,Fund Member No,Payroll employee no,Employment End Date,Employment End Reason Text,Pay Period Start Date,Pay Period End Date,Superannuation Guarantee Amount,Award or Productivity Amount,Personal Contributions Amount,Salary Sacrificed Amount,Voluntary Amount,Spouse Contributions Amount,Child Contributions Amount,Other Third Party Contributions Amount,Employment Start Date - New employee,At Work Indicator,Annual Salary for Benefits Amount,Annual Salary for Contributions Amount,Annual Salary for Contributions Effective Start Date,Annual Salary for Contributions Effective End Date,Annual Salary for Insurance Amount,Weekly Hours Worked Number,Occupation Description,Insurance Opt Out Indicator,Fund Registration Date,Benefit Category Text,Employment Status Code,Super Contribution Commence Date,Super Contribution Cease Date,Member Registration Amendment Reason Text,Defined Benefit Member Pre Tax Contribution,Defined Benefit Member Post Tax Contribution,Defined Benefit Employer Contribution,Defined Benefit Notional Member Pre Tax Contribution,Defined Benefit Notional Member Post Tax Contribution,Defined Benefit Notional Employer Contribution,Ordinary Time Earnings,Actual Periodic Salary or Wages Earned,Superannuable Allowances Paid,Notional Superannuable Allowances,Service Fraction,Service Fraction Effective Date,Full Time Hours,Contracted Hours,Actual Hours Paid,Employee Location Identifier,Service Fraction,Service Fraction Start Date,Service Fraction End Date,Defined Benefit Employer Rate,Defined Benefit Employer Rate Start Date,Defined Benefit Employer Rate End Date,Defined Benefit Member Rate,Defined Benefit Member Rate Start Date,Defined Benefit Member Rate End Date,Defined Benefit Annual Salary 1,Defined Benefit Annual Salary 1 Start Date,Defined Benefit Annual Salary 1 End Date,Defined Benefit Annual Salary 2,Defined Benefit Annual Salary 2 Start Date,Defined Benefit Annual Salary 2 End Date,Defined Benefit Annual Salary 3,Defined Benefit Annual Salary 3 Start Date,Defined Benefit Annual Salary 3 End Date,Defined Benefit Annual Salary 4,Defined Benefit Annual Salary 4 Start Date,Defined Benefit Annual Salary 4 End Date,Defined Benefit Annual Salary 5,Defined Benefit Annual Salary 5 Start Date,Defined Benefit Annual Salary 5 End Date,Leave Without Pay Code,Leave Without Pay Code Start Date,Leave Without Pay Code End Date,Annual Salary for Insurance Effective Date,Annual Salary for Benefits Effective Date,Employee Status Effective Date,Employee Benefit Category Effective Date,Employee Location Identifier,Employee Location Identifier Start Date,Employee Location Identifier End Date" & vbCrLf)
        CNT = 0
        ' Entries are 1-based. When supercnt is 0 the loop is skipped and the file holds only the
        ' heading rows.
        For CNT = 1 To supercnt
            employrecnum = Val(Supertemp0(CNT).employnum0)
            loadone("employdata7.bw1", 0, employrecnum, 10, employln)
            ' Each validation puts a description in A and jumps to baddata. That path deletes the
            ' whole file, so fields already written for this row are discarded too.
            If Len(Trim(employrec0.name0)) < 2 Then
                A = "Employee Name"
                GoTo baddata
            End If
            If Len(Trim(xmlclean1(employrec0.add0))) < 3 Then
                A = "Employee Address"
                GoTo baddata
            End If
            ' The fund is found by the creditor account stored on the entry: its name record
            ' first, then its bank record.
            loadone("Snamedata.bw3", 0, Val(Supertemp0(CNT).creditorAct0), 9, custln)
            If Len(Trim(custrec0.name0)) < 2 Then
                A = "Super Company Name"
                GoTo baddata
            End If
            loadone("SNamebank.bw1", 0, Val(Supertemp0(CNT).creditorAct0), 14, 128)
            ' Five empty fields fill the ID column and the four source-entity columns.
            idx3.Write(StrDup(5, ","c))
            idx3.Write(Trim(FileABN) & Dcommatwo)
            ' A branch number above 1 adds a suffix, so branch 3 writes "Name-3", while branches 0
            ' and 1 write the plain name. The payer and employer name columns follow the same
            ' rule.
            If Val(AllSetup0.abnWageBranch0) > 1 Then
                idx3.Write(xmlclean1(Trim(AllSetup0.BizName0)) & "-" & AllSetup0.abnWageBranch0 & Dcommatwo)
            Else
                idx3.Write(xmlclean1(Trim(AllSetup0.BizName0)) & Dcommatwo)
            End If
            Rub = xmlclean1(Trim(AllSetup0.Bizcontact0))
            Rub = Trim(Rub)
            I = Rub.LastIndexOf(" ")
            If I < 1 Then
                idx3.Write(Rub & Dcommatwo)
                idx3.Write(Dcommatwo)
            Else
                idx3.Write(Mid(Rub, I + 2) & Dcommatwo)
                idx3.Write(Mid(Rub, 1, I + 1) & Dcommatwo)
            End If
            idx3.Write(Dcommatwo) 'no second name.
            idx3.Write(ascClean(Trim(pinSetup0.EmailAdd0)) & Dcommatwo)
            idx3.Write(Trim(AllSetup0.BizPh0) & Dcommatwo)
            idx3.Write(Trim(FileABN) & Dcommatwo)
            If Val(AllSetup0.abnWageBranch0) > 1 Then
                idx3.Write(xmlclean1(Trim(AllSetup0.BizName0)) & "-" & AllSetup0.abnWageBranch0 & Dcommatwo)
            Else
                idx3.Write(xmlclean1(Trim(AllSetup0.BizName0)) & Dcommatwo)
            End If
            I = 0
            ' The employee's super bank number selects the payer bank in bank0. A blank or
            ' non-numeric value gives Val 0, which selects bank0(0).
            I = Val(employrec0.superbankNo0)
            ' The payer BSB and account number must each clean to at least 6 characters, and the
            ' account name must be at least 3.
            If Len(cleannumber(Trim(bank0(I).bankBSB0))) < 6 Then
                A = "BSB has not been entered for bank " & I.ToString & " in the ledger program. "
                GoTo baddata
            End If
            idx3.Write(cleannumber(Trim(bank0(I).bankBSB0)) & Dcommatwo)
            If Len(cleannumber(Trim(bank0(I).bankactnum0))) < 6 Then
                A = "BSB-Account No. has not been entered for bank " & I.ToString & " in the ledger program. "
                GoTo baddata
            End If
            idx3.Write(cleannumber(Trim(bank0(I).bankactnum0)) & Dcommatwo)
            If Len(Trim(bank0(I).cardname0)) < 3 Then
                A = "BSB-Account Name has not been entered for bank " & I.ToString & " in the ledger program. "
                GoTo baddata
            End If
            idx3.Write(xmlclean1(Trim(bank0(I).cardname0)) & Dcommatwo)
            ' The fund's ABN must have at least 11 characters after cleaning.
            If Len(cleannumber(Trim(custrec0.taxnum0))) < 11 Then
                A = "ABN for Creditor " & Trim(custrec0.name0) & " has not been entered in Employee Super Company settings. "
                GoTo baddata
            End If
            idx3.Write(cleannumber(Trim(custrec0.taxnum0)) & Dcommatwo)
            ' A USI of at least 4 characters is required only for funds not flagged as
            ' self-managed. Self-managed funds may leave it blank.
            If Len(dotclean(Trim(custrec0.spare20))) < 4 And Val(custrec0.SMSF0) = 0 Then
                A = "USI Number for " & Trim(custrec0.name0) & " has not been entered in Employee Super Company settings. "
                GoTo baddata
            End If
            idx3.Write(dotclean(Trim(custrec0.spare20)) & Dcommatwo)
            ' Self-managed funds get " (SMSF)" appended to the organisation name.
            If Val(custrec0.SMSF0) = 1 Then
                Rub = " (SMSF)"
            Else
                Rub = ""
            End If
            If Len(xmlclean1(Trim(custrec0.name0))) < 3 Then
                A = "Super Creditor Name (" & Trim(custrec0.name0) & ") has not been entered in Employee Super Company settings. "
                GoTo baddata
            End If
            idx3.Write(xmlclean1(Trim(custrec0.name0)) & Rub & Dcommatwo)
            ' The service address is rejected only when all three conditions hold: it is shorter
            ' than 5 characters, the fund is self-managed, and its cleaned USI field is under 11
            ' characters.
            If Len(Trim(custrec0.SupWAdd0)) < 5 And Val(custrec0.SMSF0) = 1 And Len(cleannumber(Trim(custrec0.spare20))) < 11 Then
                A = "Web Service Address for Creditor " & Trim(custrec0.name0) & " has not been entered in Employee Super Company settings. "
                GoTo baddata
            End If
            idx3.Write(Trim(custrec0.SupWAdd0) & Dcommatwo)
            ' The payment method is fixed. The reference, biller code and amount columns are left
            ' empty.
            idx3.Write("DirectCredit" & Dcommatwo)
            idx3.Write(Trim(superPaidDate) & Dcommatwo)
            idx3.Write(Dcommatwo)
            idx3.Write(Dcommatwo)
            idx3.Write(Dcommatwo)
            ' The nine padding spaces keep Substring(7) from throwing when the stored
            ' BSB-and-account text is shorter than 7 characters. The first 7 characters are read
            ' as the BSB and the rest as the account number.
            Rub = custbank0.BsbAcct0 & Space(9)
            ' Fund bank details are written only for self-managed funds, and other funds get three
            ' empty columns. For those funds the account number needs at least 9 cleaned
            ' characters, while the payer account above needs only 6.
            If Val(custrec0.SMSF0) = 1 Then
                If Len(cleannumber(Trim(Mid(Rub, 1, 7)))) < 6 Then
                    A = "BSB has not been entered to pay Super Creditor " & Trim(custrec0.name0) & " in Employee Super Company Bank settings."
                    GoTo baddata
                End If
                idx3.Write(cleannumber(Mid(Rub, 1, 7)) & Dcommatwo)
                If Len(cleannumber(Rub.Substring(7))) < 9 Then
                    A = "BSB-Account No. has not been entered for Super Company " & Trim(custrec0.name0) & " in Employee Super Company bank settings."
                    GoTo baddata
                End If
                idx3.Write(cleannumber(Trim(Rub.Substring(7))) & Dcommatwo)
                If Len(xmlclean1(Trim(custbank0.CustBankActName0))) < 3 Then
                    A = "BSB-Account Name has not been entered for Super Company " & Trim(custrec0.name0) & " in Employee Super Company Bank settings."
                    GoTo baddata
                End If
                idx3.Write(xmlclean1(Trim(custbank0.CustBankActName0)) & Dcommatwo)
            Else
                idx3.Write(Dcommatwo)
                idx3.Write(Dcommatwo)
                idx3.Write(Dcommatwo)
            End If
            ' The employer section repeats the payer's ABN and name, with the column between them
            ' left empty.
            idx3.Write(Trim(FileABN) & Dcommatwo)
            idx3.Write(Dcommatwo)
            If Val(AllSetup0.abnWageBranch0) > 1 Then
                idx3.Write(xmlclean1(Trim(AllSetup0.BizName0)) & "-" & AllSetup0.abnWageBranch0 & Dcommatwo)
            Else
                idx3.Write(xmlclean1(Trim(AllSetup0.BizName0)) & Dcommatwo)
            End If
            idx3.Write(Dcommatwo) 'no location id
            ' The tax file number must clean to at least 9 characters.
            If Len(cleannumber(employrec0.taxfileno0)) < 9 Then
                A = "Tax File No. has not been entered for Employee " & Trim(employrec0.first0) & " " & Trim(employrec0.name0) & " in Employee details."
                GoTo baddata
            End If
            idx3.Write(cleannumber(employrec0.taxfileno0) & Dcommatwo) 'Tax file no.
            idx3.Write(Dcommatwo)
            idx3.Write(Dcommatwo)
            idx3.Write(xmlclean1(Trim(employrec0.name0)) & Dcommatwo)
            idx3.Write(xmlclean1(Trim(employrec0.first0)) & Dcommatwo)
            idx3.Write(xmlclean1(Trim(employrec0.middle0)) & Dcommatwo)
            ' The gender code defaults to 1. Only "F" gives 2 and only "O" gives 0, so a blank or
            ' any other letter is written as 1.
            Rub = "1"
            If UCase(Trim(employrec0.sex0)) = "F" Then Rub = "2"
            If UCase(Trim(employrec0.sex0)) = "O" Then Rub = "0"
            idx3.Write(Rub & Dcommatwo)
            ' If the birth date cannot be parsed, CDate raises an error that lands in BadHead
            ' rather than baddata.
            idx3.Write(Format(CDate(employrec0.datebirth0), "yyyy-MM-dd") & Dcommatwo)
            ' A blank address is coded POS and any other address RES.
            If Trim(employrec0.add0) = "" Then
                idx3.Write("POS" & Dcommatwo)
            Else
                idx3.Write("RES" & Dcommatwo)
            End If
            idx3.Write(xmlclean1(Trim(employrec0.add0)) & Dcommatwo)
            idx3.Write(Dcommatwo)
            idx3.Write(Dcommatwo)
            idx3.Write(Dcommatwo)
            idx3.Write(xmlclean1(Trim(employrec0.city0)) & Dcommatwo)
            idx3.Write(xmlclean1(Trim(employrec0.post0)) & Dcommatwo)
            idx3.Write(onlydotclean(Trim(employrec0.State0)) & Dcommatwo)
            ' The country code is always written as "au".
            idx3.Write("au" & Dcommatwo)
            If Len(Trim(employrec0.email0)) < 5 Then
                A = "Email Address has not been entered for Employee " & Trim(employrec0.first0) & " " & Trim(employrec0.name0) & " in Employee details."
                GoTo baddata
            End If
            idx3.Write(ascClean(Trim(employrec0.email0)) & Dcommatwo)
            ' The landline and mobile are joined for this check, so either one alone with 8 or
            ' more digits passes. Each is still written to its own column.
            If Len(cleannumber(employrec0.ph0 & employrec0.MOB0)) < 8 Then
                A = "Phone No. has not been entered for Employee " & Trim(employrec0.first0) & " " & Trim(employrec0.name0) & " in Employee details."
                GoTo baddata
            End If
            idx3.Write(cleannumber(Trim(employrec0.ph0)) & Dcommatwo)
            idx3.Write(cleannumber(Trim(employrec0.MOB0)) & Dcommatwo)
            ' The super reference fills the fund member number column, and the record number from
            ' the entry fills the payroll number column.
            If Len(xmlclean1(Trim(employrec0.superPayRefer0))) < 3 Then
                A = "Employee ( " & Trim(employrec0.first0) & Trim(employrec0.name0) & " ) Super Reference Number has not been entered in Employee settings. "
                GoTo baddata
            End If
            idx3.Write(xmlclean1(Trim(employrec0.superPayRefer0)) & Dcommatwo)
            idx3.Write(employrecnum.ToString & Dcommatwo)
            ' Termination fields are written only when a termination type is set and salarytype0
            ' is 0. Otherwise both columns stay empty.
            If Val(employrec0.sakedtype0) > 0 And Val(employrec0.salarytype0) = 0 Then 'sacked
                idx3.Write(Format(CDate(employrec0.datelastpay0), "yyyy-MM-dd") & Dcommatwo)
                Rub = ""
                ' Codes 1 to 7 map to reason text. Any other code leaves the reason empty,
                ' although the end date is still written.
                Select Case Val(employrec0.sakedtype0)
                    Case 1
                        Rub = "Voluntary Left"
                    Case 2
                        Rub = "Ill-Health"
                    Case 3
                        Rub = "Deceased"
                    Case 4
                        Rub = "Redundancy"
                    Case 5
                        Rub = "Dismissal"
                    Case 6
                        Rub = "End of Contract"
                    Case 7
                        Rub = "Transfer"
                End Select
                idx3.Write(Rub & Dcommatwo)
            Else
                idx3.Write(Dcommatwo) 'no end date
                idx3.Write(Dcommatwo) 'no end date reason
            End If
            ' Pay period dates come from the entry itself, not the employee record, and must parse
            ' with CDate.
            idx3.Write(Format(CDate(Supertemp0(CNT).startdate0), "yyyy-MM-dd") & Dcommatwo)
            idx3.Write(Format(CDate(Supertemp0(CNT).enddate0), "yyyy-MM-dd") & Dcommatwo)
            ' An amount whose Val is zero, such as "0.00" or blank, is written as an empty field
            ' instead of a zero.
            If Val(Supertemp0(CNT).superCon0) <> 0 Then
                idx3.Write(Trim(Supertemp0(CNT).superCon0) & Dcommatwo)
            Else
                idx3.Write(Dcommatwo)
            End If
            idx3.Write(Dcommatwo) 'not relevant
            ' By the column-name row, VSuper0 falls under Personal Contributions and SSSuper0
            ' under Salary Sacrificed.
            If Val(Supertemp0(CNT).VSuper0) <> 0 Then
                idx3.Write(Trim(Supertemp0(CNT).VSuper0) & Dcommatwo)
            Else
                idx3.Write(Dcommatwo)
            End If
            If Val(Supertemp0(CNT).SSSuper0) <> 0 Then
                idx3.Write(Trim(Supertemp0(CNT).SSSuper0) & Dcommatwo)
            Else
                idx3.Write(Dcommatwo)
            End If
            ' These four empty fields cover the voluntary, spouse, child and other third-party
            ' amounts.
            idx3.Write(Dcommatwo)
            idx3.Write(Dcommatwo)
            idx3.Write(Dcommatwo)
            idx3.Write(Dcommatwo)
            ' Sixty-six commas end the row, leaving the registration and defined benefit columns
            ' empty before the line break.
            Rub = StrDup(66, ","c)
            idx3.Write(Rub & vbCrLf)
        Next
        idx3.Close()
        Exit Sub
' The message names the field held in A and the employee now in employrec0, even when the fault
' lies in a fund or bank record.
baddata:
        idx3.Close()
        ' From here on errors are ignored, so the message, the delete and the exit all run even if
        ' one step fails.
        On Error Resume Next
        MsgBox("WAGES WILL CLOSE! Bad Data in the " & A & vbCr & "IN " & UCase(Trim(employrec0.first0) & " " & Trim(employrec0.name0)) & " Super Details! Please Restart Wages and Fix.", vbMsgBoxSetForeground Or vbCritical, UCase(Trim(employrec0.first0) & " " & Trim(employrec0.name0)) & " HAS DATA ERROR PLEASE FIX FIRST")
        Kill(recapit)
        ' Application.Exit asks the forms to close, and End then stops the process at once. The
        ' caller never regains control after a data error.
        Application.Exit()
        End
        Exit Sub
' BadHead is reached on any runtime error in the method. If the StreamWriter was never created,
' Close fails, and Resume Next lets the message and delete still run.
BadHead:
        On Error Resume Next
        idx3.Close()
        MsgBox("Error in Header Record Wages program will end!. " & Str(Err.Number) & " - " & Err.Description)
        Kill(recapit)
        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' Copies the cleaned tax reference, the client id and the STP folder under NetPath into
    ''' helpstpform before showing it.
    ''' </summary>
    Private Sub uploadBut_Click(sender As Object, e As System.EventArgs) Handles uploadBut.Click
        helpstpform.abnbox.Text = cleannumber(AllSetup0.TaxPayRef0)
        helpstpform.clientbox.Text = Trim(AllSetup0.clientid0)
        helpstpform.Filebox.Text = NetPath & "ATO-Wages/STP/"
        ' This form is minimised while the dialog is open. ShowDialog blocks until helpstpform
        ' closes, and the form is then restored and brought to the front.
        Me.WindowState = FormWindowState.Minimized
        helpstpform.ShowDialog()
        Me.WindowState = FormWindowState.Normal
        Me.BringToFront()
    End Sub

End Class
