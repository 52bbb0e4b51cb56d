' Gathers stock and sales totals for the part files selected in fileListBx1 and hands them to
' listForm.printtype, which produces the report or graph chosen by doctype. Each report handler
' trims the listed name, calls LOADpartTotal once per file and year, and copies the shared totals
' that call leaves behind (subtot, negtot, wtot, Gtot, salearay0) into form-level arrays before
' the next call overwrites them. stockall comes from a checkbox or a Yes/No/Cancel box and is
' reduced to 6 or 0 before loading. While loading runs, the form is disabled and shows a wait
' cursor. The other handlers show help text, keep two tax checkboxes exclusive, open the import
' form, start the calculator and pick import or export paths.
Partial Public Class priceform
    Inherits System.Windows.Forms.Form

    Private Sub totalsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalsBut.Click
      Dim filename1, namefix As String
        fileListBx1.Focus()
        ' Both tests are evaluated because Or does not short-circuit; either one alone stops the
        ' report before any totals are touched.
        If fileListBx1.SelectedIndex = -1 Or Trim(fileListBx1.Text) = "" Then MsgBox("No File was selected", MsgBoxStyle.Critical) : Exit Sub
        If nonStockCk.Checked Then
                ' A checked box gives 6 and an unchecked one gives 7, but the next test turns 7
                ' into 0, so later code only ever sees 6 or 0.
                stockall = 6
            Else
                stockall = 7
            End If
            'possible selections 1,2,3, 6  8 is aborted IDAbortBut
            If stockall <> 6 Then stockall = 0
        selec = fileListBx1.SelectedItems.Count
        ' The arrays are sized to the selection count, but filling starts at index 1 because J is
        ' incremented before use: with 3 files selected, ReDim(3) gives slots 0..3 and J runs
        ' 1..3, leaving slot 0 empty.
        ReDim fname(selec), stk(selec), Held(selec), retal(selec), whole(selec)
        fileListBx1.Focus()
        Me.Cursor = Cursors.WaitCursor
        loadnote.Visible = True
        ' The whole form is disabled while files load, so clicks cannot start a second load that
        ' would overwrite the shared totals; it is re-enabled before printing.
        Me.Enabled = False

        '////////   mostly stuff used by the graphs
        negtot = 0  'reset totals 
        postot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        stktot = 0
        heldTot = 0
        retot = 0
        J = 0
        wtot = 0 : wgtot = 0 ' wholesale values
        For Each Q In fileListBx1.SelectedIndices

            filename1 = fileListBx1.Items(Q).ToString()
            ' Drops the last four characters of the listed name, for example "Parts.pbr" becomes
            ' "Parts"; ".Pbr" is then added back in a fixed case.
            filename1 = Mid(filename1, 1, Len(filename1) - 4)
            namefix = BCaseF(filename1) ' change into proper case
            FILENAME = BCaseF(namefix)

            ' Mode 1 leaves this file's figures in subtot, negtot, wtot and Gtot, which the next
            ' lines copy out before the next file is loaded.
            LOADpartTotal(FILENAME & ".Pbr", 1, partarayENDI, partln, taxyear)
            J = J + 1

            fname(J) = FILENAME & ".Pbr"
            stk(J) = subtot
            Held(J) = negtot
            whole(J) = wtot
            retal(J) = Gtot
            ' The running grand totals are added up here, separately from the per-file arrays, so
            ' the report can print both.
            retot = retot + Gtot
            stktot = stktot + subtot
            heldTot = heldTot + negtot
            wgtot = wgtot + wtot
        Next
        Me.Enabled = True
        loadnote.Visible = False
        landPort = False     '  LANDSCAPE OR PORTRAIT 
        ' doctype tells listForm.printtype which report to build from the arrays filled above.
        doctype = 8 '("stockStats")  'Filestats
        listForm.printtype()
        ' FILENAME is cleared so later code does not pick up the last file loaded here.
        FILENAME = "" : Activate() : BringToFront() : Me.Cursor = Cursors.Default
    End Sub
    Private Sub printSalesBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printSalesBut.Click
      Dim filename1, partdat, namefix As String
      fileListBx1.Focus()
      If fileListBx1.SelectedIndex = -1 Or Trim(fileListBx1.Text) = "" Then MsgBox("No File was selected", MsgBoxStyle.Critical) : Exit Sub
        ' MsgBox returns 6 for Yes, 7 for No and 2 for Cancel; Cancel leaves the handler, and No
        ' is then reduced to 0.
        stockall = MsgBox("Press YES to Total sales for all parts" & vbCr & "Press NO to Total sales only for Parts tagged as 'Stock Held Item'.", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, " PRINT LIST ")
        If stockall = 2 Then Exit Sub
        If stockall <> 6 Then stockall = 0
        selec = fileListBx1.SelectedItems.Count
        ReDim fname(selec), cost(selec), cost2(selec), cost3(selec), exsold(selec), exsold2(selec), exsold3(selec)
        costtot = 0 : exsoldtot = 0 : costtot2 = 0 : exsoldtot2 = 0
        costtot3 = 0 : exsoldtot3 = 0
        ' salearay0 gets three slots, one per year: 0 for taxyear, 1 for the previous year and 2
        ' for the year before that. The reads below expect each mode-4 load to fill the matching
        ' slot.
        ReDim salearay0(2)
        FiletoBox1.Focus()
        Me.Cursor = Cursors.WaitCursor
        loadnote.Visible = True
        Me.Enabled = False
        J = 0
        For Each Q In fileListBx1.SelectedIndices
            filename1 = fileListBx1.Items(Q).ToString()
            filename1 = Mid(filename1, 1, Len(filename1) - 4)
            namefix = BCaseF(filename1) ' change into proper case
        FILENAME = BCaseF(namefix)

        ' Loads the current tax year; only month slot 0 of year slot 0 is read afterwards, as that
        ' year's cost and ex-tax sales.
        LOADpartTotal(FILENAME & ".Pbr", 4, partarayENDI, partln, taxyear)
        J = J + 1 : fname(J) = FILENAME & ".Pbr"
        cost(J) = salearay0(0).salemonth0(0).cost
        exsold(J) = salearay0(0).salemonth0(0).SoldEx

        costtot = costtot + salearay0(0).salemonth0(0).cost
        exsoldtot = exsoldtot + salearay0(0).salemonth0(0).SoldEx
        ' Builds the previous year as text: Val("15") - 1 = 14, Str gives " 14" with a leading
        ' space, and Trim leaves "14".
        partdat = Trim(Str((Val(taxyear)) - 1))
        ' The same file is loaded again for the earlier year, and the figures are read from slot 1
        ' rather than slot 0.
        LOADpartTotal(FILENAME & ".Pbr", 4, partarayENDI, partln, partdat)
        cost2(J) = salearay0(1).salemonth0(0).cost
        exsold2(J) = salearay0(1).salemonth0(0).SoldEx

        costtot2 = costtot2 + salearay0(1).salemonth0(0).cost
        exsoldtot2 = exsoldtot2 + salearay0(1).salemonth0(0).SoldEx

        partdat = Trim(Str((Val(taxyear)) - 2))
        LOADpartTotal(FILENAME & ".Pbr", 4, partarayENDI, partln, partdat)
        cost3(J) = salearay0(2).salemonth0(0).cost
        exsold3(J) = salearay0(2).salemonth0(0).SoldEx

        costtot3 = costtot3 + salearay0(2).salemonth0(0).cost
        exsoldtot3 = exsoldtot3 + salearay0(2).salemonth0(0).SoldEx
        Next
        Me.Enabled = True
        loadnote.Visible = False
        landPort = False     '  LANDSCAPE OR PORTRAIT
        doctype = 9 '  ("stocksales")  'TotalSales
        listForm.printtype()
        FILENAME = "" : Activate() : BringToFront() : Me.Cursor = Cursors.Default
    End Sub

    Private Sub filesalesgrphbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filesalesgrphbut.Click
      Dim filename1, partdat, namefix As String

      fileListBx1.Focus()
      If fileListBx1.SelectedIndex = -1 Or Trim(fileListBx1.Text) = "" Then MsgBox("No File was selected", MsgBoxStyle.Critical) : Exit Sub
      FiletoBox1.Focus()
      ' The graph covers a single file, so a multi-selection is refused before any totals are
      ' reset.
      If fileListBx1.SelectedItems.Count > 1 Then MsgBox("More than One stock file was selected please select only One! ", MsgBoxStyle.Exclamation, "Selected File") : Exit Sub
      stockall = MsgBox("Press YES to Total all parts" & vbCr & "Press NO to Total only if tagged as 'Stock Held Item'.", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, " PRINT LIST ")
      If stockall = 2 Then Exit Sub
      If stockall <> 6 Then stockall = 0             'possible selections 1,2,3, 6  8 is aborted IDAbortBut
      FiletoBox1.Focus()
      Me.Cursor = Cursors.WaitCursor
      loadnote.Visible = True 'load note is a text field on the panel
      Me.Enabled = False
      'dim totals
      negtot = 0
      postot = 0
      tot = 0
      subtot = 0
      Gtot = 0
      filename1 = Trim(fileListBx1.Text)          '   mostly stuff used by the graphs
        filename1 = Mid(filename1, 1, Len(filename1) - 4)
        namefix = BCaseF(filename1)         ' change into proper case
        FILENAME = BCaseF(namefix)
        ' All three year loads go into this one three-slot array, and nothing is copied out
        ' between the calls. The graph for doctype 20 reads the array as a whole after the last
        ' load.
        ReDim salearay0(2)  '(TAXYEAR, (TAXYEAR - 1), (TAXYEAR - 2))
        LOADpartTotal(FILENAME & ".Pbr", 4, partarayENDI, partln, taxyear)
        partdat = Trim(Str((Val(taxyear)) - 1))  'load previous years
        LOADpartTotal(FILENAME & ".Pbr", 4, partarayENDI, partln, partdat)
        partdat = Trim(Str((Val(taxyear)) - 2))
        LOADpartTotal(FILENAME & ".Pbr", 4, partarayENDI, partln, partdat)
        Me.Enabled = True
        loadnote.Visible = False
        landPort = False     '  LANDSCAPE OR PORTRAIT
        doctype = 20 '  ("stockCostSales") 'GRAPH in file form
        listForm.printtype()
        Activate() : BringToFront() : FILENAME = "" : Me.Cursor = Cursors.Default
    End Sub

    Private Sub fileCatGraphBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileCatGraphBut.Click
      Dim filename1, partdat, namefix As String
      ' CAT
      fileListBx1.Focus()
      If fileListBx1.SelectedIndex = -1 Or Trim(fileListBx1.Text) = "" Then MsgBox("No File was selected", MsgBoxStyle.Critical) : Exit Sub
      FiletoBox1.Focus()
      If fileListBx1.SelectedItems.Count > 1 Then MsgBox("More than One stock file was selected please select only One! ", MsgBoxStyle.Exclamation, "Selected File") : Exit Sub
      stockall = MsgBox("Press YES to Total all parts" & vbCr & "Press NO to Total only if tagged as 'Stock Held Item'.", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, " PRINT LIST ")
      If stockall = 2 Then Exit Sub
      If stockall <> 6 Then stockall = 0             'possible selections 1,2,3, 6  8 is aborted IDAbortBut
      FiletoBox1.Focus()
      Me.Cursor = Cursors.WaitCursor
      loadnote.Visible = True : Me.Enabled = False
      negtot = 0
      postot = 0 : tot = 0 : subtot = 0 : Gtot = 0

      filename1 = Trim(fileListBx1.Text)          '   mostly stuff used by the graphs
      filename1 = Mid(filename1, 1, Len(filename1) - 4)
      namefix = BCaseF(filename1)         ' change into proper case
      FILENAME = BCaseF(namefix)
      ' The array is made much larger than for the sales graph: 151 entries with 13 month slots
      ' each (0..12), all sized before the three mode-3 loads run.
      ReDim salearay0(150)
      For H = 0 To 150
        ReDim salearay0(H).salemonth0(12)
      Next
      LOADpartTotal(FILENAME & ".Pbr", 3, partarayENDI, partln, taxyear)
        partdat = Trim(Str((Val(taxyear)) - 1))  'load previous years
        LOADpartTotal(FILENAME & ".Pbr", 3, partarayENDI, partln, partdat)
        partdat = Trim(Str((Val(taxyear)) - 2))
        LOADpartTotal(FILENAME & ".Pbr", 3, partarayENDI, partln, partdat)

        Me.Enabled = True
        loadnote.Visible = False
        landPort = False     '  LANDSCAPE OR PORTRAIT
        doctype = 21 '  ("stockCatSales") 'GRAPH in file form
        listForm.printtype()
        FILENAME = "" : Activate() : BringToFront() : Me.Cursor = Cursors.Default
    End Sub

    Private Sub copyExitBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles copyExitBut.Enter
        ' Shows the control's Tag text in the help box. Each handler below does the same for its
        ' own control, on focus or on mouse-over.
        helpbox.Text = sender.tag
    End Sub

    Private Sub savesetupBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles savesetupBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub taxfromBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxfromBox.Enter
        helpbox.Text = sender.tag
    End Sub

    Private Sub OPT0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPT0.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub Selectbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Selectbut.Enter
        helpbox.Text = sender.tag
    End Sub
    Private Sub NewfileBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewfileBox.Enter
        helpbox.Text = sender.tag
    End Sub

    Private Sub gstck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gstck.CheckedChanged
        ' Only the checked state clears the other box, so unchecking one never cascades back; the
        ' two boxes can both be off but never both on.
        If gstck.Checked Then
            saletaxck.Checked = False
        End If
    End Sub
    Private Sub saletaxck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saletaxck.CheckedChanged
        If saletaxck.Checked Then
            gstck.Checked = False
        End If
    End Sub
    Private Sub importButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importButton.Click
        Importform.countbox.Text = "0"
        Me.Cursor = Cursors.Default
        ' mainbut_Click runs first, then the import form is shown with its counter reset to "0",
        ' and this form is hidden.
        mainbut_Click(sender, e) : Importform.Show() : Me.Hide()
    End Sub

    Private Sub calcubut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcubut.Click
        loadprogram("calc.exe", 1, " ")
    End Sub

    Private Sub browseBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browseBut.Click
        ' The label text decides the direction: a label starting with "Export" opens a save dialog
        ' for an output path, and any other text opens an open dialog and stores the chosen file
        ' in the setup.
        If Mid(Label41.Text, 1, 6) = "Export" Then
            On Error Resume Next
            Dim curpat, filpat, listfile As String
            ' The current directory is saved here and restored after the dialog, because the
            ' dialog may change it.
            filpat = CurDir() & "/"
            ' NetPath is used as the start folder when it is set; otherwise the current directory
            ' is used, and the user's documents folder is the last fallback.
            If Trim(NetPath) = "" Then
                curpat = CurDir() & "/"
            Else
                curpat = NetPath
            End If
            If Trim(curpat) = "" Then
                curpat = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End If
            SaveFileDialog.InitialDirectory = curpat
            SaveFileDialog.FileName = ""
            ' The filter listed first is the one the dialog selects, so TabOpt makes text files
            ' the default and otherwise comma-delimited files come first.
            If TabOpt.Checked Then
                SaveFileDialog.Filter = "Text Data (*.txt)|*.txt;*.csv|comma delimited (*.csv)|*.csv;*.txt|All files (*.*)|*.*"
            Else
                SaveFileDialog.Filter = "comma delimited (*.csv)|*.csv;*.txt|Text Data (*.txt)|*.txt;*.csv|All files (*.*)|*.*"
            End If
            SaveFileDialog.ShowDialog()
            listfile = SaveFileDialog.FileName
            Activate() : BringToFront()
            ChDir(filpat)

            ' When the dialog is cancelled, FileName is "", so LastIndexOf gives -1, Substring(0)
            ' is "", and the handler exits without changing filebox.
            If listfile.Substring(listfile.LastIndexOf("/") + 1) = "" Then Exit Sub
            filebox.Text = listfile
        Else
            On Error Resume Next
            Dim curpat, filpat, listfile As String
            Dim setuppath1 As String = " "
            filpat = CurDir() & "/"
            ' The stored path is trimmed, which removes the leading space added when it is saved
            ' below.
            setuppath1 = Trim(CompSetup0.PDAdataPath0)
            If Trim(setuppath1) = "" Then
                setuppath1 = CurDir() & "/"
            End If
            OpenFileDialog.InitialDirectory = setuppath1

            OpenFileDialog.FileName = ""
            If TabOpt.Checked Then
                OpenFileDialog.Filter = "Text Data (*.txt)|*.txt;*.csv|comma delimited (*.csv)|*.csv;*.txt|All files (*.*)|*.*"
            Else
                OpenFileDialog.Filter = "comma delimited (*.csv)|*.csv;*.txt|Text Data (*.txt)|*.txt;*.csv|All files (*.*)|*.*"
            End If
            OpenFileDialog.ShowDialog()
            listfile = OpenFileDialog.FileName
            Activate() : BringToFront()
            ChDir(filpat)

            If listfile.Substring(listfile.LastIndexOf("/") + 1) = "" Then Exit Sub
            filebox.Text = listfile

            ' The chosen file is kept with a leading space in the company setup and written to the
            ' setup file "StkSetup" plus computer plus ".fil", so the next open dialog starts from
            ' it.
            CompSetup0.PDAdataPath0 = " " & listfile
            filpat = "StkSetup" & computer & ".fil"
            saveone(filpat, 0, 1, 7, compsetupln)
        End If
    End Sub
    ''' <summary>
    ''' This handler is wired to importExitBut. It hides the export panel and re-enables the panels
    ''' that were locked while it was shown.
    ''' </summary>
    Private Sub exportExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importExitBut.Click
        exportPanel.Visible = False
        buttonPanel.Enabled = True
        amainpanel.Enabled = True : asetupPanel.Enabled = True
    End Sub


End Class
