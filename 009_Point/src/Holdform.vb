' Lets a point-of-sale station park the current invoice and later restore it by copying the
' station's Curtop/Curbot .pos files to and from named files in NetPath. Holding copies the top
' file to "<name> .Hnn" and the bottom file to "<name> .Bnn", where nn is the station number as
' two digits, then resets the sale. Loading copies a chosen .Hnn file and its matching .Bnn back,
' then deletes both. The list shows this station's .Hnn files, or every station's when allholdCk
' is checked. When the form is shown with a sale in progress, that sale is held at once, and the
' Hold and Load buttons are enabled in turn.
Namespace Point
Public Class Holdform

    Private Sub Holdform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If allholdCk.Checked Then
            fileFillList(fileListBox2, NetPath, "*.H??", 0)
        Else
            ' Station "3" gives the pattern "*.H03"; Val and Format pad it to two digits.
            fileFillList(fileListBox2, NetPath, "*.H" & Format(Val(computer), "00"), 0)
        End If
        fileListBox2.Refresh()
    End Sub

    Private Sub Holdform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            If allholdCk.Checked Then
                fileFillList(fileListBox2, NetPath, "*.H??", 0)
            Else
                fileFillList(fileListBox2, NetPath, "*.H" & Format(Val(computer), "00"), 0)
            End If
            fileListBox2.Refresh()
            If fileListBox2.Items.Count > 0 Then fileListBox2.SetSelected(0, True)
            ' An invoice counts as in progress when actnum0 is above 1 or total0 is nonzero; it is
            ' then held without waiting for a click, and loading is disabled until that is done.
            If CInt(Val(PosTop0.actnum0)) > 1 Or Val(PosTop0.total0) <> 0 Then
                holdButt.Enabled = True
                LoadBut.Enabled = False
                Call holdButt_Click(Nothing, Nothing)
            Else
                holdButt.Enabled = False
                LoadBut.Enabled = True
                fileListBox2.Select()
            End If
        End If
    End Sub

    Private Sub holdButt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdButt.Click
        ' These files are handed to saveone before they are copied below, so the held copies take
        ' whatever they then contain.
        Call saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        Call saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)

        Dim inthetime As DateTime
        inthetime = Date.Now
        loadPosToInvoicingREC(PosTop0, posBot0, 1)
        ' Characters that cannot appear in a Windows file name are replaced with a space before the
        ' name becomes part of one.
        Dim custid As String = Replace(PosTop0.Name0, "*", " ")
        For Each badch As Char In System.IO.Path.GetInvalidFileNameChars()
            custid = custid.Replace(badch, " "c)
        Next
        ' Padding to 30 and taking 30 characters caps the name at 30 before trimming; a short name
        ' is just trimmed.
        custid = Trim(Mid(custid & Space(30), 1, 30))
        ' The held name becomes, for example, "14-05-09   12-6   Smith", with three spaces between
        ' the parts.
        custid = inthetime.ToString("HH-mm-ss   ") & PosTop0.day0 & "-" & PosTop0.month0 & "   " & custid
        changeamount = " "
        FileCopy(NetPath & "Curtop" & computer & ".pos", NetPath & custid & " .H" & Format(Val(computer), "00"))
        FileCopy(NetPath & "Curbot" & computer & ".pos", NetPath & custid & " .B" & Format(Val(computer), "00"))
        fileListBox2.Refresh()
        pointForm.resetpos()
        holdButt.Enabled = False
        LoadBut.Enabled = True

        ' Run again after resetpos, so the station's Curtop/Curbot files follow the reset sale.
        Call saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        Call saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
        ' From here errors are ignored, such as selecting index -1 when the list is empty.
        On Error Resume Next
        Holdform_VisibleChanged(Nothing, Nothing)
        ' The relisted files are selected at the last entry.
        fileListBox2.SetSelected(fileListBox2.Items.Count - 1, True)
        fileListBox2.Select()
    End Sub
    Private Sub LoadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadBut.Click
        If fileListBox2.SelectedIndex = -1 Then
            Beep()
        Else
            Rub = fileListBox2.SelectedItem.ToString
            ' On any error the message is shown and the remaining steps are skipped, so the held
            ' files are kept.
            On Error GoTo loaderror
            FileCopy(NetPath & Rub, NetPath & "Curtop" & computer & ".pos")
            ' For "abc .H03" the text after ".H" is "03", the station number of the held file.
            Dim pnum As String = Rub.Substring(Rub.LastIndexOf(".") + 2)
            ' Mid keeps the characters before the last dot ("abc "), and the bottom file name
            ' becomes "abc .B03".
            Rub = Mid(Rub, 1, Rub.LastIndexOf("."))
            Rub = Rub & ".B" & pnum
            FileCopy(NetPath & Rub, NetPath & "Curbot" & computer & ".pos")
            ' The held files are deleted only after both copies back have succeeded.
            Kill(NetPath & Rub)
            Kill(NetPath & fileListBox2.SelectedItem.ToString)
            ' The point form is loaded again only once both current files are in place.
            Call pointForm.pointForm_Load(Nothing, Nothing)
            Hide()
            Exit Sub
