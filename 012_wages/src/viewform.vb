''' <summary>
''' Preview of the document that doctype names. The pay slips, employee prints, run totals, leave
''' report and payment summaries are drawn by employForm's PrintDocument1, the year-list reports
''' (4 super summary, 6 adjustments, 7 list, 35/36 super details) by listForm's. The caller resets
''' the page counters before ShowDialog. Closing by Export sets K = 3 and by E-mail K = 4 for the
''' caller to act on.
''' </summary>
Public Class viewform

    Private Sub viewform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "/ Wages - " & bizName
    End Sub

    ' Mono's preview leaves its own controller on the document, so a Print afterwards goes nowhere:
    ' the document's controller is kept here and given back for printing and on closing.
    Private keep As System.Drawing.Printing.PrintController

    Private Sub viewform_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then
            If PrintPreviewControl1.Document IsNot Nothing Then PrintPreviewControl1.Document.PrintController = keep
            PrintPreviewControl1.Document = Nothing
            Exit Sub
        End If
        keep = reportDocument().PrintController
        PrintPreviewControl1.Document = reportDocument()
        PrintPreviewControl1.InvalidatePreview()
        PrintPreviewControl1.Rows = 1
        toplabel.Text = "Preview"
    End Sub

    ''' <summary>The PrintDocument whose PrintPage draws the current doctype.</summary>
    Public Function reportDocument() As System.Drawing.Printing.PrintDocument
        Select Case doctype
            Case 4, 6, 7, 35, 36
                Return listForm.PrintDocument1
            Case Else
                Return employForm.PrintDocument1
        End Select
    End Function

    Private Sub printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printbut.Click
        J = 0 : I = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
        Dim shown As System.Drawing.Printing.PrintController = reportDocument().PrintController
        reportDocument().PrintController = keep
        reportDocument().Print()
        reportDocument().PrintController = shown
    End Sub

    Private Sub exportbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exportbut.Click
        K = 3
        Me.Close()
    End Sub

    Private Sub emailbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailbut.Click
        K = 4
        Me.Close()
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        Me.Close()
    End Sub

    Private Sub zoomCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles zoomCombo.SelectedIndexChanged
        PrintPreviewControl1.Zoom = Val(zoomCombo.Text) / 100
    End Sub

    Private Sub viewform_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.KeyCode = Keys.PageDown Then PrintPreviewControl1.StartPage += 1
        If e.KeyCode = Keys.PageUp And PrintPreviewControl1.StartPage > 0 Then PrintPreviewControl1.StartPage -= 1
    End Sub

End Class
