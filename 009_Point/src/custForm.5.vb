' Prints customer entries and runs the customer list's selection, type-ahead search and find
' panel. PrintListLine writes one customer in a long or short layout, with optional numbered
' contact rows, and advances the caller's vertical position. Typing into the list builds a search
' buffer and jumps to the first match. KeyUp and MouseDown start Timer1, which fills the detail
' boxes for the focused row once and then stops. The find buttons set FindText, FindLett,
' CUSTfindList and subfind, and finddatasub uses them to rebuild custtemparay0 and custtempendi.
' List row indexes start at 0, while custtemparay0 entries start at 1, so the code adds 1
' throughout.
Imports VB = Microsoft.VisualBasic

Namespace Point
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

''' <summary>
''' Prints customer AC of custtemparay0 starting at row T, which is passed ByRef so the caller
''' continues below it. P nonzero selects the long layout and P = 0 the short one. Each row moves T
''' down by 13. The entry ends with a rule and T advanced by 17 more, so a long entry with no
''' contact rows takes 13 + 17 = 30 units.
''' </summary>
Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim m As String
        If P <> 0 Then
            '********** LONG RECEIPT
            PFontBold = True
            ' Both layouts start with the surname in upper case and the first name after it, in
            ' bold at x = 30.
            m = VB.UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, m, 30, T, True)
            ' With prContact = 0 the main contact, mobile and phone share the name row. With
            ' prContact = 1 they are left off here and the numbered contact rows below list them
            ' instead.
            If prContact = 0 Then
                m = Trim(custtemparay0(AC).contact0)
                PrintText(e, m, 560, T, False)
            End If
            PFontBold = False
            If prContact = 0 Then
                If Trim(custtemparay0(AC).MOB0) <> "" Then
                    m = "M " & Trim(custtemparay0(AC).MOB0)
                    PrintText(e, m, 655, T, False)
                End If
                If Trim(custtemparay0(AC).ph0) <> "" Then
                    m = "P " & Trim(custtemparay0(AC).ph0)
                    PrintText(e, m, 665, T, True)
                End If
            End If
            T = T + 13
            m = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, m, 90, T, True)
            ' Val followed by format "0" drops leading zeros, so a stored number of 00042 prints
            ' as 42.
            m = "Cust. No: " & VB.Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, m, 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                m = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, m, 665, T, True)
            End If
        End If
        If P = 0 Then
            '********** SHORT RECEIPT
            PFontBold = True
            m = VB.UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, m, 30, T, True)
            PFontBold = False
            ' The short layout puts the email on the name row. The contact, mobile and phone
            ' always go on the second row, whatever prContact is.
            m = Trim(custtemparay0(AC).email0)
            PrintText(e, m, 655, T, False) 'line above contact
            T = T + 13
            ' The delivery address is printed only when its joined address, city and postcode text
            ' differs from the main address. Otherwise that part of the row stays blank, but the
            ' contact details still print on it.
            If Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0) <> Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0) Then
                m = Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0)
                PrintText(e, m, 90, T, True)
            End If
            PFontBold = True
            m = Trim(custtemparay0(AC).contact0)
            PrintText(e, m, 560, T, False)
            PFontBold = False
            If Trim(custtemparay0(AC).MOB0) <> "" Then
                m = "M " & Trim(custtemparay0(AC).MOB0)
                PrintText(e, m, 655, T, False)
            End If
            If Trim(custtemparay0(AC).ph0) <> "" Then
                m = "P " & Trim(custtemparay0(AC).ph0)
                PrintText(e, m, 665, T, True)
            End If
            T = T + 13
            m = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, m, 90, T, True)
            m = "Cust. No: " & VB.Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, m, 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                m = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, m, 665, T, True)
            End If
        End If
        If prContact = 1 Then
            Dim x As Integer
            ' The ReDim without Preserve gives five empty contact slots, 0 to 4, before loadone
            ' fills them for this customer number.
            ReDim contactaray0.cLine0(4)
            Dim ab As Integer
            Call loadone("ANamecont.bw1", 0, Val(custtemparay0(AC).custnum0), 13, 6 * 125)
            For x = 0 To 4
                If P = 0 Then
                    ' In the short layout, the contact whose 1-based number equals contactNum0 is
                    ' skipped. For example, contactNum0 = 2 skips slot 1.
                    If Val(custtemparay0(AC).contactNum0) = x + 1 Then
                        GoTo skipit
                    End If
                    ' A contact row prints if any of name, phone, email or mobile is present.
                    ' Phone and mobile are tested with Val, so text with no leading digits counts
                    ' as empty.
                    If Trim(contactaray0.cLine0(x).contactname0) <> "" Or Val(contactaray0.cLine0(x).cph0) <> 0 Or Trim(contactaray0.cLine0(x).cemail0) <> "" Or Val(contactaray0.cLine0(x).cMOB0) <> 0 Then
                        T = T + 13
                        PFontBold = True
                        ab = x + 1
                        m = ab.ToString & " - " & Trim(contactaray0.cLine0(x).contactname0)
                        PrintText(e, m, 560, T, False)
                        PFontBold = False
                        m = "P " & Trim(contactaray0.cLine0(x).cph0)
                        PrintText(e, m, 665, T, True) 'line above contact
                        m = Trim(contactaray0.cLine0(x).cemail0)
                        PrintText(e, m, 90, T, True)
                        m = "M " & Trim(contactaray0.cLine0(x).cMOB0)
                        PrintText(e, m, 655, T, False) 'line above contact
                    End If
                    ' Only the short layout adds an extra row with the position and fax, and only
                    ' when the fax has a nonzero numeric value.
                    If Val(contactaray0.cLine0(x).cfax0) <> 0 Then
                        T = T + 13
                        m = Trim(contactaray0.cLine0(x).cposition0)
                        PrintText(e, m, 655, T, False) 'line above contact
                        m = "F " & Trim(contactaray0.cLine0(x).cfax0)
                        PrintText(e, m, 665, T, True)
                    End If
                Else
                    If Trim(contactaray0.cLine0(x).contactname0) <> "" Or Val(contactaray0.cLine0(x).cph0) <> 0 Or Trim(contactaray0.cLine0(x).cemail0) <> "" Or Val(contactaray0.cLine0(x).cMOB0) <> 0 Then
                        T = T + 13
                        PFontBold = True
                        ab = x + 1
                        m = ab.ToString & " - " & Trim(contactaray0.cLine0(x).contactname0)
                        PrintText(e, m, 560, T, False)
                        PFontBold = False
                        m = "P " & Trim(contactaray0.cLine0(x).cph0)
                        PrintText(e, m, 665, T, True) 'line above contact
                        m = Trim(contactaray0.cLine0(x).cemail0)
                        PrintText(e, m, 90, T, True)
                        m = "M " & Trim(contactaray0.cLine0(x).cMOB0)
                        PrintText(e, m, 655, T, False) 'line above contact
                    End If
                End If
