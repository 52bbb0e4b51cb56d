' Handles the viewer's style toggle, keyboard shortcuts, help and hover hints. The style toggle
' flips grafstyle and, for report views above 11, clears the shared page counter and totals before
' reassigning the preview document so rendering restarts from page one.
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing


Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Private Sub stylebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stylebut.Click
        ' Val turns non-numeric text into 0, giving the 20 minimum; "10" gives CInt(37.8) + 20 =
        ' 58.
        alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.78) + 20
        aliney = CInt(Val(CompSetup0.TOPaline0) * 3.78) + 20
        If grafstyle = 0 Then
            grafstyle = 1
        Else
            grafstyle = 0
        End If
        ' Totals are cleared before the document is reassigned so a fresh render does not add to
        ' old sums.
        If viewtype > 11 Then
            PrintPreviewControl1.InvalidatePreview()
            pageNum = 1
            J = 0
            negtot = 0
            postot = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
    End Sub


    Private Sub viewform_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            ' Escape and F1 reuse the button handlers; SuppressKeyPress stops the key from
            ' reaching the focused control.
            texitbut_Click(0, e)
            e.SuppressKeyPress = True

        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("Viewer.htm")
    End Sub

    Private Sub printreportbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.Enter, printreportbut.MouseEnter, PrintPreviewControl1.MouseEnter, toplabel.MouseEnter
        ' Shows the hovered or focused control's Tag as a hint; it is read late-bound from sender.
        helpbox.Text = sender.tag
    End Sub


End Class

End Namespace
