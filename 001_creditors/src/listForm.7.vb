Imports System.Drawing.Printing

''' <summary>
''' The bill list's filling, sorting, exits and its print, export and mail of the documents
''' that the program hands to it through doctype: 0-3 remittance layouts, 4 bill list, 5 spread
''' sheet, 6 ageing list, 7 ABA file.
''' </summary>
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds temp0(1..tempENDI) from rec0 by listtype: 1 one supplier's unpaid bills, 2 all unpaid,
    ''' 3 all unpaid in the tagged categories holding finddata, 4 one supplier with the PAID bills of
    ''' the last 24 months' LG3 files, 5 one supplier's unpaid bills holding finddata.
    ''' </summary>
    Private Sub listForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form raises the same event, so the list is built only when it becomes
        ' visible.
        If Me.Visible = False Then Exit Sub
        Dim n, linknum As Integer
        Dim fnd As String = UCase(Trim(finddata))
        Me.Cursor = Cursors.WaitCursor
        listPanel.Enabled = True
        totalPanel.Visible = True
        ' Types 1 and 2 drop the search text: against a blank fnd InStr returns 1, so the text
        ' test below passes every bill.
        If listtype = 1 Or listtype = 2 Then fnd = ""
        ' The supplier's link number, passed with custrecnum to FindpaidLedRec for type 4.
        linknum = Val(custaray0(custrecnum).LINK0)
        ' Room for every record of rec0 plus 5000 more slots; the unpaid loop fills at most
        ' recENDI of them.
        ReDim temp0(recENDI + 5000)
        ' The totals are cleared here and summed below over every listed row, paid rows included.
        tempENDI = 0 : listtot = 0 : listtax = 0 : listper = 0
        For n = 1 To recENDI
            ' Only records with a category above 0 and a name count as bills, whatever the list
            ' type.
            If Val(rec0(n).cat0) > 0 And Trim(rec0(n).nam0) <> "" Then
                ' Types 1, 4 and 5 keep only the bills whose supplier is custrecnum.
                If listtype <> 2 And listtype <> 3 And Val(rec0(n).supplier0) <> custrecnum Then Continue For
                ' Type 3 keeps categories 1..150 whose tag is "1"; OrElse tests the bound first,
                ' so cat0 is never indexed past 150.
                If listtype = 3 AndAlso (Val(rec0(n).cat0) > 150 OrElse cat0(CInt(Val(rec0(n).cat0))).tag0 <> "1") Then Continue For
                ' Name, description, invoice, order, cheque and total are joined and upper-cased,
                ' so the search text may sit in any of them.
                If InStr(UCase(rec0(n).nam0 & rec0(n).dis0 & rec0(n).inv0 & rec0(n).order0 & rec0(n).chk0 & rec0(n).RecTot0), fnd) = 0 Then Continue For
                tempENDI += 1
                temp0(tempENDI) = rec0(n)
            End If
        Next
        If listtype = 4 Then
            ' From 23 months ago up to the current month, oldest first; each month's ledger is
            ' named by month and four-digit year, e.g. month 3 gives "03-", the year, then ".LG3".
            For n = 23 To 0 Step -1
                Dim d As Date = Now.AddMonths(-n)
                FindpaidLedRec(Format(d.Month, "00") & "-" & Format(d.Year, "0000") & ".LG3", 0, tempENDI, lgln, custrecnum, linknum, Trim(finddata))
            Next
        End If
        ' Each row is numbered by its place before sorting, as five digits: row 7 gives "00007".
        For n = 1 To tempENDI
            temp0(n).ArayRecNum0 = Format(n, "#00000")
            ' CDec(Val()) sums the text amounts as Decimal; a blank or non-numeric field adds 0.
            listtot += CDec(Val(temp0(n).RecTot0))
            listtax += CDec(Val(temp0(n).tax0))
            listper += CDec(Val(temp0(n).RecPer0))
        Next
        Select Case listtype
            Case 2 : toplabel.Text = "All Unpaid Bills"
            Case 3 : toplabel.Text = "Unpaid Bills holding """ & Trim(finddata) & """ in the tagged categories"
            Case 4 : toplabel.Text = "Bills and Paid Bills for " & Trim(custrec0.name0)
            Case 5 : toplabel.Text = "Bills for " & Trim(custrec0.name0) & " holding """ & Trim(finddata) & """"
            Case Else : toplabel.Text = "Unpaid Bills for " & Trim(custrec0.name0)
        End Select
        ' The rows are sorted and shown before nottagbut_Click runs, with 0 passed as its sender.
        Call resetlistall()
        nottagbut_Click(0, e)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sorts temp0 on the column in sort and shows it, keeping the row of recnum in focus.
    ''' </summary>
    Sub resetlistall()
        Dim n As Integer
        ' ArraySort orders temp0(1..tempENDI) on the column index held in sort; a list of 0 or 1
        ' rows is left as it is.
        If tempENDI > 1 Then ArraySort(temp0, sort, 1, tempENDI)
        ' Row 1 takes the focus unless an unpaid row's recnum0 equals recnum; the first such row
        ' wins and paid rows never take the focus.
        listallnum = 1
        For n = 1 To tempENDI
            If Val(temp0(n).recnum0) = recnum And temp0(n).Age0 <> "Paid" Then listallnum = n : Exit For
        Next
        ' The virtual list asks RetrieveVirtualItem for items 0..tempENDI-1, which stand for
        ' temp0(1..tempENDI).
        Listall.VirtualListSize = tempENDI
        ' With no rows there is no item to select, so the focus steps are skipped.
        If tempENDI = 0 Then Exit Sub
        ' listallindex is 0-based: temp0 row 5 is list item 4.
        listallindex = listallnum - 1
        Listall.SelectedIndices.Clear()
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
    End Sub

    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem
        ' temp0 starts at 1, so list item i shows temp0(i + 1).
        Dim r As reccord = temp0(e.ItemIndex + 1)
        Dim c As Integer = CInt(Val(r.cat0))
        e.Item = New ListViewItem(Trim(r.recnum0))
        ' Even 1-based rows are light green and odd rows Honeydew.
        If (e.ItemIndex + 1) Mod 2 = 0 Then e.Item.BackColor = Color.FromArgb(236, 255, 221) Else e.Item.BackColor = Color.Honeydew
        ' listage and taglink are shared fields refilled for each row; paid rows are grey, and an
        ' unpaid bill aged below 1 is crimson.
        If Trim(r.Age0) = "Paid" Then
            listage = "Paid"
            e.Item.ForeColor = Color.DimGray
        Else
            listage = Val(r.Age0).ToString
            If Val(r.Age0) < 1 Then e.Item.ForeColor = Color.Crimson
        End If
        ' A supplier link above 0 puts "# " before the name; two spaces otherwise keep the names
        ' in line.
        If Val(r.supplink0) > 0 Then taglink = "# " Else taglink = "  "
        e.Item.SubItems.Add(Trim(r.year0) & "-" & Trim(r.mon0) & "-" & Trim(r.day0))
        ' Categories 1..150 show their number and name, e.g. category 12 shows "12 " and its name;
        ' any other value shows the raw text, and cat0 is never read outside that range.
        If c > 0 And c <= 150 Then e.Item.SubItems.Add(c & " " & Trim(cat0(c).catnam0)) Else e.Item.SubItems.Add(Trim(r.cat0))
        e.Item.SubItems.Add(taglink & Trim(r.nam0))
        e.Item.SubItems.Add(Trim(r.inv0))
        e.Item.SubItems.Add(Trim(r.order0))
        e.Item.SubItems.Add(listage)
        e.Item.SubItems.Add(Format(Val(r.tax0), "currency"))
        e.Item.SubItems.Add(Format(Val(r.RecTot0), "currency"))
        e.Item.SubItems.Add(Trim(r.dis0))
        e.Item.SubItems.Add(Format(Val(r.RecPer0), "currency"))
        e.Item.SubItems.Add(Val(r.supplier0).ToString)
        e.Item.SubItems.Add(Trim(r.crdate0))
    End Sub

    Private Sub Listall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick
        ' On an empty list a click leaves the sort column as it was.
        If Listall.Items.Count = 0 Then Exit Sub
        ' The "*" marks the sort column; it moves from the old one to the clicked one.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2)
        sort = e.Column
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
        ' The focused bill's recnum is kept so resetlistall can focus it again after the sort
        ' moves it.
        If Listall.FocusedItem IsNot Nothing Then recnum = Val(temp0(Listall.FocusedItem.Index + 1).recnum0)
        resetlistall()
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click, exitbut.Click, exitchbut.Click
        ' A list opened from the supplier list goes back there; any other goes to the main form.
        If listreturn = 2 Then
            custForm.Show()
        Else
            credform.Show()
        End If
        ' Cleared so the next exit goes to the main form unless a caller sets it again.
        listreturn = 0
        Me.Hide()
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            ' Restoring puts back the top, height and width held in topp, Ht and wt.
            Me.Top = topp : Me.Height = Ht : Me.Width = wt
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        Listall.Focus()
    End Sub

    ''' <summary>Add Bills: choose the category, then enter the bill for the list's supplier.</summary>
    Private Sub addbills_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click
        CredNew = 1
        listreturn = 1
        catform.ShowDialog()
        Me.BringToFront()
        ' catexit 1 means the category form was left without a choice, so no bill is entered and
        ' listreturn is cleared again.
        If catexit = 1 Then listreturn = 0 : Exit Sub
        ' The supplier record custrecnum is loaded from Snamedata.bw3 before inputform opens; the
        ' refresh after it rebuilds the list so the new bill shows.
        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        inputform.ShowDialog()
        RefreshBut_Click(sender, e)
    End Sub

    Private Sub chokbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chokbut.Click
        changebut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Offers utilform's choices for the document in doctype. K: 1 print and 6 condensed (then
    ''' asked again), 2 printer setup (asked again), 3 export, 4 mail, 5 preview, 0 leave.
    ''' </summary>
    Public Sub printtype()
        ' pag is the copy count: a remittance takes remitCopys0, at least 1 ("0" or blank gives 1,
        ' "3" gives 3); every other document prints once.
        pag = 1
        If doctype < 4 Then pag = Math.Max(1, CInt(Val(CompSetup0.remitCopys0)))
        ' Print and printer setup come back to utilform, so several prints can follow; preview,
        ' export and mail leave the loop and run below it.
        Do
            K = 0
            P = 0
            ' Mail is offered only for remittances and ABA files; the button is green when the
            ' supplier's address holds "@" or the document is an ABA file.
            utilform.emailbut.Visible = (doctype < 4 Or doctype = 7)
            If InStr(custrec0.email0, "@") > 0 Or doctype = 7 Then utilform.emailbut.BackColor = Color.LawnGreen Else utilform.emailbut.BackColor = Color.LightGray
            utilform.condPrintbut.Visible = True
            utilform.formatPanel.Visible = False
            utilform.PrintPanel.Visible = True
            utilform.ShowDialog()
            Me.BringToFront()
            If K = 0 Then Exit Sub
            If K = 1 Or K = 6 Then
                ' K 6 is the condensed print: P = 1 makes the bill list use 7-point text and rows
                ' 12 units apart instead of 14.
                If K = 6 Then P = 1
                ' exportboxs 0 lets the remittances draw letterhead and boxes only when the
                ' company setup asks; export sets it to 1 to force them.
                exportboxs = 0
                Me.Cursor = Cursors.WaitCursor
                If paperbin IsNot Nothing Then PrintDocument1.DefaultPageSettings.PaperSource = paperbin
                ' start counts the copies; StartDoc resets the page state before each Print, since
                ' each copy starts again from its first row.
                For start = 1 To pag
                    StartDoc()
                    PrintDocument1.Print()
                Next
                start = 0
                Me.Cursor = Cursors.Default
            ElseIf K = 2 Then
                ' PrinterSetup returns the copy count, which becomes pag for the next print.
                pag = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, pag)
            Else
                Exit Do
            End If
        Loop
        If K = 5 Then
            StartDoc()
            Dim pv As New PrintPreviewDialog
            pv.Document = PrintDocument1
            pv.WindowState = FormWindowState.Maximized
            pv.ShowDialog()
            ' Mono leaves the preview's controller on the document, so a later print went nowhere.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
        End If
        If K = 3 Then
            I = 0
            utilform.formatPanel.Visible = True
            utilform.ShowDialog() : Me.BringToFront()
            If I < 1 Or I > 5 Then Exit Sub
            ' Indexed by I: 1 PDF, 2 HTM, 3 DOC, 4 JPG, 5 XLS; slot 0 is never used.
            Dim ext() As String = {"", "PDF", "HTM", "DOC", "JPG", "XLS"}
            ' Lists are named by doctype: doctype 4 as PDF gives BWlist4.PDF, as HTML Blist4.HTM.
            Dim fname As String = NetPath & "documents/" & IIf(I = 2, "Blist", "BWlist") & Trim(Str(doctype)) & "." & ext(I)
            ' Remittances are named by their number instead, e.g. remitNum 123 as PDF gives
            ' Remit-123.PDF.
            If doctype < 4 Then fname = NetPath & "documents/Remit-" & Trim(remitNum) & "." & ext(I)
            ExportDoc(I, fname, False)
            emailCleantag = 1
        End If
        If K = 4 Then MailDoc()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>Clears the page state before a document is drawn from its first page.</summary>
    Private Sub StartDoc()
        ' J is the row each draw routine resumes from; 0 tells them to start at their first row
        ' and set up their own counters.
        J = 0 : pageNum = 1 : temptot = 0 : negtot = 0 : postot = 0 : tot = 0 : subtot = 0 : Gtot = 0
        ' The setup's left and top alignment values are scaled by 3.935, e.g. 2 gives 7.87.
        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935
    End Sub

    ''' <summary>
    ''' Draws every page through the RareFind document maker into fname. fmt as utilform's I: 1 PDF,
    ''' 2 HTML, 3 DOC, 4 JPEG, 5 Excel.
    ''' </summary>
    Private Sub ExportDoc(ByVal fmt As Integer, ByVal fname As String, ByVal silent As Boolean)
        ' The current directory is kept here and put back with ChDir after the export.
        Dim sexcelpath As String = CurDir()
        Dim _RFDDC As New RareFind.DigitalDocumentCreation.Graphics()
        Dim RareExport As New Printing.PrintGraphicsWrapper(_RFDDC)
        Me.Cursor = Cursors.WaitCursor
        If Not IO.Directory.Exists(IO.Path.GetDirectoryName(fname)) Then IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fname))
        _RFDDC.LicenseKey = "YOUR-LICENSE-KEY"
        If fmt = 1 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
        If fmt = 2 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.HTM
        If fmt = 3 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.DOC
        If fmt = 4 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.JPG
        If fmt = 5 Then _RFDDC.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.XLS
        ' A silent export, as the mail's PDF, shows no properties dialog.
        _RFDDC.SilentMode = silent
        _RFDDC.ShowPropertiesDialog = Not silent
        ' The file name is set on every format's properties, so whichever format was chosen saves
        ' to fname.
        _RFDDC.DOCProperties.Save.FileName = fname
        _RFDDC.HTMLProperties.Save.FileName = fname
        _RFDDC.ImageProperties.Save.FileName = fname
        _RFDDC.PDFProperties.Save.FileName = fname
        _RFDDC.ExcelProperties.Save.FileName = fname
        ' exportboxs 1 makes the remittances draw letterhead and boxes whatever the setup says; it
        ' is set back to 0 after the last page.
        exportboxs = 1
        StartDoc()
        _RFDDC.BeginDoc() : _RFDDC.BeginPage()
        ' DrawPage leaves pageNum above 0 while pages remain; only then is the page closed and a
        ' new one opened, so the last page is closed by the EndPage after the loop.
        Do
            DrawPage(RareExport)
            If pageNum > 0 Then _RFDDC.EndPage() : _RFDDC.BeginPage()
        Loop Until pageNum = 0
        _RFDDC.EndPage() : _RFDDC.EndDoc()
        exportboxs = 0
        ChDir(sexcelpath)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Mails the document: a remittance (doctype 0-3) as a PDF to the supplier with the
    ''' GetPdfMessage body, an ABA file (doctype 7) as it is, with To left for the user. A failed
    ''' send opens the dialog again.
    ''' </summary>
    Private Sub MailDoc()
        ' The PDF goes into a folder named by this computer under documents/.
        Dim pdf As String = NetPath & "documents/computer" & computer & "/Remit-" & Trim(remitNum) & ".PDF"
        EmailForm.lheadCk.Visible = False
        EmailForm.lheadCk.Checked = False
        EmailForm.defaultbut.Visible = True
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0)
        EmailForm.From = Trim(pinSetup0.EmailAdd0)
        If EmailForm.From = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        If doctype = 7 Then
            EmailForm.To = ""
            EmailForm.Subject = "ABA file from " & Trim(HEAD0(1).textdata0)
            EmailForm.Message = "ABA payment file attached: " & IO.Path.GetFileName(abafile)
            EmailForm.HTMLMessage = ""
            EmailForm.Attachments = New String() {abafile}
        Else
            ' The remittance is exported silently before the dialog opens, so the file exists when
            ' it is attached.
            ExportDoc(1, pdf, True)
            EmailForm.To = Trim(custrec0.email0)
            EmailForm.Subject = "Remittance Advice from " & Trim(HEAD0(1).textdata0)
            EmailForm.Message = ""
            EmailForm.HTMLMessage = GetPdfMessage()
            EmailForm.Attachments = New String() {pdf}
        End If
        emailCleantag = 1
        ' The dialog opens again after each failed send; only Cancel, Ignore or a sent mail ends
        ' the loop.
        Do
            EmailForm.ShowDialog()
            Me.BringToFront()
            If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then Exit Do
            Me.Cursor = Cursors.WaitCursor
            ' From, To and Subject are read from the boxes; Message, HTMLMessage and Attachments
            ' are the fields sendbut wrote back.
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.ToTxt.Text, "", EmailForm.SubjectTxt.Text, EmailForm.Attachments) = EmailForm.EmailModError.None Then
                ' The copy, marked (COPY) and sent to the From address, goes only after the first
                ' mail succeeded, and its own result is not checked.
                If EmailForm.copyCk.Checked Then EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, "", "(COPY) " & EmailForm.SubjectTxt.Text, EmailForm.Attachments)
                Exit Do
            End If
            Me.Cursor = Cursors.Default
            MsgBox("ERROR in sending mail please check the email settings", MsgBoxStyle.Critical, "EMAIL ERROR")
        Loop
        ' Cleared so a later use of EmailForm does not carry this file.
        EmailForm.Attachments = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        DrawPage(e)
        ' The draw routines set pageNum to 0 after their last page, which ends the print job.
        e.HasMorePages = (pageNum > 0)
    End Sub

    ''' <summary>Draws one page of the document in doctype; pageNum 0 after the last page.</summary>
    Private Sub DrawPage(ByVal e As Object)
        ' e is an Object so the same routines draw for the printer's page arguments and for the
        ' export's wrapper.
        Select Case doctype
            Case 0 : PrintSTDformData(e)
            Case 1 : PrintcutformData(e)
            Case 2 : PrintsmallformData(e)
            Case 3 : PrintlongformData(e)
            Case 4, 5 : PrintBillList(e)
            Case 6 : PrintAgeList(e)
            Case 7 : PrintAbaFile(e)
            Case Else : pageNum = 0
        End Select
    End Sub

    ''' <summary>
    ''' w shifts the whole heading sideways; the title is centred on w + 390 by taking off half its
    ''' width.
    ''' </summary>
    Public Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        PrintText(e, captions, CInt(w + 390 - TextWidth(e, captions) / 2), 18)
        PFontSize = 8
        PFontBold = False
        PrintText(e, Trim(HEAD0(1).textdata0), w + 35, 42)
        PrintText(e, Format(Now, "Long Date"), w + 735, 42, False)
        PrintText(e, "PAGE" & Str(pageNum), w + 35, 11)
    End Sub

    Public Sub PrintLetterhead(ByVal e As Object)
        On Error GoTo l0
        ' Logo sizes below 1 are set to 5 in HEAD0 itself, so the change stays for later pages.
        If Val(HEAD0(17).width0) < 1 Then HEAD0(17).width0 = "5"
        If Val(HEAD0(17).height0) < 1 Then HEAD0(17).height0 = "5"
        If LogoImage IsNot Nothing Then PrintImage(e, LogoImage, Val(HEAD0(17).leftpos0), Val(HEAD0(17).toppos0), Val(HEAD0(17).width0), Val(HEAD0(17).height0))
        For n As Integer = 1 To 8
            PFontName = Trim(HEAD0(n).fontname0)
            If PFontName = "" Then PFontName = "Arial"
            PFontSize = Val(HEAD0(n).sizenum0)
            If PFontSize = 0 Then PFontSize = 8
            PFontBold = (Val(HEAD0(n).boldtype0) = 1)
            PFontItalic = (Val(HEAD0(n).ittype0) = 1)
            PFontUnderline = (Val(HEAD0(n).underline0) = 1)
            PForeColor = Color.FromName(Trim(HEAD0(n).colorname0))
            ' A name FromName does not know gives an unknown colour, which is replaced by black.
            If Not PForeColor.IsKnownColor Then PForeColor = Color.Black
            PrintText(e, Trim(HEAD0(n).textdata0), CInt(Val(HEAD0(n).leftpos0)), CInt(Val(HEAD0(n).toppos0)))
        Next
        PForeColor = Color.Black
        PFontUnderline = False
        Exit Sub
l0:
        MsgBox(" Error in Letter Head " & Str(Err.Number) & Err.Description)
        PForeColor = Color.Black
    End Sub

    Public Sub PrintSTDformBoxs(ByVal e As Object)
        ' Blueboxcred0 1 draws the boxes in royal blue; the colour is set back to black at the
        ' end.
        If Val(CompSetup0.Blueboxcred0) = 1 Then PForeColor = Color.RoyalBlue
        PDrawWidth = 0.8
        ' HEAD0(1)'s width and height values place the title box here, where the title text is
        ' drawn at +40, +5.
        PrintRectangle(e, CInt(Val(HEAD0(1).width0)), CInt(Val(HEAD0(1).height0)), 255, 34, 0, 5)
        PrintRectangle(e, 15, 225, 455, 100, 0, 5)
        PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        PDrawWidth = 0.4
        ' Lines at 225, 250, 275, 300 and 325 split the details box (200..350) into six rows of
        ' 25, one per label printed by the data routines.
        For y As Integer = 225 To 325 Step 25
            PrintLine(e, 485, y, 770, y)
        Next
        PrintLine(e, 630, 200, 630, 350)
        PDrawWidth = 0.8
        PrintRectangle(e, 15, 367, 755, 478, 0, 0)
        PDrawWidth = 0.4
        PrintLine(e, 75, 380, 75, 845)
        PrintLine(e, 460, 380, 460, 845)
        PrintLine(e, 550, 380, 550, 845)
        PrintLine(e, 675, 380, 675, 845)
        PDrawWidth = 0.8
        PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        PrintRectangle(e, 15, 845, 430, 130, 0, 0)
        PrintRectangle(e, 460, 845, 310, 130, 0, 0)
        PDrawWidth = 0.4
        PrintLine(e, 460, 888, 770, 888)
        PrintLine(e, 460, 940, 770, 940)
        PrintLine(e, 630, 845, 630, 975)
        PDrawWidth = 0.5
        PForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The long remittance (layout 3): the same heading as the standard one, up to 40 bill lines a
    ''' page, totals and payment details in the bottom box of PrintlongformBoxs.
    ''' </summary>
    Private Sub PrintlongformData(ByVal e As Object)
        ' exportboxs 1 forces letterhead and boxes into an export whatever the setup says.
        If Val(CompSetup0.printLheadcred0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        If Val(CompSetup0.printboxcred0) = 1 Or exportboxs = 1 Then PrintlongformBoxs(e)
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontSize = 16 : PFontBold = True : PFontItalic = False : PFontUnderline = False : PForeColor = Color.Black
        PrintText(e, "Remittance Advice", CInt(Val(HEAD0(1).width0)) + 40, CInt(Val(HEAD0(1).height0)) + 5)
        ' From here an error jumps to L1, which reports it and ends the document with pageNum 0.
        On Error GoTo L1
        Dim z As Integer = 240
        PFontSize = 12 : PFontBold = False
        PrintText(e, "To: ", 65, z)
        PrintText(e, Trim(Trim(custrec0.first0) & "  " & Trim(custrec0.name0)), 100, z)
        z += 18
        ' add2Tag0 0 prints the postal address; any other value prints the D-prefixed address.
        If Val(custrec0.add2Tag0) = 0 Then
            PrintText(e, Trim(custrec0.add0), 100, z) : z += 18
            PrintText(e, Trim(custrec0.city0) & "  " & Trim(custrec0.post0), 100, z)
        Else
            PrintText(e, Trim(custrec0.Dadd0), 100, z) : z += 18
            PrintText(e, Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0), 100, z)
        End If
        PFontSize = 10
        PrintText(e, "Page Number", 500, 204) : PrintText(e, Str(pageNum), 655, 204)
        PrintText(e, "Remittance No.", 500, 229) : PrintText(e, remitNum, 645, 229)
        PrintText(e, "Remittance Date", 500, 254)
        PrintText(e, inputform.daybox.Text.Trim & "-" & inputform.MonthBox.Text.Trim & "-" & inputform.YearBox.Text.Trim, 645, 254)
        PrintText(e, "Cheque / Payment", 500, 279) : PrintText(e, chequetype, 645, 279)
        PrintText(e, "Account Number", 500, 304) : PrintText(e, Trim(custrec0.credact0), 645, 304)
        PrintText(e, "ABN / Tax Number", 500, 329) : PrintText(e, Trim(custrec0.taxnum0), 645, 329)
        PrintText(e, "Date", 30, 360) : PrintText(e, "Description", 210, 360) : PrintText(e, "Invoice", 480, 360)
        PrintText(e, "Order", 565, 360) : PrintText(e, "Amount", 695, 360)
        z = 385
        ' As the standard layout: the bills from paynum(2) on, then the payment record paynum(1).
        If J = 0 Then J = 2
        Do Until J > payendi + 1
            ' J runs from 2 to payendi + 1 and the step past payendi prints paynum(1): payendi 4
            ' prints paynum(2), (3), (4), then (1).
            Dim n As Integer = paynum(IIf(J > payendi, 1, J))
            ' Mid(year0, 3, 2) prints the last two digits of a four-digit year.
            PrintText(e, Trim(rec0(n).day0) & "-" & Trim(rec0(n).mon0) & "-" & Mid(rec0(n).year0, 3, 2), 17, z)
            If CompSetup0.PrintDescription0 = "1" And Trim(rec0(n).dis0) <> "" Then PrintText(e, rec0(n).dis0, 83, z) Else PrintText(e, rec0(n).nam0, 83, z)
            PrintText(e, rec0(n).inv0, 465, z)
            PrintText(e, rec0(n).order0, 555, z)
            PrintText(e, Format(Val(rec0(n).RecTot0), "currency"), 768, z, False)
            z += 15
            J += 1
            ' Past z 985 with lines left, the page ends and J is kept, so the next page carries
            ' on; the totals print only on the last page.
            If z > 985 And J <= payendi + 1 Then
                pageNum += 1
                PrintText(e, "TOTAL ON NEXT PAGE", 470, 1050)
                Exit Sub
            End If
        Loop
        If partpay = 1 Then PrintText(e, "Amount Adjusted or Withheld from payment. " & Format(Val(CHECK0.RecTot0), "currency"), 83, z)
        PFontSize = 11
        PrintText(e, "Ex-Tax Total", 480, 1008)
        ' The ex-tax total is the input form's amount less its tax, e.g. 110 and 10 give 100.
        PrintText(e, Format(Val(inputform.amtbox.Text) - Val(inputform.taxbox.Text), "currency"), 768, 1008, False)
        PrintText(e, "Tax Total", 480, 1040)
        PrintText(e, Format(Val(inputform.taxbox.Text), "currency"), 768, 1040, False)
        PrintText(e, "Remittance Total", 480, 1090)
        PrintText(e, Format(Val(inputform.amtbox.Text), "currency"), 768, 1090, False)
        PFontSize = 10
        ' The BSB line prints only for a direct deposit with BSBnum above 1 and AbaChk 1.
        If chequetype = "DDEPOSIT" And Val(BSBnum) > 1 And AbaChk = 1 Then
            PrintText(e, "Direct Deposit", 30, 1012) : PrintText(e, "To BSB = ", 240, 1012) : PrintText(e, BSBnum, 305, 1012)
        End If
        TextLongprint(e, CompSetup0.crednote10, 410, 30, 1045, 2, 16, 0)
        TextLongprint(e, CompSetup0.crednote20, 410, 30, 1077, 2, 16, 0)
        ' pageNum 0 tells both the print job and ExportDoc that this was the last page.
        pageNum = 0
        Exit Sub
L1:     MsgBox("An Error was made Printing")
        pageNum = 0
    End Sub

    ''' <summary>
    ''' Doctype 4 the bill list (only the selected rows when CNT = vbYes), doctype 5 the spread sheet
    ''' (all rows, sorted on Name by spreadbut), each with Listall's columns and the totals.
    ''' </summary>
    Private Sub PrintBillList(ByVal e As Object)
        ' Column positions; x(6) takes no heading or value, so tax and amount go to x(7) and x(8).
        Dim x() As Integer = {30, 95, 235, 395, 475, 545, 615, 690, 770}
        Dim z As Integer = 70
        If doctype = 5 Then PrintTopBox(e, "Creditors Spread Sheet", 0) Else PrintTopBox(e, Trim(toplabel.Text), 0)
        PFontName = "Arial" : PFontSize = IIf(P = 1, 7, 8) : PFontBold = True
        Dim heads() As String = {"Date", "Category", "Name", "Invoice", "Order", "Age", "Tax", "Amount"}
        For n As Integer = 0 To 5
            PrintText(e, heads(n), x(n), z)
        Next
        PrintText(e, heads(6), x(7), z, False) : PrintText(e, heads(7), x(8), z, False)
        z += 16
        PrintLine(e, 25, z, 770, z)
        z += 4
        PFontBold = False
        ' The totals are cleared only on the first page, so they carry across pages.
        If J = 0 Then J = 1 : temptot = 0 : subtot = 0
        Do While J <= tempENDI
            ' J - 1 is the row's list index; a row prints for the spread sheet, when CNT is not
            ' vbYes, or when it is selected.
            If doctype = 5 Or CNT <> vbYes Or Listall.SelectedIndices.Contains(J - 1) Then
                Dim r As reccord = temp0(J)
                Dim c As Integer = CInt(Val(r.cat0))
                PrintText(e, Trim(r.day0) & "-" & Trim(r.mon0) & "-" & Trim(r.year0), x(0), z)
                If c > 0 And c <= 150 Then PrintText(e, Mid(Trim(cat0(c).catnam0), 1, 22), x(1), z)
                PrintText(e, Mid(Trim(r.nam0), 1, 22), x(2), z)
                PrintText(e, Trim(r.inv0), x(3), z)
                PrintText(e, Trim(r.order0), x(4), z)
                PrintText(e, IIf(Trim(r.Age0) = "Paid", "Paid", Val(r.Age0).ToString), x(5), z)
                PrintText(e, Format(Val(r.tax0), "currency"), x(7), z, False)
                PrintText(e, Format(Val(r.RecTot0), "currency"), x(8), z, False)
                ' temptot sums the amounts and subtot the tax of printed rows only, so the totals
                ' match what was printed.
                temptot += CDec(Val(r.RecTot0))
                subtot += CDec(Val(r.tax0))
                z += IIf(P = 1, 12, 14)
            End If
            J += 1
            ' Rows start at z 90 and step 14, so after the 70th row z is 1070 and a new page
            ' starts if rows remain; J is not reset.
            If z > 1060 And J <= tempENDI Then pageNum += 1 : Exit Sub
        Loop
        PrintLine(e, 25, z + 2, 770, z + 2)
        PFontBold = True
        PrintText(e, "Total", x(5), z + 6)
        PrintText(e, Format(subtot, "currency"), x(7), z + 6, False)
        PrintText(e, Format(temptot, "currency"), x(8), z + 6, False)
        PFontBold = False
        pageNum = 0
    End Sub

    ''' <summary>
    ''' Doctype 6: credform's ageing list, one row per supplier with its 6 bands, total and limit;
    ''' only the selected rows when CNT = 6. Row N of the list is agetemp0(N + 1), slot 0 the totals.
    ''' </summary>
    Private Sub PrintAgeList(ByVal e As Object)
        Dim z As Integer = 70
        PrintTopBox(e, "Creditors Ageing List", 0)
        PFontName = "Arial" : PFontSize = 8 : PFontBold = True
        PrintText(e, "Name", 30, z)
        For n As Integer = 2 To 9
            ' agelist columns 2..9 head the figures, 70 apart: column 2 at 215, column 9 at 705.
            PrintText(e, Trim(credform.agelist.Columns(n).Text), 215 + (n - 2) * 70, z, False)
        Next
        z += 16
        PrintLine(e, 25, z, 770, z)
        z += 4
        PFontBold = False
        If J = 0 Then J = 1
        Do While J <= ageEndi
            If CNT <> 6 Or credform.agelist.SelectedIndices.Contains(J - 1) Then
                Dim a As agearray = agetemp0(J)
                PrintText(e, Mid(Trim(a.actnam0), 1, 28), 30, z)
                ' The six bands then a0 take seven columns from 215 to 635; a7 goes under the last
                ' heading at 705 as a whole number.
                Dim amounts() As Decimal = {a.a1, a.a2, a.a3, a.a4, a.a5, a.a6, a.a0}
                For n As Integer = 0 To 6
                    PrintText(e, Format(amounts(n), "currency"), 215 + n * 70, z, False)
                Next
                PrintText(e, Format(a.a7, "0"), 705, z, False)
                z += 14
            End If
            J += 1
            If z > 1060 And J <= ageEndi Then pageNum += 1 : Exit Sub
        Loop
        PrintLine(e, 25, z + 2, 770, z + 2)
        PFontBold = True
        PrintText(e, "Totals", 30, z + 6)
        ' Slot 0's totals print under the same seven columns; a7 has no total.
        Dim totals() As Decimal = {agetemp0(0).a1, agetemp0(0).a2, agetemp0(0).a3, agetemp0(0).a4, agetemp0(0).a5, agetemp0(0).a6, agetemp0(0).a0}
        For n As Integer = 0 To 6
            PrintText(e, Format(totals(n), "currency"), 215 + n * 70, z + 6, False)
        Next
        PFontBold = False
        pageNum = 0
    End Sub

    ''' <summary>Doctype 7: the lines of the chosen ABA file, 70 a page.</summary>
    Private Sub PrintAbaFile(ByVal e As Object)
        ' Static keeps the lines between page calls; the file is read again only when J is 0, at a
        ' document's start.
        Static lines() As String
        If J = 0 Then lines = IO.File.ReadAllLines(abafile) : J = 1
        PrintTopBox(e, "ABA File " & IO.Path.GetFileName(abafile), 0)
        PFontName = "Courier New" : PFontSize = 6 : PFontBold = False
        Dim z As Integer = 70
        ' J is 1-based, so line J is lines(J - 1).
        Do While J <= lines.Length
            PrintText(e, lines(J - 1), 20, z)
            z += 14
            J += 1
            ' z runs 70, 84, and on; after the 71st line it is 1064, so the page ends there if
            ' lines remain.
            If z > 1060 And J <= lines.Length Then pageNum += 1 : Exit Sub
        Loop
        pageNum = 0
    End Sub

End Class
