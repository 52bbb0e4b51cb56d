''' <summary>
''' One borderless, topmost form with four panels. Handlers only hide the form and never close it,
''' so the same instance and its control values carry over to the next showing.
''' </summary>
Public Class utilform

    Private Sub utilform_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        'turn off email  buttons
        If Not Me.Visible Then
            condPrintbut.Visible = False
            emailbut.Visible = False
        End If
        ' This runs on every visibility change, on hide as well as on show. Mono re-creates the window
        ' on SetTopLevel even when it is top-level already, and the dialog then never shows.
        If Not Me.TopLevel Then Me.SetTopLevel(True)
    End Sub

    Private Sub utilform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title takes the working folder at load time only; a later change of folder does not
        ' update it.
        Me.Text = CurDir() & "\ Wages"
        Me.Height = 260 'max height
        formatPanel.Top = 0
        formatPanel.Left = 0
        PrintPanel.Top = 0
        PrintPanel.Left = 0
        newpayPanel.Top = 0
        newpayPanel.Left = 0
        allowPanel.Top = 0
        allowPanel.Left = 0
        ' Dock Fill overrides the Top and Left set above and the side-by-side designer positions,
        ' so every panel covers the whole form and only Visible decides which one shows.
        formatPanel.Dock = DockStyle.Fill  'should cover up the whole screen
        PrintPanel.Dock = DockStyle.Fill  'should cover up the whole screen
        newpayPanel.Dock = DockStyle.Fill  'should cover up the whole screen
        allowPanel.Dock = DockStyle.Fill  'should cover up the whole screen
    End Sub

    Private Sub Printbut_Click(sender As Object, e As EventArgs) Handles Printbut.Click

        P = 0
        K = 1 '  print 
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Printtobut_Click(sender As Object, e As EventArgs) Handles Printtobut.Click
        P = 0
        K = 2 '  print to 
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Exportbut_Click(sender As Object, e As EventArgs) Handles Exportbut.Click
        K = 3 '  export choose format. 
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_Click(sender As Object, e As EventArgs) Handles PExitbut.Click
        K = 0 ' no print 
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub fExitbut_Click(sender As Object, e As EventArgs) Handles fExitbut.Click
        I = 0
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub pdfbut_Click(sender As Object, e As EventArgs) Handles pdfbut.Click
        I = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Htmlbut_Click(sender As Object, e As EventArgs) Handles Htmlbut.Click
        I = 2
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub DocBut_Click(sender As Object, e As EventArgs) Handles DocBut.Click
        I = 3
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Jpegbut_Click(sender As Object, e As EventArgs) Handles Jpegbut.Click
        I = 4
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub EXCELbut_Click(sender As Object, e As EventArgs) Handles EXCELbut.Click
        I = 5
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_MouseEnter(sender As Object, e As EventArgs) Handles _
    Htmlbut.MouseEnter, EXCELbut.MouseEnter, fExitbut.MouseEnter, DocBut.MouseEnter, pdfbut.MouseEnter, Jpegbut.MouseEnter, Printbut.MouseEnter, Printtobut.MouseEnter, Exportbut.MouseEnter, _
    PExitbut.MouseEnter, PrintPanel.MouseEnter, formatPanel.MouseEnter, condPrintbut.MouseEnter
        ' Tag is read late-bound. The two panels have no Tag set, so hovering over them passes
        ' Nothing.
#If Not CREDITORS Then
        wageform.helpbox.Text = sender.tag
#End If
    End Sub

    Private Sub condPrintbut_Click(sender As Object, e As EventArgs) Handles condPrintbut.Click
        'email all ,not to be confused with emailbut
        P = 1
        K = 6 '  print and  
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub utilform_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview lets the form see Escape before the focused control. Only the format and
        ' print panels react; the pay run and allowance panels ignore it.
        If e.KeyData = Keys.Escape Then
            'panel openx
            If formatPanel.Visible Then fExitbut_Click(Nothing, Nothing)
            If PrintPanel.Visible Then PExitbut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            e.SuppressKeyPress = True
            loadhelp("CredPrint.HTM")
        End If
    End Sub

    Private Sub emailbut_Click(sender As Object, e As EventArgs) Handles emailbut.Click
        P = 0
        K = 4 '   email is chosen .
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub ViewBut_Click(sender As Object, e As EventArgs) Handles ViewBut.Click
        K = 5  'view
        P = 0
        Me.Cursor = Cursors.Default
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    ''' <summary>
    ''' This is shared with allowOkBut, so that OK also sets CNT to 0 and hides all four panels.
    ''' </summary>
    Private Sub exitresetbut_Click(sender As Object, e As EventArgs) Handles exitresetbut.Click, allowOkBut.Click
        CNT = 0
        newpayPanel.Visible = False ' hide panels
        formatPanel.Visible = False
        PrintPanel.Visible = False
        allowPanel.Visible = False
        Me.Hide()
    End Sub

    Private Sub okResetbut_Click(sender As Object, e As EventArgs) Handles okResetbut.Click
        'reset ytd  and start new pay run
        CNT = 1
        newpayPanel.Visible = False ' hide panels
        formatPanel.Visible = False
        PrintPanel.Visible = False
        Me.Hide()
    End Sub

    Private Sub tableBut_Click(sender As Object, e As EventArgs) Handles tableBut.Click
        'show tables on the allow  codes
        Dim link As String = "https://www.ato.gov.au/Business/PAYG-withholding/Payments-you-need-to-withhold-from/Payments-to-employees/Allowances-and-reimbursements/Withholding-for-allowances/"

#If Not CREDITORS Then
        loadprogram(link, 1, " ")
#End If
    End Sub

    Private Sub PayDatebox_ValueChanged(sender As Object, e As EventArgs) Handles PayDatebox.ValueChanged
        ' Any change to the run date overwrites the paid-on date, so set PaidOnDrop after
        ' PayDatebox. Changing PaidOnDrop leaves the run date alone.
        PaidOnDrop.Value = PayDatebox.Value
    End Sub

    Private Sub allowtypeBox_KeyDown(sender As Object, e As KeyEventArgs) Handles allowtypeBox.KeyDown
        ' Enter or Down in the one-character allowance box acts as OK.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            exitresetbut_Click(sender, e)
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
