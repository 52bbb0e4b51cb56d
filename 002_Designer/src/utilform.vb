''' <summary>
''' A small chooser window that holds two panels, each docked to fill it, one for each set of
''' choices. Each button click records a code in k or i, then hides the form and both panels, so the
''' caller reads that code once the form is gone. Hovering over any of these buttons or either panel
''' copies that control's Tag into Letterhead's helpbox as a hint. If the form is hidden while shown
''' modally with no result yet, it gives itself a Cancel result so that ShowDialog returns.
''' </summary>
Public Class utilform


    Private Sub utilform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The size is fixed in pixels, and both panels fill the client area, so only the panel the
        ' caller makes visible is seen.
        Me.Height = 223
        Me.Width = 239
        formatPanel.Top = 0
        formatPanel.Left = 0
        PrintPanel.Top = 0
        PrintPanel.Left = 0
        formatPanel.Dock = DockStyle.Fill
        PrintPanel.Dock = DockStyle.Fill
    End Sub

    Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' The k codes are 1 here, 2 for Printtobut, 3 for Exportbut and 0 for PExitbut; i keeps
        ' whatever value it had.
        k = 1
        Me.Hide()
        formatPanel.Visible = False
        ' Both panels end up hidden, so the caller must make the wanted panel visible before
        ' showing the form again.
        PrintPanel.Visible = False
    End Sub

    Private Sub Printtobut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printtobut.Click
        k = 2
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Exportbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exportbut.Click
        k = 3
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PExitbut.Click
        k = 0
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub fExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fExitbut.Click
        ' The i codes are 0 here, then 1 for pdfbut, 2 for Htmlbut, 3 for DocBut, 4 for Jpegbut
        ' and 5 for EXCELbut; k is left untouched.
        i = 0
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub pdfbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pdfbut.Click
        i = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Htmlbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Htmlbut.Click
        i = 2
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub DocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocBut.Click
        i = 3
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Jpegbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jpegbut.Click
        i = 4
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub EXCELbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCELbut.Click
        i = 5
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PExitbut.MouseEnter, Printtobut.MouseEnter, Exportbut.MouseEnter, Printbut.MouseEnter, PrintPanel.MouseEnter, Htmlbut.MouseEnter, Jpegbut.MouseEnter, EXCELbut.MouseEnter, pdfbut.MouseEnter, fExitbut.MouseEnter, DocBut.MouseEnter, formatPanel.MouseEnter
        ' Tag is read late-bound, and a control whose Tag is Nothing leaves the helpbox empty.
        Letterhead.helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' A result already set elsewhere is kept, and a form opened with Show rather than
        ' ShowDialog is left alone.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
