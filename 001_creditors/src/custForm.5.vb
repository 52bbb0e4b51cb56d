' Drives the supplier selection list of a creditors screen: keyboard and mouse handling on the
' list view, a delayed detail refresh, type-ahead search, the find panel and the document button.
' The handlers share the filtered array custtemparay0, which is indexed from 1 and holds
' custtempendi entries, while list view rows are indexed from 0, so row n maps to entry n+1. Key
' and mouse events enable Timer1, and its single tick copies the focused entry's fields into the
' detail boxes. The find buttons set FindText, FindLett, CUSTfindList and subfind, then call
' custForm_VisibleChanged directly; finddatasub rebuilds custtemparay0 from those values, using
' GetDataStringf to build each record's searchable text.
Imports RareFind.DigitalDocumentCreation

Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One-shot refresh: the timer disables itself first, so each key release, mouse press or
    ''' return from the document manager causes one update of the detail boxes from the focused row.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' A custtempendi of 0 means the filtered list is empty, so there is no focused row to
        ' read.
        If custtempendi > 0 Then
            custlistindex = custlist.FocusedItem.Index
            mobbox.Text = Trim(custtemparay0(custlistindex + 1).MOB0)
            sparebox.Text = Trim(custtemparay0(custlistindex + 1).spare10)
            codebox.Text = Trim(custtemparay0(custlistindex + 1).code0)
            FaxBox.Text = Trim(custtemparay0(custlistindex + 1).fax0)
            PhBox.Text = Trim(custtemparay0(custlistindex + 1).ph0)
            ' The memo is read from SNameMemo.bw1 only when the focused record number differs from
            ' lastselected, so focusing the same record again does not reread the file.
            If Val(custtemparay0(custlistindex + 1).custnum0) <> lastselected Then
                Call loadone("SNameMemo.bw1", 0, Val(custtemparay0(custlistindex + 1).custnum0), 11, 256)
                lastselected = Val(custtemparay0(custlistindex + 1).custnum0)
                MemoLabel.Text = "Memo: " & Trim(memo0.TextMemo0)
            End If
            ' The email button turns green only when an @ appears after the first character, e.g.
            ' "a@b" gives position 2; an address starting with @ gives position 1 and stays
            ' transparent.
            If InStr(custtemparay0(custlistindex + 1).email0, "@") > 1 Then Emailbut.BackColor = Color.LawnGreen Else Emailbut.BackColor = Color.Transparent
            If Val(custtemparay0(custlistindex + 1).doc0) <> 0 Then DocBut.BackColor = Color.DeepSkyBlue Else DocBut.BackColor = Color.Transparent
        End If
        ' starttag is 0 only until the first tick, which sets it to 1 and activates custInputForm;
        ' later ticks skip this.
        If starttag = 0 Then
            starttag = 1
            custInputForm.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Handles both MouseEnter and Enter. rf is set to 1 when the mouse leaves the list and cleared
    ''' over totalPanel or toplabel, so the list is redrawn on re-entry only after the mouse went
    ''' somewhere other than those, and only when windowsXP0 is "1".
    ''' </summary>
    Private Sub custlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseEnter, custlist.Enter
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            custlist.Refresh()
            rf = 0
        End If
        If listPanel.Enabled = True Then
            custlist.Focus()
        End If
        ' The help box shows the sender's Tag; sender is late bound here.
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Enter acts as the select button while the list panel is enabled. The timer is stopped on
    ''' every key press so no detail refresh runs mid-keystroke; KeyUp restarts it.
    ''' </summary>
    Private Sub custlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyDown
        If e.KeyData = Keys.Enter Then
            If listPanel.Enabled Then Call Selectbut_Click(" ", e)
        End If
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Type-ahead search: each printable character is appended to keysfind and matched against
    ''' record numbers and name starts. The Do loop allows one retry with the character alone when
    ''' the longer string finds nothing.
    ''' </summary>
    Private Sub custlist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles custlist.KeyPress
        Do
            ' A control character such as Backspace, or one above ASCII 126, clears the search
            ' string and leaves the key to the list view.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                Exit Sub
            End If
            ' When the list is sorted on another column it is switched to column 1: the leading *
            ' marker moves from the old heading to column 1, and custrecnum is set to the focused
            ' record (1 if its number is 0) before resetlistall runs. An empty list only beeps,
            ' before FocusedItem is touched.
            If csort <> 1 Then
                custlist.Columns.Item(csort).Text = Mid(custlist.Columns.Item(csort).Text, 2, Len(custlist.Columns.Item(csort).Text) - 1)
                csort = 1
                custlist.Columns.Item(csort).Text = "*" + custlist.Columns.Item(csort).Text
                If custlist.Items.Count < 1 Then
                    Beep()
                    Exit Sub
                End If
                custlistindex = custlist.FocusedItem.Index
                custlistnum = custlistindex + 1
                custrecnum = Val(custtemparay0(custlistnum).custnum0)
                If custrecnum = 0 Then custrecnum = 1
                Call resetlistall()
            End If
            keysfind = keysfind + e.KeyChar
            ' A lone "1" is not searched; a longer string starting with 1 is.
            If keysfind = "1" Then Exit Sub
            ' Each entry is tried two ways: keysfind left-padded with zeros to five characters
            ' against custnum0, e.g. "42" becomes "00042", and as a case-insensitive prefix of
            ' name0. The first entry matching either way wins.
            For I = 1 To custtempendi
                If Strings.Right("00000" + keysfind, 5) = custtemparay0(I).custnum0 Then
                    custlistnum = I
                    repeat = 0
                    Exit For
                End If
                If Mid(UCase(custtemparay0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                    custlistnum = I
                    repeat = 0
                    Exit For
                End If
            Next
            If I <> custtempendi + 1 Then Exit Do
            ' Second failure in a row: the character on its own matched nothing either, so the
            ' search gives up with a beep.
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            End If
            ' First failure: beep, clear the string and go round again, so the loop retries with
            ' just this key. With "SM" matched, typing X fails on "SMX" and the search restarts
            ' from "X".
            Beep()
            keysfind = ""
            repeat = 1
        Loop
        ' Clearing KeyChar stops the list view from doing its own key handling on this character,
        ' so only the match found here gets selected.
        e.KeyChar = Chr(0)
        custlistindex = custlistnum - 1
        custlist.MultiSelect = False
        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.MultiSelect = True
        custlist.Focus()
    End Sub

    ''' <summary>
    ''' Runs after each key release: records the focused record number, shows the search string in
    ''' upper case and starts the one-shot detail refresh. On Error Resume Next lets it pass over an
    ''' empty list, where FocusedItem has no value and reading its index fails.
    ''' </summary>
    Private Sub custlist_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyUp
        On Error Resume Next
        Dim focusedindex As Integer
        focusedindex = custlist.FocusedItem.Index
        custrecnum = Val(custtemparay0(focusedindex + 1).custnum0)
        findLabel.Text = UCase(keysfind)
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' A mouse press schedules the detail refresh; the tick runs later and reads whichever row is
    ''' focused then.
    ''' </summary>
    Private Sub custlist_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDown
        Timer1.Enabled = True
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter, toplabel.MouseEnter
        rf = 0
    End Sub

    Private Sub custlist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseLeave
        rf = 1
    End Sub

    ''' <summary>
    ''' A right click acts as the change button, but only while the list panel is enabled;
    ''' findBut_Click disables it while the find panel is open.
    ''' </summary>
    Private Sub custlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If listPanel.Enabled Then Call changebut_Click(" ", e)
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        Call loadhelp("credlist.htm")
    End Sub

    ''' <summary>
    ''' Stores each find-field checkbox as "1" or "0" in CompSetup0, then writes record 1 of a setup
    ''' file whose name includes the computer value, so each computer keeps its own find choices.
    ''' </summary>
    Private Sub findsavebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles findsavebut.Click
        If FirstCk.Checked = True Then CompSetup0.findFirstName0 = "1" Else CompSetup0.findFirstName0 = "0"
        If NameCk.Checked = True Then CompSetup0.findName0 = "1" Else CompSetup0.findName0 = "0"
        If AddCk.Checked = True Then CompSetup0.findAddress0 = "1" Else CompSetup0.findAddress0 = "0"
        If cityCk.Checked = True Then CompSetup0.findCity0 = "1" Else CompSetup0.findCity0 = "0"
        If PostCk.Checked = True Then CompSetup0.findPostCode0 = "1" Else CompSetup0.findPostCode0 = "0"
        If PhCk.Checked = True Then CompSetup0.findPhone0 = "1" Else CompSetup0.findPhone0 = "0"
        If ContactCk.Checked = True Then CompSetup0.findContact0 = "1" Else CompSetup0.findContact0 = "0"
        If SpareCk.Checked = True Then CompSetup0.findSpare0 = "1" Else CompSetup0.findSpare0 = "0"
        If CodeCk.Checked = True Then CompSetup0.findCode0 = "1" Else CompSetup0.findCode0 = "0"
        If MobCk.Checked = True Then CompSetup0.findmob0 = "1" Else CompSetup0.findmob0 = "0"
        If EmailCk.Checked = True Then CompSetup0.findemail0 = "1" Else CompSetup0.findemail0 = "0"
        Call saveone("CrdSetup" + computer + ".fil", 0, 1, 7, compsetupln)
    End Sub

    ''' <summary>
    ''' Opens the find panel for a search of the full list (subfind 0); the top and list panels stay
    ''' disabled until a find button or Escape closes it. The spare and code checkbox captions come
    ''' from the configured field names, with access keys 7 and 8.
    ''' </summary>
    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click
        subfind = 0
        toppanel.Enabled = False
        listPanel.Enabled = False
        findPanel.Visible = True
        SpareCk.Text = "&7 " & Trim(AllSetup0.OrdSpareName0)
        CodeCk.Text = "&8 " & Trim(AllSetup0.OrdCodeName0)
        findTextBox.SelectAll()
        findTextBox.Select()
    End Sub

    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
    End Sub

    ''' <summary>
    ''' CUSTfindList records which inputs were given: 0 neither, 1 both text and letters, 2 text
    ''' only, 3 letters only. subfind 0 makes finddatasub start from the full list.
    ''' </summary>
    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))
        CUSTfindList = 1
        If FindText <> "" And FindLett = "" Then CUSTfindList = 2
        If FindLett <> "" And FindText = "" Then CUSTfindList = 3
        If FindText = "" And FindLett = "" Then CUSTfindList = 0
        subfind = 0
        custForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Same as findOkBut_Click except subfind is 1, which makes finddatasub search only the entries
    ''' now in custtemparay0, narrowing the previous result.
    ''' </summary>
    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))
        CUSTfindList = 1
        If FindText <> "" And FindLett = "" Then CUSTfindList = 2
        If FindLett <> "" And FindText = "" Then CUSTfindList = 3
        If FindText = "" And FindLett = "" Then CUSTfindList = 0
        subfind = 1
        custForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Rebuilds custtemparay0 and custtempendi from the source chosen by subfind, keeping only
    ''' entries whose rate0 is "C" and, when DeactivateCK is checked, whose deActive0 is 0. The
    ''' CUSTfindList mode sets the extra tests and the look of the top label and exit button.
    ''' </summary>
    Public Sub finddatasub()
        Dim lastnum As Integer
        Dim firstnum As Integer
        ' The full list is read from index 2, so custaray0(1) is never included; a sub-find reads
        ' the current results from index 1.
        If subfind = 0 Then
            firstnum = 2
            lastnum = custendi
            ReDim findaray0(lastnum)
            findaray0 = custaray0
        Else
            firstnum = 1
            lastnum = custtempendi
            ReDim findaray0(lastnum)
            ' Assigning an array shares it, so in a sub-find the filter writes into the array it
            ' is reading; the write index custtempendi never exceeds I, so no unread entry is
            ' overwritten.
            findaray0 = custtemparay0
        End If
        ' Mode 0, no search: every entry passing the active and rate tests with a non-blank name.
        If CUSTfindList = 0 Then
            custtempendi = 0
            toplabel.Text = "SELECT SUPPLIER "
            exitbut.Text = "E&xit"
            exitbut.BackColor = Color.Transparent
            For I = firstnum To lastnum
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    If Trim(findaray0(I).name0) <> "" And findaray0(I).rate0 = "C" Then
                        custtempendi = custtempendi + 1
                        custtemparay0(custtempendi) = findaray0(I)
                    End If
                End If
            Next
        End If
        If CUSTfindList = 1 Then
            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.Coral
            For I = firstnum To lastnum
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    ' Mode 1 needs both tests: the name's upper-cased first letter must occur in
                    ' FindLett, e.g. FindLett "ABM" accepts a name starting with m, and the
                    ' checked fields must contain FindText.
                    If InStr(FindLett, UCase(Mid(findaray0(I).name0, 1, 1))) > 0 And findaray0(I).rate0 = "C" Then
                        If InStr(UCase(GetDataStringf(I)), FindText) > 0 Then
                            custtempendi = custtempendi + 1
                            custtemparay0(custtempendi) = findaray0(I)
                        End If
                    End If
                End If
            Next
        End If

        ' Mode 2: text search only, over the fields chosen by the checkboxes; the exit button
        ' turns OrangeRed instead of Coral.
        If CUSTfindList = 2 Then
            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.OrangeRed
            For I = firstnum To lastnum
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    If Trim(findaray0(I).name0) <> "" And findaray0(I).rate0 = "C" Then
                        If InStr(UCase(GetDataStringf(I)), FindText) > 0 Then
                            custtempendi = custtempendi + 1
                            custtemparay0(custtempendi) = findaray0(I)
                        End If
                    End If
                End If
            Next
        End If

        ' Mode 3: first-letter filter only.
        If CUSTfindList = 3 Then
            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.Coral
            For I = firstnum To lastnum
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    If InStr(FindLett, UCase(Mid(findaray0(I).name0, 1, 1))) > 0 And findaray0(I).rate0 = "C" Then
                        custtempendi = custtempendi + 1
                        custtemparay0(custtempendi) = findaray0(I)
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Joins the ticked fields of findaray0(I) into one string with no separator, so a FindText
    ''' match may span the end of one field and the start of the next. The caller upper-cases the
    ''' result before searching.
    ''' </summary>
    Public Function GetDataStringf(ByVal I As Integer) As String
        Dim datastring As String
        datastring = ""
        If FirstCk.Checked = True Then datastring = datastring + findaray0(I).first0
        If NameCk.Checked = True Then datastring = datastring + findaray0(I).name0
        If AddCk.Checked = True Then datastring = datastring + findaray0(I).add0
        If AddCk.Checked = True Then datastring = datastring + findaray0(I).Dadd0
        If cityCk.Checked = True Then datastring = datastring + findaray0(I).city0
        If cityCk.Checked = True Then datastring = datastring + findaray0(I).Dcity0
        ' Postcodes are padded with 50 spaces and cut to the length of FindText, so only their
        ' leading part is searched: with FindText "30", post0 "3056" contributes "30".
        If PostCk.Checked = True Then datastring = datastring + Mid(findaray0(I).post0 + Space(50), 1, Len(FindText))
        If PostCk.Checked = True Then datastring = datastring + Mid(findaray0(I).Dpost0 + Space(50), 1, Len(FindText))
        If PhCk.Checked = True Then datastring = datastring + findaray0(I).ph0
        If ContactCk.Checked = True Then datastring = datastring + findaray0(I).contact0
        If SpareCk.Checked = True Then datastring = datastring + findaray0(I).spare10
        If CodeCk.Checked = True Then datastring = datastring + findaray0(I).code0
        If MobCk.Checked = True Then datastring = datastring + findaray0(I).MOB0
        If EmailCk.Checked = True Then datastring = datastring + findaray0(I).email0
        Return datastring
    End Function

    ''' <summary>
    ''' Enter runs the find as the OK button does, and SuppressKeyPress keeps the key out of the
    ''' text box; Down moves to the letter box and Up to the previous control in tab order.
    ''' </summary>
    Private Sub findTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findTextBox.KeyDown
        If e.KeyData = Keys.Enter Then
            Call findOkBut_Click(Nothing, Nothing)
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

    Private Sub findLetBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findLetBox.KeyDown
        If e.KeyData = Keys.Enter Then
            Call findOkBut_Click(Nothing, Nothing)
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
    ''' Escape closes the find panel if it is open and otherwise runs the exit button handler; F1
    ''' opens the help page.
    ''' </summary>
    Private Sub custForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            If findPanel.Visible = True Then
                Call FindExitBut_Click(0, e)
                e.SuppressKeyPress = True
            Else
                Call texitbut_Click(0, e)
                e.SuppressKeyPress = True
            End If
        End If
        If e.KeyData = Keys.F1 Then
            Call helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the document manager for the single focused, selected row. The form hides while
    ''' docmanform runs modally, then doc0 is copied from custrec0 into the list entry and the timer
    ''' restarts so the document button colour is recomputed.
    ''' </summary>
    Private Sub DocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocBut.Click
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        custlistindex = custlist.FocusedItem.Index
        ' Refused when the focused row is not selected or several rows are selected, since the
        ' record number is taken from the focused row alone.
        If custlist.Items(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A custnum0 that evaluates to 0 gives no record number, so the manager is not opened.
        If custrecnum = 0 Then
            Beep()
            Exit Sub
        End If
        docmanform.listNameLabel.Text = "For " & custtemparay0(custlistnum).name0

        custlist.Focus()
        Me.Visible = False
        RecentListAadd()
        docmanform.returnform = 0
        ' ShowDialog blocks until the document manager closes; the lines below run only after
        ' that.
        docmanform.ShowDialog()
        Activate()
        Me.Visible = True
        Me.BringToFront()
        custtemparay0(custlistnum).doc0 = custrec0.doc0
        Timer1.Enabled = True
    End Sub

End Class
