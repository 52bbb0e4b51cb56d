' Emails a generated PDF report and prints a till drawer cash count for this form. emailRemit2
' fills the shared EmailForm with host, sender, recipient, subject, an HTML body from
' GetPdfMessage and the PDF path, then sends. It sends through SMTP after the user confirms the
' dialog, or through Outlook, depending on a setup flag. TillCashPrint_a4_Doc draws the count onto
' the print target passed in, reading denomination counts and totals from the form's text boxes
' and labels and advancing a vertical position row by row. Both read shared state such as HEAD0,
' pinSetup0, posCompSetup0, NetPath and computer.
Imports System.IO
Imports System.Net.Dns
Imports System.Math
Imports HTMLProducer
Imports System.Drawing.Printing
Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Sub emailRemit2()
        EmailForm.lheadCk.Visible = False
        EmailForm.lheadCk.Checked = False
        ' Host and From get a trailing space appended to the trimmed setup values.
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        ' When no setup address exists, the sender falls back to the HEAD0(6) text and replaces
        ' the value set just above.
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        EmailForm.To = Trim(posCompSetup0.EmailDefault0)
        Dim tt3 = ""
        Dim to1 = ""
        EmailForm.Subject = emailname & " From " & Trim(HEAD0(1).textdata0)
        EmailForm.Message = " ... FROM " & Trim(HEAD0(1).textdata0) & " .. " & Trim(HEAD0(2).textdata0) & " .. " & Trim(HEAD0(3).textdata0)
        EmailForm.HTMLMessage = GetPdfMessage()
        EmailForm.attachLHeadFile = True
        ' The attachment list is rebuilt from scratch so earlier attachments don't carry over; for
        ' example, computer "3" and emailname "rep" give NetPath & "documents/computer3/rep.PDF".
        EmailForm.Attachlst.Items.Clear()
        EmailForm.Attachments = Nothing
        EmailForm.Attachlst.Items.Add(NetPath & "documents/computer" & computer & "/" & emailname & ".PDF")
        ' Attachments is sized to the list count, here one item with upper bound 0, so CopyTo has
        ' room from index 0.
        ReDim Preserve EmailForm.Attachments(EmailForm.Attachlst.Items.Count - 1)
        EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)
        EmailForm.defaultbut.Visible = True
