' Event handlers for the setup form: they step the invoice book prefix, turn on C1Spell checking
' as note boxes gain focus, show and store the conditions-of-sale panel, start printing of the
' conditions, show hover help, and send test output to the docket printer and cash drawer. Most
' handlers read or write fields of posCompSetup0, so on-screen settings and stored settings meet
' there. Print paths set shared values such as doctype, copys and payoptPrn before calling the
' print routine. The test buttons call savesetups first, so they act on what the form currently
' shows.
Imports C1.Win.C1Spell
Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Private Sub bookDnBut_Click(sender As Object, e As EventArgs) Handles bookDnBut.Click
        ' Steps the first character of the prefix through 0-8, 9, A-Y and Z using ASCII codes.
        ' UCase lets lower case step too. For example "3" becomes "4", "b" becomes "C", and both
        ' "9" and "Z" wrap to "A". Any character outside 0-9 and A-Z also resets to "A".
        If Asc(UCase(posCompSetup0.ivprefix0)) > 47 And Asc(UCase(posCompSetup0.ivprefix0)) < 57 Then
            posCompSetup0.ivprefix0 = Chr(Asc(UCase(posCompSetup0.ivprefix0)) + 1)
        ElseIf Asc(UCase(posCompSetup0.ivprefix0)) = 57 Then
            posCompSetup0.ivprefix0 = "A"
        ElseIf Asc(UCase(posCompSetup0.ivprefix0)) > 64 And Asc(UCase(posCompSetup0.ivprefix0)) < 90 Then
            posCompSetup0.ivprefix0 = Chr(Asc(UCase(posCompSetup0.ivprefix0)) + 1)
        ElseIf Asc(UCase(posCompSetup0.ivprefix0)) = 90 Then
            posCompSetup0.ivprefix0 = "A"
        Else
            posCompSetup0.ivprefix0 = "A"
        End If
        ' The new prefix is put in front of the invoice-top file name before loading, so each
        ' prefix letter or digit reads its own file. The setup record is then saved under a file
        ' name that includes the computer value.
        Pre = Trim(posCompSetup0.ivprefix0)
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        InvBookBox.Text = Trim(posCompSetup0.ivprefix0)
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    Private Sub noteBox1_Enter(sender As Object, e As EventArgs) Handles noteBox1.Enter
        C1Spell1.CheckTyping(noteBox1)
    End Sub

    Private Sub noteBox2_Enter(sender As Object, e As EventArgs) Handles noteBox2.Enter
        C1Spell1.CheckTyping(noteBox2)
    End Sub
    Private Sub notpaidBox_Enter(sender As Object, e As EventArgs) Handles notpaidBox.Enter
        C1Spell1.CheckTyping(notpaidBox)
    End Sub

    Private Sub LaybuyBox_Enter(sender As Object, e As EventArgs) Handles LaybuyBox.Enter
        C1Spell1.CheckTyping(LaybuyBox)
    End Sub

    Private Sub PaidBox_Enter(sender As Object, e As EventArgs) Handles PaidBox.Enter
        C1Spell1.CheckTyping(PaidBox)
    End Sub

    Private Sub InvFormBox_Leave(sender As Object, e As EventArgs) Handles InvFormBox.Leave
        ' Only values 0 to 3 are kept. For example "5" or "-1" is reset to "0".
        If Val(sender.text) > 3 Or Val(sender.text) < 0 Then sender.text = "0"
    End Sub

    Private Sub CondishBut_Click(sender As Object, e As EventArgs) Handles CondishBut.Click
        ' The same file and text box are passed here with flag 0 and in condexitBut_Click with
        ' flag 1.
        loadfiletext("poscondition.fil", conditNoteBox.Text, 0)
        conNotepanel.Left = 53
        conNotepanel.Top = 256
        conNotepanel.Visible = True
        conNotepanel.BringToFront()
        ' Trim removes the trailing space that condexitBut_Click adds when it stores the condition
        ' text.
        condBox.Text = (Trim(posCompSetup0.condition0))
    End Sub


    Private Sub condexitBut_Click(sender As Object, e As EventArgs) Handles condexitBut.Click
        loadfiletext("poscondition.fil", conditNoteBox.Text, 1)
        posCompSetup0.condition0 = condBox.Text & " "
        conNotepanel.Visible = False
    End Sub

    Private Sub prnCondCk_Click(sender As Object, e As EventArgs) Handles prnCondCk.Click
        ' Ticking the box opens the conditions panel. Unticking it does nothing.
        If prnCondCk.Checked = True Then CondishBut_Click(sender, e)
    End Sub

    Private Sub conditNoteBox_Enter(sender As Object, e As EventArgs) Handles conditNoteBox.Enter
        C1Spell1.CheckTyping(conditNoteBox)
    End Sub

    Private Sub spellnoteBut_Click(sender As Object, e As EventArgs) Handles spellnoteBut.Click
        ' Each result is assigned back before the cancel check, so corrections made before a
        ' cancel are kept. The finished message appears only if neither pass was cancelled.
        condBox.Text = C1Spell1.CheckString(condBox.Text, BadWordDialogEnum.COMSpellDlg)
        If C1Spell1.CancelSpelling = True Then Exit Sub
        conditNoteBox.Text = C1Spell1.CheckString(conditNoteBox.Text, BadWordDialogEnum.COMSpellDlg)
        If C1Spell1.CancelSpelling = True Then Exit Sub
        MessageBox.Show("**** SPELL CHECKING FINISHED. ****", "Spelling", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub condBox_Enter(sender As Object, e As EventArgs) Handles condBox.Enter
        C1Spell1.CheckTyping(condBox)
    End Sub

    Private Sub BackPrnBut_Click(sender As Object, e As EventArgs) Handles BackPrnBut.Click
        payoptPrn = 0

        If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Conditions") = MsgBoxResult.Yes Then payoptPrn = 1
        ' Val of an empty or non-numeric reply is 0, which the next line turns into one copy.
        copys = Val(InputBox("How Many pages do you wish to print?", "Copies", "1"))
        If copys = 0 Then copys = 1
        ' doctype is set before printtype is called, and payoptPrn holds the answer to the
        ' payment-details question.
        doctype = 6
        listForm.printtype(1)

    End Sub


    Private Sub invform_KeyDown(sender As Object, e As KeyEventArgs)
        ' SuppressKeyPress stops Escape and F1 from reaching the focused control. The handlers are
        ' called with 0 as the sender.
        If e.KeyData = Keys.Escape Then mainbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub

    End Sub

    Private Sub okportsbut_MouseEnter(sender As Object, e As EventArgs) Handles _
        chrBox.MouseEnter, PComport.MouseEnter, PBaudRate.MouseEnter, _
        linesBox.MouseEnter, testdocbut.MouseEnter, _
        TestDrawBut.MouseEnter, DocketPrnCk.MouseEnter, DBaudRate.MouseEnter, _
        CuterCk.MouseEnter, DrawPort.MouseEnter, Panel1.MouseEnter, Panel2.MouseEnter, CashDrawCK.MouseEnter, _
        texitbut.MouseEnter, helpBut.MouseEnter, pictureBox.MouseEnter
        ' Every listed control shows its own Tag text in the help box on hover.
        helpbox.Text = sender.tag
    End Sub

    Private Sub PComport_Leave(sender As Object, e As EventArgs) Handles PComport.Leave
        ' A Windows driver port fixes the baud to 9600 and calls GetDocketPrinter with the stored
        ' docket printer name.
        If UCase(Trim(PComport.Text)) = "WINDOWS DRIVER" Then PBaudRate.Text = "9600" : GetDocketPrinter(posCompSetup0.docketName0)
    End Sub


    Private Sub testdocbut_Click(sender As Object, e As EventArgs) Handles testdocbut.Click
        On Error GoTo err1
        ' The settings are saved first, so the test uses the values on screen. Any run-time error
        ' jumps to err1.
        savesetups()
        If posCompSetup0.IDockPrint0 = "0" Then MsgBox("Docket Printer On option is not ticted.", MsgBoxStyle.Exclamation, "") : Exit Sub
        Dim docketWidth As Integer = Val(posCompSetup0.DocketWD0)
        ' The branch is picked by port: a COM port not marked V-PORT uses SerialPort1, a port
        ' starting "WD" uses PrintDocument1, and an LPT port or any V-PORT uses lptPort1. The
        ' brand code "0", "1" or "2" picks which command bytes are sent.
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then
            setComPort(posCompSetup0.IDocketPort0, posCompSetup0.IDocketBaud0)

            SerialPort1.Open()
            SerialPort1.Write(Chr(27) & "@") 'Initialize
            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.WriteLine(Chr(28) & "p" & Chr(1) & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.WriteLine(Chr(27) & Chr(28) & "p" & Chr(1) & Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) & "!" & Chr(24))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & "h" & "1")
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "a" & Chr(1))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & Chr(29) & "a" & Chr(1))
            SerialPort1.WriteLine("MY BUSINESS NAME")
            ' PadRight gives a rule of underscores as wide as the docket width. A width of 32
            ' gives 32 underscores.
            SerialPort1.WriteLine("_".PadRight(docketWidth, "_"c))


            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) & "!" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & "h" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "a" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & Chr(29) & "a" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) & "!" & Chr(8))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & "E")
            If posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "E" & Chr(1))

            ' Padding with spaces and then taking docketWidth characters makes each line exactly
            ' that wide. With a width of 10, " Data Line bold" is cut to " Data Line".
            SerialPort1.WriteLine((Mid((" " & Space(docketWidth)), 1, docketWidth)))
            SerialPort1.WriteLine((Mid((" Data Line bold" & Space(docketWidth)), 1, docketWidth)))
            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) & "!" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & "F")
            If posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "E" & Chr(0))
            SerialPort1.WriteLine((Mid((" Last line printed" & Space(docketWidth)), 1, docketWidth)))

            Dim linec As Integer = Val(posCompSetup0.docLines0)
            ' One numbered feed line is written for each line set in docLines0. "3" gives three
            ' lines, and "0" gives none.
            For H = 1 To linec
                SerialPort1.WriteLine(" Feed Line " & H.ToString & " (normally a Blank)")
            Next

            ' The cut command is sent only when the cutter option is "1". A brand code other than
            ' 0, 1 or 2 sends no cut.
            If posCompSetup0.IDCuter0 = "1" Then
                If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.WriteLine(Chr(29) & "V" & "B")
                If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.WriteLine(Chr(27) & "d" & "1")
                If posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.WriteLine(Chr(27) & "V" & Chr(1))
            End If

            SerialPort1.Close()

            Me.Cursor = Cursors.Default
        ElseIf Mid(Trim(posCompSetup0.IDocketPort0), 1, 2) = "WD" Then
            Me.Cursor = Cursors.WaitCursor
            alinex = 1
            aliney = 1
            PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)

            ' PrintableArea is measured in hundredths of an inch, so this test is true for areas
            ' wider than 7 inches. In that case GetDocketPrinter is called and the printer name is
            ' set again.
            If PrintDocument1.DefaultPageSettings.PrintableArea.Width > 700 Then GetDocketPrinter(posCompSetup0.docketName0) : PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
            ' These shared counters and positions are cleared before Print() starts, and doctype
            ' 31 is set for this run.
            J = 0
            I = 0
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            doctype = 31
            PrintDocument1.Print()
            Me.Cursor = Cursors.Default
        ElseIf Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then

            ' The port name is trimmed and upper-cased before it is assigned and opened.
            lptPort1.Port = UCase(Trim(posCompSetup0.IDocketPort0))
            lptPort1.Open()
            lptPort1.Write(Chr(27) & "@") 'Initialize
            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.WriteLine(Chr(28) & "p" & Chr(1) & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.WriteLine(Chr(27) & Chr(28) & "p" & Chr(1) & Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(24))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "h" & "1")
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "a" & Chr(1))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & Chr(29) & "a" & Chr(1))
            lptPort1.WriteLine("MY BUSINESS NAME")
            lptPort1.WriteLine("_".PadRight(docketWidth, "_"c))


            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "h" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "a" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & Chr(29) & "a" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(8))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "E")
            If posCompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "E" & Chr(1))


            lptPort1.WriteLine((Mid((" " & Space(docketWidth)), 1, docketWidth)))
            lptPort1.WriteLine((Mid((" Data Line bold" & Space(docketWidth)), 1, docketWidth)))
            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "F")
            If posCompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "E" & Chr(0))
            lptPort1.WriteLine((Mid((" Last line printed" & Space(docketWidth)), 1, docketWidth)))

            Dim linec As Integer = Val(posCompSetup0.docLines0)
            For H = 1 To linec
                lptPort1.WriteLine(" Feed Line " & H.ToString & " (normally a Blank)")
            Next

            If posCompSetup0.IDCuter0 = "1" Then
                If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.WriteLine(Chr(29) & "V" & "B")
                If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.WriteLine(Chr(27) & "d" & "1")
                If posCompSetup0.IDocketBrand0 = "2" Then lptPort1.WriteLine(Chr(27) & "V" & Chr(1))
            End If

            ' The LPT path also calls Portclose after closing lptPort1.
            lptPort1.Close() : Portclose() : Me.Cursor = Cursors.Default


        End If
        ' Exit Sub stops a successful run from falling into the error block.
        Exit Sub
err1:
        MsgBox("There was an error writing to Printer " & posCompSetup0.IDocketPort0, MsgBoxStyle.Critical, "Print Error")
        ' The same port tests as the main branches decide which port to close. After an error in
        ' the Windows-driver branch, only the cursor is reset.
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then SerialPort1.Close()
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then lptPort1.Close() : Portclose()
        Me.Cursor = Cursors.Default

    End Sub


    Private Sub DrawBut_Click(sender As Object, e As EventArgs) Handles TestDrawBut.Click
        ' The drawer test reads the checkbox on the form, not the saved setting, and it runs draw
        ' only when the box is ticked.
        savesetups()
        If CashDrawCK.Checked = False Then MsgBox("Drawer On option is not ticted.", MsgBoxStyle.Exclamation, "") : Exit Sub

        draw()
    End Sub

End Class
End Namespace
