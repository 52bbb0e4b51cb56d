' Builds a payroll pay-event (PAYEVNT) XML header file, and adds keyboard navigation and hover
' help to the form's setup text boxes. makeATO_STPheaderXML first makes a file ID and clears any
' earlier output through killfileSTP. It then builds the reporting-party, payroll and declaration
' elements, plus an optional intermediary block, into one string and writes it in a single call.
' It reads form-level state (FileABN, rundate, the setup records, the tax totals and stpCount), so
' these must be filled before it runs. Each event handler serves many boxes through its Handles
' list.
Imports System.IO
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO.Directory
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports RareFind.DigitalDocumentCreation
Imports System.Windows.Forms

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Sub makeATO_STPheaderXML([stpUPDATE] As String)
        ' The ID is the four characters goBack returns from the branch, then fileTag, then the
        ' current second with no padding, then "-" and the run date as yymmdd. With rundate laid
        ' out as dd/mm/yyyy, Mid 9,2 is the year's last two digits. A second of 7 gives "7" and 45
        ' gives "45", so the ID length varies.
        FileID = goBack(AllSetup0.abnWageBranch0, 4) & fileTag & Format(Val(DateAndTime.TimeOfDay.Second), "0") & "-" & Mid(rundate, 9, 2) & Mid(rundate, 4, 2) & Mid(rundate, 1, 2)
        pathSTP = NetPath & "ATO-Wages/STP/"
        Dim fs = New FileInfo(pathSTP & FileABN & "-" & FileID & ".XML")
        ' If a file with this name already exists, the ID is rebuilt after clearing. It only
        ' differs if the clock's second has moved on. Both branches call killfileSTP before
        ' writing.
        If fs.Exists Then
            killfileSTP()
            FileID = goBack(AllSetup0.abnWageBranch0, 4) & fileTag & Format(Val(DateAndTime.TimeOfDay.Second), "0") & "-" & Mid(rundate, 9, 2) & Mid(rundate, 4, 2) & Mid(rundate, 1, 2)
        Else
            killfileSTP()
        End If
        fs = Nothing
        Dim filename As String
        Dim textParty As StreamWriter
        Dim buffer As String
        Dim qt As Char = Chr(34)
        ' The error trap starts only here, so a failure in the ID or existence steps above is not
        ' routed to ProcError.
        On Error GoTo ProcError
        filename = pathSTP & FileABN & "-" & FileID & ".XML"
        ' Append is False, so an existing file of the same name is overwritten rather than
        ' extended.
        textParty = New StreamWriter(filename, False)

        buffer = "<Record_Delimiter DocumentID=" & qt & FileABN & "-" & FileID & qt & " DocumentType=" & qt & "PARENT" & qt & " DocumentName=" & qt & "PAYEVNT" & qt & " RelatedDocumentID=" & qt & "" & qt & "/>" & vbCrLf _
            & "<tns:PAYEVNT xsi:schemaLocation=" & qt & "http://www.sbr.gov.au/ato/payevnt ato.payevnt.0004.2020.01.00.xsd" & qt _
            & " xmlns:tns=" & qt & "http://www.sbr.gov.au/ato/payevnt" & qt _
            & " xmlns:xsi=" & qt & "http://www.w3.org/2001/XMLSchema-instance" & qt & ">" & vbCrLf

        buffer = buffer & "<tns:Rp>" & vbCrLf
        buffer = buffer & "<tns:SoftwareInformationBusinessManagementSystemId>GarroNex" & Trim(FileABN) & "</tns:SoftwareInformationBusinessManagementSystemId>" & vbCrLf
        ' An ABN of exactly 11 characters takes precedence. The WPN is used only when the ABN
        ' length differs and the WPN is 11 characters. If neither matches, no payer identifier
        ' element is written.
        If Len(abn) = 11 Then
            buffer = buffer & "<tns:AustralianBusinessNumberId>" & Trim(abn) & "</tns:AustralianBusinessNumberId>" & vbCrLf
        Else
            If Len(WPN) = 11 Then
                buffer = buffer & "<tns:WithholdingPayerNumberId>" & Trim(WPN) & "</tns:WithholdingPayerNumberId>" & vbCrLf
            End If
        End If
        ' Val turns the branch text into a number, so leading zeros are dropped, e.g. "001" is
        ' written as "1".
        buffer = buffer & "<tns:OrganisationDetailsOrganisationBranchC>" & Val(AllSetup0.abnWageBranch0).ToString & "</tns:OrganisationDetailsOrganisationBranchC>" & vbCrLf
        buffer = buffer & "<tns:OrganisationName>" & vbCrLf
        buffer = buffer & "<tns:DetailsOrganisationalNameT>" & Trim(AllSetup0.BizName0) & "</tns:DetailsOrganisationalNameT>" & vbCrLf
        buffer = buffer & "<tns:PersonUnstructuredNameFullNameT>" & Trim(AllSetup0.Bizcontact0) & "</tns:PersonUnstructuredNameFullNameT> " & vbCrLf
        buffer = buffer & "</tns:OrganisationName>" & vbCrLf
        buffer = buffer & "<tns:ElectronicContact>" & vbCrLf
        ' A space is appended before ascClean and trimmed afterwards, so an empty address still
        ' passes a non-empty string to ascClean.
        buffer = buffer & "<tns:ElectronicMailAddressT>" & Trim(ascClean(pinSetup0.EmailAdd0 & " ")) & "</tns:ElectronicMailAddressT>" & vbCrLf
        buffer = buffer & "<tns:TelephoneMinimalN>" & Trim(AllSetup0.BizPh0) & "</tns:TelephoneMinimalN> " & vbCrLf
        buffer = buffer & "</tns:ElectronicContact>" & vbCrLf
        buffer = buffer & "<tns:AddressDetailsPostal>" & vbCrLf
        buffer = buffer & "<tns:PostcodeT>" & Trim(AllSetup0.BizPcode0) & "</tns:PostcodeT>" & vbCrLf
        buffer = buffer & "<tns:CountryC>au</tns:CountryC>" & vbCrLf
        buffer = buffer & "</tns:AddressDetailsPostal>" & vbCrLf
        buffer = buffer & "<tns:Payroll>" & vbCrLf
        ' Reorders the dd/mm/yyyy run date into yyyy-mm-dd by character positions, so rundate must
        ' keep that exact layout.
        buffer = buffer & "<tns:PaymentRecordTransactionD>" & Mid(rundate, 7, 4) & "-" & Mid(rundate, 4, 2) & "-" & Mid(rundate, 1, 2) & "</tns:PaymentRecordTransactionD> " & vbCrLf
        buffer = buffer & "<tns:InteractionRecordCt>" & stpCount.ToString & "</tns:InteractionRecordCt>" & vbCrLf
        ' The generation time is taken in UTC, and the Z is a literal suffix in the format string.
        buffer = buffer & "<tns:MessageTimestampGenerationDt>" & Format(DateTime.UtcNow, "yyyy-MM-ddTHH:mm:ssZ") & "</tns:MessageTimestampGenerationDt>" & vbCrLf
        buffer = buffer & "<tns:InteractionTransactionId>" & FileID & "</tns:InteractionTransactionId>" & vbCrLf
        buffer = buffer & "<tns:AmendmentI>false</tns:AmendmentI>" & vbCrLf
        ' Only the exact, case-sensitive text "false" adds the totals block. Any other value,
        ' including "False", leaves it out.
        If [stpUPDATE] = "false" Then
            buffer = buffer & "<tns:IncomeTaxAndRemuneration>" & vbCrLf
            ' Each amount is written with exactly two decimals, e.g. 1234.5 becomes "1234.50".
            buffer = buffer & "<tns:PayAsYouGoWithholdingTaxWithheldA>" & Format(Ataxtot, "0.00") & "</tns:PayAsYouGoWithholdingTaxWithheldA>" & vbCrLf
            buffer = buffer & "<tns:TotalGrossPaymentsWithholdingA>" & Format(AtaxableIncTot, "0.00") & "</tns:TotalGrossPaymentsWithholdingA>" & vbCrLf
            buffer = buffer & "<tns:ChildSupportGarnisheeA>" & Format(AchildG, "0.00") & "</tns:ChildSupportGarnisheeA>" & vbCrLf
            buffer = buffer & "<tns:ChildSupportWithholdingA>" & Format(AchildD, "0.00") & "</tns:ChildSupportWithholdingA>" & vbCrLf
            buffer = buffer & "</tns:IncomeTaxAndRemuneration>" & vbCrLf
        End If
        buffer = buffer & "</tns:Payroll>" & vbCrLf
        buffer = buffer & "<tns:Declaration>" & vbCrLf
        buffer = buffer & "<tns:SignatoryIdentifierT>" & Trim(CompSetup0.STPsignName0) & "</tns:SignatoryIdentifierT>" & vbCrLf
        buffer = buffer & "<tns:SignatureD>" & CompSetup0.STPsignDate0 & "</tns:SignatureD>" & vbCrLf
        buffer = buffer & "<tns:StatementAcceptedI>true</tns:StatementAcceptedI>" & vbCrLf
        buffer = buffer & "</tns:Declaration>" & vbCrLf
        buffer = buffer & "</tns:Rp>" & vbCrLf

        ' The intermediary section is added only when the agent checkbox is ticked. Its values
        ' come from CompSetup0 and agentDate.
        If agentusedCk.Checked Then
            buffer = buffer & "<tns:Int>" & vbCrLf
            buffer = buffer & "<tns:AustralianBusinessNumberId>" & Val(CompSetup0.agentABN0).ToString & "</tns:AustralianBusinessNumberId>" & vbCrLf
            ' Val gives 0 for blank or non-numeric text, so the tax agent number element is left
            ' out unless a positive number was entered.
            If Val(CompSetup0.agentRego0) > 0 Then
                buffer = buffer & "<tns:TaxAgentNumberId>" & Val(CompSetup0.agentRego0).ToString & "</tns:TaxAgentNumberId>" & vbCrLf
            End If
            buffer = buffer & "<tns:PersonUnstructuredNameFullNameT>" & Trim(CompSetup0.agentcontact0) & "</tns:PersonUnstructuredNameFullNameT>" & vbCrLf
            buffer = buffer & "<tns:ElectronicContact>" & vbCrLf
            buffer = buffer & "<tns:ElectronicMailAddressT>" & Trim(CompSetup0.agentEmail0) & "</tns:ElectronicMailAddressT>" & vbCrLf
            buffer = buffer & "<tns:TelephoneMinimalN>" & CompSetup0.agentPH0 & "</tns:TelephoneMinimalN>" & vbCrLf
            buffer = buffer & "</tns:ElectronicContact>" & vbCrLf
            buffer = buffer & "<tns:Declaration>" & vbCrLf
            buffer = buffer & "<tns:SignatoryIdentifierT>" & Trim(CompSetup0.agentDECkID0) & "</tns:SignatoryIdentifierT>" & vbCrLf
            buffer = buffer & "<tns:SignatureD>" & agentDate & "</tns:SignatureD> " & vbCrLf
            buffer = buffer & "<tns:StatementAcceptedI>true</tns:StatementAcceptedI> " & vbCrLf
            buffer = buffer & "</tns:Declaration>" & vbCrLf
            buffer = buffer & "</tns:Int> " & vbCrLf
        End If

        buffer += "</tns:PAYEVNT>" & vbCrLf
        ' The whole document goes to disk in one write after all concatenation, so a failure
        ' during building leaves nothing partly written by this call.
        textParty.Write(buffer)
        textParty.Close()

        Exit Sub