skipit:
            Next
        End If
        '**************
        T = T + 15
        ' The thin rule spans x = 30 to 765 and separates one customer from the next.
        PDrawWidth = 0.25
        PrintLine(e, 30, T, 765, T)
        T = T + 2
        '*************
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Timer1 works as a one-shot: it disables itself at once, so each KeyUp or MouseDown gives a
    ''' single refresh of the detail boxes for the focused row.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
' Any error, such as there being no focused item, beeps and then carries on at the next statement
' rather than leaving the handler.
On Error GoTo catch0
        Timer1.Enabled = False
        If custtempendi > 0 Then
            custlistindex = custlist.FocusedItem.Index
            mobbox.Text = Trim(custtemparay0(custlistindex + 1).MOB0)
            sparebox.Text = Trim(custtemparay0(custlistindex + 1).spare10) & RTrim(custtemparay0(custlistindex + 1).spare20) 'special
            codebox.Text = Trim(custtemparay0(custlistindex + 1).code0)
            FaxBox.Text = Trim(custtemparay0(custlistindex + 1).fax0)
            PhBox.Text = Trim(custtemparay0(custlistindex + 1).ph0)
            ' The memo is read from disk only when the focused customer number differs from
            ' lastselected. Moving back and forth within the same customer does not reload it.
            If Val(custtemparay0(custlistindex + 1).custnum0) <> lastselected Then
                Call loadone("ANameMemo.bw1", 0, Val(custtemparay0(custlistindex + 1).custnum0), 11, 256)
                lastselected = Val(custtemparay0(custlistindex + 1).custnum0)
                MemoLabel.Text = "Memo: " & Trim(memo0.TextMemo0)
            End If
        End If
        ' starttag lets only the first tick activate custInputForm. Later ticks leave focus alone.
        If starttag = 0 Then
            starttag = 1
            custInputForm.Activate()
        End If
        Exit Sub
catch0:
        Beep()
        Resume Next
    End Sub

    Private Sub custlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseEnter
        ' rf is set when the mouse leaves the list and cleared over totalPanel. The list is
        ' repainted on re-entry only when the windowsXP0 setting is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            custlist.Refresh()
            rf = 0
        End If
        custlist.Focus()
        helpbox.Text = sender.tag
    End Sub

    Private Sub custlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyDown 'for down arrow as well
        ' Return acts like the Select button. Up and Down clear the type-ahead buffer so the next
        ' letter starts a new search. Any other key stops Timer1, and KeyUp starts it again, so
        ' the refresh waits for the key to be released.
        If e.KeyData = Keys.Return Then Selectbut_Click(" ", e)
        If e.KeyData = Keys.Up Then
            keysfind = ""
        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        Else
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub custlist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles custlist.KeyPress
nextitem0:
        ' A control or non-ASCII character clears the buffer and ends the search.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            keysfind = ""
            Exit Sub
        End If
        'only numbers
        If csort > 0 And Asc(e.KeyChar) < 58 And Asc(e.KeyChar) > 47 And keysfind = "" Then
            custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
            csort = 0
            custlist.Columns(csort).Text = "*" & custlist.Columns(csort).Text
            If custlist.Items.Count < 1 Then
                Beep()
                Exit Sub
            End If
            custlistindex = custlist.FocusedItem.Index
            custlistnum = custlistindex + 1 'people on screen start at 1
            custrecnum = Val(custtemparay0(custlistnum).custnum0)
            If custrecnum = 0 Then custrecnum = 1
            resetlistall()
        End If
        ' A letter (code above 58), or any key while sorted past column 1, moves the sort to
        ' column 1 in the same way.
        If csort > 1 Or Asc(e.KeyChar) > 58 Then
            custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
            csort = 1
            custlist.Columns(csort).Text = "*" & custlist.Columns(csort).Text
            If custlist.Items.Count < 1 Then
                Beep()
                Exit Sub
            End If
            custlistindex = custlist.FocusedItem.Index
            custlistnum = custlistindex + 1 'people on screen start at 1
            custrecnum = Val(custtemparay0(custlistnum).custnum0)
            If custrecnum = 0 Then custrecnum = 1
            resetlistall()
        End If
        ' The buffer is matched two ways. It is zero-padded to five characters against the
        ' customer number, so "42" matches "00042". It is also matched as a case-insensitive
        ' prefix of the surname. The first row that matches either way wins.
        keysfind = keysfind & e.KeyChar
        For I = 1 To custtempendi
            If VB.Right("00000" & keysfind, 5) = custtemparay0(I).custnum0 Then
                custlistnum = I
                repeat = 0
                Exit For
            End If
            If Mid(VB.UCase(custtemparay0(I).name0), 1, Len(keysfind)) = VB.UCase(keysfind) Then
                custlistnum = I
                repeat = 0
                Exit For
            End If
        Next
        If I = custtempendi + 1 Then
            If repeat = 1 Then
            keysfind = ""
            Beep()
            repeat = 0
            Exit Sub
            Else
            Beep()
            keysfind = ""
            repeat = 1
            GoTo nextitem0
            End If
        End If
        ' Clearing KeyChar stops the ListView from also handling the key with its own search.
        e.KeyChar = Chr(0)
        custlistindex = custlistnum - 1
        custlist.MultiSelect = False
        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.Focus()
        custlist.MultiSelect = True
    End Sub

    Private Sub custlist_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyUp
        ' Errors are ignored here so that an empty list with no focused item does not raise an
        ' exception.
        On Error Resume Next
        Dim x As Integer = custlist.FocusedItem.Index
        ' custrecnum follows the focused row, and the typed buffer is shown in findLabel before
        ' Timer1 starts the detail refresh.
        custrecnum = Val(custtemparay0(x + 1).custnum0)
        findLabel.Text = VB.UCase(keysfind)
        Timer1.Enabled = True
    End Sub


    Private Sub custlist_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDown
        Timer1.Enabled = True
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub custlist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseLeave
        rf = 1
    End Sub

    Private Sub custlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then Call changebut_Click(" ", e)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        Call loadhelp("dycust.htm")
    End Sub

    ''' <summary>
    ''' Each find checkbox is stored as "1" or "0" in posCompSetup0, which is then written to the
    ''' setup file for this computer, so the search field choices persist.
    ''' </summary>
    Private Sub findsavebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findsavebut.Click
        If FirstCk.Checked Then
            posCompSetup0.findFirstName0 = "1"
        Else
            posCompSetup0.findFirstName0 = "0"
        End If
        If NameCk.Checked Then
            posCompSetup0.findName0 = "1"
        Else
            posCompSetup0.findName0 = "0"
        End If

        If AddCk.Checked Then
            posCompSetup0.findAddress0 = "1"
        Else
            posCompSetup0.findAddress0 = "0"
        End If
        If cityCk.Checked Then
            posCompSetup0.findCity0 = "1"
        Else
            posCompSetup0.findCity0 = "0"
        End If

        If PostCk.Checked Then
            posCompSetup0.findPostCode0 = "1"
        Else
            posCompSetup0.findPostCode0 = "0"
        End If
        If PhCk.Checked Then
            posCompSetup0.findPhone0 = "1"
        Else
            posCompSetup0.findPhone0 = "0"
        End If

        If ContactCk.Checked Then
            posCompSetup0.findContact0 = "1"
        Else
            posCompSetup0.findContact0 = "0"
        End If
        If SpareCk.Checked Then
            posCompSetup0.findSpare0 = "1"
        Else
            posCompSetup0.findSpare0 = "0"
        End If

        If CodeCk.Checked Then
            posCompSetup0.findCode0 = "1"
        Else
            posCompSetup0.findCode0 = "0"
        End If
        If MobCk.Checked Then
            posCompSetup0.findmob0 = "1"
        Else
            posCompSetup0.findmob0 = "0"
        End If

        If EmailCk.Checked Then
            posCompSetup0.findemail0 = "1"
        Else
            posCompSetup0.findemail0 = "0"
        End If
        If otherCk.Checked Then
            posCompSetup0.findother0 = "1"
        Else
            posCompSetup0.findother0 = "0"
        End If

        If noteCk.Checked Then
            posCompSetup0.findnote0 = "1"
        Else
            posCompSetup0.findnote0 = "0"
        End If

        Call saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click
        subfind = 0
        ' The button panel is disabled while the find panel is open. FindExitBut and the two
        ' search buttons re-enable it. subfind defaults to 0, a search of the full file.
        butPanel.Enabled = False
        findPanel.Visible = True
        SpareCk.Text = "&7 " & Trim(AllSetup0.InvSpareName0)
        CodeCk.Text = "&8 " & Trim(AllSetup0.InvCodeName0)
        ' The old search text is selected so typing replaces it.
        findTextBox.SelectAll()
        findTextBox.Select()
    End Sub

    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click
        custlist.Enabled = True
        butPanel.Enabled = True
        findPanel.Visible = False
    End Sub

    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click
        custlist.Enabled = True
        butPanel.Enabled = True
        findPanel.Visible = False
        FindText = VB.UCase(Trim(findTextBox.Text))
        FindLett = VB.UCase(Trim(findLetBox.Text))
        ' CUSTfindList is set from which boxes hold text: 1 when both do, 2 for text only, 3 for
        ' letters only, and 0 when both are empty.
        CUSTfindList = 1 'partial date list
        If FindText <> "" And FindLett = "" Then CUSTfindList = 2 'complete list
        If FindLett <> "" And FindText = "" Then CUSTfindList = 3 'complete list leters only
        If FindText = "" And FindLett = "" Then CUSTfindList = 0 'full list
        subfind = 0
        ' The visibility handler is called with a dummy sender to rebuild the list using the new
        ' find settings.
        Call custForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Works like findOkBut_Click, but with subfind = 1, so the search runs over the list currently
    ''' shown rather than the whole customer file.
    ''' </summary>
    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click
        custlist.Enabled = True
        butPanel.Enabled = True
        findPanel.Visible = False
        FindText = VB.UCase(Trim(findTextBox.Text))
        FindLett = VB.UCase(Trim(findLetBox.Text))
        CUSTfindList = 1 'partial date list
        If FindText <> "" And FindLett = "" Then CUSTfindList = 2 'complete list
        If FindLett <> "" And FindText = "" Then CUSTfindList = 3 'complete list leters only
        If FindText = "" And FindLett = "" Then CUSTfindList = 0 'full list
        subfind = 1
        Call custForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Rebuilds custtemparay0 and custtempendi from either the full customer array (subfind = 0) or
    ''' the current filtered list (subfind = 1), using the mode in CUSTfindList. The top label and
    ''' exit button change to show whether find mode is active.
    ''' </summary>
    Public Sub finddatasub()
        Dim w As Integer
        If subfind = 0 Then
            w = custendi
            ReDim findaray0(w)
            ' Array assignment copies the reference, so findaray0 becomes the source array itself
            ' and the ReDim above is not kept. With subfind = 1 it is the same array as
            ' custtemparay0. The list is then compacted in place, which works because the write
            ' index custtempendi never passes the read index I.
            findaray0 = custaray0
        Else
            w = custtempendi
            ReDim findaray0(w)
            findaray0 = custtemparay0
        End If
        If CUSTfindList = 0 Then 'full list
            custtempendi = 0
            toplabel.Text = "SELECT CUSTOMER "
            exitbut.Text = "E&xit"
            exitbut.BackColor = System.Drawing.Color.Transparent
            For I = 1 To w
                ' With DeactivateCK checked, records whose deActive0 is nonzero are left out. With
                ' it unchecked, every record is considered.
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    If Trim(findaray0(I).name0) <> "" Then
                        custtempendi = custtempendi + 1
                        custtemparay0(custtempendi) = findaray0(I)
                    End If
                End If
            Next
        End If
        If CUSTfindList = 1 Then 'partial date list
            custtempendi = 0
            toplabel.Text = "CUSTOMER FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = System.Drawing.Color.Coral
            ' The find modes start at record 2 of the customer file, so record 1 never appears in
            ' a find result. The full list starts at 1 and instead drops records with a blank name.
            For I = 2 - subfind To w
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    ' The first letter of the name must appear in FindLett, so "ABC" keeps Brown
                    ' and drops Davis. FindText must also occur in the upper-cased text that
                    ' GetDataStringf builds for the record.
                    If Trim(findaray0(I).name0) <> "" And InStr(FindLett, VB.UCase(Mid(findaray0(I).name0, 1, 1))) > 0 Then
                        If InStr(VB.UCase(GetDataStringf(I)), FindText) > 0 Then
                            custtempendi = custtempendi + 1
                            custtemparay0(custtempendi) = findaray0(I)
                        End If
                    End If
                End If
            Next
        End If
        If CUSTfindList = 2 Then 'complete search list
            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = System.Drawing.Color.OrangeRed
            ' The text-only mode applies the same substring test with no first-letter limit.
            For I = 2 - subfind To w
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    If Trim(findaray0(I).name0) <> "" Then
                        If InStr(VB.UCase(GetDataStringf(I)), FindText) > 0 Then
                            custtempendi = custtempendi + 1
                            custtemparay0(custtempendi) = findaray0(I)
                        End If
                    End If
                End If
            Next
        End If
        If CUSTfindList = 3 Then 'complete list letters only
            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = System.Drawing.Color.Coral
            ' The letters-only mode keeps any named record whose first letter appears in FindLett,
            ' without checking the text.
            For I = 2 - subfind To w
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    If Trim(findaray0(I).name0) <> "" And InStr(FindLett, VB.UCase(Mid(findaray0(I).name0, 1, 1))) > 0 Then
                        custtempendi = custtempendi + 1
                        custtemparay0(custtempendi) = findaray0(I)
                    End If
                End If
            Next
        End If

    End Sub

End Class
End Namespace
