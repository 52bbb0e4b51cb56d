' Validates the tax codes typed into four code boxes on the category form, and wires list and
' keyboard shortcuts for that form. When any code box loses focus, the leave handler checks the
' box's own code, then joins all four boxes and tests the combination against catnum. A failed
' rule clears all four boxes. Warnings only show a message and keep the codes. Enter, Down and Up
' step between the edit fields, and entering a field selects its text.
Namespace Ledger
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all four code boxes, so sender is late-bound and every rule below runs
    ''' again whenever any one of the boxes is left.
    ''' </summary>
    Private Sub gstbox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gstbox1.Leave, gstbox2.Leave, gstbox3.Leave, gstbox4.Leave
        Dim gcode As String
        ' Upper-casing the box first means each later InStr test, which is case-sensitive, sees
        ' codes in one form whatever the user typed.
        sender.text = UCase(sender.Text)
        ' A zero result from codecheckF rejects the single code before any combination rule runs;
        ' only the box just left is cleared, and focus goes back to it.
        If codecheckF(sender.text.ToString) = 0 Then
            MsgBox("The G-code you entered is no a valid g-code" & Chr(13) & "Valid codes are " & Chr(13) & "G1 G2 G3 G4 G7 G10 G11 G13 G14 G15 G18 G21 D7 W1 W2 W3 W4 W5 T1 T2 T7 F1 1C 1D 1E 1F")
            sender.Text = ""
            sender.Focus()
            Exit Sub
        End If
        ' A code already present in another box is blanked here with a beep, so each code should
        ' appear at most once before the combination is built.
        If Trim(sender.Text) <> "" Then
            If Trim(gstbox1.Text) = Trim(sender.Text) And Not sender.name.ToString Is "gstbox1" Then sender.text = "" : Beep()
            If Trim(gstbox2.Text) = Trim(sender.Text) And Not sender.name.ToString Is "gstbox2" Then sender.text = "" : Beep()
            If Trim(gstbox3.Text) = Trim(sender.Text) And Not sender.name.ToString Is "gstbox3" Then sender.text = "" : Beep()
            If Trim(gstbox4.Text) = Trim(sender.Text) And Not sender.name.ToString Is "gstbox4" Then sender.text = "" : Beep()
        End If

        ' Every box is followed by a space so that a trailing space can mark a code's end: with
        ' boxes G1 and G10 the text is "G1 G10  " and "G1 " is found, while G10 alone gives "G10
        ' " where "G1 " is not found.
        gcode = gstbox1.Text & " " & gstbox2.Text & " " & gstbox3.Text & " " & gstbox4.Text & " "
        ' Lines of the form If … Then If … Then MsgBox … : GoTo jump only when both tests hold, so
        ' pairs that exclude each other reject the whole set.
        If InStr(gcode, "G14") > 0 Then If InStr(gcode, "G13") > 0 Then MsgBox("You can not have a G14 and a G13 in the same Category !") : GoTo errsameline
        If InStr(gcode, "G4") > 0 Then If InStr(gcode, "G3") > 0 Then MsgBox("You can not have a G4 and a G3 in the same Category !") : GoTo errsameline
        If InStr(gcode, "G2 ") > 0 Then If InStr(gcode, "G3") > 0 Or InStr(gcode, "G4") > 0 Then MsgBox("You can not have a G4 and a G3 in the same Category !") : GoTo errsameline
        If InStr(gcode, "G11") > 0 Then If InStr(gcode, "W1") > 0 Then MsgBox("You can not have a W1 and a G11 in the same Category !") : GoTo errsameline
        If InStr(gcode, "G10") > 0 Then If InStr(gcode, "W1") > 0 Then MsgBox("You can not have a W1 and a G10 in the same Category !") : GoTo errsameline
        If InStr(gcode, "G10") > 0 Then If InStr(gcode, "G11") > 0 Then MsgBox("You can not have a G10 and a G11 in the same Category !") : GoTo errsameline
        ' G21, T7 and F1 are always rejected here. After this line, a later bare "G2" test cannot
        ' be matched by a G21.
        If InStr(gcode, "G21") > 0 Then MsgBox("You should NOT have a G21, leave codes blank and use 'G21 GST Set amount' box on the small Gray window before the BAS form ! Group name should be TAXES") : GoTo errsameline
        If InStr(gcode, "T7") > 0 Then MsgBox("You should NOT have a T7, leave codes blank and use 'T7 Set amount' box on the small Gray window before the BAS form ! Group name should be TAXES") : GoTo errsameline
        If InStr(gcode, "F1") > 0 Then MsgBox("You should NOT have a F1, leave codes blank and use 'F1 FBT' box on the small Gray window before the BAS form ! Group name should be TAXES") : GoTo errsameline
        ' catnum splits the rules: values up to 100 forbid the codes below, and values above 100
        ' forbid a different set.
        If InStr(gcode, "1C") > 0 And catnum < 101 Then MsgBox("You should NOT have a 1C in this Category !") : GoTo errsameline
        If InStr(gcode, "1E") > 0 And catnum < 101 Then MsgBox("You should NOT have a 1E in this Category !") : GoTo errsameline
        If InStr(gcode, "G1 ") > 0 And catnum < 101 Then MsgBox("You should NOT have a G1 in this Category !") : GoTo errsameline
        If InStr(gcode, "G3") > 0 And catnum < 101 Then MsgBox("You should NOT have a G3 in this Category !") : GoTo errsameline
        If InStr(gcode, "G4") > 0 And catnum < 101 Then MsgBox("You should NOT have a G4 in this Category !") : GoTo errsameline
        If InStr(gcode, "G2 ") > 0 And catnum < 101 Then MsgBox("You should NOT have a G2 in this Category !") : GoTo errsameline
        ' This and the other messages without GoTo are warnings only; the codes stay and checking
        ' continues, so one leave can show several messages.
        If InStr(gcode, "G18") > 0 And catnum < 101 Then MsgBox("You should use G18 only if ajustment is claimed, use G7 if ajustment is payable !")

        If InStr(gcode, "1D") > 0 And catnum > 100 Then MsgBox("You should NOT have a 1D in this Category !") : GoTo errsameline
        If InStr(gcode, "1F") > 0 And catnum > 100 Then MsgBox("You should NOT have a 1F in this Category !") : GoTo errsameline
        If InStr(gcode, "G7") > 0 And catnum > 100 Then MsgBox("You should use G7 if ajustment is payable , use G18 if ajustment is claimed !")
        If InStr(gcode, "G11") > 0 And catnum > 100 Then MsgBox("You should NOT have a G11 in this Category !") : GoTo errsameline
        If InStr(gcode, "G10") > 0 And catnum > 100 Then MsgBox("You should NOT have a G10 in this Category !") : GoTo errsameline
        If InStr(gcode, "G14") > 0 And catnum > 100 Then MsgBox("You should NOT have a G14 in this Category !") : GoTo errsameline
        If InStr(gcode, "G13") > 0 And catnum > 100 Then MsgBox("You should NOT have a G13 in this Category !") : GoTo errsameline

        If InStr(gcode, "G15") > 0 And catnum > 100 Then MsgBox("You should NOT have a G15 in this Category !") : GoTo errsameline

        If InStr(gcode, "W1") > 0 And catnum > 100 Then MsgBox("You should NOT have a W1 in this Category !") : GoTo errsameline
        If InStr(gcode, "W2") > 0 And catnum > 100 Then MsgBox("You should NOT have a W2 in this Category !") : GoTo errsameline
        ' These dependency checks only warn. For example, G14 alone gives a message asking for G11
        ' or G10, but nothing is cleared.
        If InStr(gcode, "G14") > 0 And InStr(gcode, "G11") = 0 And InStr(gcode, "G10") = 0 Then MsgBox("You should have a G11 or G10 in this Category !")
        If InStr(gcode, "G13") > 0 And InStr(gcode, "G11") = 0 And InStr(gcode, "G10") = 0 Then MsgBox("You should have a G11 or G10 in this Category !")
        If InStr(gcode, "G15") > 0 And InStr(gcode, "G11") = 0 And InStr(gcode, "G10") = 0 Then MsgBox("You should have a G11 or G10 in this Category !")
        If InStr(gcode, "G4") > 0 And InStr(gcode, "G1 ") = 0 And InStr(gcode, "G2") = 0 Then MsgBox("You should have a G1 or G2 in this Category !")
        If InStr(gcode, "G2 ") > 0 And InStr(gcode, "G1 ") = 0 Then MsgBox("You should have a G1 in this Category !")
        If InStr(gcode, "G3") > 0 And InStr(gcode, "G1 ") = 0 Then MsgBox("You should have a G1 in this Category !")
        If InStr(gcode, "GST") > 0 Then If InStr(gcode, "G18") = 0 And InStr(gcode, "G7") = 0 Then MsgBox("Code with 'GST' must have a G18 or G7 with this Category !")
        ' A "GST" entry, G7 or G18 each excludes most other G-codes. These exclusions reject the
        ' whole set, unlike the warning just above them.
        If InStr(gcode, "GST") > 0 Then If InStr(gcode, "G11") > 0 Or InStr(gcode, "G10") > 0 Or InStr(gcode, "G1 ") > 0 Or InStr(gcode, "G3") > 0 Or InStr(gcode, "G4") > 0 Or InStr(gcode, "G13") > 0 Or InStr(gcode, "G14") > 0 Or InStr(gcode, "G15") > 0 Then _
           MsgBox("You should NOT have a G10 G11 G1 G3 G4 G14 G13 G15 in this Category with a 'GST' G-code !") : GoTo errsameline
        If InStr(gcode, "G7") > 0 Then If InStr(gcode, "G11") > 0 Or InStr(gcode, "G10") > 0 Or InStr(gcode, "G1 ") > 0 Or InStr(gcode, "G3") > 0 Or InStr(gcode, "G4") > 0 Or InStr(gcode, "G13") > 0 Or InStr(gcode, "G14") > 0 Or InStr(gcode, "G18") > 0 Or InStr(gcode, "G15") > 0 _
           Then MsgBox("You should NOT have a G10 G11 G1 G3 G4 G14 G13 G18 G15 in this Category with a G7 !") : GoTo errsameline
        If InStr(gcode, "G18") > 0 Then If InStr(gcode, "G11") > 0 Or InStr(gcode, "G10") > 0 Or InStr(gcode, "G1 ") > 0 Or InStr(gcode, "G3") > 0 Or InStr(gcode, "G4") > 0 Or InStr(gcode, "G13") > 0 Or InStr(gcode, "G14") > 0 Or InStr(gcode, "G7") > 0 Or InStr(gcode, "G15") > 0 _
            Then MsgBox("You should NOT have a G10 G11 G1 G3 G4 G14 G13 G7 G15 in this Category with a G18!") : GoTo errsameline
        ' This note shows whenever G18 or G7 survives the exclusions above, even when the set is
        ' otherwise valid.
        If InStr(gcode, "G18") > 0 Or InStr(gcode, "G7") > 0 Then MsgBox("NOTE: G18 & G7 are used for Adjustments to Paid or Clamed, and are Full amounts Only." & Chr(13) & "Add G-Code 'GST'as well if amounts are pure GST!  Note: Total and Tax amounts must be the same amount! ")
        If InStr(gcode, "W2") > 0 And InStr(gcode, "W1") = 0 Then MsgBox("You should have a W1 in this Category With a W2 !")
        ' Reaching this exit means no rejecting rule fired, so all four boxes keep their codes.
        Exit Sub
