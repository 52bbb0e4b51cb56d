' Manages the stock files of the price form: picking one from the file list and opening its setup
' panel, creating a new one, renaming or deleting it with its related sales, note, .bdf and build
' files, and showing each listed file's note. Every file of a set is named from the shared
' FILENAME plus an extension, and the sales files also carry taxyear or one of the two years
' before it. New and rename share one panel, and the mode depends on which of newOkBut or
' renameBut is visible. Both check the name against fileListBx1 by briefly switching it to single
' selection. Creating a file ends by clearing FILENAME and calling setupBut_Click so the new file
' is loaded.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Spell
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.IO

Imports printcontrol

Partial Public Class priceform
    Inherits System.Windows.Forms.Form
#Region "Stock File Emtry/Delete Stuff"
    ''' <summary>
    ''' Opens the setup panel for the single file selected in fileListBx1. The part and sales files
    ''' are reloaded only when the chosen name differs from FILENAME, so picking the current file
    ''' again reuses the arrays already in memory, while the filtered copy, note and setup
    ''' checkboxes are rebuilt every time.
    ''' </summary>
    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click
        ' A nonzero stock change pin makes the user pass the password dialog first: password is
        ' set to 16 before the dialog is shown, and setup stops if it is 0 afterwards.
        If Val(pinSetup0.pinChangeSk0) <> 0 Then
            PasswordForm.Label2.Text = "Stock Change Pin"
            password = 16
            PasswordForm.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then Exit Sub
        End If
        Dim temp As String

        If fileListBx1.SelectedItems.Count > 1 Then MsgBox("More than One stock file was selected please select only One! ", MsgBoxStyle.Exclamation, "Selected File") : Exit Sub

        If fileListBx1.SelectedIndex > -1 And Trim(fileListBx1.Text) <> "" Then
            temp = Trim(fileListBx1.Text)
            ' Drops the four-character extension, so "Tools.Pbr" becomes "Tools" before BCaseF
            ' sets its case.
            temp = BCaseF(Mid(temp, 1, Len(temp) - 4), 0, 0)
            If FILENAME <> temp Then
                FILENAME = BCaseF(temp, 0, 0)
      
                Me.Cursor = Cursors.WaitCursor

                LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
                Dim fileExists As New FileInfo(NetPath & FILENAME & taxyear & ".Pbs")

                ' Only the current taxyear sales file is checked; when it is missing,
                ' resetsalesFile builds it from the just-loaded .Pbr so sales have a file to write
                ' to.
                If Not fileExists.Exists Then
                    MsgBox("Starting new sales file", MsgBoxStyle.Information)
                    Call resetsalesFile(FILENAME & ".Pbr", FILENAME & taxyear & ".Pbs", 0, 0, saleLn)
                End If
                fileExists = Nothing

                Me.Cursor = Cursors.Default

            End If
        Else
            MsgBox(" No Stock File was selected from list! ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' parttemp0 gets 500 spare slots past the part count; index 0 stays unused because the
        ' copy starts at 1.
        ReDim parttemp0(partarayENDI + 500)
        temparayENDI = 0

        ' Copies only records with a real part number, skipping blanks, ones starting with Chr(0)
        ' and "[". With part numbers "A1", "", "[" temparayENDI ends at 1, which the label then
        ' shows.
        For I = 1 To partarayENDI
            If Trim(part0(I).partnum0) <> "" And Mid(Trim(part0(I).partnum0), 1, 1) <> Chr(0) And Trim(part0(I).partnum0) <> "[" Then
                temparayENDI = temparayENDI + 1
                parttemp0(temparayENDI) = part0(I)
            End If
        Next
    
        Me.Cursor = Cursors.Default
        fileNameLabel.Text = FILENAME & ".Pbr" & "  with" & Str(temparayENDI) & " record."

        loadone(FILENAME & ".Pbn", 0, 1, 11, 40)
        noteBox2.Text = Trim(fileNote0.Note0)

        OPT0.Checked = True

        asetupPanel.Visible = True
        fileListBx1.Visible = False

        amainpanel.Visible = False
        acopypanel.Visible = False

        ' Each checkbox is ticked only when its setting holds "1".
        BarcodeCk.Checked = (CompSetup0.barcodechk0 = "1")
        quantityCk.Checked = (CompSetup0.NoAskQuantity0 = "1")
        soundCk.Checked = (CompSetup0.soundoff0 = "1")

        alinetopbox.Text = Trim(CompSetup0.TOPaline0)
        alineleftbox.Text = Trim(CompSetup0.LEFTaline0)
    
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        mainExitbut_Click(0, e)

    End Sub
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Restores a fixed 726 by 635 size instead of maximizing the window.
        Me.Height = 635
        Me.Width = 726
    End Sub

    Private Sub newFilebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newFilebut.Click
        If Val(pinSetup0.pinChangeSk0) <> 0 Then
            PasswordForm.Label2.Text = "Stock Change Pin"
            password = 16
            PasswordForm.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then Exit Sub
        End If
        ' Shows the shared name panel in new-file mode and disables the other panels, so only the
        ' panel is usable until newexitbut or a successful OK enables them again.
        newfilepanel.Top = 130 : newfilepanel.Left = 210 : newfilepanel.Visible = True
        buttonPanel.Enabled = False
        amainpanel.Enabled = False
        newfilepanel.BringToFront()
        newOkBut.Visible = True
        renameBut.Visible = False

        newlabel.Text = "Start a new stock file"

    End Sub
    ''' <summary>
    ''' Closes the name panel in both modes; asetupPanel is re-enabled here because rename mode
    ''' disables it.
    ''' </summary>
    Private Sub newexitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newexitbut.Click
        newfilepanel.Visible = False
        buttonPanel.Enabled = True
        amainpanel.Enabled = True
        asetupPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Creates every file of a new stock set once the typed name passes the character and duplicate
    ''' checks, then selects and opens it.
    ''' </summary>
    Private Sub newOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newOkBut.Click

        Rub = UCase(Trim(NewfileBox.Text))

        If Rub = "" Then
            Beep()
            NewfileBox.Focus()
            Exit Sub
        Else
            ' Only A-Z, 0-9, "-" and "_" pass, checked on the uppercased name, so "MY FILE" is
            ' rejected at the space.
            For I = 1 To Len(Rub)
                If Mid(Rub, I, 1) < "A" Or Mid(Rub, I, 1) > "Z" Then
                    If Mid(Rub, I, 1) < "0" Or Mid(Rub, I, 1) > "9" Then
                        If Mid(Rub, I, 1) <> "-" And Mid(Rub, I, 1) <> "_" Then MsgBox("This File Name has Punchuation or Spaces in it, please remove in new file name!", MsgBoxStyle.Critical, "BAD FILE NAME") : Beep() : NewfileBox.Focus() : Exit Sub
                    End If
                End If
            Next

            '''Want to avoid Duplicate File name here!
            fileListBx1.SelectionMode = SelectionMode.One
            ' With single selection, selecting each item makes fileListBx1.Text that item's name,
            ' so each one is compared with the new name plus ".Pbr", ignoring case. On a match the
            ' list goes back to multi-selection before exiting.
            For I = 0 To fileListBx1.Items.Count - 1
                fileListBx1.SetSelected(I, True)
                If UCase(Trim(fileListBx1.Text)) = UCase(Rub & ".Pbr") Then fileListBx1.SelectionMode = SelectionMode.MultiExtended : MsgBox("This File Name has already been used please rename new file!", MsgBoxStyle.Critical, "BAD FILE NAME") : NewfileBox.Focus() : Beep() : Exit Sub
            Next

            newfilepanel.Visible = False
            buttonPanel.Enabled = True
            amainpanel.Enabled = True
            ' Starts an empty part array and writes one cleared record as record 1 of the new
            ' .Pbr.
            ReDim part0(500)
            clearpart(partrec0)
            FILENAME = BCaseF(Rub, 0, 0)
            partrecnum = 1

            saveone(FILENAME & ".Pbr", 0, partrecnum, 1, partln)

            ' Months 0 to 12, thirteen slots, get "0" padded with spaces to twelve characters in
            ' all four sales fields.
            For I = 0 To 12
                salefileRec0.salesmonth0(I).partcost0 = "0" & Space(11)
                salefileRec0.salesmonth0(I).partSoldEx0 = "0" & Space(11)
                salefileRec0.salesmonth0(I).partsold0 = "0" & Space(11)
                salefileRec0.salesmonth0(I).partsoldQut0 = "0" & Space(11)

            Next

            ' The same zeroed record is saved to three sales files: with FILENAME "Stock" and
            ' taxyear "15" these are Stock15.Pbs, Stock14.Pbs and Stock13.Pbs.
            saveone(FILENAME & taxyear & ".Pbs", 0, partrecnum, 8, saleLn)
            saveone(FILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", 0, partrecnum, 8, saleLn)
            saveone(FILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", 0, partrecnum, 8, saleLn)

                fileNote0.Note0 = " "
                saveone(FILENAME & ".Pbn", 0, 1, 11, 40)

                ' Both lists are refilled so the new .Pbr appears, then the new file is selected
                ' with the same single-selection scan.
                FillList(FiletoBox1, NetPath, "*.Pbr")
                FillList(fileListBx1, NetPath, "*.pbr")
                fileListBx1.Refresh()
                fileListBx1.Visible = False
                fileListBx1.SelectionMode = SelectionMode.One

                For I = 0 To fileListBx1.Items.Count - 1
                    fileListBx1.SetSelected(I, True)
                    If UCase(Trim(fileListBx1.Text)) = UCase(Rub & ".Pbr") Then Exit For
                Next

                fileListBx1.SelectionMode = SelectionMode.MultiExtended
                fileListBx1.Visible = True

                ' Clearing FILENAME makes setupBut_Click see a changed name, so it loads the new
                ' files instead of keeping the old arrays.
                FILENAME = ""
                Call setupBut_Click(sender, e)

        End If


    End Sub

    ''' <summary>
    ''' Renames the current set to the name in NewfileBox, using the same character and duplicate
    ''' checks as a new file.
    ''' </summary>
    Private Sub renameBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles renameBut.Click

        Rub = UCase(Trim(NewfileBox.Text))

        ' An unchanged name, compared ignoring case, or an empty one just closes the panel without
        ' renaming.
        If UCase(FILENAME) = Rub Then newexitbut_Click(sender, e) : Exit Sub

        If Rub = "" Then
            Beep()
            newexitbut_Click(sender, e)
            Exit Sub
        Else
            For I = 1 To Len(Rub)
                If Mid(Rub, I, 1) < "A" Or Mid(Rub, I, 1) > "Z" Then
                    If Mid(Rub, I, 1) < "0" Or Mid(Rub, I, 1) > "9" Then
                        If Mid(Rub, I, 1) <> "-" And Mid(Rub, I, 1) <> "_" Then MsgBox("This File Name has Punchuation or Spaces in it, please remove in new file name!", MsgBoxStyle.Critical, "BAD FILE NAME") : Beep() : NewfileBox.Focus() : Exit Sub
                    End If
                End If
            Next

            '''Want to avoid Duplicate File name here!
            fileListBx1.SelectionMode = SelectionMode.One
            For I = 0 To fileListBx1.Items.Count - 1
                fileListBx1.SetSelected(I, True)
                If UCase(Trim(fileListBx1.Text)) = UCase(Rub & ".Pbr") Then fileListBx1.SelectionMode = SelectionMode.MultiExtended : MsgBox("This File Name has already been used please rename new file!", MsgBoxStyle.Critical, "BAD FILE NAME") : NewfileBox.Focus() : Beep() : Exit Sub
            Next

            newfilepanel.Visible = False
            buttonPanel.Enabled = True
            amainpanel.Enabled = True

            Rub = BCaseF(Rub, 0, 0)

            ' From here on a missing related file does not stop the remaining renames. Only a
            ' main file that cannot be renamed stops it, before the other files or the name change.
            On Error Resume Next

            Rename(NetPath & FILENAME & ".Pbr", NetPath & Rub & ".Pbr")
            If Err.Number <> 0 Then fileListBx1.SelectionMode = SelectionMode.MultiExtended : MsgBox(FILENAME & ".Pbr could not be renamed " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical, " RENAME FILE ") : newexitbut_Click(sender, e) : Exit Sub

            Rename(NetPath & FILENAME & taxyear & ".Pbs", NetPath & Rub & taxyear & ".Pbs")
            Rename(NetPath & FILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", NetPath & Rub & Trim(Str(Val(taxyear) - 1)) & ".Pbs")
            Rename(NetPath & FILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", NetPath & Rub & Trim(Str(Val(taxyear) - 2)) & ".Pbs")

            Rename(NetPath & FILENAME & ".Pbn", NetPath & Rub & ".Pbn")
            Rename(NetPath & FILENAME & ".bdf", NetPath & Rub & ".bdf")
            ' Build files are found by listing FILENAME-*.bld into fileListBx1 itself, which is
            ' why the list is refilled with .Pbr files afterwards.
            FillList(fileListBx1, NetPath, FILENAME & "-*.bld")
            fileListBx1.Refresh()

            For I = 0 To fileListBx1.Items.Count - 1
                fileListBx1.SetSelected(I, True)
                ' The part after the old name is kept, so "Old-Kit.bld" is renamed to Rub followed
                ' by "-Kit.bld"; the source path uses the list text as shown.
                A = BCaseF(Trim(fileListBx1.Text), 0, 0)
                If A.StartsWith(FILENAME & "-") Then
                    A = A.Substring(Len(FILENAME))
                    Rename(NetPath & fileListBx1.Text, NetPath & Rub & A)
                End If

            Next

            ' FILENAME takes the new name only after the files are moved; the record count in the
            ' label is unchanged because the records are the same.
            FILENAME = Rub
            FillList(FiletoBox1, NetPath, "*.Pbr")
            FillList(fileListBx1, NetPath, "*.Pbr")

            fileListBx1.Refresh()
            fileListBx1.SelectionMode = SelectionMode.One

            For I = 0 To fileListBx1.Items.Count - 1
                fileListBx1.SetSelected(I, True)
                If UCase(Trim(fileListBx1.Text)) = UCase(Rub & ".Pbr") Then Exit For
            Next

            fileListBx1.SelectionMode = SelectionMode.MultiExtended
            fileNameLabel.Text = FILENAME & ".Pbr" & "  with" & Str(temparayENDI) & " record."

            newexitbut_Click(sender, e)
        End If
    End Sub
    Private Sub NewfileBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NewfileBox.KeyDown

        ' Enter moves focus to newOkBut, and SuppressKeyPress keeps the key from reaching the text
        ' box; the arrow keys move between OK and exit.
        If e.KeyData = Keys.Return Then newOkBut.Focus() : e.SuppressKeyPress = True
        If e.KeyData = Keys.Down Then newOkBut.Focus()
        If e.KeyData = Keys.Up Then newexitbut.Focus()

    End Sub
    ''' <summary>
    ''' Opens the name panel in rename mode, prefilled with the current name and with the setup
    ''' panel disabled until it closes.
    ''' </summary>
    Private Sub chFileNameBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFileNameBut.Click

        newfilepanel.Top = 130 : newfilepanel.Left = 210 : newfilepanel.Visible = True
        buttonPanel.Enabled = False
        asetupPanel.Enabled = False

        newfilepanel.BringToFront()

        newlabel.Text = "Rename " & FILENAME & " stock file"

        newOkBut.Visible = False
        renameBut.Visible = True
        NewfileBox.Text = FILENAME
        NewfileBox.Focus()

    End Sub

    ''' <summary>
    ''' The note is saved to the current file's .Pbn each time the box loses focus, so edits need no
    ''' separate save step.
    ''' </summary>
    Private Sub noteBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteBox2.Leave
        fileNote0.Note0 = (Trim(noteBox2.Text))

        filenoteLabel.Text = fileNote0.Note0

        saveone(FILENAME & ".Pbn", 0, 1, 11, 40)
    End Sub

    ''' <summary>
    ''' Deletes the whole set only after a Yes; DefaultButton2 makes No the default answer.
    ''' </summary>
    Private Sub delfilebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delfilebut.Click

        If MsgBox("You are about to Delete the [ " & FILENAME & " ] Stock file" & Chr(13) & "As well as Build and Sales files!" & Chr(13) & "To Continue Deleting this File press Yes", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, " DELETE FILE ") <> MsgBoxResult.Yes Then Exit Sub

        ' Errors are ignored so a missing sales, note, .bdf or build file does not stop the
        ' remaining deletes; Kill with "-*.bld" removes all build files of the set in one call.
        On Error Resume Next

        Kill(NetPath & FILENAME & ".Pbr")
        Kill(NetPath & FILENAME & taxyear & ".Pbs")
        Kill(NetPath & FILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs")
        Kill(NetPath & FILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs")
        Kill(NetPath & FILENAME & ".Pbn")
        Kill(NetPath & FILENAME & ".bdf")
        Kill(NetPath & FILENAME & "-*.bld")

        ' After FILENAME is cleared and the lists are refilled, the main view is shown, the first
        ' file is selected and Timer1 is started to show its note.
        FILENAME = ""
        FillList(FiletoBox1, NetPath, "*.Pbr")
        FillList(fileListBx1, NetPath, "*.pbr")
        fileListBx1.Refresh()

        mainbut_Click(sender, e)

        fileListBx1.SetSelected(0, True)
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' One-shot: the timer turns itself off, then loads the highlighted file's note into fileNote0
    ''' and shows it in filenoteLabel, without changing FILENAME.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False

        If fileListBx1.SelectedIndex <> -1 Then

            Dim temp As String = Trim(fileListBx1.Text)
            temp = BCaseF(Mid(temp, 1, Len(temp) - 4), 0, 0)

            loadone(temp & ".Pbn", 0, 1, 11, 40)

            filenoteLabel.Text = BCaseF(Trim(fileNote0.Note0), 0, 0)

        End If

    End Sub
    ''' <summary>
    ''' Mouse and key release start Timer1, so the note follows the selection once the user stops
    ''' moving through the list.
    ''' </summary>
    Private Sub FileListBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fileListBx1.MouseUp
        Timer1.Enabled = True

    End Sub
    Private Sub FileListBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fileListBx1.KeyUp
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' A key press stops the timer, so held arrow keys load no notes until release; Enter opens the
    ''' selected file unless the copy panel is showing.
    ''' </summary>
    Private Sub FileListBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fileListBx1.KeyDown

        Timer1.Enabled = False

        If e.KeyData = Keys.Return And Not acopypanel.Visible Then Selectbut_Click(sender, e) : e.SuppressKeyPress = True

    End Sub
#End Region

End Class