ProcError:
        ' On any trapped error, the writer is closed so the file can be deleted. The user is shown
        ' the error number and description, the partial file is removed and the application shuts
        ' down.
        If textParty IsNot Nothing Then textParty.Close()
        MsgBox("Error in Header Record Wages program will end!. " & Str(Err.Number) & " - " & Err.Description)
        Kill(filename)
        Application.Exit()
        End
    End Sub

    Private Sub companybox_KeyDown(sender As Object, e As KeyEventArgs) Handles BizPhBox.KeyDown, contactBox.KeyDown, pcodeBox.KeyDown, stateBox.KeyDown, _
        CityBox.KeyDown, AddBox.KeyDown, BranchBox.KeyDown, ABNBox.KeyDown, companybox.KeyDown, YYbox.KeyDown, MMbox.KeyDown, ddBox.KeyDown, _
        CertNamebox.KeyDown, agentPHbox.KeyDown, AgentIDbox.KeyDown, AgentemailBox.KeyDown, AgentRegobox.KeyDown, agentABNbox.KeyDown, _
        AgentContactBox.KeyDown, agentYearBox.KeyDown, agentmonthBox.KeyDown, agentdaybox.KeyDown, wpnBox.KeyDown, clientidBox.KeyDown, emailBox.KeyDown
        ' Return or Down moves focus forward through tab-stop controls, including nested ones,
        ' wrapping at the end. SuppressKeyPress stops the key from also reaching the text box.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        ' Up moves focus backward with the same tab-stop, nesting and wrap rules.
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub companybox_MouseEnter(sender As Object, e As EventArgs) Handles BizPhBox.MouseEnter, contactBox.MouseEnter, pcodeBox.MouseEnter, _
        stateBox.MouseEnter, CityBox.MouseEnter, AddBox.MouseEnter, BranchBox.MouseEnter, ABNBox.MouseEnter, YYbox.MouseEnter, MMbox.MouseEnter, _
        ddBox.MouseEnter, CertNamebox.MouseEnter, wpnBox.MouseEnter, clientidBox.MouseEnter
        ' Shows the hovered control's Tag as help text. The late-bound sender.tag call works only
        ' with Option Strict Off.
        helpbox.Text = CStr(sender.tag)
    End Sub

    ''' <summary>
    ''' Does the same as the handler above for the company, agent and email boxes.
    ''' </summary>
    Private Sub companybox_MouseEnte2(sender As Object, e As EventArgs) Handles companybox.MouseEnter, agentPHbox.MouseEnter, AgentIDbox.MouseEnter, _
        AgentemailBox.MouseEnter, AgentRegobox.MouseEnter, agentABNbox.MouseEnter, AgentContactBox.MouseEnter, agentYearBox.MouseEnter, _
        agentmonthBox.MouseEnter, agentdaybox.MouseEnter, emailBox.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub

End Class
