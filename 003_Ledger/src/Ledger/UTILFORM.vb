Imports System.Windows.Forms

Namespace Ledger
Public Class utilform


    ''' <summary>
    ''' Each hide also hides condPrintbut, so it stays hidden on the next showing unless other code
    ''' makes it visible again.
    ''' </summary>
    Private Sub utilform_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = False Then
            condPrintbut.Visible = False
        End If
    End Sub

    Private Sub utilform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Height = 223
        Me.Width = 239
        formatPanel.Top = 0
        formatPanel.Left = 0
        PrintPanel.Top = 0
        PrintPanel.Left = 0
        ' Both panels fill the whole client area at the same spot, so the one left visible covers
        ' the form.
        formatPanel.Dock = DockStyle.Fill
        PrintPanel.Dock = DockStyle.Fill

    End Sub

    Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' P is set to 0 here, unlike the exit buttons, which leave P as it was.
        ledgermodule.P = 0
        ledgermodule.K = 1
        Me.Hide()
        ' Both panels are hidden on every exit, so neither shows on the next showing unless one is
        ' made visible again.
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Printtobut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printtobut.Click
        ledgermodule.P = 0
        ledgermodule.K = 2
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Exportbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exportbut.Click
        ledgermodule.K = 3
        ' For other doctype values P keeps whatever it held before, so export can inherit an
        ' earlier setting.
        If ledgermodule.doctype = 3 Or ledgermodule.doctype = 4 Then
            ledgermodule.P = MsgBox("Do you wish to Export list condensed", vbYesNo + vbQuestion, "EXPORT LIST")
            ' MsgBox returns vbYes or vbNo; for example, Yes gives vbYes, which maps to P = 1, and
            ' No maps to P = 0.
            If ledgermodule.P = vbYes Then ledgermodule.P = 1 Else ledgermodule.P = 0
        End If
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PExitbut.Click
        ledgermodule.K = 0
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub fExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fExitbut.Click
        ledgermodule.I = 0
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub pdfbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pdfbut.Click
        ledgermodule.I = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Htmlbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Htmlbut.Click
        ledgermodule.I = 2
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub DocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocBut.Click
        ledgermodule.I = 3
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Jpegbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jpegbut.Click
        ledgermodule.I = 4
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub EXCELbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCELbut.Click
        ledgermodule.I = 5
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EXCELbut.MouseEnter, Htmlbut.MouseEnter, Jpegbut.MouseEnter, pdfbut.MouseEnter, fExitbut.MouseEnter, PrintPanel.MouseEnter, formatPanel.MouseEnter, Printtobut.MouseEnter, Exportbut.MouseEnter, DocBut.MouseEnter, Printbut.MouseEnter, PExitbut.MouseEnter, condPrintbut.MouseEnter
        ' The Tag is read late-bound and copied into the help boxes of both listForm and viewform.
        listForm.helpbox.Text = sender.tag
        viewform.helpbox.Text = sender.tag
    End Sub

    Private Sub condPrintbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles condPrintbut.Click
        ledgermodule.P = 1
        ledgermodule.K = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub utilform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Escape Then
            ' fExitbut_Click hides PrintPanel as well, so when formatPanel is visible the next
            ' check is false and only one exit handler runs.
            If formatPanel.Visible Then fExitbut_Click(Nothing, Nothing)
            If PrintPanel.Visible Then PExitbut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            e.SuppressKeyPress = True
            ' The path depends on the current directory at the time of the key press, not on where
            ' the program is installed.
            ledgermodule.Rub = CurDir() & "/help/" & "LedPrint.HTM"
            ' Any error while starting the help process jumps to L0 and shows a message instead of
            ' raising.
            On Error GoTo L0
            Dim pr_helpdoc As Process = New Process
            pr_helpdoc.StartInfo.FileName = ledgermodule.Rub
            pr_helpdoc.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            pr_helpdoc.Start()
            pr_helpdoc.Dispose()
        End If
        ' Keeps the normal path from falling into the error message below.
        Exit Sub
L0:
        ' Stops an error from the message box itself from raising again.
        On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " & ledgermodule.Rub)
    End Sub


    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The DialogResult is set only while it is still None, so a result already given by other
        ' code is kept.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
