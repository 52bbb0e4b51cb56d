' Button and hover handlers for the ledger's main form. Most handlers set the shared listtype
' code, show listForm or another form, hide this form and then call a listForm action directly so
' the chosen list opens at once. Graph-by-category and import first tick all four quick-check
' boxes and switch month listing to year listing when MonYearselect is 0. Tip panel visibility
' follows the mouse, and leaving the bank list may warn about the selected bank's statement date.
Namespace Ledger
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

    Private Sub graphcatBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphcatBut.Click
        Cursor = Cursors.WaitCursor
        firstQck.CheckState = CheckState.Checked : secondQck.CheckState = CheckState.Checked : thirdQck.CheckState = CheckState.Checked : ForthQck.CheckState = CheckState.Checked
        'If graph by cat then must have bank selected, else maybe missed this and list by month, so change to year 
        If MonYearselect = 0 Then
            yearlistbut_Click(Nothing, Nothing)
            MsgBox("List by Month has now been changed to list by Year.", MsgBoxStyle.Information, "MONTH CHANGED TO YEAR")
        End If
        ' These codes are set before the modal category dialog, which blocks until it closes;
        ' catnum is read afterwards to decide whether to graph.
        listtype = 5 : newrec = 2
        catform.ShowDialog() : Me.Activate() : Me.BringToFront()
        If catnum Then
            listForm.Show()
            ' The cursor is restored and this form hidden before graphbut_Click runs, so the list
            ' form is the visible window while it draws.
            Cursor = Cursors.Default : Hide()
            listForm.graphbut_Click(Nothing, Nothing)
        Else
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub genLedgerBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles genLedgerBut.Click
        ' The three ledger buttons differ only in the listtype value (-1, -3 or -2) set before
        ' listForm's spreadsheet action runs.
        Cursor = Cursors.WaitCursor : listtype = -1
        listForm.Show()
        Cursor = Cursors.Default : Hide() : listForm.spreadbutList_Click(Nothing, Nothing)
    End Sub

    Private Sub IncLedgerBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncLedgerBut.Click
        Cursor = Cursors.WaitCursor : listtype = -3
        listForm.Show()
        Cursor = Cursors.Default : Hide() : listForm.spreadbutList_Click(Nothing, Nothing)
    End Sub

    Private Sub ExpLedgerBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpLedgerBut.Click
        Cursor = Cursors.WaitCursor : listtype = -2
        listForm.Show()
        Cursor = Cursors.Default : Hide() : listForm.spreadbutList_Click(Nothing, Nothing)
    End Sub

    Private Sub tipPanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipPanel.MouseEnter, Label60.MouseEnter, Label61.MouseEnter
        TipPanel.Visible = False
    End Sub

    Private Sub helpBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.MouseEnter
        TipPanel.Visible = True
    End Sub

    Private Sub wageBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wageBut.Click
        ' The path comes from the current directory, so Wages.exe must be found there.
        Rub = CurDir() & "/Wages.exe"
        ' Any error while building or starting the process jumps to err2, which reports the path
        ' that was tried; Dispose only releases the Process object, and the started program keeps
        ' running.
        On Error GoTo err2 : Dim pc As New System.Diagnostics.Process
            pc.StartInfo.FileName = Rub
            pc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            pc.StartInfo.Arguments = "A"
            pc.Start()
            pc.Dispose()
            Exit Sub
' Resume Next at the handler stops a failure inside the message box from raising again.
err2: On Error Resume Next : MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub

    Private Sub PictureBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MONTHFINDBUT.MouseHover, onedayBut.MouseHover, incbut.MouseHover, expbut.MouseHover, catbut.MouseHover, allbut.MouseHover, addbut.MouseHover, PictureBox1.MouseHover
        TipPanel.Visible = True
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MONTHFINDBUT.MouseLeave, onedayBut.MouseLeave, incbut.MouseLeave, expbut.MouseLeave, catbut.MouseLeave, allbut.MouseLeave, addbut.MouseLeave, PictureBox1.MouseLeave
        TipPanel.Visible = False
    End Sub

    Private Sub Label16_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.MouseEnter, allRecDateBut.MouseEnter, ListStatementBut.MouseEnter
        ' The help text is the hovered control's Tag, read late-bound from sender.
        helpbox.Text = sender.tag
    End Sub

    Private Sub importBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importBut.Click
        Cursor = Cursors.WaitCursor
        'If import form bank then must have bank selected
        firstQck.CheckState = CheckState.Checked : secondQck.CheckState = CheckState.Checked : thirdQck.CheckState = CheckState.Checked : ForthQck.CheckState = CheckState.Checked
        If MonYearselect = 0 Then yearlistbut_Click(Nothing, Nothing)
        banklist.Focus() : listtype = 2
        bankinform.Show()
        Cursor = Cursors.Default : Hide()
    End Sub

    Private Sub banklist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles banklist.MouseLeave
        ' The check runs only while the setup panel is hidden and bkck is 1; bkck is cleared
        ' afterwards, so each set of the flag gives at most one warning.
        If Not aSetuppanel.Visible And bkck = 1 Then
            ' Characters 7-10 and 4-5 of the statement date are joined into a number, so
            ' "15/03/2024" gives 202403, and a current value of 202405 exceeds 202403 + 1 and
            ' warns. A blank date always warns.
            If Trim(statementDateAray(banknum)) = "" Or Val(dateyear0 & datemonth0) > (Val(Mid(statementDateAray(banknum), 7, 4) & Mid(statementDateAray(banknum), 4, 2)) + 1) Then
                MsgBox("If your Reconciling Please Check Statement Date is set to the Current Statements Date for the Seleted Bank ", MsgBoxStyle.Exclamation, "Bank Changed Please Check")
            End If
        End If
        bkck = 0
    End Sub

End Class
End Namespace