loaderror:
            MsgBox("An error loading the Held Invoice! " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End If
    End Sub

    Private Sub HoldExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HoldExitBut.Click
        ' The list is narrowed back to this station so the hold-button image reflects only this
        ' station's held invoices.
        If allholdCk.Checked Then
            fileFillList(fileListBox2, NetPath, "*.H" & Format(Val(computer), "00"), 0)
            fileListBox2.Refresh()
        End If
        If fileListBox2.Items.Count > 0 Then
            pointForm.onholdbut.BackgroundImage = My.Resources.butinorg
        Else
            pointForm.onholdbut.BackgroundImage = Nothing
        End If
        Hide()
    End Sub

    Private Sub FileListBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles fileListBox2.DoubleClick
        ' Loading is possible only while LoadBut is enabled, so a sale in progress is never
        ' overwritten.
        If LoadBut.Enabled Then Call LoadBut_Click(Nothing, Nothing)
    End Sub

    Private Sub FileListBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fileListBox2.KeyDown
        If e.KeyData = Keys.Enter Then
            If LoadBut.Enabled Then Call LoadBut_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Holdform_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyData = Keys.Escape Then
            Call HoldExitBut_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("PosHold.htm")
    End Sub

    Private Sub holdupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdupBut.Click
        If fileListBox2.Items.Count = 0 Then Beep() : Exit Sub
        fileListBox2.Select()
        holdlistindex = fileListBox2.SelectedIndex
        ' With nothing selected the index stays -1 and a beep sounds.
        If holdlistindex > 0 Then
            holdlistindex = holdlistindex - 1
        Else
            Beep()
        End If
        fileListBox2.SelectedIndex = holdlistindex
        fileListBox2.Select()
    End Sub

    Private Sub holdDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdDnBut.Click
        If fileListBox2.Items.Count = 0 Then Beep() : Exit Sub
        fileListBox2.Select()
        holdlistindex = fileListBox2.SelectedIndex
        ' With nothing selected, -1 moves to 0, so the first entry is chosen.
        If holdlistindex < fileListBox2.Items.Count - 1 Then
            holdlistindex = holdlistindex + 1
        Else
            Beep()
        End If
        fileListBox2.SelectedIndex = holdlistindex
        fileListBox2.Select()
    End Sub

    Private Sub Timerscroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerscroll.Tick
        ' The first tick comes after 700 ms; after that the list repeats every 50 ms while
        ' scrollbut is 1 (down) or 2 (up).
        Timerscroll.Interval = 50
        If scrollbut = 1 Then
            Call holdDnBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 2 Then
            Call holdupBut_Click(Nothing, Nothing)
        Else
            Timerscroll.Enabled = False : Timerscroll.Interval = 700
        End If
    End Sub

    Private Sub holdupBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles holdupBut.MouseDown
        scrollbut = 2
        Timerscroll.Enabled = True
    End Sub

    Private Sub holdDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles holdDnBut.MouseDown
        scrollbut = 1
        Timerscroll.Enabled = True
    End Sub

    Private Sub holdDnBut_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles holdupBut.MouseUp, _
    holdDnBut.MouseUp
        scrollbut = 0
        ' Interval goes back to 700 so the next press waits before it starts repeating.
        Timerscroll.Enabled = False : Timerscroll.Interval = 700
    End Sub
    Private Sub holdupBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles holdupBut.MouseEnter, holdDnBut.MouseEnter, holdButt.MouseEnter, LoadBut.MouseEnter, HoldExitBut.MouseEnter
        ' The hovered button's Tag becomes the help text.
        helpbox.Text = sender.tag
    End Sub

    Private Sub allholdCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allholdCk.CheckedChanged
        ' The list is rebuilt with the new filter, which also holds any sale in progress, as on
        ' showing.
        Call Holdform_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Holdform_VisibleChanged(Nothing, Nothing)
    End Sub
End Class
End Namespace
