' Validates and navigates a category-editing form. When any of four code boxes loses focus, the
' entry is upper-cased, checked against the accepted code list, checked against the other boxes,
' and then all four boxes are tested together against combination rules that depend on the catnum
' field. Hard conflicts clear all four boxes and return focus; softer rules only show a message.
' The other handlers send list clicks to the change and select button handlers, and give the text
' boxes arrow-key movement and select-all on entry.
Namespace WindowsApplication1
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One Leave handler serves all four code boxes. Because sender is used late-bound, the same
    ''' code works for whichever box was left.
    ''' </summary>
    Private Sub gstbox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gstbox1.Leave, gstbox4.Leave, gstbox3.Leave, gstbox2.Leave
        ' Upper-casing comes first, so the validity check and the InStr rules below only ever
        ' compare upper-case codes.
        sender.text = UCase(sender.Text)
        ' When codecheckF returns 0 the entry is rejected: the box is emptied and focus stays on
        ' it, so the user must retype.
        If codecheckF(sender.text.ToString) = 0 Then
            MsgBox("The G-code you entered is no a valid g-code" & vbCr & "Valid codes are " & vbCr & "G1 G2 G3 G4 G7 G10 G11 G13 G14 G15 G18 G21 D7 W1 W2 W3 W4 W5 T1 T2 T7 F1 1C 1D 1E 1F")
            sender.Text = ""
            sender.focus()
            Exit Sub
        End If
        ' Blank entries skip the duplicate check, so leaving an empty box never clears it or
        ' beeps.
        If Trim(CStr(sender.Text)) <> "" Then
            ' Each block compares the left box with one other box. A match against a different box
            ' clears the new entry, so a code appears only once per category.
            If Trim(gstbox1.Text) = Trim(CStr(sender.Text)) And Not sender.name.ToString Is "gstbox1" Then
                sender.text = ""
                Beep()
            End If
            If Trim(gstbox2.Text) = Trim(CStr(sender.Text)) And Not sender.name.ToString Is "gstbox2" Then
                sender.text = ""
                Beep()
            End If
            If Trim(gstbox3.Text) = Trim(CStr(sender.Text)) And Not sender.name.ToString Is "gstbox3" Then
                sender.text = ""
                Beep()
            End If
            If Trim(gstbox4.Text) = Trim(CStr(sender.Text)) And Not sender.name.ToString Is "gstbox4" Then
                sender.text = ""
                Beep()
            End If
        End If

        ' Each box is followed by a space so a code can be matched with its trailing space. For
        ' boxes G1, G10, blank and blank, the string is "G1 G10   ".
        Dim codes As String = gstbox1.Text & " " & gstbox2.Text & " " & gstbox3.Text & " " & gstbox4.Text & " "

        ' Rules ending in GoTo nogo are hard conflicts. The first one hit stops all further
        ' checking and wipes every box.
        If InStr(codes, "G14") > 0 Then
            If InStr(codes, "G13") > 0 Then
                MsgBox("You can not have a G14 and a G13 in the same Category !")
                GoTo nogo
            End If
        End If
        If InStr(codes, "G4") > 0 Then
            If InStr(codes, "G3") > 0 Then
                MsgBox("You can not have a G4 and a G3 in the same Category !")
                GoTo nogo
            End If
        End If
        ' The trailing space keeps "G2 " from matching inside "G21".
        If InStr(codes, "G2 ") > 0 Then
            If InStr(codes, "G3") > 0 Or InStr(codes, "G4") > 0 Then
                MsgBox("You can not have a G4 and a G3 in the same Category !")
                GoTo nogo
            End If
        End If
        If InStr(codes, "G11") > 0 Then
            If InStr(codes, "W1") > 0 Then
                MsgBox("You can not have a W1 and a G11 in the same Category !")
                GoTo nogo
            End If
        End If
        If InStr(codes, "G10") > 0 Then
            If InStr(codes, "W1") > 0 Then
                MsgBox("You can not have a W1 and a G10 in the same Category !")
                GoTo nogo
            End If
        End If
        If InStr(codes, "G10") > 0 Then
            If InStr(codes, "G11") > 0 Then
                MsgBox("You can not have a G10 and a G11 in the same Category !")
                GoTo nogo
            End If
        End If
        ' G21, T7 and F1 are refused outright, whatever the category number.
        If InStr(codes, "G21") > 0 Then
            MsgBox("You should NOT have a G21, leave codes blank and use 'G21 GST Set amount' box on the small Gray window before the BAS form ! Group name should be TAXES")
            GoTo nogo
        End If
        If InStr(codes, "T7") > 0 Then
            MsgBox("You should NOT have a T7, leave codes blank and use 'T7 Set amount' box on the small Gray window before the BAS form ! Group name should be TAXES")
            GoTo nogo
        End If
        If InStr(codes, "F1") > 0 Then
            MsgBox("You should NOT have a F1, leave codes blank and use 'F1 FBT' box on the small Gray window before the BAS form ! Group name should be TAXES")
            GoTo nogo
        End If
        ' catnum splits the rules. Numbers up to 100 refuse 1C, 1E, G1, G2, G3 and G4. Numbers
        ' above 100 refuse 1D, 1F, G10, G11, G13, G14, G15, W1 and W2.
        If InStr(codes, "1C") > 0 And catnum < 101 Then
            MsgBox("You should NOT have a 1C in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "1E") > 0 And catnum < 101 Then
            MsgBox("You should NOT have a 1E in this Category !")
            GoTo nogo
        End If
        ' Searching for "G1 " with its space avoids false hits on G10, G11, G13, G14, G15 and G18.
        If InStr(codes, "G1 ") > 0 And catnum < 101 Then
            MsgBox("You should NOT have a G1 in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "G3") > 0 And catnum < 101 Then
            MsgBox("You should NOT have a G3 in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "G4") > 0 And catnum < 101 Then
            MsgBox("You should NOT have a G4 in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "G2 ") > 0 And catnum < 101 Then
            MsgBox("You should NOT have a G2 in this Category !")
            GoTo nogo
        End If
        ' This rule and the G7 rule below only warn; there is no jump, so the codes stay as
        ' entered.
        If InStr(codes, "G18") > 0 And catnum < 101 Then
            MsgBox("You should use G18 only if ajustment is claimed, use G7 if ajustment is payable !")
        End If
        If InStr(codes, "1D") > 0 And catnum > 100 Then
            MsgBox("You should NOT have a 1D in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "1F") > 0 And catnum > 100 Then
            MsgBox("You should NOT have a 1F in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "G7") > 0 And catnum > 100 Then
            MsgBox("You should use G7 if ajustment is payable , use G18 if ajustment is claimed !")
        End If
        If InStr(codes, "G11") > 0 And catnum > 100 Then
            MsgBox("You should NOT have a G11 in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "G10") > 0 And catnum > 100 Then
            MsgBox("You should NOT have a G10 in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "G14") > 0 And catnum > 100 Then
            MsgBox("You should NOT have a G14 in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "G13") > 0 And catnum > 100 Then
            MsgBox("You should NOT have a G13 in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "G15") > 0 And catnum > 100 Then
            MsgBox("You should NOT have a G15 in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "W1") > 0 And catnum > 100 Then
            MsgBox("You should NOT have a W1 in this Category !")
            GoTo nogo
        End If
        If InStr(codes, "W2") > 0 And catnum > 100 Then
            MsgBox("You should NOT have a W2 in this Category !")
            GoTo nogo
        End If
        ' These companion rules warn when a code is present without its expected partner, and
        ' clear nothing. Example: G14 alone gives "G14    "; neither G11 nor G10 is found, so the
        ' message shows and the entry stands.
        If InStr(codes, "G14") > 0 And InStr(codes, "G11") = 0 And InStr(codes, "G10") = 0 Then
            MsgBox("You should have a G11 or G10 in this Category !")
        End If
        If InStr(codes, "G13") > 0 And InStr(codes, "G11") = 0 And InStr(codes, "G10") = 0 Then
            MsgBox("You should have a G11 or G10 in this Category !")
        End If
        If InStr(codes, "G15") > 0 And InStr(codes, "G11") = 0 And InStr(codes, "G10") = 0 Then
            MsgBox("You should have a G11 or G10 in this Category !")
        End If
        If InStr(codes, "G4") > 0 And InStr(codes, "G1 ") = 0 And InStr(codes, "G2") = 0 Then
            MsgBox("You should have a G1 or G2 in this Category !")
        End If
        ' With G1 and G2 entered, codes is "G1 G2   ". Both "G2 " and "G1 " are found, so no
        ' warning shows.
        If InStr(codes, "G2 ") > 0 And InStr(codes, "G1 ") = 0 Then
            MsgBox("You should have a G1 in this Category !")
        End If
        If InStr(codes, "G3") > 0 And InStr(codes, "G1 ") = 0 Then
            MsgBox("You should have a G1 in this Category !")
        End If
        ' "GST" is searched as plain text in the combined string, so it is found whenever any box
        ' holds those letters.
        If InStr(codes, "GST") > 0 Then
            If InStr(codes, "G18") = 0 And InStr(codes, "G7") = 0 Then
                MsgBox("Code with 'GST' must have a G18 or G7 with this Category !")
            End If
        End If
        ' A GST entry next to any of the listed codes is a hard conflict.
        If InStr(codes, "GST") > 0 Then
            If InStr(codes, "G11") > 0 Or InStr(codes, "G10") > 0 Or InStr(codes, "G1 ") > 0 Or InStr(codes, "G3") > 0 Or InStr(codes, "G4") > 0 Or InStr(codes, "G13") > 0 Or InStr(codes, "G14") > 0 Or InStr(codes, "G15") > 0 Then
                MsgBox("You should NOT have a G10 G11 G1 G3 G4 G14 G13 G15 in this Category with a 'GST' G-code !")
                GoTo nogo
            End If
        End If
        ' G7 and G18 exclude each other and the other listed codes, and both cases are hard
        ' conflicts.
        If InStr(codes, "G7") > 0 Then
            If InStr(codes, "G11") > 0 Or InStr(codes, "G10") > 0 Or InStr(codes, "G1 ") > 0 Or InStr(codes, "G3") > 0 Or InStr(codes, "G4") > 0 Or InStr(codes, "G13") > 0 Or InStr(codes, "G14") > 0 Or InStr(codes, "G18") > 0 Or InStr(codes, "G15") > 0 Then
                MsgBox("You should NOT have a G10 G11 G1 G3 G4 G14 G13 G18 G15 in this Category with a G7 !")
                GoTo nogo
            End If
        End If
        If InStr(codes, "G18") > 0 Then
            If InStr(codes, "G11") > 0 Or InStr(codes, "G10") > 0 Or InStr(codes, "G1 ") > 0 Or InStr(codes, "G3") > 0 Or InStr(codes, "G4") > 0 Or InStr(codes, "G13") > 0 Or InStr(codes, "G14") > 0 Or InStr(codes, "G7") > 0 Or InStr(codes, "G15") > 0 Then
                MsgBox("You should NOT have a G10 G11 G1 G3 G4 G14 G13 G7 G15 in this Category with a G18!")
                GoTo nogo
            End If
        End If
        ' Reaching this point means no hard conflict was hit, so this reminder shows for any
        ' accepted set that holds G18 or G7.
        If InStr(codes, "G18") > 0 Or InStr(codes, "G7") > 0 Then
            MsgBox("NOTE: G18 & G7 are used for Adjustments to Paid or Clamed, and are Full amounts Only." & Chr(13) & "Add G-Code 'GST'as well if amounts are pure GST!  Note: Total and Tax amounts must be the same amount! ")
        End If
        If InStr(codes, "W2") > 0 And InStr(codes, "W1") = 0 Then
            MsgBox("You should have a W1 in this Category With a W2 !")
        End If
        ' On the success path the boxes keep what was entered; only the nogo label below resets
        ' them.
        Exit Sub
' Shared reset for hard conflicts: all four boxes are cleared, not just the one that was left, and
' focus returns to the box that triggered the check.
nogo:
        Beep()
        gstbox1.Text = ""
        gstbox2.Text = ""
        gstbox3.Text = ""
        gstbox4.Text = ""
        sender.Focus()
        Exit Sub
    End Sub
    ''' <summary>
    ''' A right-click on the list runs the change button's handler, passing 0 as the sender and the
    ''' mouse arguments as the event args.
    ''' </summary>
    Private Sub catlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles catlist.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            changebut_Click(0, e)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' A double-click runs the select button's handler in the same way.
    ''' </summary>
    Private Sub catlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles catlist.MouseDoubleClick
        selectbut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Return or Down moves forward through the tab order and Up moves back, wrapping at the ends.
    ''' Suppressing the key stops it from reaching the box.
    ''' </summary>
    Private Sub catnamebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles perbox.KeyDown, catnamebox.KeyDown, gstbox1.KeyDown, gstbox4.KeyDown, gstbox3.KeyDown, gstbox2.KeyDown
        If e.KeyData = (Keys.Return) Or e.KeyData = (Keys.Down) Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = (Keys.Up) Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Selecting all the text on entry lets typing replace the current value.
    ''' </summary>
    Private Sub catnamebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles perbox.Enter, catnamebox.Enter, gstbox1.Enter, gstbox4.Enter, gstbox3.Enter, gstbox2.Enter
        sender.SelectAll()
    End Sub

End Class
End Namespace
