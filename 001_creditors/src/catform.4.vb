' Event handlers for a category editing form. Leaving any of the four GST boxes upper-cases the
' code, blanks out duplicates and checks the set of codes against each other and against the range
' of catnum (up to 100 versus above 100). catsave packs the form fields into CATREC0, writes it
' with saveone and copies it into cat0. List selection sets listindex and catnum, which catsave
' relies on, so a row must be selected before saving. Keyboard, hover-help and exit handlers route
' to other form routines.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System.math
Imports System.Windows.Forms
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    Private Sub gstbox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gstbox1.Leave, gstbox4.Leave, gstbox3.Leave, gstbox2.Leave
        sender.text = UCase(sender.Text)
        ' Each line blanks the sender when its text matches another box; the name test stops a box
        ' matching itself. Two blank boxes also match, so leaving an empty box beeps when another
        ' box is empty.
        If Trim(gstbox1.Text) = Trim(sender.Text) And sender.name <> "gstbox1" Then sender.text = "" : Beep()
        If Trim(gstbox2.Text) = Trim(sender.Text) And sender.name <> "gstbox2" Then sender.text = "" : Beep()
        If Trim(gstbox3.Text) = Trim(sender.Text) And sender.name <> "gstbox3" Then sender.text = "" : Beep()
        If Trim(gstbox4.Text) = Trim(sender.Text) And sender.name <> "gstbox4" Then sender.text = "" : Beep()

        ' A space follows every box, so "G1 " matches a plain G1 but not G10, G11, G13 and so on;
        ' for example G1 and G10 give "G1 G10   ".
        Dim tstr As String = gstbox1.Text + " " + gstbox2.Text + " " + gstbox3.Text + " " + gstbox4.Text + " "
        ' Checks that jump to err1 reject the entry. The "should have" checks further down only
        ' warn and keep the text.
        If If(InStr(tstr, "G14") > 0, InStr(tstr, "G13") > 0, False) Then MsgBox("You can not have a G14 and a G13 in the same Category !") : GoTo err1
        If If(InStr(tstr, "G4") > 0, InStr(tstr, "G3") > 0, False) Then MsgBox("You can not have a G4 and a G3 in the same Category !") : GoTo err1
        If If(InStr(tstr, "G11") > 0, InStr(tstr, "W1") > 0, False) Then MsgBox("You can not have a W1 and a G11 in the same Category !") : GoTo err1
        If If(InStr(tstr, "G10") > 0, InStr(tstr, "W1") > 0, False) Then MsgBox("You can not have a W1 and a G10 in the same Category !") : GoTo err1
        If If(InStr(tstr, "G10") > 0, InStr(tstr, "G11") > 0, False) Then MsgBox("You can not have a G10 and a G11 in the same Category !") : GoTo err1
        ' For catnum 100 and below (for example 57), the codes 1C, 1E, G1, G2, G3, G4 and G18 are
        ' refused.
        If InStr(tstr, "1C") > 0 And catnum < 101 Then MsgBox("You should NOT have a 1C in this Category !") : GoTo err1
        If InStr(tstr, "1E") > 0 And catnum < 101 Then MsgBox("You should NOT have a 1E in this Category !") : GoTo err1
        If InStr(tstr, "G1 ") > 0 And catnum < 101 Then MsgBox("You should NOT have a G1 in this Category !") : GoTo err1
        If InStr(tstr, "G3") > 0 And catnum < 101 Then MsgBox("You should NOT have a G3 in this Category !") : GoTo err1
        If InStr(tstr, "G4") > 0 And catnum < 101 Then MsgBox("You should NOT have a G4 in this Category !") : GoTo err1
        If InStr(tstr, "G2") > 0 And catnum < 101 Then MsgBox("You should NOT have a G2 in this Category !") : GoTo err1
        If InStr(tstr, "G18") > 0 And catnum < 101 Then MsgBox("You should NOT use G18, use G7 as ajustment is payable !") : GoTo err1

        ' For catnum above 100, the codes 1D, 1F, G7, G10, G11, G13, G14, G15, W1 and W2 are
        ' refused.
        If InStr(tstr, "1D") > 0 And catnum > 100 Then MsgBox("You should NOT have a 1D in this Category !") : GoTo err1
        If InStr(tstr, "1F") > 0 And catnum > 100 Then MsgBox("You should NOT have a 1F in this Category !") : GoTo err1
        If InStr(tstr, "G7") > 0 And catnum > 100 Then MsgBox("You should NOT use G7, use G18 as ajustment is claimed !") : GoTo err1
        If InStr(tstr, "G11") > 0 And catnum > 100 Then MsgBox("You should NOT have a G11 in this Category !") : GoTo err1
        If InStr(tstr, "G10") > 0 And catnum > 100 Then MsgBox("You should NOT have a G10 in this Category !") : GoTo err1
        If InStr(tstr, "G14") > 0 And catnum > 100 Then MsgBox("You should NOT have a G14 in this Category !") : GoTo err1
        If InStr(tstr, "G13") > 0 And catnum > 100 Then MsgBox("You should NOT have a G13 in this Category !") : GoTo err1
        If InStr(tstr, "G15") > 0 And catnum > 100 Then MsgBox("You should NOT have a G15 in this Category !") : GoTo err1
        If InStr(tstr, "W1") > 0 And catnum > 100 Then MsgBox("You should NOT have a W1 in this Category !") : GoTo err1
        If InStr(tstr, "W2") > 0 And catnum > 100 Then MsgBox("You should NOT have a W2 in this Category !") : GoTo err1


        ' A warning only; the code stays in the box and the method carries on.
        If InStr(tstr, "G14") > 0 And InStr(tstr, "G11") = 0 And InStr(tstr, "G10") = 0 Then MsgBox("You should have a G11 or G10 in this Category !")
        If InStr(tstr, "G13") > 0 And InStr(tstr, "G11") = 0 And InStr(tstr, "G10") = 0 Then MsgBox("You should have a G11 or G10 in this Category !")
        If InStr(tstr, "G15") > 0 And InStr(tstr, "G11") = 0 And InStr(tstr, "G10") = 0 Then MsgBox("You should have a G11 or G10 in this Category !")
        If InStr(tstr, "G4") > 0 And InStr(tstr, "G1 ") = 0 And InStr(tstr, "G2") = 0 Then MsgBox("You should have a G1 or G2 in this Category !")
        If InStr(tstr, "G3") > 0 And InStr(tstr, "G1 ") = 0 And InStr(tstr, "G2") = 0 Then MsgBox("You should have a G1 or G2 in this Category !")
        If InStr(tstr, "G7") > 0 And InStr(tstr, "G11") > 0 Then MsgBox("You should NOT have a G10 or G11 in this Category !") : GoTo err1
        If InStr(tstr, "G7") > 0 And InStr(tstr, "G10") > 0 Then MsgBox("You should NOT have a G10 or G11 in this Category !") : GoTo err1
        If InStr(tstr, "G18") > 0 And InStr(tstr, "G1 ") > 0 Then MsgBox("You should NOT have a G1 or G2 in this Category !") : GoTo err1
        ' An information note only, shown every time G18 or G7 is present, including after a
        ' re-edit.
        If InStr(tstr, "G18") > 0 Or InStr(tstr, "G7") > 0 Then MsgBox("NOTE: G18 & G7 are used for extra GST Paid or Clamed and are GST amounts Only." + vbCr + "Put the same amount in the Total input box as the Tax box !")
        If InStr(tstr, "W2") > 0 And InStr(tstr, "W1") = 0 Then MsgBox("You should have a W1 in this Category With a W2 !")
        Return
