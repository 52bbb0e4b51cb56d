' Renders payroll reports (payrun totals and a leave accrual table) through the shared
' PrintTopBox, PrintText and PrintLine helpers, exports a chosen report to a PDF file, and emails
' that file. The report routines keep no local paging state: they read and write form-level fields
' such as pageNum, J, A and the font settings. exportToEmail calls the routine picked by doctype
' once per page until it sets pageNum to 0. emailRemit rebuilds the same file path for the same
' doctype, so it should run after exportToEmail has written the PDF.
Imports System.Runtime.InteropServices
Imports C1.Win.C1Spell
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "common Print rutines"
    ''' <summary>
    ''' Prints a single page of payrun figures from accumulators filled elsewhere. It always
    ''' finishes by setting pageNum to 0, so the export loop calls it only once.
    ''' </summary>
    Sub printPayrunTotals(e As Object)
        On Error GoTo err_PrintTopBox


        A = "Payrun Totals for " & AllSetup0.PayRunDate0

        PrintTopBox(e, A, 0) 'define paperstrip box
        PFontSize = 10
        PFontBold = True
        PFontItalic = False
        ' pdec is the x position of the value column. Rows step 20 apart, with wider gaps before
        ' gross, tax and leave accrual to group them: 120, 140, … 260, then 290, 320 and 380.
        Dim pdec = 450
        Dim linep = 120
        Dim ptext As String
        ptext = "Total Standard Hours"
        PrintText(e, ptext, 50, linep, True)
        ptext = Format(totHours1, "0.##")
        PrintText(e, ptext, pdec, linep, False)
        linep = linep + 20
        ptext = "Total Over Time Hours"
        PrintText(e, ptext, 50, linep, True)
        ' Overtime is both overtime buckets added together, for example 3.5 + 2 gives "5.5". The
        ' "0.##" format drops trailing zeros, so 8 prints as "8".
        ptext = Format(totHours15 + totHours2, "0.##")
        PrintText(e, ptext, pdec, linep, False)
        linep = linep + 20
        ' This overwrites the shared totHours field with the sum of all three hour buckets, so any
        ' other reader of totHours sees this value afterwards.
        totHours = totHours1 + totHours15 + totHours2
        ptext = "Total Paid Hours"
        PrintText(e, ptext, 50, linep, True)
        ptext = Format(totHours, "0.##")
        PrintText(e, ptext, pdec, linep, False)
        linep = linep + 20
        ptext = "Total Hours Value"
        PrintText(e, ptext, 50, linep, True)
        ptext = Format(base, "c")
        PrintText(e, ptext, pdec, linep, False)
        linep = linep + 20
        ptext = "Holiday Loading"
        PrintText(e, ptext, 50, linep, True)
        ptext = Format(holidayloading, "c")
        PrintText(e, ptext, pdec, linep, False)
        linep = linep + 20
        ptext = "Total Super Contribution"
        PrintText(e, ptext, 50, linep, True)
        ptext = Format(supercon, "c")
        PrintText(e, ptext, pdec, linep, False)
        linep = linep + 20
        ptext = "Total Std. Allowances"
        PrintText(e, ptext, 50, linep, True)
        ptext = Format(allowance, "c")
        PrintText(e, ptext, pdec, linep, False)
        linep = linep + 20
        ptext = "Lump Sum Allowances"
        PrintText(e, ptext, 50, linep, True)
        ptext = Format(bulk, "c")
        PrintText(e, ptext, pdec, linep, False)

        linep = linep + 30
        ptext = "Total Gross Paid"
        PrintText(e, ptext, 50, linep, True)
        ptext = Format(Gross, "c")
        PrintText(e, ptext, pdec, linep, False)
        linep = linep + 30
        ptext = "Gross Tax Payable"
        PrintText(e, ptext, 50, linep, True)
        ptext = Format(taxtot, "c")
        PrintText(e, ptext, pdec, linep, False)
        linep = linep + 60
        ptext = "Leave Accrual for last pay run commited"
        PrintText(e, ptext, 50, linep, True)
        ' The accrual is stored as text. Val turns non-numeric text into 0, which then prints as
        ' zero currency.
        ptext = Format(Val(AllSetup0.leaveAccrual0), "c")
        PrintText(e, ptext, pdec, linep, False)

        linep = linep + 20

        ' Resetting pageNum to 0 is what ends exportToEmail's page loop.
        pageNum = 0

        employlist.Focus()
        Exit Sub