120:    If Val(pinSetup0.useOutlook0) = 0 Then
            ' Reaching here means useOutlook0 evaluated to zero, so the dialog is shown modally;
            ' any other value goes to the Outlook branch without showing it.
            Cursor = Cursors.WaitCursor
            EmailForm.ShowDialog()
            ' Once the modal dialog closes, focus is taken back to this form.
            Activate()
            BringToFront()
            Me.Select()
            ' Cancel or Ignore abandons sending and clears Attachments so no array is left behind.
            If EmailForm.DialogResult = Windows.Forms.DialogResult.Cancel Or EmailForm.DialogResult = Windows.Forms.DialogResult.Ignore Then
                EmailForm.Attachments = Nothing
                Cursor = Cursors.Default
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            'send email to the user
            I = EmailForm.ToTxt.Text.IndexOf(",")
            ' The To text is split at its first comma: for "a@x,b@y,c@z", tt3 becomes "a@x" and
            ' to1 becomes "b@y, c@z". A comma at index 0 counts as no split.
            If I > 0 Then
                tt3 = EmailForm.ToTxt.Text.Substring(0, I)
                to1 = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
                to1 = Replace(to1, ",", ", ")
            Else
                tt3 = EmailForm.ToTxt.Text
            End If

            ' A nonzero return from SendSMTPEmail is treated as failure: the user is warned and
            ' control jumps back to the label before the send-mode check, so the dialog reopens
            ' for another try.
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.ToTxt.Text, to1, EmailForm.SubjectTxt.Text, EmailForm.Attachments) <> 0 Then
                MsgBox("ERROR in sending mail please check the " & Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
                Cursor = Cursors.Default
                GoTo 120
            End If
            ' With the copy box checked, a second mail goes to the sender's own address. Its
            ' subject carries "(COPY)", the customer name, the subject and the first recipient
            ' tt3. A failure here only warns and does not retry.
            If EmailForm.copyCk.Checked Then
                Dim dum9 As String = "Sent: " & Trim(custrec0.name0)
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) " & dum9 & " / " & EmailForm.SubjectTxt.Text & " / " & tt3, EmailForm.Attachments) <> 0 Then MsgBox("ERROR in sending email 'COPY' please check " & Rub & " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
            End If
            Cursor = Cursors.Default
        Else
            ' The dialog was never shown on this path, so the values set above (To, Subject) are
            ' used instead of the dialog's text fields, and "<BR>" is appended to the message.
            EmailForm.attachLHeadFile = True
            EmailForm.SendOutlookEmail(Trim(EmailForm.Message) & "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)
        End If
        ' Attachments is cleared after either send path.
        EmailForm.Attachments = Nothing
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds the HTML body: a borderless table holding the letterhead image, a bordered
    ''' three-column table with a red note, and a small grey footer line. Because of On Error Resume
    ''' Next, a failing step is skipped and whatever HTML has built up is still returned.
    ''' </summary>
    Function GetPdfMessage() As String
        Dim HTML0 As New HTMLMake
        On Error Resume Next
        HTML0.StartTable(HTMLTableBorderStyle.None)
        HTML0.ColumnHeaderWidths({100, 0})
        HTML0.ColumnHeaderAlignments({HTMLColumnAlignment.Center, HTMLColumnAlignment.Center})
        ' Overwrites the shared HEAD0(0) with this computer's letterhead name and a size of 650 by
        ' 165. If that file isn't found under NetPath, it switches to white.jpg at 360 by 10.
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"

        If System.IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0)) = False Then
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If
        ' With NetPath empty, the image path is built from the current directory instead.
        If NetPath = "" Then
            HTML0.TableHeaderCaptions({HTML0.HTMLImageLink(CurDir() & "/" & Trim(HEAD0(0).textdata0)), ""})
        Else
            HTML0.TableHeaderCaptions({HTML0.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If
        HTML0.EndTable()

        HTML0.StartTable(HTMLTableBorderStyle.Solid)
        HTML0.ColumnHeaderWidths({1, 98, 1})
        HTML0.ColumnHeaderAlignments({HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        HTML0.TableHeaderCaptions({"", HTML0.HTMLSpecialFontString("<font color=#ff0000 > NOTE: Your Report is Attached as a PDF File", "Arial", 3, HTMLFontStyle.Strong), ""})
        HTML0.EndTable()
        HTML0.WriteSpace()
        HTML0.FontSize = 1
        HTML0.FontSize = 1
        HTML0.WriteSpace()
        HTML0.WriteLine(HTML0.HTMLSpecialFontString("<font color=#c0c0c0> Software Copyright www.softwarevendor.example", "Times New Roman", 0, HTMLFontStyle.Normal))
        GetPdfMessage = HTML0.HTML
    End Function


    ''' <summary>
    ''' e is passed unchanged to PrintText and PrintLine. x positions run to about 250 units, and
    ''' dum tracks the y position.
    ''' </summary>
    Sub TillCashPrint_a4_Doc(ByVal e As Object)
        ' J is shared state. It is set to 2 when zero, reused as the loop counter below, and shown
        ' in the error message.
        If J = 0 Then J = 2
        Dim dum, dum4 As Integer
        On Error GoTo L0
        Dim dum3 = dateday0 & "-" & datemonth0 & "-" & dateyear0 & " Company " & Trim(Utilfile0.CompanyNum0)
        Dim dum2 As Integer
        ' A docket width under 40 gives dum2 = 20, which shifts the Qty and Amount columns 20
        ' units left; for example, 32 puts Amount at 230. Widths of 40 or more leave dum2 at 0.
        dum = CInt(Val(posCompSetup0.docketwd0))
        If dum < 30 Then dum = 40
        If dum < 40 Then
            dum = 40
            dum2 = 20
        Else
            dum = 0
            dum2 = 0
        End If

        ' dum is 40 or 0 at this point, so widths of 40 or more give font size 10 and narrower
        ' widths give 12. Only the two title lines use it before size 8 is set.
        If dum < 40 Then PFontSize = 10 Else PFontSize = 12
        PFontBold = True
        PFontItalic = False
        dum4 = 5
        dum = 10
        Dim dum5 = 88
        PrintText(e, "Till " & computer & " Drawer Cash", 0, dum, True)
        dum += 20
        PrintText(e, Trim(dum3), 0, dum, True)

        PFontSize = 8
        dum += 20

        PrintText(e, Trim(HEAD0(1).textdata0), 0, dum, True)
        dum += 15
        PrintText(e, Format(Now, "Long Date"), 0, dum, True)
        PFontName = "Arial"
        PFontSize = 9
        PFontBold = False : PFontItalic = False
        dum += 18
        PrintText(e, "Type", 1, dum, True)
        PrintText(e, "Qty.", 100 - dum2, dum, True)
        PrintText(e, "Amount", 248 - dum2, dum, False)
        PDrawWidth = 1.5
        dum += 15
        PrintLine(e, 0, dum, 250 - dum2, dum)
        PDrawWidth = 1
        dum += 5
        PrintText(e, "100 Dollar", 1, dum, True)
        PrintText(e, TextBox11.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel11.Text, 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "50 Dollar", 1, dum, True)
        PrintText(e, TextBox10.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel10.Text, 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "20 Dollar", 1, dum, True)
        PrintText(e, TextBox9.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel9.Text, 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "10 Dollar", 1, dum, True)
        PrintText(e, TextBox8.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel8.Text, 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "5 Dollar", 1, dum, True)
        PrintText(e, TextBox7.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel7.Text, 250 - dum2, dum, False)
        ' Notes subtotal row, set apart by 23 units, with its label at x 50 instead of the Type
        ' column.
        dum += 23
        PrintText(e, Label89.Text, 50 - dum2, dum, True)
        PrintText(e, NotesLabel.Text, 250 - dum2, dum, False)
        dum += 23
        PrintText(e, "2 Dollar", 1, dum, True)
        PrintText(e, TextBox6.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel6.Text, 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "1 Dollar", 1, dum, True)
        PrintText(e, TextBox5.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel5.Text, 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "50 cents", 1, dum, True)
        PrintText(e, TextBox4.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel4.Text, 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "20 cents", 1, dum, True)
        PrintText(e, TextBox3.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel3.Text, 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "10 cents", 1, dum, True)
        PrintText(e, TextBox2.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel2.Text, 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "5 cents", 1, dum, True)
        PrintText(e, TextBox1.Text, 100 - dum2, dum, True)
        PrintText(e, totLabel1.Text, 250 - dum2, dum, False)
        dum += 23
        PrintText(e, Label87.Text, 50 - dum2, dum, True)
        PrintText(e, coinLabel.Text, 250 - dum2, dum, False)
        dum += 15
        PrintLine(e, 0, dum, 250 - dum2, dum)
        PDrawWidth = 1
        dum += 5
        PrintText(e, "= Drawer Cash", 1, dum, True)
        ' Val turns non-numeric text into 0, and the "c" format shows the number as currency in
        ' the current culture.
        PrintText(e, Format(Val(TextBox12.Text), "c"), 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "- Start Float ", 1, dum, True)
        PrintText(e, Format(Val(TextBox13.Text), "c"), 250 - dum2, dum, False)
        dum += 15
        PrintLine(e, 0, dum, 250 - dum2, dum)
        PDrawWidth = 1
        dum += 5
        PrintText(e, "= Cash Total", 1, dum, True)
        PrintText(e, Format(Val(TextBox14.Text), "c"), 250 - dum2, dum, False)
        dum += 18
        PrintText(e, "- Days Cash Total", 1, dum, True)
        PrintText(e, Format(Val(TextBox15.Text), "c"), 250 - dum2, dum, False)
        dum += 15
        PrintLine(e, 0, dum, 250 - dum2, dum)
        PDrawWidth = 1
        dum += 5
        PrintText(e, "= Difference", 1, dum, True)
        PrintText(e, Format(Val(TextBox16.Text), "c"), 250 - dum2, dum, False)
        PFontSize = 8
        pageNum = 0
        PFontBold = False
        dum += 15
        PrintLine(e, 0, dum, 250 - dum2, dum)
        ' Adds 15 units of blank space per doclines0 line before the closing dots; for example, 4
        ' lines move 60 units down. The loop leaves J at doclines0 + 1.
        Dim dum3a = CInt(Val(posCompSetup0.doclines0))
        For J = 1 To dum3a
            dum += 15
        Next
        PFontBold = False
        PDrawWidth = 0.5
        PrintText(e, ".", 10, dum, True)
        PrintText(e, ".", 250 - dum2, dum, False)
        ' DoEvents lets the form handle pending messages before returning.
        Application.DoEvents()
        Exit Sub
' Reports J and the error number and description, then resets pageNum as the normal path does.
L0:     MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

End Class
End Namespace
