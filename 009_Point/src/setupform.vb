Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Private Sub setupform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Height = 724
        Width = 950
        BringToFront()
        Text = CurDir() & "\ POS - " & bizName
        Label47.Text = "Computer " & computer
        loadsetups()

        Cursor = Cursors.Default
        mainpanel.Visible = True
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = False
        takSetPanel.Visible = False
        ' All panels fill the form and lie on top of each other, so Visible alone decides which
        ' one shows.
        mainpanel.Dock = DockStyle.Fill
        setupPanel.Dock = DockStyle.Fill
        TotalPanel.Dock = DockStyle.Fill
        invsetupPanel.Dock = DockStyle.Fill
        takSetPanel.Dock = DockStyle.Fill
        LOADFile("bank.fil", 40, 8, bkln)
        ' Banks 1 to 40 are listed, so the combo index is the bank number minus 1.
        For I = 1 To 40
            bankCombo.Items.Add(I.ToString & " - " & bank0(I).bankname0)
        Next
        ' Categories start at 101, so combo index 0 is category 101 and index 49 is category 150.
        For I = 101 To 150
            catCombo.Items.Add(I.ToString & " - " & cat0(I).catnam0)
        Next
    End Sub

    Private Sub setupform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' This event also fires when the form is hidden, and setups are reloaded only when it is
        ' shown, with the day files and the first one's totals (a sale since the last show has
        ' made or changed one).
        If Me.Visible Then
            loadsetups()
            ' A zero AllDaytake0 lists only this till's files, and anything else lists the files
            ' ending in .til0 for all tills. Val gives 0 for empty or non-numeric text, so such values
            ' also list only this till's files.
            If Val(AllSetup0.AllDaytake0) = 0 Then
                ' The computer name goes on the end of the extension, so computer "3" matches
                ' "DayTake*.til3".
                fileFillList(DayFileList1, NetPath, "DayTake*.til" & computer, 0)
            Else
                fileFillList(DayFileList1, NetPath, "DayTake*.til0", 0)
            End If

            DayFileList1.Refresh()
            ' SetSelected(0) throws on an empty list, so the first file is opened only when one
            ' exists.
            If DayFileList1.Items.Count > 0 Then
                DayFileList1.SetSelected(0, True)
                ' The click handler is called with no sender, so it must not depend on sender.
                DayFileList1_Click(Nothing, e)
            End If
        End If
    End Sub

End Class
End Namespace
