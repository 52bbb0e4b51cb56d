' Edits category records on a Windows form: it keeps the selected category in sync, writes edits
' back to disk and memory, validates the personal percentage, shows hover help and switches the
' list's sort order. Selecting a list item sets catnum and listindex, and catsave depends on both,
' so a selection must come before a save. cat0 is indexed by category number and lcat0 by list
' position offset by catlisttype, and catsave updates both so they stay consistent. Category
' numbers below 101 and from 101 upward are treated as separate ranges for sorting and for the
' basck6 option.
Option Explicit On
Namespace WindowsApplication1
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    Private Sub catsave()
        ' A blank name is stored as "XXX" followed by 22 spaces, a 25-character placeholder, so
        ' the record never holds an empty name.
        If Trim(catnamebox.Text) = "" Then
            CATREC0.catnam0 = "XXX" & Space(22)
        Else
            CATREC0.catnam0 = BCaseF(Trim(catnamebox.Text))
        End If
        ' Zero-pads the number to three digits: catnum 7 gives "0007", and Right keeps "007".
        CATREC0.catrec0 = Right("000" & Trim(Str(catnum)), 3)
        ' Val reads only the leading number, so "12.5abc" is stored as "12.5" and non-numeric text
        ' is stored as "0".
        CATREC0.catper0 = Trim(Str(Val(perbox.Text)))
        ' If no option button is checked, catgroup0 keeps the value it had before.
        If dot1.Checked Then CATREC0.catgroup0 = "1"
        If dot2.Checked Then CATREC0.catgroup0 = "2"
        If dot3.Checked Then CATREC0.catgroup0 = "3"
        If dot4.Checked Then CATREC0.catgroup0 = "4"
        If dot5.Checked Then CATREC0.catgroup0 = "5"
        CATREC0.Field10 = gstbox1.Text & " "
        CATREC0.Field20 = gstbox2.Text & " "
        CATREC0.Field30 = gstbox3.Text & " "
        CATREC0.Field40 = gstbox4.Text & " "
        ' The record is written to catnames.fil before the in-memory copies are updated, so the
        ' file and both arrays end up holding the same record.
        saveone("catnames.fil", 150, catnum, 3, catln)
        cat0(catnum) = CATREC0
        ' listindex is the zero-based list position, so the +1 and the catlisttype offset turn it
        ' into the matching slot in lcat0.
        lcat0(listindex + 1 + catlisttype) = CATREC0
    End Sub
    Private Sub catnamebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles changePanel.MouseEnter, catnamebox.MouseEnter, gstbox1.MouseEnter, gstbox4.MouseEnter, gstbox3.MouseEnter, gstbox2.MouseEnter, wizPanel.MouseEnter, codePanel.MouseEnter
        ' The help text comes from the hovered control's Tag, so changing that message means
        ' editing the Tag, not this code.
        helpbox.Text = sender.tag
    End Sub
    Private Sub perbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles perbox.MouseEnter
        helpbox.Text = "Type in the percentage of Personal 1 to 100."
    End Sub
    Private Sub GroupBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = "Select the group type for this Category."
    End Sub
    Private Sub GroupBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = "Type in the BAS codes 1 in each box."
    End Sub
    Private Sub catlist_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles catlist.ItemSelectionChanged
        ' Selection is recorded even while a new record is being entered, so a later save still
        ' targets the selected slot.
        listindex = e.ItemIndex
        catnum = Val(e.Item.Text)
        If newrec = 1 Then Exit Sub
        ' The stored group digit indexes group0: catgroup0 "3" shows group0(3).
        notelabel.Text = Str(catnum) & " = " & group0(Val(cat0(catnum).catgroup0)) & " / " & cat0(catnum).Field10 _
            & " / " & cat0(catnum).Field20 & " / " & cat0(catnum).Field30 & " / " & cat0(catnum).Field40 & " / Personal: " & cat0(catnum).catper0 & " %"
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, tExitbut.Click
        ' Escape and both exit buttons leave the change panel if it is open, and otherwise leave
        ' the form.
        If changePanel.Visible = True Then
            Call exitchbut_Click(0, e)
        Else
            Call exitBut_Click(0, e)
        End If
    End Sub
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub catform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            ' SuppressKeyPress stops the handled key from also reaching the focused control.
            e.SuppressKeyPress = True
        ElseIf e.KeyData = Keys.F1 Then
            Call helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
        End If
    End Sub
    Private Sub perbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles perbox.Leave
        ' An out-of-range value keeps the focus in the box and leaves both the text and basck5
        ' unchanged until the user corrects it.
        If Val(perbox.Text) > 100 Or Val(perbox.Text) < 0 Then
            Beep()
            perbox.Focus()
            Exit Sub
        End If
        perbox.Text = Trim(perbox.Text)
        ' Any positive percentage ticks basck5; zero or non-numeric text clears it.
        If Val(perbox.Text) > 0 Then
            basck5.Checked = True
        Else
            basck5.Checked = False
        End If
    End Sub
    Private Sub exitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles listexpbut.MouseEnter, listincbut.MouseEnter, Button1.MouseEnter, Button2.MouseEnter, pntcodebut.MouseEnter, selectbut.MouseEnter, changebut.MouseEnter, allincbut.MouseEnter, allexpbut.MouseEnter, allbut.MouseEnter, exitBut.MouseEnter, chokprvbut.MouseEnter, chnextbut.MouseEnter, chokbut.MouseEnter, exitchbut.MouseEnter, Buildbut.MouseEnter, tExitbut.MouseEnter, Tminbut.MouseEnter, wizzck.MouseEnter, Button3.MouseEnter, helpBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub exitBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pntcodebut.MouseLeave, selectbut.Leave, selectbut.MouseLeave, changebut.MouseLeave, allincbut.Leave, allincbut.MouseLeave, allexpbut.Leave, allexpbut.MouseLeave, allbut.Leave, allbut.MouseLeave, exitBut.Leave, exitBut.MouseLeave, chokprvbut.MouseLeave, chnextbut.MouseLeave, chokbut.MouseLeave, exitchbut.MouseLeave, Buildbut.MouseLeave
    End Sub
    Private Sub notePanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles notePanel.Paint, wizPanel.Paint, codePanel.Paint
        panborder(sender, e, 202, 153, 40)
    End Sub
    Private Sub pntcodebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pntcodebut.Click
        viewtype = 10
        ' The form is hidden rather than closed, so its fields and selection are still there when
        ' it is shown again.
        Me.Hide()
    End Sub
    Private Sub changePanel_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles changePanel.VisibleChanged
        ' The wizard panel only opens here and in wizzck_Click, never closes, so unticking wizzck
        ' leaves an open wizard visible.
        If wizzck.Checked = True And changePanel.Visible = True Then wizPanel.Visible = True
    End Sub
    Private Sub wizzck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wizzck.Click
        If wizzck.Checked = True Then wizPanel.Visible = True
    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, helpBut.Click
        loadhelp("ledcat.htm")
    End Sub
    Private Sub catsortCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catsortCk.Click
        ' The setup record is reloaded before catsort0 changes, so the other setup fields are
        ' saved back as loaded.
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        If catsortCk.Checked = True Then
            pinSetup0.catsort0 = "1"
        Else
            pinSetup0.catsort0 = "0"
        End If
        sort = Val(pinSetup0.catsort0)
        If catlisttype = 0 Then
            ' Both branches sort the two ranges 1-100 and 101-150 separately, so the numbers never
            ' mix across ranges; only the list rebuilt afterwards differs.
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)
            Call listexpbut_Click(0, e)
        Else
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)
            Call listincbut_Click(0, e)
        End If
        ' The setting is saved both to the setup file for this computer and to the shared one.
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        saveone("pinSetup.fil", 0, 1, 26, pinsetupln)
        catlist.Refresh()
    End Sub
    Private Sub wizPanel_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wizPanel.VisibleChanged
        ' For categories below 101, basck6 is both disabled and cleared; at 101 and above it is
        ' only re-enabled, and its checked state is left as it was.
        If catnum < 101 Then
            basck6.Enabled = False
            basck6.Checked = False
        Else
            basck6.Enabled = True
        End If
    End Sub
End Class
End Namespace