err1:
        ' Clears only the box being left and puts focus back in it, so the user must re-enter that
        ' code.
        Beep() : sender.Text = "" : sender.Focus()
    End Sub

    Private Sub catlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles catlist.MouseClick
        ' A right-click opens the change routine, and a double-click runs the select routine; the
        ' sender is passed as 0 because neither uses it here.
        If e.Button = Windows.Forms.MouseButtons.Right Then changebut_Click(0, e)
    End Sub

    Private Sub catlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles catlist.MouseDoubleClick
        selectbut_Click(0, e)
    End Sub

    Private Sub catnamebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles catnamebox.KeyDown, perbox.KeyDown, gstbox4.KeyDown, gstbox3.KeyDown, gstbox2.KeyDown, gstbox1.KeyDown, defbankBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            ' Enter and Down go forward and Up goes back, through tab stops only and wrapping at
            ' the ends. SuppressKeyPress stops the key from reaching the text box.
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub catnamebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles catnamebox.Enter, perbox.Enter, gstbox4.Enter, gstbox3.Enter, gstbox2.Enter, gstbox1.Enter, defbankBox.Enter
        sender.SelectAll()
    End Sub

    Private Sub catsave()
        If Trim(catnamebox.Text) = "" Then
            ' A blank name is saved as "XXX" padded to 25 characters.
            CATREC0.catnam0 = "XXX" & Space(22)
        Else
            ' The first letter is upper-cased and the next 24 are lower-cased, so "OFFICE rent"
            ' becomes "Office rent".
            CATREC0.catnam0 = UCase(Mid(catnamebox.Text, 1, 1)) & LCase(Mid(catnamebox.Text, 2, 24))
        End If
        CATREC0.defBank0 = Trim(defbankBox.Text)
        ' A bank number outside 0 to 40 falls back to "1". Non-numeric text gives Val 0, so it is
        ' kept as typed.
        If Val(CATREC0.defBank0) < 0 Or Val(CATREC0.defBank0) > 40 Then CATREC0.defBank0 = "1"
        ' Zero-pads catnum to three digits, for example 7 becomes "007" and 150 stays "150".
        CATREC0.catrec0 = Strings.Right("000" & Trim(Str(catnum)), 3)
        CATREC0.catper0 = Trim(Str(Val(perbox.Text)))
        CATREC0.asktax0 = asktaxBox.SelectedIndex().ToString()
        CATREC0.askPersonal0 = askpersBox.SelectedIndex().ToString()

        ' If no option is checked, catgroup0 keeps whatever the last loaded record held.
        If dot1.Checked Then CATREC0.catgroup0 = "1"
        If dot2.Checked Then CATREC0.catgroup0 = "2"
        If dot3.Checked Then CATREC0.catgroup0 = "3"
        If dot4.Checked Then CATREC0.catgroup0 = "4"
        If dot5.Checked Then CATREC0.catgroup0 = "5"

        ' A trailing space is added to each code, matching the space-separated form used in the
        ' GST checks.
        CATREC0.Field10 = gstbox1.Text + " "
        CATREC0.Field20 = gstbox2.Text + " "
        CATREC0.Field30 = gstbox3.Text + " "
        CATREC0.Field40 = gstbox4.Text + " "
        saveone("catnames.fil", 150, catnum, 3, catln)
        ' The copy is written to the slot offset by catlisttype, so listindex and catlisttype must
        ' match the list showing when the row was selected.
        cat0(listindex + 1 + catlisttype) = CATREC0
    End Sub

    Private Sub catnamebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles catnamebox.MouseEnter, gstbox4.MouseEnter, gstbox3.MouseEnter, gstbox2.MouseEnter, gstbox1.MouseEnter, defbankBox.MouseEnter, wizPanel.MouseEnter, changePanel.MouseEnter, codePanel.MouseEnter

        ' The hovered control's Tag string is shown as help text.
        helpbox.Text = sender.tag
    End Sub

    Private Sub perbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles perbox.MouseEnter
        helpbox.Text = "Type in the percentage of Personal 1 to 100."
    End Sub

    ''' <summary>
    ''' These two hover handlers have no Handles clause, so they only run if wired elsewhere.
    ''' </summary>
    Private Sub GroupBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = "Select the group type for this Category."
    End Sub

    Private Sub GroupBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = "Type in the BAS codes 1 in each box."
    End Sub

    Private Sub catlist_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles catlist.ItemSelectionChanged
        listindex = e.ItemIndex
        ' Takes the category number from the row's first column text; catsave later saves under
        ' this number.
        catnum = Val(e.Item.Text)
        ' While CredNew is 1, only the selection is recorded and the summary label is left alone.
        If CredNew = 1 Then Exit Sub

        ' Builds a summary from cat0 indexed by catnum itself, unlike catsave, which stores at
        ' listindex plus offset.
        notelabel.Text = Str(catnum) + " = " + group0(Val(cat0(catnum).catgroup0)) + " / " + Trim(cat0(catnum).Field10) + " / " + Trim(cat0(catnum).Field20) + " / " + Trim(cat0(catnum).Field30) + " / " + Trim(cat0(catnum).Field40) + " / Personal:" + Trim(cat0(catnum).catper0) + "% / Bank " + Trim(cat0(catnum).defBank0)
    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tExitbut.Click, Button1.Click
        ' While the change panel is open, exit closes that panel instead of the form.
        If changePanel.Visible Then exitchbut_Click(0, e) : Exit Sub
        exitBut_Click(0, e)
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click, Button2.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub catform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape follows the same route as the exit buttons, so an open change panel is closed
        ' first.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else

        End If
    End Sub

    Private Sub perbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles perbox.Leave
        ' An out-of-range value keeps focus in the box and leaves the text as typed. Blank or
        ' non-numeric text passes as 0.
        If Val(perbox.Text) > 100 Or Val(perbox.Text) < 0 Then Beep() : perbox.Focus() : Exit Sub
        perbox.Text = Trim(perbox.Text)
        ' Any personal share above zero ticks basck5; zero leaves that box as it was.
        If Val(perbox.Text) > 0 Then basck5.Checked = True
    End Sub


    Private Sub exitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitBut.MouseEnter, selectbut.MouseEnter, changebut.MouseEnter, allincbut.MouseEnter, allexpbut.MouseEnter, allbut.MouseEnter, listincbut.MouseEnter, listexpbut.MouseEnter, chokprvbut.MouseEnter, chnextbut.MouseEnter, chokbut.MouseEnter, exitchbut.MouseEnter, Tminbut.MouseEnter, tExitbut.MouseEnter, Buildbut.MouseEnter, pntcodebut.MouseEnter, wizzck.MouseEnter, Button1.MouseEnter, Button2.MouseEnter, Button3.MouseEnter, helpBut.MouseEnter

        helpbox.Text = sender.tag
    End Sub

    Private Sub exitBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pntcodebut.MouseLeave, selectbut.Leave, selectbut.MouseLeave, changebut.MouseLeave, allincbut.Leave, allincbut.MouseLeave, allexpbut.Leave, allexpbut.MouseLeave, allbut.Leave, allbut.MouseLeave, exitBut.Leave, exitBut.MouseLeave, chokprvbut.MouseLeave, chnextbut.MouseLeave, chokbut.MouseLeave, exitchbut.MouseLeave, Buildbut.MouseLeave

    End Sub


    Private Sub pntcodebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pntcodebut.Click
        ' Sets viewtype to 10, sorts cat0 with ArraySort, then hides the form rather than closing
        ' it, so its state stays for later.
        viewtype = 10
        ArraySort(cat0, 0, 1, 150)
        Me.Hide()

    End Sub

    Private Sub changePanel_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles changePanel.VisibleChanged
        ' The wizard panel is only ever shown here and in wizzck_Click; neither handler hides it.
        If wizzck.Checked And changePanel.Visible Then wizPanel.Visible = True

    End Sub

    Private Sub wizzck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wizzck.Click
        If wizzck.Checked Then wizPanel.Visible = True
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click, helpBut.Click
        loadhelp("ledcat.htm")
    End Sub
End Class