' Every rejecting rule ends here. All four boxes are emptied, not just the one left, so the user
' re-enters the whole combination from the box that was being edited.
errsameline:
        Beep()
        gstbox1.Text = "" : gstbox2.Text = "" : gstbox3.Text = "" : gstbox4.Text = ""
        sender.Focus()

    End Sub

    Private Sub catlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles catlist.MouseClick
        ' A right-click on the list runs the change button's handler with 0 as its sender, so that
        ' handler must not rely on sender being a control.
        If e.Button = Windows.Forms.MouseButtons.Right Then changebut_Click(0, e)
    End Sub

    Private Sub catlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles catlist.MouseDoubleClick
        ' A double-click on the list runs the select button's handler in the same way, again with
        ' 0 as the sender.
        selectbut_Click(0, e)
    End Sub

    Private Sub catnamebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles catnamebox.KeyDown, perbox.KeyDown, gstbox4.KeyDown, gstbox3.KeyDown, gstbox2.KeyDown, gstbox1.KeyDown, defbankBox.KeyDown
        ' Enter or Down moves forward through tab stops, wrapping past the last one.
        ' SuppressKeyPress stops the key from also reaching the box, so Enter does not beep.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        ' Up moves to the previous tab stop with the same wrapping and suppression.
        If e.KeyData = Keys.Up Then SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    Private Sub catnamebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles catnamebox.Enter, perbox.Enter, gstbox4.Enter, gstbox3.Enter, gstbox2.Enter, gstbox1.Enter, defbankBox.Enter
        ' Selecting all text on entry means typing replaces the old value instead of appending to
        ' it; sender is late-bound, so each control listed here must support SelectAll.
        sender.SelectAll()
    End Sub

End Class
End Namespace
