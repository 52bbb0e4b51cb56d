' Holds event handlers for the ledger form's menu and settings controls. Paint handlers restyle
' buttons to match the visible panel and draw borders. Other handlers keep linked inputs
' consistent, launch external programs and prepare graph views. Each graph handler follows one
' order: tick all four quarter boxes, switch month listing to year listing, ask about tax and
' personal amounts into nopt, set viewtype, then show viewform and hide this form. YYloadgraph
' also rebuilds the category total arrays before showing the view.
Imports System.Drawing.Printing

Namespace WindowsApplication1
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies colours from a reference button on the visible panel: allunrecbut for the bank panel,
    ''' addbut for the main panel, categorybut for the report panel. The three If blocks are
    ''' independent, so if several panels are visible the last one wins, and the report panel takes
    ''' precedence. sender is untyped, so these property accesses are late-bound.
    ''' </summary>
    Private Sub dateydnbut_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dateydnbut.Paint, datetodaybut.Paint, yearlistbut.Paint, Monthlistbut.Paint, dateyupbut.Paint, dateMdnbut.Paint, dateMupbut.Paint, yearlistbut1.Paint, monlistbut1.Paint, upyearbut.Paint, dnyearbut.Paint

        If aBankpanel.Visible = True Then
            sender.forecolor = allunrecbut.ForeColor
            ' While YearFram is open, the border takes the reference's mouse-over colour so these
            ' navigation buttons stand out; otherwise it matches the reference border.
            If YearFram.Visible = True Then
                sender.FlatAppearance.BorderColor = allunrecbut.FlatAppearance.MouseOverBackColor
            Else
                sender.FlatAppearance.BorderColor = allunrecbut.FlatAppearance.BorderColor
            End If
            sender.FlatAppearance.MouseOverBackColor = allunrecbut.FlatAppearance.MouseOverBackColor
            sender.FlatAppearance.MouseDownBackColor = allunrecbut.BackColor
            sender.FlatAppearance.CheckedBackColor = allunrecbut.FlatAppearance.MouseOverBackColor
        End If

        If aMainpanel.Visible = True Then
            sender.forecolor = addbut.ForeColor
            If YearFram.Visible = True Then
                sender.FlatAppearance.BorderColor = addbut.FlatAppearance.MouseOverBackColor
            Else
                sender.FlatAppearance.BorderColor = addbut.FlatAppearance.BorderColor
            End If
            sender.FlatAppearance.MouseOverBackColor = addbut.FlatAppearance.MouseOverBackColor
            sender.FlatAppearance.MouseDownBackColor = addbut.BackColor
            sender.FlatAppearance.CheckedBackColor = addbut.FlatAppearance.MouseOverBackColor

        End If

        If aReportPanel.Visible = True Then
            sender.forecolor = categorybut.ForeColor
            If YearFram.Visible = True Then
                sender.FlatAppearance.BorderColor = categorybut.FlatAppearance.MouseOverBackColor
            Else
                sender.FlatAppearance.BorderColor = categorybut.FlatAppearance.BorderColor
            End If
            sender.FlatAppearance.MouseOverBackColor = categorybut.FlatAppearance.MouseOverBackColor
            sender.FlatAppearance.MouseDownBackColor = categorybut.BackColor
            sender.FlatAppearance.CheckedBackColor = categorybut.FlatAppearance.MouseOverBackColor

        End If


    End Sub
    Private Sub yearLabel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles yearLabel.Paint
        ' Keeps Label3's background in step with yearLabel's every time yearLabel repaints.
        Label3.BackColor = sender.BackColor
    End Sub
    Private Sub menupanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles menupanel.Paint
        ' Shrinking the display rectangle by one pixel per side keeps the 1-pixel outline inside
        ' the control; a 200x30 panel gives a rectangle at (1,1) sized 198x28.
        Dim regSize As Rectangle = sender.DisplayRectangle
        regSize.Inflate(-1, -1)
        ' The pen is created and disposed on every paint.
        Using borderPen As New Pen(Color.FromArgb(202, 153, 40))
            e.Graphics.DrawRectangle(borderPen, regSize)
        End Using
    End Sub
    Private Sub Label10_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label10.Paint
        Dim regSize As Rectangle = sender.DisplayRectangle
        regSize.Inflate(-1, -1)
        Using borderPen As New Pen(Color.FromArgb(134, 203, 50))
            e.Graphics.DrawRectangle(borderPen, regSize)
        End Using
    End Sub
    Private Sub t7Box_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles t7Box.Leave
        ' Val returns 0 for blank or non-numeric text, so only a real non-zero amount clears
        ' T2Box; with T2Box_Leave, the box left last with a value keeps it.
        If Val(t7Box.Text) <> 0 Then T2Box.Text = "0"
    End Sub

    Private Sub T2Box_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T2Box.Leave
        If Val(T2Box.Text) <> 0 Then t7Box.Text = "0"
    End Sub

    ''' <summary>
    ''' Keeps the checked quarters contiguous by filling any gap between two checked boxes. For
    ''' example, first and fourth checked sets second and third; first and third sets second.
    ''' Setting Checked here raises this handler again, but the rules only ever set True, so the
    ''' recursion stops.
    ''' </summary>
    Private Sub firstQck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles firstQck.CheckedChanged, secondQck.CheckedChanged, thirdQck.CheckedChanged, ForthQck.CheckedChanged

        If firstQck.Checked And ForthQck.Checked Then
            secondQck.Checked = True
            thirdQck.Checked = True
        End If
        If firstQck.Checked And thirdQck.Checked Then
            secondQck.Checked = True
        End If

        If secondQck.Checked And ForthQck.Checked Then
            thirdQck.Checked = True
        End If
    End Sub
    Private Sub prSetupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim printdoc As New PrintDocument
        ' A new PrintDocument is created on each click and handed to printerSetup with A4 paper.
        printerSetup(printdoc, True, False, PaperKind.A4, 0)
    End Sub

    Private Sub graphInExBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphInExBut.Click
        Me.Cursor = Cursors.WaitCursor
        firstQck.CheckState = CheckState.Checked
        secondQck.CheckState = CheckState.Checked
        thirdQck.CheckState = CheckState.Checked
        ForthQck.CheckState = CheckState.Checked

        ' MonYearselect = 0 means month listing; the year-list handler is run directly with no
        ' sender before the graph opens.
        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            MsgBox("List by Month has now been changed to list by Year.", 64, "MONTH CHANGED TO YEAR")
        End If
        ' The Yes/No answer is kept in nopt, and showincexp and viewtype are set before viewform
        ' is shown so they are in place when it opens.
        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", vbQuestion + vbYesNo, " SELECT OPTION ")
        showincexp = 0

        viewtype = 13
        viewform.Show()
        ' DoEvents lets viewform paint before this form is hidden and the cursor restored.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub

    Private Sub YYInGraphBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYInGraphBut.Click
        ' Each year-graph button only differs by viewtype (15, 16 or 17); YYloadgraph does the
        ' rest and shows viewform.
        viewtype = 15
        YYloadgraph(sender, e)
    End Sub

    Private Sub YYExGraphBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYExGraphBut.Click
        viewtype = 16
        YYloadgraph(sender, e)
    End Sub
    Private Sub YYTotGraphBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYTotGraphBut.Click
        viewtype = 17
        YYloadgraph(sender, e)
    End Sub

    Sub YYloadgraph(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        firstQck.CheckState = CheckState.Checked
        secondQck.CheckState = CheckState.Checked
        thirdQck.CheckState = CheckState.Checked
        ForthQck.CheckState = CheckState.Checked
        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            MsgBox("List by Month has now been changed to list by Year.", 64, "MONTH CHANGED TO YEAR")
        End If
        ' The form is disabled while the down-year handler and yearfram_Leave run and the totals
        ' are rebuilt, so clicks cannot interleave with the load.
        Me.Enabled = False
        dnyearbut_Click(sender, e)
        yearfram_Leave(sender, e)

        ' ReDim without Preserve gives zeroed arrays bounded 0..153 by 0..13, so totals from an
        ' earlier load do not carry over.
        ReDim cattot(153, 13)
        ReDim catper(153, 13)
        ReDim catTax(153, 13)
        ReDim catXtot(153, 13)
        ReDim catXtax(153, 13)


        ReDim yycattot(153, 13)
        ReDim yycatper(153, 13)
        ReDim yycatTax(153, 13)
        ReDim yycatXtot(153, 13)
        ReDim yycatXtax(153, 13)

        ' temp0 is sized to the record count plus 100 spare slots, and tempENDI restarts at zero
        ' for this load.
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        setdates()
        For I = 1 To recENDI
            ' Only records whose category value is 1 to 150 are loaded. For example, "12" is
            ' loaded, while "0", "151" or blank text (Val gives 0) is skipped. setdates runs first
            ' so StartDateNum and EndDateNum bound the load.
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                loadMonthYearRec(I, StartDateNum, EndDateNum)
            End If
        Next I

        ' The totals for the earlier period are kept under the yy names before the up-year handler
        ' moves the selection forward again.
        yycattot = cattot
        yycatper = catper
        yycatTax = catTax
        yycatXtot = catXtot
        yycatXtax = catXtax

        upyearbut_Click(sender, e)
        yearfram_Leave(sender, e)

        ' The form is re-enabled before the question is asked.
        Me.Enabled = True
        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", vbQuestion + vbYesNo, " SELECT OPTION ")

        viewform.Show()
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()
    End Sub
    Private Sub GraphTotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GraphTotBut.Click
        Me.Cursor = Cursors.WaitCursor
        firstQck.CheckState = CheckState.Checked
        secondQck.CheckState = CheckState.Checked
        thirdQck.CheckState = CheckState.Checked
        ForthQck.CheckState = CheckState.Checked

        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            MsgBox("List by Month has now been changed to list by Year.", 64, "MONTH CHANGED TO YEAR")
        End If
        nopt = MsgBox("Do you wish to remove Tax and Personal amount from totals.", vbQuestion + vbYesNo, " SELECT OPTION ")
        ' Same sequence as graphInExBut_Click with viewtype 14, but showincexp is left unchanged.
        viewtype = 14
        viewform.Show()
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Me.Hide()
        viewform.Activate()

    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("ledmenu.htm")
    End Sub
    Private Sub saveprefixbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveprefixbut.Click
        ' Reads the setup record, changes only the prefix, and writes it back, so the record's
        ' other fields keep their stored values. The file name varies by computer.
        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        CompSetup0.ivprelist0 = Trim(prefixBox.Text)
        saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub calcubut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcubut.Click
        Rub = "calc.exe"
        ' Any error while creating or starting the process jumps to problem and reports the
        ' program name. Disposing the Process object only releases the handle; the calculator
        ' keeps running.
        On Error GoTo problem
        Dim valP As New System.Diagnostics.Process
        valP.StartInfo.FileName = Rub
        valP.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        valP.Start()
        valP.Dispose()
        Exit Sub
problem:
        ' Resume Next keeps an error in the message box from being raised again.
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)

    End Sub

    Private Sub creditorsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creditorsbut.Click
        ' Each of these buttons passes a fixed executable name to loadprogram.
        loadprogram("creditors.exe")
    End Sub
    Private Sub lettbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lettbut.Click
        loadprogram("Designer.exe")
    End Sub
    Private Sub invbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invbut.Click
        loadprogram("Invoice.exe")
    End Sub
    Private Sub pricebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricebut.Click
        loadprogram("Stock.exe")
    End Sub
    Private Sub diraybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diraybut.Click
        loadprogram("Diary.exe")
    End Sub
    Private Sub phonebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phonebut.Click
        loadprogram("phone.exe")
    End Sub
    Private Sub pointbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pointbut.Click
        loadprogram("point.exe")
    End Sub
    Private Sub ordbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ordbut.Click
        loadprogram("Order.exe")
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        loadYearFile()
    End Sub

    ''' <summary>
    ''' Return or Down moves focus forward and Up moves it back, wrapping around tab-stop controls,
    ''' and the key is swallowed. Arrows, Backspace and Delete pass through. Any other key must be a
    ''' top-row or numpad digit or it is suppressed. KeyValue ignores modifiers, so Shift+1 passes
    ''' the digit test. KeyData includes them, so Shift+Return is treated as a non-digit and
    ''' suppressed.
    ''' </summary>
    Private Sub accnumbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles accnumbox.KeyDown, BSBBox.KeyDown, userNoBox.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Left Then
            Exit Sub
        End If
        If e.KeyData = Keys.Right Then
            Exit Sub
        End If
        If e.KeyData = Keys.Back Then
            Exit Sub
        End If
        If e.KeyData = Keys.Delete Then
            Exit Sub
        End If

        If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
            If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                e.SuppressKeyPress = True
            End If
        End If
    End Sub
    Private Sub BSBBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSBBox.Leave
        ' Rebuilds the text as three digits, a dash, then three digits. The number comes from the
        ' first three and the last three characters of the trimmed text; Val stops at the first
        ' non-numeric character. "062000" becomes "062-000", already formatted text stays
        ' unchanged, and "1-23" gives "001-023" because Abs removes the minus that Val reads from
        ' "-23".
        BSBBox.Text = Format(Val(Mid(Trim(BSBBox.Text), 1, 3)), "000") & "-" & Format(Math.Abs(Val(Microsoft.VisualBasic.Right(Trim(BSBBox.Text), 3))), "000")

    End Sub

End Class
End Namespace
