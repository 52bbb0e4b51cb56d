' Drives the till's hardware and document output: it opens the cash drawer, writes to the customer
' display pole, and sends dockets, reports and invoices to serial, parallel or Windows printers,
' to a preview, or to a PDF for email. Each routine picks its path from string settings in
' posCompSetup0, such as the port prefix (COM, LPT, WD, PS), a baud of "V-PORT", and brand or pole
' type codes. The routines share SerialPort1, lptPort1 and PrintDocument1. Callers set the shared
' doctype first, and both PrintDocument1_PrintPage and exportToEmail dispatch on it to the same
' drawing routines. Those routines page through the shared pageNum and the counters and totals (J,
' I, tot, subtot, Gtot, temptot), which are reset before each copy or export.
Imports System.IO
Imports System.Drawing.Printing

Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the cash drawer only when the drawer option is ticked and the staff panel is hidden. A
    ''' COM drawer port gets the command directly. A drawer port starting with "PS" sends it through
    ''' the docket printer, and the docket port's own type picks Windows driver, serial or parallel
    ''' output.
    ''' </summary>
    Public Sub draw()
        If pointForm.staffPanel.Visible Then Exit Sub
        If Not CashDrawCK.Checked Then Exit Sub
        ' A failure below, such as a busy port or a write timeout, jumps to err1, which reports it
        ' and closes the ports.
        On Error GoTo err1 'cancel this sub
        If Mid(posCompSetup0.IDrawPort0, 1, 3) = "COM" Then

            setComPort(posCompSetup0.IDrawPort0, posCompSetup0.IDrawBaud0)

            SerialPort1.Open()
            SerialPort1.Write("UUUUUU")
            ' Brand codes "0" and "2" take the escape sequence and "1" takes a single control
            ' character. Any other code opens and closes the port without sending a drawer
            ' command.
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then ' old printer or star
                SerialPort1.Write(Chr(27) & "p" & Chr(0) & Chr(25) & Chr(150))
            End If
            If posCompSetup0.IDocketBrand0 = "1" Then ' american poly
                SerialPort1.Write(Chr(7))
            End If

            SerialPort1.Close()
        Else
            ' "PS" matches the "Printer Socket" choice, which DrawPort_TextChanged treats as
            ' having no baud rate.
            If Mid(Trim(posCompSetup0.IDrawPort0), 1, 2) = "PS" Then
                If posCompSetup0.IDocketPort0 = "WD" Then
                    Cursor = Cursors.WaitCursor

                    PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
                    ' A printable width over 700 hundredths of an inch is taken as a full-size
                    ' printer, so the docket printer is chosen again before printing.
                    If PrintDocument1.DefaultPageSettings.PrintableArea.Width > 700 Then
                        GetDocketPrinter(posCompSetup0.docketName0)
                        PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
                    End If
                    ' Doctype 30 makes PrintPage draw nothing, clear I and end the job.
                    doctype = 30
                    PrintDocument1.Print()

                    Cursor = Cursors.Default
                End If

                ' V-PORT is excluded here so that a virtual port with a COM name is handled by the
                ' parallel branch below.
                If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then
                    setComPort(posCompSetup0.IDocketPort0, posCompSetup0.IDocketBaud0)
                    SerialPort1.Open()
                    If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then ' old printer or star
                        SerialPort1.Write(Chr(27) & "p" & Chr(0) & Chr(25) & Chr(150))
                    End If
                    If posCompSetup0.IDocketBrand0 = "1" Then ' american poly
                        SerialPort1.Write(Chr(7))
                    End If

                    SerialPort1.Close()
                    Exit Sub
                End If
                ' Example: docket port "COM3" with baud "V-PORT" skips the serial branch and
                ' writes through lptPort1, with Port set to "COM3".
                If Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then
                    lptPort1.Port = UCase(Trim(posCompSetup0.IDocketPort0))
                    lptPort1.Open()

                    If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then ' old printer or star
                        lptPort1.Write(Chr(27) & "p" & Chr(0) & Chr(24) & Chr(150))
                    End If
                    If posCompSetup0.IDocketBrand0 = "1" Then ' american poly
                        lptPort1.Write(Chr(7))
                    End If

                    lptPort1.Close()
                    Portclose()
                    Exit Sub
                End If

            End If
        End If
        Exit Sub
