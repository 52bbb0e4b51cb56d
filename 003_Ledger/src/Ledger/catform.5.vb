' Windows form code for editing ledger categories. A catlist selection sets listindex and catnum,
' so a row must be selected before catsave runs. catsave copies the edit controls into CATREC0,
' passes it to saveone with catnames.fil, then stores it in cat0 and lcat0. Hover handlers put
' help text in helpbox, and catsortCk re-sorts lcat0 and saves the sort flag to the pin setup
' files. The paging buttons move through catlist by sending keys to it, and keyrept is cleared on
' mouse-up or mouse-leave.
Namespace Ledger
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sort flag taken from pinSetup0.catsort0, so it is 0 or 1, and passed to ArraySort.
    ''' </summary>
    Dim sort%

    Private Sub catsave()
        ' A blank name is stored as "XXX" padded with 22 spaces.
        If Trim(catnamebox.Text) = "" Then
            CATREC0.catnam0 = "XXX" + Space(22)
        Else
            CATREC0.catnam0 = BCaseF(Trim(catnamebox.Text))
        End If
        CATREC0.defBank0 = Trim(defbankBox.Text)
        ' Val of non-numeric text is 0, so such text is kept as typed. Only values below 0 or
        ' above 40 become "1", so "45" is stored as "1".
        If Val(CATREC0.defBank0) < 0 Or Val(CATREC0.defBank0) > 40 Then
            CATREC0.defBank0 = "1"
        End If
        ' Str puts a leading space on positive numbers and Trim removes it. Right then keeps three
        ' digits, so catnum 7 gives "0007", then "007", and 123 gives "123".
        CATREC0.catrec0 = Microsoft.VisualBasic.Right("000" + Trim(Str(catnum)), 3)
        ' Running the text through Val and then Str cuts trailing text, so "12abc" is stored as
        ' "12".
        CATREC0.catper0 = Trim(Str(Val(perbox.Text)))
        ' SelectedIndex is stored as text and is "-1" when nothing is selected.
        CATREC0.asktax0 = asktaxBox.SelectedIndex.ToString
        CATREC0.askPersonal0 = askpersBox.SelectedIndex.ToString
        ' If no option button is checked, catgroup0 keeps its earlier value. If several are
        ' checked, the last one tested wins.
        If dot1.Checked = True Then
            CATREC0.catgroup0 = "1"
        End If
        If dot2.Checked = True Then
            CATREC0.catgroup0 = "2"
        End If
        If dot3.Checked = True Then
            CATREC0.catgroup0 = "3"
        End If
        If dot4.Checked = True Then
            CATREC0.catgroup0 = "4"
        End If
        If dot5.Checked = True Then
            CATREC0.catgroup0 = "5"
        End If
        CATREC0.Field10 = gstbox1.Text + " "
        CATREC0.Field20 = gstbox2.Text + " "
        CATREC0.Field30 = gstbox3.Text + " "
        CATREC0.Field40 = gstbox4.Text + " "
        ' The record is passed to saveone before the arrays below are updated, with catnum as one
        ' of its arguments.
        saveone("catnames.fil", 150, catnum, 3, catln)
        cat0(catnum) = CATREC0
        ' ItemIndex is zero-based, so 1 is added and then the catlisttype offset. For example, row
        ' 4 with catlisttype 0 goes to lcat0(5).
        lcat0(listindex + 1 + catlisttype) = CATREC0
    End Sub

    ''' <summary>
    ''' One handler for many controls: each control's Tag holds its help text.
    ''' </summary>
    Private Sub catnamebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles catnamebox.MouseEnter, defbankBox.MouseEnter, wizPanel.MouseEnter, changePanel.MouseEnter, gstbox4.MouseEnter, gstbox3.MouseEnter, gstbox2.MouseEnter, gstbox1.MouseEnter, codePanel.MouseEnter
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

    Private Sub catlist_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles catlist.ItemSelectionChanged
        ' These values are kept for catsave, which saves to whichever row and number were selected
        ' last. catnum comes from the item text, so "012" gives 12.
        listindex = e.ItemIndex
        catnum = Val(e.Item.Text)
        ' The summary is not built when newrec is 1. group0 is indexed by the group digit "1" to
        ' "5".
        If newrec <> 1 Then
            notelabel.Text = Str(catnum) + " = " + group0(Val(cat0(catnum).catgroup0)) + " / " + Trim(cat0(catnum).Field10) + " / " + Trim(cat0(catnum).Field20) + " / " + Trim(cat0(catnum).Field30) + " / " + Trim(cat0(catnum).Field40) + " / Personal:" + Trim(cat0(catnum).catper0) + "% / Bank " + Trim(cat0(catnum).defBank0)
        End If
    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, tExitbut.Click
        ' Escape and both title-bar exit buttons close the change panel if it is showing,
        ' otherwise they close the main view.
        If changePanel.Visible Then
            exitchbut_Click(0, e)
        Else
            exitBut_Click(0, e)
        End If
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click, Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub catform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' SuppressKeyPress stops Escape and F1 from also reaching the focused control.
        If e.KeyData = Keys.Escape Then
            Call texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
        End If
    End Sub

    Private Sub perbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles perbox.Leave
        ' An out-of-range value beeps and takes focus back, leaving the text as typed. A valid
        ' value above 0 ticks basck5, and 0 clears it.
        If Val(perbox.Text) > 100 Or Val(perbox.Text) < 0 Then
            Beep()
            perbox.Focus()
        Else

            perbox.Text = Trim(perbox.Text)
            If Val(perbox.Text) > 0 Then
                basck5.Checked = True
            Else
                basck5.Checked = False
            End If

        End If

    End Sub

    Private Sub exitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitBut.MouseEnter, Button1.MouseEnter, Button2.MouseEnter, listincbut.MouseEnter, allincbut.MouseEnter, changebut.MouseEnter, selectbut.MouseEnter, pntcodebut.MouseEnter, chnextbut.MouseEnter, chokprvbut.MouseEnter, chokbut.MouseEnter, exitchbut.MouseEnter, helpBut.MouseEnter, Tminbut.MouseEnter, tExitbut.MouseEnter, Buildbut.MouseEnter, Button3.MouseEnter, listexpbut.MouseEnter, allexpbut.MouseEnter, allbut.MouseEnter, wizzck.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub exitBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitBut.MouseLeave, allbut.MouseLeave, allexpbut.MouseLeave, allincbut.MouseLeave, changebut.MouseLeave, selectbut.MouseLeave, pntcodebut.MouseLeave, chnextbut.MouseLeave, chokprvbut.MouseLeave, chokbut.MouseLeave, exitchbut.MouseLeave, Buildbut.MouseLeave, allincbut.Leave, allbut.Leave, allexpbut.Leave, selectbut.Leave, exitBut.Leave

    End Sub

    Private Sub pntcodebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pntcodebut.Click
        ' viewtype is set before Hide, so it already holds 10 once the form is hidden.
        viewtype = 10
        Me.Hide()
    End Sub

    Private Sub changePanel_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles changePanel.VisibleChanged
        ' This only ever shows wizPanel, and only when wizzck is checked. It never hides it.
        If wizzck.Checked And changePanel.Visible = True Then wizPanel.Visible = True
    End Sub

    Private Sub wizzck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wizzck.Click
        If wizzck.Checked Then wizPanel.Visible = True
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click, Button3.Click
        Call loadhelp("ledcat.htm")
    End Sub

    Private Sub catsortCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles catsortCk.Click
        ' The setup record is loaded from file first, so the other fields saved back below are the
        ' ones on file, with only catsort0 changed.
        Call loadone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        If catsortCk.Checked Then pinSetup0.catsort0 = "1" Else pinSetup0.catsort0 = "0"
        sort = Val(pinSetup0.catsort0)
        If catlisttype = 0 Then
            ' Entries 1–100 and 101–150 are sorted separately, so no entry moves from one range to
            ' the other. Both branches sort in the same way and differ only in which list button
            ' refreshes catlist.
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)
            listexpbut_Click(0, e)
        Else
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)
            listincbut_Click(0, e)
        End If
        ' The same setup record is written to the per-computer file and to pinSetup.fil.
        Call saveone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        Call saveone("pinSetup.fil", 0, 1, 26, pinsetupln)
        catlist.Refresh()
    End Sub

    Private Sub wizPanel_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wizPanel.VisibleChanged
        ' basck6 can only be used for categories 101 and above. For catnum 100 it is disabled and
        ' also unchecked, so no tick is left over from an earlier record.
        If catnum < 101 Then
            basck6.Enabled = False
            basck6.Checked = False
        Else
            basck6.Enabled = True
        End If
    End Sub

    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        ' catlist takes focus first so that the HOME or END key goes to it.
        catlist.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        catlist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        Call keyRepeat("{UP}", catlist)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        Call keyRepeat("{DOWN}", catlist)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        Call keyRepeat("{PGUP}", catlist)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        Call keyRepeat("{PGDN}", catlist)
    End Sub

    Private Sub upBut_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, PDnBut.MouseUp, DnBut.MouseUp, PUpBut.MouseUp
        ' Clearing keyrept on mouse-up and on mouse-leave ends the repeat started in MouseDown,
        ' and focus goes back to catlist.
        keyrept = 0
        catlist.Focus()
    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, PDnBut.MouseLeave, PUpBut.MouseLeave
        keyrept = 0
        catlist.Focus()
    End Sub
End Class
End Namespace
