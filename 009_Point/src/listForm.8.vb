' Prints the long-form invoice page, emails an invoice document, and exports invoice pages to a
' PDF file. exportToEmail opens a PDF document, sets exportboxs to 1 so the long form always draws
' letterhead and boxes, and calls the print routine chosen by doctype once per page until that
' routine leaves pageNum at 0. PrintlongformData is one such routine: it sets pageNum to 0 when it
' finishes and increments it when the body overflows. For emailType 2 or 4, emailRemit attaches a
' PDF at the same path exportToEmail saves to, so that file is expected to exist already. Both
' printing and emailing reload the invoice header record, set one status flag and save it back.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.IO
Imports Point.printing

Namespace Point
Partial Public Class listForm
    Inherits Form

    ''' <summary>
    ''' Draws one long-form page: header, body, then either a carry-over line or the totals, notes
    ''' and payment terms at fixed coordinates from about 1005 down. The caller's page loop relies
    ''' on pageNum being left at 0 when the invoice is finished.
    ''' </summary>
    Public Sub PrintlongformData(ByVal e As Object)
        Dim invtype, A2 As String
        invtype = " " : QutAjust = 0
        ' QutAjust becomes 60 when the company setup enables quantity adjustment, and 0 otherwise.
        If ivCompSetup0.QtyAdjust0 = "1" Then QutAjust = 60

        ' exportboxs = 1 during PDF export, so the letterhead and boxes are drawn even when the
        ' setup turns them off for paper.
        If Val(posCompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then PrintlongformBoxs(e)


        PFontName = Trim(posCompSetup0.Printfont0) : PFontSize = 16 : PFontBold = True : PFontItalic = False : PFontUnderline = False : PForeColor = Color.Black

        Call InvoiceStatus(invtype)
        Dim A As Integer
        ' Centres Rub in a 250-unit area starting at the first header's width0. For example, a
        ' text width of 100 gives an x offset of (250-100)/2 = 75.
        Dim W1 As Integer = TextWidth(e, Rub)
        PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - W1) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
        Dim ivpagelimit As Integer = 970

        ' printinvoicebody is handed ivpagelimit, and the next test treats 0 as a signal that the
        ' lines did not fit on this page.
        printinvoicebody(e, invtype, ivpagelimit)

        ' Overflow case: pageNum is bumped so exportToEmail starts another page, and the totals
        ' are left for the next call.
        If ivpagelimit = 0 Then
            pageNum = pageNum + 1
            A2 = "TOTAL ON NEXT PAGE" : PrintText(e, A2, 470, 1090, True)
            Exit Sub
        End If

        PFontSize = 12

        A = 1005
        A2 = "Ex-" + taxL + " Total"
        PrintText(e, A2, 625, A, False)
        ' The ex-tax figure is derived as total minus tax. For example, a total of 115 with 15 tax
        ' prints 100.
        A2 = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
        PrintText(e, A2, 768, A, False)


        A += 19
        A2 = taxL + " Total"
        PrintText(e, A2, 625, A, False)
        A2 = Format(Val(IvTopRec0.invtaxtot0), "currency")
        PrintText(e, A2, 768, A, False)
        A += 19
        A2 = "Total With " + taxL
        PrintText(e, A2, 625, A, False)
        A2 = Format(Val(IvTopRec0.invTotal0), "currency")
        PrintText(e, A2, 768, A, False)

        A += 19
        ' This payment row is 19 units below the totals plus another 27. Fully paid status "P"
        ' shows the whole total as paid and 0 outstanding. Any other status with a part payment
        ' shows the paid amount and the remaining balance.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                A2 = "Paid Amount" : PrintText(e, A2, 625, A, False)
                A2 = Format(Val(IvTopRec0.invTotal0), "currency") : PrintText(e, A2, 768, A, False)
                A += 27 : A2 = "Outstanding Total " : PrintText(e, A2, 625, A, False)
                A2 = Format(0, "currency") : PrintText(e, A2, 768, A, False)
            Else
                A2 = "Paid Amount" : PrintText(e, A2, 625, A, False)
                A2 = Format(Val(IvTopRec0.PartPaid0), "currency") : PrintText(e, A2, 768, A, False)
                A += 27
                ' Statuses L, H, N, J and B label the remainder "Outstanding Total". Other
                ' statuses use the invoice type name instead.
                If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                    A2 = "Outstanding Total " : PrintText(e, A2, 625, A, False)
                Else
                    A2 = invtype + " Total " : PrintText(e, A2, 625, A, False)
                End If
                ' Balance equals total minus part payment. For example, 200 with 50 paid prints
                ' 150.
                A2 = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency") : PrintText(e, A2, 768, A, False)
            End If
        Else
            ' With no payment and a status other than "P", PartPaid0 evaluates to 0 here, so the
            ' line prints the full total.
            A += 27
            A2 = invtype + " Total " : PrintText(e, A2, 625, A, False)
            A2 = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency") : PrintText(e, A2, 768, A, False)
        End If
        PFontSize = 10

        A = 1005
        ' Loyalty points print just above the job line. Paid invoices show the current balance;
        ' unpaid ones also show the points this invoice will add once paid.
        If custrec0.pointYN0 = "1" Then
            PFontSize = 10 : PFontBold = True
            If IvTopRec0.Stat0 = "P" Then
                A2 = "Your Available Loyalty Points = " + Trim(custrec0.pointBAL0)
                PrintText(e, A2, 85, A - 21, True)
            Else
                A2 = "Loyalty  Points Available = " + Trim(custrec0.pointBAL0) + " + " + Trim(IvTopRec0.pointBAL0) + " This " + invtype + " When Paid"
                PrintText(e, A2, 24, A - 21, True)
            End If
            PFontBold = False
        End If
        A2 = Trim(IvTopRec0.job0) : PrintText(e, A2, 20, A, True)
        A2 = "Time " + Trim(IvTopRec0.time0) : PrintText(e, A2, 20, A + 16, True)



        ' Payment terms appear only for statuses N, H, L and J. A term of 6 days or less prints
        ' "DUE NOW" instead of a day count.
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            A2 = "PAYMENT TERMS"
            PrintText(e, A2, 320, A, True)
            PFontBold = True
            If Val(IvTopRec0.term0) > 6 Then
                A2 = Trim(IvTopRec0.term0) + " DAYS" : PrintText(e, A2, 350, A + 16, True)
            Else
                A2 = "DUE NOW" : PrintText(e, A2, 345, A + 16, True)
            End If
            PFontBold = False
        End If


        A = 1041 : PFontSize = 10
        ' The two setup notes wrap into a 425-wide area at x 18, on rows 1041 and 1066.
        TextLongprint(e, posCompSetup0.invnote10, 425, 18, A, 2, 12, 0)
        A = 1066 : PFontSize = 10
        TextLongprint(e, posCompSetup0.invnote20, 425, 18, A, 2, 12, 0)

        A = 1092 : PFontSize = 10

        PFontBold = True
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then

            ' Approximates the due day as year×360 + month×30 + term + day, with 30-day months.
            ' For example, month 3, day 10 and a 14-day term give 90 + 14 + 10 = 114 past the
            ' year's base.
            Dim ivTodayNumber As Double = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
            ' When md0 is "M", a fixed 30 or 31 is added in place of the invoice day, depending on
            ' whether dateday0 exceeds 30.
            If IvTopRec0.md0 = "M" Then If CInt(Val(dateday0)) > 30 Then ivTodayNumber += 31 Else ivTodayNumber += 30 Else ivTodayNumber += Val(IvTopRec0.IDay0)
            ' Past the due number, only the lay-by and hire notes print. The not-paid note for
            ' status N prints only while todaynumber is not past it.
            If todaynumber > ivTodayNumber Then
                If IvTopRec0.Stat0 = "L" Then PrintText(e, posCompSetup0.LaybuyNote0, 18, A, True)
                If IvTopRec0.Stat0 = "H" Then PrintText(e, posCompSetup0.HireNote0, 18, A, True)
            Else
                If IvTopRec0.Stat0 = "L" Then PrintText(e, posCompSetup0.LaybuyNote0, 18, A, True)
                If IvTopRec0.Stat0 = "N" Then PrintText(e, posCompSetup0.notPaidNote0, 18, A, True)
                If IvTopRec0.Stat0 = "H" Then PrintText(e, posCompSetup0.HireNote0, 18, A, True)
            End If
        End If
        If IvTopRec0.Stat0 = "P" Then PrintText(e, posCompSetup0.paidNote0, 18, A, True)
        If IvTopRec0.Stat0 = "Q" Then PrintText(e, ivCompSetup0.QuoteNote0, 18, A, True)
        If IvTopRec0.Stat0 = "E" Then PrintText(e, ivCompSetup0.EstNote0, 18, A, True)

        If IvTopRec0.Stat0 = "B" Then
            A2 = "Please Wait For Invoice Before Payment" : PrintText(e, A2, 18, A, True)
        End If
        ' Resetting pageNum to 0 is what ends the export page loop.
        PFontBold = False : pageNum = 0
        '********************************** STATUS UPDATE *************************************
        If K = 1 And InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", IvTopRec0.IPre0) > 0 Then

            ' When K = 1 and the prefix is a letter or digit, the header record is reloaded from
            ' the prefix's invtop file, marked printed with printStat0 = "1", and saved back.
            loadone(Trim(IvTopRec0.IPre0) & "invtop.iv3", 0, Val(IvTopRec0.recordnum0), 20, IvTopLn)
            IvTopRec0.printStat0 = "1"
            saveone(Trim(IvTopRec0.IPre0) & "invtop.iv3", 0, Val(IvTopRec0.recordnum0), 20, IvTopLn)
        End If
    End Sub


    ''' <summary>
    ''' Fills EmailForm with server, sender, recipients, subject, body and optional PDF attachment,
    ''' then sends through SMTP or Outlook depending on the useOutlook0 setting.
    ''' </summary>
    Public Sub emailRemit()
        Dim invtype As String = ""
        emailCleantag = 1
        EmailForm.lheadCk.Visible = False : EmailForm.lheadCk.Checked = False

        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        ' An empty configured sender address falls back to the sixth header line's text.
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        ' A contact number below 1 is forced to 1, so the index contactnum0 - 1 used below is at
        ' least 0.
        If Val(IvTopRec0.contactnum0) < 1 Then IvTopRec0.contactnum0 = "1"

        Dim J, L As Integer
        ' An account number of 1 or less means no customer, so only the address stored on the
        ' invoice is used.
        If Val(IvTopRec0.Actnum0) <= 1 Then ' No Customer
            ivemailto = Trim(IvTopRec0.emailIv0)
        Else ' Customer There
            loadone("Anamedata.bw3", 0, Val(IvTopRec0.Actnum0), 10, custln)
            ivemailto = CustRec0.email0
            ReDim contactaray0.cLine0(4)
            loadone("ANamecont.bw1", 0, Val(IvTopRec0.Actnum0), 13, 750)
            For J = 1 To 3
                ' The chosen contact's cemaillink0 holds up to three digits, and each nonzero
                ' digit L names contact L-1 to add. For example, "13" adds contacts 0 and 2, each
                ' only if its address has an "@" after the first character.
                L = Val(Mid(contactaray0.cLine0(Val(IvTopRec0.contactnum0) - 1).cemaillink0, J, 1))
                If L > 0 Then
                    If InStr(Trim(contactaray0.cLine0(L - 1).cemail0), "@") > 1 Then ivemailto = ivemailto & "," & Trim(contactaray0.cLine0(L - 1).cemail0)
                End If
            Next
        End If

        EmailForm.To = ivemailto
        Dim toname As String = "" : Dim tomailadd As String = "" : Call InvoiceStatus(invtype)
        EmailForm.Subject = invtype + " " + IvTopRec0.IPre0 + IvTopRec0.recordnum0 + " From " + Trim(HEAD0(1).textdata0)
        If Trim(IvTopRec0.order0) <> "" Then EmailForm.Subject += " For " + Trim(AllSetup0.InvOrderName0) + " " + Trim(IvTopRec0.order0)
        ' set up message
        EmailForm.Message = " TO " + Trim(IvTopRec0.first0) + " " + Trim(IvTopRec0.name0) + " ... Account No. " + IvTopRec0.Actnum0 + "... FROM " + Trim(HEAD0(1).textdata0) + " .. " + Trim(HEAD0(2).textdata0) + " .. " + Trim(HEAD0(3).textdata0)

        ' load message
        If emailType = 2 Or emailType = 4 Then EmailForm.HTMLMessage = GetPdfMessage()
        If emailType = 1 Or emailType = 3 Then EmailForm.HTMLMessage = GetHTMLMessage()

        EmailForm.attachLHeadFile = True
        EmailForm.Attachlst.Items.Clear() : EmailForm.Attachments = Nothing
        If emailType = 2 Or emailType = 4 Then
            ' The attachment path matches the file name exportToEmail saves for non-6 document
            ' types.
            EmailForm.Attachlst.Items.Add(NetPath & "documents/computer" & computer & "/" & invtype & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF")
            ReDim Preserve EmailForm.Attachments(EmailForm.Attachlst.Items.Count - 1)
            EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)
            EmailForm.defaultbut.Visible = True
        Else : EmailForm.defaultbut.Visible = False
        End If

        'email pdf form
Label5:
        ' Label5 is re-entered after a failed SMTP send, so the dialog reappears with the user's
        ' edits.
        If Val(pinSetup0.useOutlook0) = 0 Then

            pointForm.Cursor = Cursors.WaitCursor
            EmailForm.ShowDialog()
            If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
                EmailForm.Attachments = Nothing : pointForm.Cursor = Cursors.Default : Return
            End If
            pointForm.Cursor = Cursors.WaitCursor

            I = EmailForm.ToTxt.Text.IndexOf(",")
            If I > 0 Then toname = EmailForm.ToTxt.Text.Substring(0, I) : tomailadd = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
            If I > 0 Then tomailadd = Replace(tomailadd, ",", ", ", 1)
            If I < 1 Then toname = EmailForm.ToTxt.Text
            ' A True result from SendSMTPEmail is handled as a failure.
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, toname, tomailadd, EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
                MsgBox("ERROR in sending mail please check the " + Rub, vbCritical, "EMAIL ERROR") : pointForm.Cursor = Cursors.Default : GoTo Label5
            End If

            ' Only document types below 4 with a letter or digit prefix get sentEmail0 = "2"
            ' written back to their header record.
            If doctype < 4 And InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", IvTopRec0.IPre0) > 0 Then

                loadone(Trim(IvTopRec0.IPre0) & "invtop.iv3", 0, Val(IvTopRec0.recordnum0), 20, IvTopLn)
                IvTopRec0.sentEmail0 = "2"

                saveone(Trim(IvTopRec0.IPre0) & "invtop.iv3", 0, Val(IvTopRec0.recordnum0), 20, IvTopLn)
            End If


            ' The copy is sent to the From address, with the customer name, original subject and
            ' recipient in its subject line.
            If EmailForm.copyCk.Checked Then
                Dim msgdetail As String = "Sent: " + Trim(CustRec0.name0)
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) " + msgdetail + " / " + EmailForm.SubjectTxt.Text + " / " + toname, EmailForm.Attachments) Then
                    MsgBox("ERROR in sending email '" + "COPY" + "' please check " + Rub + " settings", vbCritical, "EMAIL ERROR")
                End If
            End If

            pointForm.Cursor = Cursors.Default
        Else

            EmailForm.attachLHeadFile = True
            ' The Outlook path sends without showing EmailForm, so the cancel and copy handling
            ' above does not apply to it.
            EmailForm.SendOutlookEmail(Trim(EmailForm.Message) + "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)

        End If

        EmailForm.Attachments = Nothing
        pointForm.Cursor = Cursors.Default
    End Sub





    ''' <summary>
    ''' Renders the current document to a PDF through the RareFind graphics object. The wrapper lets
    ''' the same print routines used on paper draw into it, one page per loop pass.
    ''' </summary>
    Sub exportToEmail()
        Dim cDir, invtype As String
        ' The working directory is captured here and restored with ChDir before rendering begins.
        cDir = CurDir() + "/"
        invtype = ""
        Call InvoiceStatus(invtype)
        Cursor = Cursors.WaitCursor

            Dim objGraph As New RareFind.DigitalDocumentCreation.Graphics
            Dim PrintGrtWrap As New PrintGraphicsWrapper(objGraph)
            ' Set common properties
            objGraph.LicenseKey = "YOUR-LICENSE-KEY"
            objGraph.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
            objGraph.SilentMode = False
            objGraph.ShowPropertiesDialog = False
        If doctype <> 6 Then
            Dim fi As New IO.FileInfo(NetPath & "documents/computer" & computer & "/" & invtype & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF")

            ' Any existing PDF is deleted first. If the delete fails, for example because the file
            ' is open, the user is warned and export continues against the old file.
            If fi.Exists = True Then
                fi = Nothing
                Try
                    Kill(NetPath & "documents/computer" & computer & "/" & invtype & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF")
                Catch ex As Exception
                    MsgBox("The PDF file for this Invoice already exists" & vbCr & "If Invoice has not changed, ignore the next error box and email anyway" & vbCr & "If you have changed the Invoice content do not send in email." & vbCr & "Close the Invoice program then reopen to refresh the file", vbCritical + MsgBoxStyle.MsgBoxSetForeground, " WARNING ")
                End Try
            End If

        End If


        ' Document type 6 always writes Conditions.PDF. Others use type-prefix-number.PDF, the
        ' name emailRemit attaches.
        If doctype = 6 Then objGraph.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/Conditions.PDF" Else objGraph.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/" & invtype & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF"
            objGraph.PDFProperties.Save.ViewCreatedFile = utilform.ShowCk.Checked
            objGraph.PDFProperties.Save.OpenFolder = utilform.folderCk.Checked
        ' The open-folder option is cleared after each export, so it applies to one export only.
        utilform.folderCk.Checked = False
            objGraph.PDFProperties.Save.CreateNewFolder = False


            J = 0 : pageNum = 1
            ' pageNum starts at 1 so the loop runs at least once, and the running totals are
            ' zeroed for a fresh render.
            temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0

            ' Alignment offsets come from the setup's left and top values scaled by 3.935.
            alinex = Val(posCompSetup0.LEFTaline0) * 3.935 : aliney = Val(posCompSetup0.TOPaline0) * 3.935

            objGraph.BeginDoc()

            objGraph.BeginPage()
        ChDir(cDir)
        exportboxs = 1
        ' Each pass prints one page. The routine leaves pageNum at 0 when done or raises it to
        ' request another page.
        While pageNum <> 0
            If doctype = 0 Then PrintSTDformData(PrintGrtWrap)
            If doctype = 1 Then PrintcutformData(PrintGrtWrap)
            If doctype = 2 Then PrintsmallformData(PrintGrtWrap)
            If doctype = 3 Then PrintlongformData(PrintGrtWrap)
            If doctype = 6 Then Printbackpage(PrintGrtWrap)


            ' A new PDF page is opened only when another pass will follow, so the final EndPage
            ' below closes the last one.
            If pageNum > 0 Then
                objGraph.EndPage()
                objGraph.BeginPage()
            End If
        End While
        Me.Focus()
        ' exportboxs is cleared so later paper printing follows the setup's letterhead and box
        ' options again.
        exportboxs = 0

            objGraph.EndPage()
            objGraph.EndDoc()

        objGraph.Dispose()

        Cursor = Cursors.Default

    End Sub
End Class
End Namespace