err1:
        MsgBox("There was an error Opening Draw to " & posCompSetup0.IDrawPort0, MsgBoxStyle.Critical, "Print Error")
        ' Ports are closed using the same settings tests as above, so whichever path failed
        ' releases its port.
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then
            lptPort1.Close()
            Portclose()
        End If

        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then
            SerialPort1.Close()
        End If

        If Mid(posCompSetup0.IDrawPort0, 1, 3) = "COM" And posCompSetup0.IDrawBaud0 <> "V-PORT" Then
            SerialPort1.Close()
        End If
    End Sub

    Private Sub PoleTestBut_Click(sender As System.Object, e As System.EventArgs) Handles PoleTestBut.Click
        ' Settings are saved before the tick is checked, so they are kept even when the test is
        ' refused.
        savesetups()
        If poleOnCk.Checked = False Then
            MsgBox("Display Pole on option is not ticted.", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If

        ' Sends a fixed sample total, with the saved pole message in scroll mode.
        displaypole("TOTAL = $2345.45 ", Trim(posCompSetup0.poleMess0), True)


    End Sub

    ''' <summary>
    ''' Writes two lines to the display pole on its serial port. Type "0" pads or cuts each line to
    ''' 20 characters and ends it with a carriage return. Type "1" puts escape commands before each
    ''' line and sends the second line either scrolling with a leading " * " or as a fixed
    ''' 20-character line. Any other type code opens and closes the port only.
    ''' </summary>
    Public Sub displaypole(ByVal Str As String, ByVal mess As String, ByVal scroll As Boolean)
        If poleOnCk.Checked = False Then Exit Sub
        On Error GoTo err1 'cancel this sub
        setComPort(posCompSetup0.polePort0, posCompSetup0.poleBaud0)

        SerialPort1.Open()

        If posCompSetup0.poleType0 = "0" Then
            ' Example: "TOTAL = $2345.45 " is 17 characters, so three spaces are added to make 20.
            SerialPort1.Write(Mid(Str & Space(20), 1, 20) & Chr(13))
            SerialPort1.Write(Mid(mess & Space(20), 1, 20) & Chr(13))
        End If
        If posCompSetup0.poleType0 = "1" Then
            ' With type "1" the first line is sent untrimmed, so its length is not limited here.
            SerialPort1.Write(Chr(27) & "QB" & Str & Chr(13))
            If scroll = True Then
                SerialPort1.Write(Chr(27) & "QD" & " * " & mess & Chr(13))
            Else
                SerialPort1.Write(Chr(27) & "QA" & Mid(mess & Space(20), 1, 20) & Chr(13))
            End If
        End If
        SerialPort1.Close()
        Exit Sub
err1:
        ' Any open or write failure, including the write timeout, lands here, and the port is
        ' closed.
        MsgBox("There was an error on The Display Pole Settings " & posCompSetup0.IDrawPort0, MsgBoxStyle.Critical, "Pole Error")

        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Drawer, pole and docket output all share SerialPort1 and reconfigure it on each call, so
    ''' only one device uses it at a time. The rate is read with Val, so "9600" gives 9600, while a
    ''' non-numeric rate gives 0, which SerialPort rejects by throwing.
    ''' </summary>
    Sub setComPort(ByVal PortName As String, ByVal BaudRate As String)
        SerialPort1.PortName = PortName
        SerialPort1.BaudRate = Val(BaudRate)
        ' A write that cannot finish within 1500 ms throws a timeout instead of blocking.
        SerialPort1.WriteTimeout = 1500
    End Sub

    Private Sub PComport_TextChanged(sender As Object, e As System.EventArgs) Handles PComport.TextChanged
        ' Windows driver and LPT ports need no baud rate, so the baud box is disabled, and its
        ' EnabledChanged handler greys the label as well.
        If UCase(Trim(PComport.Text)) = "WINDOWS DRIVER" Or Mid(UCase(Trim(PComport.Text)), 1, 3) = "LPT" Then
            PBaudRate.Enabled = False
        Else
            PBaudRate.Enabled = True
        End If

    End Sub

    Private Sub DrawPort_TextChanged(sender As System.Object, e As System.EventArgs) Handles DrawPort.TextChanged
        If UCase(Trim(DrawPort.Text)) = "PRINTER SOCKET" Or Mid(UCase(Trim(DrawPort.Text)), 1, 3) = "LPT" Then
            DBaudRate.Enabled = False
        Else
            DBaudRate.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Keeps the label's enabled state in step with the drawer baud box, whatever code changes it.
    ''' </summary>
    Private Sub DBaudRate_EnabledChanged(sender As Object, e As System.EventArgs) Handles DBaudRate.EnabledChanged
        cdBaudRLabel.Enabled = DBaudRate.Enabled
    End Sub

    Private Sub PBaudRate_EnabledChanged(sender As Object, e As System.EventArgs) Handles PBaudRate.EnabledChanged
        pbaudrLabel.Enabled = PBaudRate.Enabled
    End Sub

    ''' <summary>
    ''' Prints a docket for doctype 32, 15 or 16, copys times. Serial and parallel ports are passed,
    ''' open, to the esc print routines, while a Windows driver prints through PrintDocument1 and
    ''' PrintPage. Afterwards an invoice's header record is marked as printed.
    ''' </summary>
    Sub PrintPosType()
        Dim kNum, iNum As Integer, alpha As String
        ' 6 is the MsgBox Yes value, so prices are shown unless the question is asked and answered
        ' No.
        printToT = 6
        If posCompSetup0.AskAmounts0 = "1" Then
            printToT = MsgBox("Do you wish to show Item Prices on Invoice?" & vbCr & vbCr & "Note this message can be turned off in setup", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Invoice")
        End If

        'THIS SECTION IS FOR receipt printing
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then ' setup for write to serial line
            setComPort(posCompSetup0.IDocketPort0, posCompSetup0.IDocketBaud0)
            On Error GoTo WinError
            For kNum = 1 To copys
                SerialPort1.Open() 'no dragers here
                ' For any other doctype the port is opened and closed for each copy without
                ' writing.
                If doctype = 32 Then escInvoicePrint(SerialPort1)
                If doctype = 15 Then escDaytakePrint(SerialPort1)
                If doctype = 16 Then escTillCashPrint(SerialPort1)
                SerialPort1.Close()
            Next
        Else
            If Mid(Trim(posCompSetup0.IDocketPort0), 1, 2) = "WD" Then
                ' While the docket printer is being checked and chosen again, a failure resumes at
                ' the next line instead of aborting the print.
                On Error GoTo WinPrinterError
                Cursor = Cursors.WaitCursor
                PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
                ' A paper width over 700 hundredths of an inch means the named printer is not a
                ' docket printer. Another printer is chosen, and the setup record is written back
                ' with saveone before the name is applied.
                If PrintDocument1.PrinterSettings.DefaultPageSettings.PaperSize.Width > 700 Then
                    GetDocketPrinter(posCompSetup0.docketName0)
                    alpha = "posSetup" & computer & ".fil"
                    kNum = 0
                    iNum = 1
                    saveone(alpha, kNum, iNum, 17, posCompSetupln)
                    PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
                End If
                On Error GoTo WinError ' cancel this sub

                alinex = 1
                aliney = 1

                ' Counters and totals are reset for each copy, so every copy starts from the first
                ' line with zero totals.
                For kNum = 1 To copys
                    J = 0
                    I = 0
                    temptot = 0
                    tot = 0
                    subtot = 0
                    Gtot = 0
                    If doctype = 32 Then PrintDocument1.Print()
                    If doctype = 15 Then PrintDocument1.Print()
                    If doctype = 16 Then PrintDocument1.Print()
                Next
                kNum = 0
            Else
                If Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then
                    lptPort1.Port = UCase(Trim(posCompSetup0.IDocketPort0))
                    For kNum = 1 To copys
                        lptPort1.Open()
                        If doctype = 32 Then escInvoicePrint(lptPort1)
                        If doctype = 15 Then escDaytakePrint(lptPort1)
                        If doctype = 16 Then escTillCashPrint(lptPort1)
                        lptPort1.Close()
                    Next
                    Portclose()
                End If

            End If
        End If
        ' This runs only for invoices whose prefix is found in the listed characters. The header
        ' record is reloaded from that prefix's invtop.iv3, its print status is set to "1", and it
        ' is written back at the same record number.
        If doctype = 32 And InStr("*ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", IvTopRec0.IPre0) > 0 Then
            alpha = Trim(IvTopRec0.IPre0) & "invtop.iv3"
            iNum = 0
            kNum = Val(IvTopRec0.recordnum0)
            loadone(alpha, iNum, kNum, 20, IvTopLn)
            IvTopRec0.printStat0 = "1"
            alpha = Trim(IvTopRec0.IPre0) & "invtop.iv3"
            kNum = 0
            iNum = Val(IvTopRec0.recordnum0)
            saveone(alpha, kNum, iNum, 20, IvTopLn)
        End If
        Exit Sub
' One message covers both serial and Windows failures, and SerialPort1 is closed whichever path
' failed.
WinError:
        SerialPort1.Close()
        MsgBox("Printer setups are not right" & posCompSetup0.docketName0, MsgBoxStyle.Critical, "Error Printing")
        Exit Sub
WinPrinterError:
        ' Resume Next continues at the statement after the one that failed.
        Resume Next
    End Sub

    ''' <summary>
    ''' Runs the print menu for full-size documents. utilform's dialog sets K, and after printer
    ''' setup (2), preview (4) or email (6) the code returns to printStart, so the menu reappears
    ''' until the user prints (1) or closes it (0). When nextinvshow is 1 the dialog is skipped and
    ''' one preview is shown.
    ''' </summary>
    Sub printtype()

        Dim j1 As Integer
printStart:
        K = 0
        P = 0
        ' The view and email buttons show for doctypes below 4, and for 4 or above 13. The
        ' condensed print button is hidden only in the second group.
        If doctype < 4 Then
            utilform.viewbut.Visible = True
            utilform.EmailBut.Visible = True
        End If
        If doctype = 4 Or doctype > 13 Then
            utilform.viewbut.Visible = True
            utilform.condPrintbut.Visible = False
            utilform.EmailBut.Visible = True
        End If

        If nextinvshow = 1 Then
            K = 4
            nextinvshow = 0
        Else
            utilform.PrintPanel.Visible = True
            utilform.Top = 400
            utilform.Left = Me.Left + 300
            utilform.Width = 239
            utilform.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            If K = 0 Then Exit Sub
            ' Invoice types below 4 that choose email go to emailInvType instead of the PDF export
            ' below.
            If doctype < 4 And K = 6 Then
                pointForm.emailInvType()

                Exit Sub
            End If
            'THIS SECTION IS FOR receipt printing
            If doctype < 4 And K = 1 Then
                If Val(posCompSetup0.IDockPrint0) = 1 Then
                    ' OkCancel plus AbortRetryIgnore makes a Yes/No/Cancel box. Cancel (2) stops,
                    ' Yes (6) prints to the docket printer as doctype 32, and No falls through to
                    ' the full-size print.
                    j1 = MsgBox("Print to the Docket Printer = Yes" & vbCr & "Print to full size Printer = No " & vbCr & "Don't Print at all = Cancel", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Print")
                    If j1 = 2 Then Exit Sub
                    If j1 = 6 Then
                        If copys = 0 Then copys = 1
                        doctype = 32
                        PrintPosType()
                        Exit Sub
                    End If
                End If
            End If
        End If

        If K = 1 Then ' print 


            If copys = 0 Then copys = 1
            Cursor = Cursors.WaitCursor

            ' The alignment settings are scaled by 3.935. For example, a left setting of "2" gives
            ' an alinex of 7.87.
            alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            aliney = Val(posCompSetup0.TOPaline0) * 3.935
            If paperbin IsNot Nothing Then PrintDocument1.DefaultPageSettings.PaperSource = paperbin
            For j1 = 1 To copys
                J = 0
                I = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                ' A failed Print on any copy shows one message and ends the method.
                On Error GoTo ErrorHandler ' cancel this sub
                PrintDocument1.Print()
            Next
            j1 = 0
            Cursor = Cursors.Default
        End If

        If K = 2 Then
            Cursor = Cursors.WaitCursor
            ' The setup dialog returns the new copy count, and the menu is then shown again.
            copys = Printing.PrinterSetup(PrintDocument1, True, False, PaperKind.A4, copys)
            Cursor = Cursors.Default
            GoTo printStart
        End If

        If K = 4 Then ' view print

            Cursor = Cursors.WaitCursor
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            aliney = Val(posCompSetup0.TOPaline0) * 3.935 'make inch!!!!

            viewtype = doctype
            viewform.ShowDialog()
            ' The preview may set nextinvshow to 1, which ends the loop instead of showing the
            ' menu again.
            If nextinvshow = 1 Then Exit Sub
            GoTo printStart
        End If

        If K = 6 Then ' print email
            Cursor = Cursors.WaitCursor
            notePanel.Visible = True
            J = 0
            I = 0
            pageNum = 1
            ' tagemailno grows with each export, so repeated exports get distinct file names.
            tagemailno = tagemailno + 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            If doctype = 14 Then
                ' Names are built from the till number, the company number, and either part of
                ' dayFileNameDate from its ninth character or aDay, aMonth and aYear.
                emailname = "DayTake-Till" & computer & "-Co" & Trim(Utilfile0.CompanyNum0) & "-" & Mid(dayFileNameDate, 9, 10) & "_" & tagemailno.ToString
            End If
            If doctype = 16 Then
                emailname = "CashDraw-Till" & computer & "-Co" & Trim(Utilfile0.CompanyNum0) & "-" & Mid(dayFileNameDate, 9, 10) & "_" & tagemailno.ToString
            End If
            If doctype = 24 Then emailname = "Staff Sales Till" & computer & " Co" & Trim(Utilfile0.CompanyNum0) & "  " & aDay.ToString & "-" & aMonth.ToString("00") & "-" & aYear.ToString & "_" & tagemailno.ToString
            If doctype = 4 Then emailname = "Archives-Till" & computer & " Co" & Trim(Utilfile0.CompanyNum0) & "  " & aDay.ToString & "-" & aMonth.ToString("00") & "-" & aYear.ToString & "_" & tagemailno.ToString
            If doctype = 21 Or doctype = 22 Then emailname = "Archive Sales Till" & computer & " Co" & Trim(Utilfile0.CompanyNum0) & "  " & aDay.ToString & "-" & aMonth.ToString("00") & "-" & aYear.ToString & "_" & tagemailno.ToString


            ' The form is disabled while the PDF is built and emailRemit2 runs.
            Me.Enabled = False
            exportToEmail()
            emailRemit2()
            Me.Enabled = True
            Cursor = Cursors.Default
            notePanel.Visible = False
            ' emailCleantag is set to 1 unless the email form was cancelled.
            If EmailForm.DialogResult <> DialogResult.Cancel Then emailCleantag = 1
            GoTo printStart
        End If

        Me.Activate()
        Me.BringToFront()
        Exit Sub
ErrorHandler:
        MsgBox("Printer not working right please restart program ", MsgBoxStyle.Critical, "Error Printing")
    End Sub

    ''' <summary>
    ''' Sends each page to the drawing routine for the current doctype. Types 15, 16, 30, 31 and 32
    ''' force pageNum to 0, so they print one page. For the other types, the pageNum left by the
    ''' routine decides whether another page is requested.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        If doctype = 0 Then listForm.PrintSTDformData(e)
        If doctype = 1 Then listForm.PrintcutformData(e)
        If doctype = 2 Then listForm.PrintsmallformData(e)
        If doctype = 3 Then listForm.PrintlongformData(e)

        If doctype = 30 Then
            I = 0
            pageNum = 0
        End If
        If doctype = 31 Then
            PrinttestWin(e)
            pageNum = 0
        End If
        If doctype = 32 Then
            winInvoicePrint(e)
            pageNum = 0
        End If ' win invoice

        If doctype = 14 Then daytakePrintA4(e)
        If doctype = 15 Then
            DaytakePrintDoc(e)
            pageNum = 0
        End If

        If doctype = 16 Then
            TillCashPrint_a4_Doc(e)
            pageNum = 0
        End If

        If doctype = 21 Or doctype = 22 Then salesForm.printarch(e)

        If doctype = 24 Then ArcForm.printstaffSales(e)


        If doctype = 4 Then ArcForm.printlist(e)

        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If

    End Sub

    ''' <summary>
    ''' Draws the current doctype into a PDF named emailname in the till's folder under NetPath. A
    ''' graphics wrapper lets the drawing routines used for printing draw into the PDF. Pages are
    ''' added while pageNum is not 0.
    ''' </summary>
    Sub exportToEmail()

        ' The starting working directory is kept so that ChDir can return to it after the document
        ' is begun.
        Dim path As String = CurDir() & "/", exportpath As String = ""
        Cursor = Cursors.WaitCursor

        Dim docCreator As New RareFind.DigitalDocumentCreation.Graphics
        Dim graphicsWrapper As Printing.PrintGraphicsWrapper = New PrintGraphicsWrapper(docCreator)

        docCreator.LicenseKey = "YOUR-LICENSE-KEY"
        docCreator.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
        docCreator.SilentMode = False
        docCreator.ShowPropertiesDialog = False
        ' Any existing PDF with the same name is deleted first, except for doctype 6. The On Error
        ' Resume Next set here stays in effect for the rest of the method.
        If doctype <> 6 Then
            On Error Resume Next
            Dim thisFile As New System.IO.FileInfo(NetPath & "documents/computer" & computer & "/" & emailname & ".PDF")
            If thisFile.Exists Then Kill(NetPath & "documents/computer" & computer & "/" & emailname & ".PDF")
        End If

        docCreator.PDFProperties.Save.FileName = NetPath & "documents/computer" & computer & "/" & emailname & ".PDF"
        docCreator.PDFProperties.Save.ViewCreatedFile = False
        docCreator.PDFProperties.Save.CreateNewFolder = False


        J = 0
        pageNum = 1

        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0

        alinex = Val(posCompSetup0.LEFTaline0) * 3.935
        aliney = Val(posCompSetup0.TOPaline0) * 3.935 'make inch!!!!

        docCreator.BeginDoc()
        docCreator.BeginPage()

        ChDir(path)
        ' exportboxs is 1 only while pages are drawn into the PDF.
        exportboxs = 1
        While pageNum <> 0
            If doctype = 0 Then listForm.PrintSTDformData(graphicsWrapper)
            If doctype = 1 Then listForm.PrintcutformData(graphicsWrapper)
            If doctype = 2 Then listForm.PrintsmallformData(graphicsWrapper)
            If doctype = 3 Then listForm.PrintlongformData(graphicsWrapper)


            If doctype = 14 Then daytakePrintA4(graphicsWrapper)
            ' Till cash output always makes a single page.
            If doctype = 16 Then
                TillCashPrint_a4_Doc(graphicsWrapper)
                pageNum = 0
            End If

            If doctype = 21 Or doctype = 22 Then salesForm.printarch(graphicsWrapper)
            If doctype = 24 Then ArcForm.printstaffSales(graphicsWrapper)
            If doctype = 4 Then ArcForm.printlist(graphicsWrapper)
            ' A new page is begun only when the routine left pages to come. The last page is
            ' closed after the loop.
            If pageNum > 0 Then
                docCreator.EndPage()
                docCreator.BeginPage()
            End If
        End While

        Me.Focus()
        exportboxs = 0

        docCreator.EndPage()

        docCreator.EndDoc()
        Cursor = Cursors.Default
    End Sub

End Class
End Namespace