' The handler also clears pageNum, so a failed page cannot keep the export loop running.
err_PrintTopBox:  ' Error handling routine
        MsgBox(" Error in document print-Payrun-Totals" & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Prints one row per entry of findaray0 from index J up to findendi, and can span several
    ''' pages. J is the cursor between calls, so a following page resumes where the last one
    ''' stopped. Row 0 of holTot holds the column totals, so a J of 0 is moved to 1 to skip it.
    ''' </summary>
    Sub printAccualholidays(e As Object)
        If J = 0 Then
            J = 1
        End If
        On Error GoTo err_PrintTopBox


        A = "Leave Accrual Totals"

        PrintTopBox(e, A, 0) 'define paperstrip box
        PFontSize = 9
        PFontBold = True
        PFontItalic = True
        Dim cnp = 5
        Dim linep = 70
        Dim ptext As String
        ptext = "Name "
        PrintText(e, ptext, 20, linep, True)
        ptext = "Holidays"
        PrintText(e, ptext, 190, linep, False)
        ptext = "Holiday$"
        PrintText(e, ptext, 270, linep, False)
        ptext = "SickDays"
        PrintText(e, ptext, 340, linep, False)
        ptext = "Sick$"
        PrintText(e, ptext, 420, linep, False)
        ptext = "RDO's"
        PrintText(e, ptext, 480, linep, False)
        ptext = "RDO $"
        PrintText(e, ptext, 570, linep, False)
        ptext = "LSL's"

        PrintText(e, ptext, 630, linep, False)
        ptext = "LSL $"
        PrintText(e, ptext, 720, linep, False)
        ptext = "Y.Empl."
        PrintText(e, ptext, 775, linep, False)

        linep = linep + 20


        ' A heavier rule under the header row, after which the width returns to 1 for the grid.
        PDrawWidth = 1.5
        PrintLine(e, 0, linep, 765, linep)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        linep = linep + 5
        PFontSize = 8
        ' holTot columns per row: 1 holidays, 5 holiday value, 2 sick days, 6 sick value, 4 RDOs,
        ' 8 RDO value, 3 LSL count, 7 LSL value, 9 under Y.Empl.
        While J <= findendi
            ' Surname trimmed, followed by the first letter of the first name, for example "Smith
            ' J".
            ptext = Trim(findaray0(J).name0) & " " & Mid(findaray0(J).first0, 1, 1)
            PrintText(e, ptext, 5, linep, True)
            ptext = holTot(J, 1).ToString
            PrintText(e, ptext, 190, linep, False)
            ptext = Format(holTot(J, 5), "c")
            PrintText(e, ptext, 280, linep, False)
            ptext = holTot(J, 2).ToString
            PrintText(e, ptext, 340, linep, False)
            ptext = Format(holTot(J, 6), "c")
            PrintText(e, ptext, 430, linep, False)

            ptext = holTot(J, 4).ToString
            PrintText(e, ptext, 490, linep, False)
            ptext = Format(holTot(J, 8), "c")
            PrintText(e, ptext, 580, linep, False)
            ptext = holTot(J, 3).ToString
            PrintText(e, ptext, 640, linep, False)
            ptext = Format(holTot(J, 7), "c")
            PrintText(e, ptext, 730, linep, False)
            ptext = holTot(J, 9).ToString
            PrintText(e, ptext, 765, linep, False)

            ' J advances before the page-break test, so the next call starts on the row after the
            ' last one printed.
            J = J + 1

            ' Rows start at y 95 and step 15. The row printed at 95+15×64 = 1055 is the first past
            ' 1050, so a page holds 65 rows. Raising pageNum makes the export loop start a new
            ' page and call again; the jump skips the totals.
            If linep > 1050 Then
                linep = linep + 15
                pageNum = pageNum + 1
                GoTo printbox
            End If
            linep = linep + 15
        End While
        ' Reaching this point means every row is printed, so pageNum 0 marks the last page.
        pageNum = 0

' The grid lines run from y 90 (the header rule) down to the current linep. They are drawn last
' because the table height is only known after the rows are printed.
printbox:
        PDrawWidth = 1

        PrintLine(e, 0, 90, 0, linep)
        PDrawWidth = 0.25
        PrintLine(e, 130, 90, 130, linep)
        PrintLine(e, 190, 90, 190, linep)
        PrintLine(e, 280, 90, 280, linep)
        PrintLine(e, 340, 90, 340, linep)
        PrintLine(e, 430, 90, 430, linep)
        PrintLine(e, 490, 90, 490, linep)
        PrintLine(e, 580, 90, 580, linep)
        PrintLine(e, 640, 90, 640, linep)
        PrintLine(e, 730, 90, 730, linep)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, linep)
        PrintLine(e, 0, linep, 765, linep)
        PDrawWidth = 0.25

        ' On a continued page only the marker is printed. The totals and J are left for the
        ' following call.
        If pageNum > 0 Then
            linep = linep + 10
            ptext = "*** MORE ON NEXT PAGE ***"
            PrintText(e, ptext, 5, linep, True)

            Exit Sub
        End If
        ' The totals row reads row 0 of holTot. holTot(0, 0) is printed at x 130, a column with no
        ' header of its own.
        linep = linep + 10
        PFontBold = False
        ptext = "TOTAL"
        PrintText(e, ptext, 5, linep, True)
        ptext = Format(holTot(0, 5), "c")
        PrintText(e, ptext, 280, linep, False)
        ptext = Format(holTot(0, 6), "c")
        PrintText(e, ptext, 430, linep, False)
        ptext = Format(holTot(0, 8), "c")
        PrintText(e, ptext, 580, linep, False)
        ptext = Format(holTot(0, 7), "c")
        PrintText(e, ptext, 730, linep, False)

        ptext = Format(holTot(0, 0), "c")
        PrintText(e, ptext, 130, linep, False)


        employlist.Focus()
        Exit Sub

' J is included so the message shows which row failed.
err_PrintTopBox:  ' Error handling routine
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
#End Region
#Region "Messsage Subs"
#Region "Pdf email message"
    ''' <summary>
    ''' Picks the PDF path for the current doctype and deletes any old copy. It then starts a
    ''' document and calls the matching report routine once per page until pageNum returns to 0. The
    ''' same path goes into attachfile.
    ''' </summary>
    Public Sub exportToEmail()
        ' The working folder is captured here and restored with ChDir after the document starts.
        Dim path As String = CurDir() & "\"
        Me.Cursor = Cursors.WaitCursor
        ' Create an instance of the Graphics class
        ' Use the class methods to create and save a document
        Dim document As RareFind.DigitalDocumentCreation.Graphics = New RareFind.DigitalDocumentCreation.Graphics
        ' The wrapper is passed to the report routines in place of a print event argument, so the
        ' same drawing code writes into the PDF.
        Dim printdoc As New PrintGraphicsWrapper(document)
        document.LicenseKey = "YOUR-LICENSE-KEY"
        document.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
        document.SilentMode = False
        document.ShowPropertiesDialog = False
        ' A is a flag for the error handler: it stays "0" until a Kill has been passed. A failed
        ' Kill jumps to exporterror with A still "0".
        A = "0"
        On Error GoTo exporterror
        If doctype = 1 Then
            ' The path is NetPath, the per-computer folder, the cleaned trimmed employee name and
            ' a suffix. emailRemit builds identical strings, so a change here must be matched
            ' there.
            Kill(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_rec" & ".PDF")
            A = "1"
            document.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_rec" & ".PDF"
            attachfile = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_rec" & ".PDF"
        End If
        If doctype = 2 Or doctype = 22 Then
            Kill(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_grp" & ".PDF")
            A = "1"
            document.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_grp" & ".PDF"
            attachfile = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_grp" & ".PDF"
        End If
        If doctype = 4 Then
            Kill(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_sup" & ".PDF")
            A = "1"
            document.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_sup" & ".PDF"
            attachfile = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_sup" & ".PDF"
        End If
        If doctype = 12 Then
            Kill(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim("Statement")) & "_wages" & ".PDF")
            A = "1"
            document.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/" & Trim("Statement") & "_wages" & ".PDF"
            attachfile = NetPath & "documents/computer" & computer & "/" & Trim("Statement") & "_wages" & ".PDF"
        End If
        If doctype = 6 Then
            Kill(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_Adj" & ".PDF")
            A = "1"
            document.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_Adj" & ".PDF"
            attachfile = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_Adj" & ".PDF"
        End If
        If doctype = 5 Then
            ' The pay slip name adds Val of the employee number (leading zeros dropped, "007"
            ' becomes "7") and Paydate0 characters 1–2 and 4–5 joined by a hyphen.
            Kill(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & Val(paydataRec0.employnum0).ToString & "_" & Mid(paydataRec0.Paydate0, 1, 2) & "-" & Mid(paydataRec0.Paydate0, 4, 2) & ".PDF")
            A = "1"
            document.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & Val(paydataRec0.employnum0).ToString & "_" & Mid(paydataRec0.Paydate0, 1, 2) & "-" & Mid(paydataRec0.Paydate0, 4, 2) & ".PDF"
            attachfile = NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & Val(paydataRec0.employnum0).ToString & "_" & Mid(paydataRec0.Paydate0, 1, 2) & "-" & Mid(paydataRec0.Paydate0, 4, 2) & ".PDF"
        End If
        ' From here on, every error is ignored and execution continues.
        On Error Resume Next
        document.PDFProperties.Save.ViewCreatedFile = utilform.ShowCk.Checked
        document.PDFProperties.Save.OpenFolder = utilform.folderCk.Checked
        document.PDFProperties.Save.CreateNewFolder = False
        ' Resets shared cursors and totals. pageNum 1 makes the loop run at least once, and J 0
        ' starts the accrual table at its first row.
        J = 0
        pageNum = 1
        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0

        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935

        document.BeginDoc()
        document.BeginPage()
        ChDir(path)

        ' exportboxs stays 1 only while pages are being generated and is cleared after the loop.
        exportboxs = 1
        ' Each routine draws one page and leaves pageNum non-zero when more follows. The loop ends
        ' only when the routine sets it to 0.
        While pageNum <> 0
            If doctype = 1 Then
                Printemploy(printdoc)
            End If
            If doctype = 2 Or doctype = 22 Then
                printGroupTotals(printdoc)
            End If
            If doctype = 4 Then
                listForm.Printsuper(printdoc)
            End If
            If doctype = 5 Then
                Print_A_Pay(printdoc)
            End If
            If doctype = 6 Then
                listForm.PrintAdjustments(printdoc)
            End If
            If doctype = 8 Then
                printEmploylist(printdoc)
            End If
            If doctype = 9 Then
                printPayrunTotals(printdoc)
            End If
            If doctype = 10 Then
                printAccualholidays(printdoc)
            End If
            If doctype = 12 Or doctype = 32 Then
                printStatement(printdoc)
            End If
            ' A page break is added only when another page follows. The final EndPage after the
            ' loop closes the last page.
            If pageNum > 0 Then

                document.EndPage()
                document.BeginPage()

            End If
        End While
        Me.Focus()
        exportboxs = 0
        document.EndPage()

        document.EndDoc()
        document.Dispose()
        Me.Cursor = Cursors.Default

        Exit Sub
' Error 53 is the VB runtime "File not found", so a missing old PDF is ignored silently. Any other
' Kill failure, such as a locked file, shows the warning.
exporterror:
        If A = "0" And Err.Number <> 53 Then
            MsgBox(Err.Number & "- The PDF file already exists" & Chr(13) & "If document has not changed ignore this and next error box and email anyway" & Chr(13) & Chr(13) & "If you have changed the document content do not send in email." & Chr(13) & "Close the wages program then reopen as the file was unchangeable", vbCritical + vbMsgBoxSetForeground, " WARNING " & computer & "\" & xmlclean1(Trim(employrec0.name0)) & Val(paydataRec0.employnum0).ToString & "_" & Mid(paydataRec0.Paydate0, 1, 2) & "-" & Mid(paydataRec0.Paydate0, 4, 2) & ".PDF")
        End If
        A = "0"
        ' Resume Next continues on the line after the failed Kill, which sets A to "1".
        Resume Next
    End Sub
#End Region
    ''' <summary>
    ''' Fills EmailForm with host, sender, recipient, subject and message, and attaches the PDF path
    ''' for the current doctype. It then sends by SMTP through the dialog, or by Outlook, depending
    ''' on pinSetup0.useOutlook0.
    ''' </summary>
    Sub emailRemit()
        Dim mycabc As String = ""

        emailCleantag = 1
        EmailForm.lheadCk.Visible = False
        EmailForm.lheadCk.Checked = False

        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        ' When no sender address is set up, the address comes from HEAD0(6).
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        EmailForm.To = Trim(employrec0.email0)

        Dim remitcabc As String = ""
        Dim remittxt As String = ""
        EmailForm.Subject = "Wages From " & Trim(HEAD0(1).textdata0)
        EmailForm.Message = " To " & Trim(employrec0.first0) & " " & Trim(employrec0.name0) & " ... Wages" & " " & " ..... From " & Trim(HEAD0(1).textdata0) & " .. " & Trim(HEAD0(2).textdata0) & " .. " & Trim(HEAD0(3).textdata0)

        EmailForm.HTMLMessage = GetPdfMessage()

        EmailForm.attachLHeadFile = True
        EmailForm.Attachlst.Items.Clear()
        EmailForm.Attachments = Nothing

        If doctype = 1 Then EmailForm.Attachlst.Items.Add(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_rec" & ".PDF")
        If doctype = 4 Then EmailForm.Attachlst.Items.Add(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_sup" & ".PDF")
        If doctype = 2 Or doctype = 22 Then EmailForm.Attachlst.Items.Add(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_grp" & ".PDF")
        If doctype = 12 Then EmailForm.Attachlst.Items.Add(NetPath & "documents/computer" & computer & "/" & Trim("Statement") & "_wages" & ".PDF")
        If doctype = 6 Then EmailForm.Attachlst.Items.Add(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & "_Adj" & ".PDF")
        If doctype = 5 Then EmailForm.Attachlst.Items.Add(NetPath & "documents/computer" & computer & "/" & xmlclean1(Trim(employrec0.name0)) & Val(paydataRec0.employnum0).ToString & "_" & Mid(paydataRec0.Paydate0, 1, 2) & "-" & Mid(paydataRec0.Paydate0, 4, 2) & ".PDF")
        ' The Attachments array is sized to the list and filled from it. A doctype with no branch
        ' above leaves it empty.
        Array.Resize(EmailForm.Attachments, EmailForm.Attachlst.Items.Count)
        EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)
' Retry point: after a failed SMTP send the dialog is shown again, so the user can correct details
' or cancel.
nout:
        If Val(pinSetup0.useOutlook0) = 0 Then
            EmailForm.ShowDialog()
            If EmailForm.DialogResult = Windows.Forms.DialogResult.Cancel Or EmailForm.DialogResult = Windows.Forms.DialogResult.Ignore Then
                EmailForm.Attachments = Nothing
                Exit Sub
            Else
                ' The To text is split at its first comma. For "a@x,b@y,c@z", remittxt is "a@x"
                ' and mycabc is "b@y, c@z". A comma at position 0 is not split.
                I = EmailForm.ToTxt.Text.IndexOf(",")
                If I > 0 Then
                    remittxt = EmailForm.ToTxt.Text.Substring(0, I)
                    mycabc = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
                    mycabc = Replace(mycabc, ",", ", ")
                Else
                    remittxt = EmailForm.ToTxt.Text

                End If
                ' A True result from SendSMTPEmail is treated as failure. The full To text is
                ' still passed along with mycabc.
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.ToTxt.Text, mycabc, EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
                    MsgBox("ERROR in sending mail please check the " & Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
                    GoTo nout
                End If
                ' The copy goes to the sender's own address. Its subject reads "(COPY) Sent:
                ' <customer> / <subject> / <first recipient>".
                If EmailForm.copyCk.Checked Then
                    Application.DoEvents()
                    Dim cremit = "Sent: " & Trim(custrec0.name0)
                    If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) " & cremit & " / " & EmailForm.SubjectTxt.Text & " / " & remittxt, EmailForm.Attachments) Then
                        MsgBox("ERROR in sending email 'COPY' please check " & Rub & " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
                    End If
                End If
                Application.DoEvents()
            End If
        Else
            ' Outlook sending shows no dialog here, and "<BR>" is appended to the plain message.
            EmailForm.attachLHeadFile = True
            EmailForm.SendOutlookEmail(Trim(EmailForm.Message) & "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)

        End If
        ' Attachments is cleared so the next email starts without stale files.
        EmailForm.Attachments = Nothing

    End Sub
#End Region
End Class
