' Handles a customer-picking form: it builds a searchable text for each customer from the ticked
' field checkboxes, commits the focused customer to pointForm before hiding, and drives an
' on-screen keyboard. The find box, the letter box and the list each reassign Eboxtext when
' entered, so the keyboard buttons edit whichever of those was entered last. When the list has
' focus, keys go to hiddenTextBox, whose TextChanged handler runs an incremental search over the
' 1-based custtemparay0 (entries 1 to custtempendi) and focuses the first match. Enter, Escape and
' F1 route to the same click handlers that the buttons use.
Option Explicit On

Imports C1.Win.C1Spell
Imports System.IO
Imports System.Runtime.InteropServices
Imports RareFind

Namespace Point
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Joins the ticked fields of findaray0(I) with no separators into the text a find is matched
    ''' against; with nothing ticked the result is an empty string. Address, city and postcode each
    ''' add two fields, and ticking otherCk or noteCk also makes this method load extra records per
    ''' customer, so those ticks cost file reads on every call.
    ''' </summary>
    Function GetDataStringf(ByVal I As Integer) As String
        GetDataStringf = ""
        If FirstCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).first0
        If NameCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).name0
        If AddCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).add0
        If AddCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).Dadd0
        If cityCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).city0
        If cityCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).Dcity0
        ' Each postcode is padded with 50 spaces and cut to the length of FindText: with a
        ' 4-character FindText, "ABCDEFG" contributes "ABCD", and an empty FindText adds nothing.
        If PostCk.Checked Then GetDataStringf = GetDataStringf & Mid(findaray0(I).post0 + Space(50), 1, Len(FindText))
        If PostCk.Checked Then GetDataStringf = GetDataStringf & Mid(findaray0(I).Dpost0 + Space(50), 1, Len(FindText))
        If PhCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).ph0
        If ContactCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).contact0
        ' The second spare field is right-trimmed so its trailing padding does not lengthen the
        ' string.
        If SpareCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).spare10 & RTrim(findaray0(I).spare20)
        If CodeCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).code0
        If MobCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).MOB0
        If EmailCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).email0

        If otherCk.Checked Then
            ' ReDim without Preserve gives five cleared slots (0 to 4) for the loop below, so
            ' values from the previously scanned customer are dropped before the load.
            ReDim contactaray0.cLine0(4)
            ' The customer number text goes through Val, which turns blank or non-numeric text
            ' into 0; the loop then reads contactaray0.cLine0 after this call, so the ReDim must
            ' come first.
            loadone("ANamecont.bw1", 0, Val(findaray0(I).custnum0), 13, 750)
            For counter = 0 To 4
                ' Unlike the main fields, each contact value is trimmed and followed by a space,
                ' so words from different contacts stay apart.
                If PhCk.Checked Then GetDataStringf = GetDataStringf & Trim(contactaray0.cLine0(counter).cph0) & " " & Trim(contactaray0.cLine0(counter).cfax0) & " "
                If ContactCk.Checked Then GetDataStringf = GetDataStringf & Trim(contactaray0.cLine0(counter).contactname0) & " "
                If MobCk.Checked Then GetDataStringf = GetDataStringf & Trim(contactaray0.cLine0(counter).cMOB0) & " "
                If EmailCk.Checked Then GetDataStringf = GetDataStringf & Trim(contactaray0.cLine0(counter).cemail0) & " "
            Next
        End If

        If noteCk.Checked Then
            ' Notes follow the same pattern: load by customer number, then append
            ' notes0.TextNotes0 trimmed with a trailing space.
            loadone("ANameNote.bw1", 0, Val(findaray0(I).custnum0), 12, 2000)
            GetDataStringf = GetDataStringf & Trim(notes0.TextNotes0) & " "
        End If

    End Function

    ''' <summary>
    ''' Enter runs the find like the OK button, Down jumps to findLetBox and Up moves back one tab
    ''' stop (with wrap); SuppressKeyPress keeps the key from also reaching the text box.
    ''' </summary>
    Private Sub findTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findTextBox.KeyDown
        If e.KeyData = Keys.Enter Then
            findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            findLetBox.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Same keys as the find box, except Down moves forward one tab stop instead of to a fixed
    ''' control.
    ''' </summary>
    Private Sub findLetBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findLetBox.KeyDown

        If e.KeyData = Keys.Enter Then
            findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub

    ''' <summary>
    ''' Escape closes the find panel when it is showing and otherwise leaves the form; F1 opens
    ''' help. These keys reach this handler from child controls only when the form's KeyPreview is
    ''' on.
    ''' </summary>
    Private Sub custForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyData = Keys.Escape Then
            If findPanel.Visible Then
                FindExitBut_Click(0, e)
                e.SuppressKeyPress = True
            Else
                texitbut_Click(0, e)
                e.SuppressKeyPress = True
            End If
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If

    End Sub

    ''' <summary>
    ''' Commits the focused customer: checks the list state, maps the row to a record number, then
    ''' either sets defaults for record 1 or loads the record and fills pointForm's credit and
    ''' balance boxes. Only a full pass reaches Me.Hide; every earlier exit leaves the form open so
    ''' the user can choose again.
    ''' </summary>
    Private Sub Selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Selectbut.Click

        ' FocusedItem is tested here because the following lines read its Index and Selected.
        If custlist.Items.Count < 1 OrElse custlist.FocusedItem Is Nothing Then
            Beep() : Exit Sub
        End If

        ' Timer1 is stopped before the checks, so it stays off even when a check below exits.
        Timer1.Enabled = False
        custlistindex = custlist.FocusedItem.Index
        ' A focused but unselected row means focus and highlight disagree, so the user must click
        ' again instead of committing a row they may not be looking at.
        If Not custlist.FocusedItem.Selected Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        ' Even when focus and highlight agree, a multi-row selection is refused.
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' List rows are 0-based but custtemparay0 is 1-based, so row 0 maps to entry 1; Val turns
        ' its custnum0 text into the record number.
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        ' A number of 0 from blank or non-numeric text is treated as record 1 and takes the branch
        ' below.
        If custrecnum = 0 Then custrecnum = 1

        ' Record 1 is copied from custaray0(1) with no file load; the balance boxes are blanked in
        ' beige, credit shows 0, and stopcredit and creditBal are zeroed.
        If custrecnum = 1 Then
            custrec0 = custaray0(1)
            pointForm.oduebox.BackColor = RGB(230, 213, 183)
            pointForm.duebox.BackColor = RGB(230, 213, 183)
            pointForm.totbox.BackColor = RGB(230, 213, 183)
            pointForm.CreditBox.BackColor = RGB(230, 213, 183)
            pointForm.bookBox.Text = Trim(ivCompSetup0.ivprelist0)
            pointForm.duebox.Text = " "
            pointForm.oduebox.Text = " "
            pointForm.totbox.Text = " "
            ReDim contactaray0.cLine0(4)
            pointForm.CreditBox.Text = "0"
            stopcredit = 0
            creditBal = 0
        Else

            ' Other records are read by loadone, and the deActive0 check right after reads
            ' custrec0, so this call must stay ahead of it.
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)

            ' This exit happens before any pointForm box is touched in this branch, so the screen
            ' still shows the earlier customer.
            If custrec0.deActive0 = "1" Then
                MsgBox("Deactivated Accounts can not be Selected to do a Sale!" & Chr(13) & "You must Activate the Account first! ", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "Please Note:")
                Exit Sub
            End If

            ' Format "c" shows the credit limit as currency in the current culture; a blank limit
            ' shows as zero.
            pointForm.CreditBox.Text = Format(Val(custrec0.CredLimit0), "c")
            ReDim contactaray0.cLine0(4)
            loadone("ANamecont.bw1", 0, custrecnum, 13, 750)

            ' Runs only for loaded records that passed the deactivation check, so record 1 and
            ' deactivated accounts are not passed to it.
            RecentListAadd()

            stopcredit = 0
            creditBal = 0

            ' InStr is 1-based and gives 0 when "@" is absent, so the button turns green only when
            ' "@" appears after the first character; "@x" and an empty address both leave it
            ' Transparent.
            If InStr(custrec0.email0, "@") > 1 Then pointForm.emailBut.BackColor = Color.LawnGreen Else pointForm.emailBut.BackColor = Color.Transparent

            ' Balances are fetched when the setup flag is "0" or the credit limit is above 0;
            ' otherwise the boxes read Disabled. Plain Or evaluates both sides.
            If posCompSetup0.dontShowOutStanding0 = "0" Or Val(custrec0.CredLimit0) > 0 Then
                pointForm.duebox.BackColor = Color.Lime
                pointForm.oduebox.BackColor = Color.Lime
                pointForm.totbox.BackColor = Color.Lime
                pointForm.duebox.Text = "Loading"
                pointForm.oduebox.Text = "Loading"
                pointForm.totbox.Text = "Loading"

                ' OrElse keeps Asc from running on an empty string, where it would throw. A blank
                ' list prefix, or one starting with a null character, falls back to ivprefix0, and
                ' if that is blank too both become "A", so ivprelist0 is never blank when
                ' callworker2 runs.
                If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then ivCompSetup0.ivprelist0 = ivCompSetup0.ivprefix0

                If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then
                    ivCompSetup0.ivprelist0 = "A"
                    ivCompSetup0.ivprefix0 = "A"
                End If

                Me.Cursor = Cursors.Hand
                pointForm.callworker2()
                Me.Cursor = Cursors.Default
            Else
                ' Same beige as the record-1 branch, but the boxes read Disabled instead of being
                ' blank.
                pointForm.oduebox.BackColor = RGB(230, 213, 183)
                pointForm.duebox.BackColor = RGB(230, 213, 183)
                pointForm.totbox.BackColor = RGB(230, 213, 183)
                pointForm.bookBox.Text = Trim(ivCompSetup0.ivprelist0)
                pointForm.duebox.Text = "Disabled"
                pointForm.oduebox.Text = "Disabled"
                pointForm.totbox.Text = "Disabled"
                stopcredit = 0
                creditBal = 0
            End If

        End If

        ' Reached only after a customer is accepted.
        Me.Hide()
    End Sub

    Private Sub custlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custlist.Click
        On Error Resume Next
        Dim I As Integer
        I = custlist.FocusedItem.Index
        custlist.FocusedItem.Selected = True
        ' I + 1 maps the 0-based row to the 1-based custtemparay0, as in Selectbut_Click.
        custrecnum = Val(custtemparay0(I + 1).custnum0)
    End Sub

    Private Sub FirstCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstCk.Enter, FirstCk.MouseEnter, otherCk.Enter, otherCk.MouseEnter,
                                                                                            EmailCk.Enter, EmailCk.MouseEnter, MobCk.Enter, MobCk.MouseEnter,
                                                                                            CodeCk.Enter, CodeCk.MouseEnter, SpareCk.Enter, SpareCk.MouseEnter,
                                                                                            ContactCk.Enter, ContactCk.MouseEnter, NameCk.Enter, NameCk.MouseEnter,
                                                                                            PhCk.Enter, PhCk.MouseEnter, noteCk.Enter, noteCk.MouseEnter,
                                                                                            PostCk.Enter, PostCk.MouseEnter, cityCk.Enter, cityCk.MouseEnter,
                                                                                            AddCk.Enter, AddCk.MouseEnter
        ' sender.tag is resolved at run time, so each listed checkbox shows its own Tag text in
        ' helpbox when hovered or focused.
        helpbox.Text = sender.tag
    End Sub

    Private Sub PhBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseClick, mobbox.MouseClick,
                                                                                                    FaxBox.MouseClick
        ' Copies the clicked number, trimmed and with one trailing space, to the clipboard,
        ' replacing what was there.
        Clipboard.Clear()
        Clipboard.SetText(Trim(sender.text.ToString) & " ")
    End Sub

    Private Sub PhBox_MouseEnter(sender As Object, e As EventArgs) Handles PhBox.MouseEnter, mobbox.MouseEnter,
                                                                                                    FaxBox.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Double-clicking a row runs the same checks as the Select button; the string passed as sender
    ''' is not read there.
    ''' </summary>
    Private Sub custlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDoubleClick
        Selectbut_Click(" ", e)
    End Sub

    Private Sub PhBox_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PhBox.MouseDoubleClick,
                                                                mobbox.MouseDoubleClick, FaxBox.MouseDoubleClick
        ' The port and baud settings are trimmed, but the box text is passed as it stands.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    ''' <summary>
    ''' Inserts the pressed key's caption into Eboxtext at the caret. Any selection is deleted
    ''' first, so a key press replaces it. W is read before the delete, and deletion starts at that
    ''' same position, so it stays the insert point.
    ''' </summary>
    Private Sub keysNorm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles key16.MouseDown, key17.MouseDown,
                                                        key18.MouseDown, key20.MouseDown, key19.MouseDown, key2.MouseDown,
                                                         key22.MouseDown, key24.MouseDown, key26.MouseDown, key21.MouseDown,
                                                         key25.MouseDown, key23.MouseDown, key6.MouseDown, key4.MouseDown,
                                                       key5.MouseDown, key3.MouseDown, key7.MouseDown, key8.MouseDown, key9.MouseDown,
                                                   key1.MouseDown, key10.MouseDown, key11.MouseDown, key12.MouseDown, key13.MouseDown, key14.MouseDown, key15.MouseDown,
                                                                      Nkey0.MouseDown, Nkey1.MouseDown, Nkey2.MouseDown, Nkey3.MouseDown, Nkey4.MouseDown, Nkey5.MouseDown, Nkey6.MouseDown, Nkey7.MouseDown, Nkey8.MouseDown, Nkey9.MouseDown,
                                                                       Label23.MouseDown, Label54.MouseDown, Label56.MouseDown, Label57.MouseDown, Label62.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow

        Dim W As Integer
        W = Eboxtext.SelectionStart
        If Eboxtext.SelectedText.Length > 0 Then Eboxtext.Text = Eboxtext.Text.Remove(Eboxtext.SelectionStart, Eboxtext.SelectedText.Length)

        'code-to handle the typed text
        pkey = sender.text.ToString
        ' pkey keeps the last key's text for hiddenTextBox_TextChanged, which puts it back into
        ' hiddenTextBox when a search fails.
        Eboxtext.Text = edittext(Eboxtext.Text, sender.text.ToString, W, Eboxtext.Text.Length)

        ' Focus returns to Eboxtext and the caret is set to the saved W; this handler does not
        ' advance it past the inserted text.
        Eboxtext.Select() : Eboxtext.SelectionStart = W

    End Sub

    ''' <summary>
    ''' Toggles the 26 letter keys' case using key1's caption as the state: "A" means upper, so all
    ''' go lower; anything else makes all upper. Digit keys and the labels are untouched.
    ''' </summary>
    Private Sub capskey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles capskey.MouseDown
        capskey.BackColor = Color.LightGoldenrodYellow

        If key1.Text = "A" Then
            key1.Text = LCase(key1.Text)
            key2.Text = LCase(key2.Text)
            key3.Text = LCase(key3.Text)
            key4.Text = LCase(key4.Text)
            key5.Text = LCase(key5.Text)
            key6.Text = LCase(key6.Text)
            key7.Text = LCase(key7.Text)
            key8.Text = LCase(key8.Text)
            key9.Text = LCase(key9.Text)
            key10.Text = LCase(key10.Text)
            key11.Text = LCase(key11.Text)
            key12.Text = LCase(key12.Text)
            key13.Text = LCase(key13.Text)
            key14.Text = LCase(key14.Text)
            key15.Text = LCase(key15.Text)
            key16.Text = LCase(key16.Text)
            key17.Text = LCase(key17.Text)
            key18.Text = LCase(key18.Text)
            key19.Text = LCase(key19.Text)
            key20.Text = LCase(key20.Text)
            key21.Text = LCase(key21.Text)
            key22.Text = LCase(key22.Text)
            key23.Text = LCase(key23.Text)
            key24.Text = LCase(key24.Text)
            key25.Text = LCase(key25.Text)
            key26.Text = LCase(key26.Text)
        Else
            key1.Text = UCase(key1.Text)
            key2.Text = UCase(key2.Text)
            key3.Text = UCase(key3.Text)
            key4.Text = UCase(key4.Text)
            key5.Text = UCase(key5.Text)
            key6.Text = UCase(key6.Text)
            key7.Text = UCase(key7.Text)
            key8.Text = UCase(key8.Text)
            key9.Text = UCase(key9.Text)
            key10.Text = UCase(key10.Text)
            key11.Text = UCase(key11.Text)
            key12.Text = UCase(key12.Text)
            key13.Text = UCase(key13.Text)
            key14.Text = UCase(key14.Text)
            key15.Text = UCase(key15.Text)
            key16.Text = UCase(key16.Text)
            key17.Text = UCase(key17.Text)
            key18.Text = UCase(key18.Text)
            key19.Text = UCase(key19.Text)
            key20.Text = UCase(key20.Text)
            key21.Text = UCase(key21.Text)
            key22.Text = UCase(key22.Text)
            key23.Text = UCase(key23.Text)
            key24.Text = UCase(key24.Text)
            key25.Text = UCase(key25.Text)
            key26.Text = UCase(key26.Text)
        End If

    End Sub

    Private Sub capskey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles capskey.MouseUp,
                                        key16.MouseUp, key17.MouseUp,
                                                        key18.MouseUp, key20.MouseUp, key19.MouseUp, key2.MouseUp,
                                                         key22.MouseUp, key24.MouseUp, key26.MouseUp, key21.MouseUp,
                                                         key25.MouseUp, key23.MouseUp, key6.MouseUp, key4.MouseUp,
                                                         key5.MouseUp, key3.MouseUp, key7.MouseUp, key8.MouseUp, key9.MouseUp,
                                                   key1.MouseUp, key10.MouseUp, key11.MouseUp, key12.MouseUp, key13.MouseUp, key14.MouseUp, key15.MouseUp,
                                                                      Nkey0.MouseUp, Nkey1.MouseUp, Nkey2.MouseUp, Nkey3.MouseUp, Nkey4.MouseUp, Nkey5.MouseUp, Nkey6.MouseUp, Nkey7.MouseUp, Nkey8.MouseUp, Nkey9.MouseUp,
                                                                       Label23.MouseUp, Label54.MouseUp, Label56.MouseUp, Label57.MouseUp, Label62.MouseUp,
                                                                      RightKey.MouseUp, LeftKey.MouseUp, DelKey.MouseUp, backkey.MouseUp, ClearKey.MouseUp, Spacekey.MouseUp, Spacekey1.MouseUp
        ' One shared MouseUp clears the highlight that each key's MouseDown sets.
        sender.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Deletes the character before the caret. A selection is first collapsed to the end of the
    ''' text, so with a selection this removes the last character, not the selected text.
    ''' </summary>
    Private Sub backkey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles backkey.MouseDown
        backkey.BackColor = Color.LightGoldenrodYellow
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Select(Eboxtext.Text.Length(), 0)
        End If

        Dim a1, a2 As String : a1 = "" : a2 = "" : pkey = ""
        Dim W As Integer
        W = Eboxtext.SelectionStart
        If W < 1 Then Exit Sub

        ' Mid is 1-based: with "abcd" and W = 2, a1 = Mid(1, 1) = "a" and a2 = Mid(3, 2) = "cd",
        ' giving "acd" with the caret at 1. With the caret at the end, a2 stays empty and the last
        ' character goes.
        a1 = Mid(Eboxtext.Text, 1, W - 1)
        If W < Eboxtext.Text.Length Then a2 = Mid(Eboxtext.Text, W + 1, Eboxtext.Text.Length - W)
        Eboxtext.Text = a1 & a2
        W = W - 1 : Eboxtext.Select() : Eboxtext.SelectionStart = W
    End Sub

    ''' <summary>
    ''' Deletes the selection, or else the character after the caret.
    ''' </summary>
    Private Sub DelKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DelKey.MouseDown
        DelKey.BackColor = Color.LightGoldenrodYellow
        Dim W As Integer
        W = Eboxtext.SelectionStart

        'code-to handle the selected text and delete it
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Text = Eboxtext.Text.Remove(Eboxtext.SelectionStart, Eboxtext.SelectedText.Length)
            ' After removing a selection the handler exits without refocusing Eboxtext or setting
            ' the caret.
            Exit Sub
        Else

            Dim a1, a2 As String : a1 = "" : a2 = "" : pkey = ""
            If W > Eboxtext.Text.Length Then Exit Sub
            a1 = Mid(Eboxtext.Text, 1, W)
            ' With "abcd" and W = 1, a1 = "a" and a2 = Mid(3, 2) = "cd", giving "acd". At W equal
            ' to the length, a2 stays empty and nothing is removed.
            If W < Eboxtext.Text.Length Then a2 = Mid(Eboxtext.Text, W + 2, Eboxtext.Text.Length - W - 1)
            Eboxtext.Text = a1 & a2
            Eboxtext.Select() : Eboxtext.SelectionStart = W

        End If
    End Sub

    Private Sub LeftKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftKey.MouseDown
        If Eboxtext.SelectedText.Length > 0 Then
            ' A selection collapses to position 0, so the W < 1 test below then exits.
            Eboxtext.Select(0, 0)
        End If

        LeftKey.BackColor = Color.LightGoldenrodYellow
        Dim W As Integer
        W = Eboxtext.SelectionStart
        If W < 1 Then Exit Sub
        W = W - 1 : Eboxtext.Select() : Eboxtext.SelectionStart = W
    End Sub

    Private Sub RightKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightKey.MouseDown
        If Eboxtext.SelectedText.Length > 0 Then
            ' A selection collapses to the end of the text before the caret moves.
            Eboxtext.Select(Eboxtext.Text.Length(), 0)
        End If
        RightKey.BackColor = Color.LightGoldenrodYellow
        Dim W As Integer
        W = Eboxtext.SelectionStart
        If W > Eboxtext.Text.Length Then Exit Sub
        W = W + 1 : Eboxtext.Select() : Eboxtext.SelectionStart = W
    End Sub

    Private Sub ClearKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClearKey.MouseDown
        ClearKey.BackColor = Color.LightGoldenrodYellow
        ' Empties the edited box and pkey, then returns focus to the box.
        pkey = "" : Eboxtext.Text = "" : Eboxtext.Select()
    End Sub

    Private Sub SpaceKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Spacekey.MouseDown, Spacekey1.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
        Dim W As Integer
        W = Eboxtext.SelectionStart

        'code-to handle the selected text and delete it
        If Eboxtext.SelectedText.Length > 0 Then Eboxtext.Text = Eboxtext.Text.Remove(Eboxtext.SelectionStart, Eboxtext.SelectedText.Length)
        pkey = " "
        ' Same insert path as keysNorm_MouseDown with a space; both space keys share it.
        Eboxtext.Text = edittext(Eboxtext.Text, " ", W, Eboxtext.Text.Length)
        Eboxtext.Select() : Eboxtext.SelectionStart = W

    End Sub

    Private Sub enter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles enterKey.MouseDown

        pkey = ""

        ' The on-screen Enter runs the find while the find panel shows, otherwise it commits the
        ' focused customer.
        If findPanel.Visible Then
            findOkBut_Click(Nothing, Nothing)
        Else
            Selectbut_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub findTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles findTextBox.Enter
        ' Makes the find box the target of the on-screen keyboard.
        Eboxtext = sender
    End Sub

    Private Sub findLetBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles findLetBox.Enter
        ' Makes the letter box the target of the on-screen keyboard.
        Eboxtext = sender
    End Sub

    ''' <summary>
    ''' Type-to-find over the list. If column 1 is not the sort column, the "*" header marker moves
    ''' to it and resetlistall reloads the list before the search. keysfind is then matched against
    ''' each entry's zero-padded customer number or, ignoring case, the start of its name, and the
    ''' first hit is focused.
    ''' </summary>
    Private Sub hiddenTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hiddenTextBox.TextChanged

cust1:
        If csort = 1 Then GoTo ts1
        ' Drops the first character of the old sort column's header, the "*" marker that is added
        ' below when a column becomes the sort column.
        custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)

        csort = 1

        custlist.Columns(csort).Text = "*" & custlist.Columns(csort).Text

        If custlist.Items.Count < 1 Then Beep() : Exit Sub

        custlistindex = custlist.FocusedItem.Index

        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        If custrecnum = 0 Then custrecnum = 1
        'clear and reload list from beginning : so programe can find the typed text
        resetlistall()

' keysfind is the whole text typed so far, so each keystroke searches again from entry 1 with a
' longer prefix.
ts1:    keysfind = hiddenTextBox.Text
        findLabel.Text = keysfind

        GoTo cust3

cust7:
        ' Reached when nothing matched. The first miss beeps, clears keysfind, puts the last key
        ' into hiddenTextBox and retries, and a changed Text raises TextChanged again before the
        ' GoTo runs. A second miss in a row (repeat = 1) only beeps and stops.
        If repeat = 1 Then keysfind = "" : Beep() : repeat = 0 : Exit Sub
        Beep() : keysfind = "" : hiddenTextBox.Text = pkey : repeat = 1
        GoTo cust1
cust3:
        ' Entries are scanned in list order, so when several match, the earliest wins.
        For I = 1 To custtempendi
            ' Right("00000" & keysfind, 5) pads to five characters: typing "42" compares "00042"
            ' with custnum0, and longer input keeps only its last five characters.
            If Strings.Right("00000" & keysfind, 5) = custtemparay0(I).custnum0 Then
                custlistnum = I
                repeat = 0   'zeroise repeat as the keysfind was found
                Exit For  'we have found the asked for customer number so exit here
            End If

            ' Name match is a case-insensitive prefix test of length Len(keysfind).
            If Mid(UCase(custtemparay0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                custlistnum = I
                repeat = 0   'zeroise repeat as the keysfind was found
                Exit For  'found so exit here
            End If
        Next I

        'if we are at end of file then the keysfind text must be wrong so beep ,clear keysfind, clear hidden text box
        'stay in finding mode until a found match (or a del key is used) as the search is incremental whille typing
        If I = custtempendi + 1 Then GoTo cust7

        custlistindex = custlistnum - 1

        custlist.MultiSelect = False
        ' Focusing and selecting the match together lets Selectbut_Click's Selected check pass for
        ' the found row.
        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.Focus()
        custlist.MultiSelect = True

    End Sub

    Private Sub custlist_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custlist.Enter
        ' The list is refreshed here only when rf is 1 and the windowsXP0 setting is "1", and rf
        ' is reset so the refresh does not repeat on later entries.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            custlist.Refresh() : rf = 0
        End If

        custlist.Focus()
        ' With the list focused, the on-screen keys feed hiddenTextBox and so drive type-to-find.
        Eboxtext = hiddenTextBox

    End Sub

    Private Sub KeyBdBut_Click(sender As Object, e As EventArgs) Handles KeyBdBut.Click
        ' Any height over 100 counts as expanded, so the toggle always lands on 54 or 180.
        If listPanel.Height > 100 Then
            listPanel.Height = 54
        Else
            listPanel.Height = 180
        End If
    End Sub

    Private Sub Timerscroll_Tick(sender As Object, e As EventArgs) Handles Timerscroll.Tick
        ' Each tick turns the timer off and leaves Interval at 700 for its next start.
        Timerscroll.Interval = 50 : Timerscroll.Enabled = False : Timerscroll.Interval = 700
    End Sub

    Private Sub findtickBut_Click(sender As Object, e As EventArgs) Handles findtickBut.Click
        ' Ticks all 13 field boxes that GetDataStringf reads.
        FirstCk.Checked = True : NameCk.Checked = True : AddCk.Checked = True : cityCk.Checked = True : PostCk.Checked = True : PhCk.Checked = True : ContactCk.Checked = True : SpareCk.Checked = True : CodeCk.Checked = True : MobCk.Checked = True : EmailCk.Checked = True : otherCk.Checked = True : noteCk.Checked = True
    End Sub

    Private Sub finduntickBut_Click(sender As Object, e As EventArgs) Handles finduntickBut.Click
        ' Unticks the same 13 boxes; GetDataStringf then returns an empty string.
        FirstCk.Checked = False : NameCk.Checked = False : AddCk.Checked = False : cityCk.Checked = False : PostCk.Checked = False : PhCk.Checked = False : ContactCk.Checked = False : SpareCk.Checked = False : CodeCk.Checked = False : MobCk.Checked = False : EmailCk.Checked = False : otherCk.Checked = False : noteCk.Checked = False
    End Sub

    Private Sub openSBarBut_Click(sender As Object, e As EventArgs) Handles openSBarBut.Click, openBut.Click
        ' openSBarBut is visible exactly when scrollPanel is hidden; both buttons share this
        ' toggle.
        If scrollPanel.Visible Then
            scrollPanel.Visible = False : openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True : openSBarBut.Visible = False
        End If
    End Sub

    Private Sub PTopBut_Click(sender As Object, e As EventArgs) Handles PTopBut.Click

        ' SendKeys goes to the focused control, so the list must take focus before Home is sent;
        ' the True argument waits for the key to be processed.
        custlist.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(sender As Object, e As EventArgs) Handles PBotBut.Click

        ' Same as the top button, sending End to jump to the last row.
        custlist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(sender As Object, e As MouseEventArgs) Handles upbut.MouseDown
        ' keyRepeat gets the key, the list and Timer1, the same timer that Selectbut_Click stops
        ' when a customer is committed.
        keyRepeat("{UP}", custlist, Timer1)
    End Sub

    Private Sub DnBut_MouseDown(sender As Object, e As MouseEventArgs) Handles DnBut.MouseDown
        ' Same as the up button, with the Down key.
        keyRepeat("{DOWN}", custlist, Timer1)
    End Sub

End Class
End Namespace
