' Handles the category form's sort checkbox and its list-navigation buttons. Toggling sort stores
' the flag in both the per-computer and shared setup files, re-sorts the category array and
' redraws the list. Navigation buttons focus the list and send keystrokes, and held buttons repeat
' keys through keyRepeat until a release or pointer leave clears keyrept.
Imports creditors.creditorModule
Imports creditors.rwmod
Imports System.Math
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    Private Sub catsortCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catsortCk.Click
        Dim fn$
        fn = "pinSetup" & computer & ".fil"
        ' Loads the setup record before changing it, so that only the sort flag differs when the
        ' record is saved back.
        loadone(fn, 0, 1, 26, pinsetupln)
        If catsortCk.Checked Then pinSetup0.catsort0 = "1" Else pinSetup0.catsort0 = "0"
        ' Val turns the stored flag into the sort mode. For example, a checked box gives "1",
        ' which becomes 1.
        sort = Val(pinSetup0.catsort0)
        ' Sorts only entries 1 to 100 of cat0.
        ArraySort(cat0, sort, 1, 100)
        listexpbut_Click(0, e)
        fn = "pinSetup" & computer & ".fil"
        saveone(fn, 0, 1, 26, pinsetupln)

        ' Set the same sort flag in the shared file as well, so both files hold the same sort
        ' choice.
        fn = "pinSetup.fil"
        loadone(fn, 0, 1, 26, pinsetupln)
        If catsortCk.Checked Then pinSetup0.catsort0 = "1" Else pinSetup0.catsort0 = "0"
        saveone(fn, 0, 1, 26, pinsetupln)
        fn = "pinSetup" & computer & ".fil"
        ' Reloads the per-computer file last, because the shared file was just read into the same
        ' record.
        loadone(fn, 0, 1, 26, pinsetupln)
    End Sub

    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        catlist.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        catlist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        keyRepeat("{UP}", catlist, Nothing)
    End Sub
    Private Sub DnBut_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", catlist, Nothing)
    End Sub
    Private Sub PUpBut_MouseDown(sender As Object, e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", catlist, Nothing)
    End Sub
    Private Sub PDnBut_MouseDown(sender As Object, e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", catlist, Nothing)
    End Sub
    Private Sub upBut_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
    Handles upBut.MouseUp, DnBut.MouseUp, PUpBut.MouseUp, PDnBut.MouseUp
        keyrept = 0
        catlist.Focus()
    End Sub
    Private Sub upBut_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles upBut.MouseLeave, DnBut.MouseLeave, PUpBut.MouseLeave, PDnBut.MouseLeave
        keyrept = 0
        catlist.Focus()
    End Sub

End Class
