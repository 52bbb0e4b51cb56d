' Copies stock part records from one or more source price book files into a chosen target file,
' along with optional sales history for three tax years. CopyOneBut_Click checks the selections
' and collects the copy options. It sizes and loads both files, then passes control to listForm
' with selectOpt and listtype set. copyAllBut_Click runs the whole merge itself: it walks each
' sorted source list against the sorted target list and calls copypart once per source part.
' copypart has no arguments for its data: it relies on the shared J, parttemp0, partcopy0,
' copyarayENDI, presetcopy, presetsales, FILENAME and TOFILENAME that the caller sets first.
Imports C1.Win.C1Spell
Imports EaseWinControl.BuildVers
Imports EaseWinControl.BatchCode
Imports EaseWinControl.CommonCode
Imports System.IO
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing.Image
Imports System.Drawing.Bitmap
Imports System.Windows.Forms


Partial Public Class priceform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares a copy from a single source file to a single target file. The per-part copy is left
    ''' to listForm, which is shown with selectOpt 4 and listtype 1.
    ''' </summary>
    Private Sub CopyOneBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyOneBut.Click
        ' Cleared first so a delete choice from an earlier run does not carry over; it is set
        ' again only when the user picks the full-stock default.
        delpart = 0
        Dim oneinfo As System.IO.FileInfo
        Dim twoinfo As System.IO.FileInfo
        Me.fileListBx1.Focus()
        'check that a file was selected
        If Me.fileListBx1.SelectedItems.Count > 1 Then
            MsgBox("More than One 'TO' stock file was selected please select only One! ", MsgBoxStyle.Exclamation, "Selected File")
            Exit Sub
        End If

        If Me.fileListBx1.SelectedIndex = -1 Or Trim(Me.fileListBx1.Text) = "" Then
            MsgBox("No File was selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        'save file selected
        Dim filetry As String
        filetry = Trim(Me.fileListBx1.Text)
        ' Drops the last four characters, the file extension, so a list entry such as "Shop.Pbr"
        ' becomes "Shop" before BCaseF is applied.
        filetry = BCaseF(Mid(filetry, 1, Len(filetry) - 4), 0, 0)
        FILENAME = BCaseF(filetry, 0, 0)


        Me.FiletoBox1.Focus()
        'check that a file was selected
        If Me.FiletoBox1.SelectedItems.Count > 1 Then
            MsgBox("More than One stock file was selected please select only One! ", MsgBoxStyle.Exclamation, "Selected File")
            Exit Sub
        End If

        If Me.FiletoBox1.SelectedIndex = -1 Or Trim(Me.FiletoBox1.Text) = "" Then
            MsgBox("No File was selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        'save file selected
        TOFILENAME = Trim(Me.FiletoBox1.Text)
        TOFILENAME = BCaseF(Mid(TOFILENAME, 1, Len(TOFILENAME) - 4), 0, 0)

        ' Both names have been through BCaseF, so this compares them in the same form.
        If TOFILENAME = FILENAME Then
            MsgBox("You can not copy to the same stock file! ", MsgBoxStyle.Critical, " BAD SELECTION ")
            Exit Sub
        End If

        If CompSetup0.NoAskQuantity0 = "1" Then
            If MsgBox("The [ Don't ask for Quantity ] option is turned ON in setup, if you wish to select the number of parts to copy then turn OFF this option!", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, " HELP ") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' MsgBox returns MsgBoxResult codes: 6 for Yes and 7 for No. presetcopy and presetsales
        ' keep these codes for later steps to test.
        presetcopy = MsgBox("When copying set the number to copy at" & vbCr & "YES for the total in stock." & vbCr & "NO to copy 1 from stock.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "DEFAULT QUANTITY")
        If presetcopy = 6 Then delpart = MsgBox("After Copying Part Delete Part from Source File Only if no stock left" & vbCr & "YES to Delete." & vbCr & "NO to Keep.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Part after copy")
        presetsales = MsgBox("When copying Sales set to copy as below" & vbCr & "YES to overwrite to new Sales quantity." & vbCr & "NO to keep old Sales quantities.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " SET SALES ")

        ' Record count is file length divided by the fixed record length partln. For example,
        ' 12000 bytes with partln 120 gives 100 records. Format with "0" rounds any fractional
        ' result to a whole number.
        FileOpen(2, NetPath & FILENAME & ".Pbr", OpenMode.Random, , OpenShare.LockReadWrite, partln)
        partarayENDI = Format((LOF(2) / partln), "0")
        FileClose(2)
        FileOpen(2, NetPath & TOFILENAME & ".Pbr", OpenMode.Random, , OpenShare.LockReadWrite, partln)
        copyarayENDI = Format((LOF(2) / partln), "0")
        FileClose(2)

        ' Sized to hold both files' records plus ten spare slots; index 0 stays free because the
        ' lists run from 1.
        ReDim partcopy0(partarayENDI + copyarayENDI + 10)

        Me.Cursor = Cursors.WaitCursor
        ' The target is loaded first and copied out of part0, because loading the source next
        ' refills part0.
        LOADpartFile(TOFILENAME & ".Pbr", copyarayENDI, partln)
        oneinfo = New System.IO.FileInfo(NetPath & TOFILENAME & taxyear & ".Pbs")
        ' A target with no sales file for the current tax year gets a fresh one built from its
        ' part file before any sales are copied.
        If oneinfo.Exists = False Then
            MsgBox("Starting new sales file", MsgBoxStyle.Information)
            resetsalesFile(TOFILENAME & ".Pbr", TOFILENAME & taxyear & ".Pbs", 0, 0, saleLn)
        End If
        oneinfo = Nothing
        For I = 1 To copyarayENDI
            partcopy0(I) = part0(I)
        Next
        ' Sorted so that matching against the source can step through the target in part-number
        ' order.
        If copyarayENDI > 1 Then Call ArraySort(partcopy0, 1, 1, copyarayENDI)

        Me.Cursor = Cursors.WaitCursor
        LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
        twoinfo = New System.IO.FileInfo(NetPath & FILENAME & taxyear & ".Pbs")
        If twoinfo.Exists = False Then
            MsgBox("Starting new sales file", MsgBoxStyle.Information)
            resetsalesFile(FILENAME & ".Pbr", FILENAME & taxyear & ".Pbs", 0, 0, saleLn)
        End If
        twoinfo = Nothing

        ' These settings tell listForm which copy mode to run; this form is hidden, not closed,
        ' while that runs.
        selectOpt = 4
        listtype = 1
        listForm.Show()
        Me.Cursor = Cursors.Default
        Me.Hide()
    End Sub

    Private Sub FileListBox_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileListBx1.DoubleClick
        ' Double-click acts as the select button only while the copy panel is hidden, so picking
        ' source files for a copy does not also open them.
        If Not acopypanel.Visible Then Selectbut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Merges every selected source file into one target without going through listForm. Unlike the
    ''' single copy, several source files may be selected here.
    ''' </summary>
    Private Sub copyAllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyAllBut.Click
        Me.fileListBx1.Focus()
        Dim oneinfo As System.IO.FileInfo
        Dim twoinfo As System.IO.FileInfo
        'check that a file was selected
        If Me.fileListBx1.SelectedIndex = -1 Or Trim(Me.fileListBx1.Text) = "" Then
            MsgBox("No File was selected", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Me.FiletoBox1.Focus()
        'check that a file was selected
        If Me.FiletoBox1.SelectedItems.Count > 1 Then
            MsgBox("More than One 'TO' stock file was selected please select only One! ", MsgBoxStyle.Exclamation, "Selected File")
            Exit Sub
        End If

        If Me.FiletoBox1.SelectedIndex = -1 Or Trim(Me.FiletoBox1.Text) = "" Then
            MsgBox("No File was selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        'save file selected
        TOFILENAME = Trim(Me.FiletoBox1.Text)
        TOFILENAME = BCaseF(Mid(TOFILENAME, 1, Len(TOFILENAME) - 4), 0, 0)

        ' All sources are checked against the target before any prompt or write, so one bad
        ' selection stops the whole run.
        For Each I In Me.fileListBx1.SelectedIndices
            FILENAME = Me.fileListBx1.Items(I).ToString
            FILENAME = BCaseF(Mid(FILENAME, 1, Len(FILENAME) - 4), 0, 0)
            FILENAME = BCaseF(FILENAME, 0, 0)
            If TOFILENAME = FILENAME Then
                MsgBox("You can not copy to the same stock file! ", MsgBoxStyle.Critical, " BAD SELECTION ")
                Exit Sub
            End If
        Next

        ' Yes (6) overwrites the target stock with the source stock, No (7) adds the two, and
        ' Cancel (2) keeps the target stock. copypart applies these.
        presetcopy = MsgBox("When copying Stock set to copy as below" & vbCr & "YES to overwrite to new stock quantity." & vbCr & "NO to Add to stock quantities." & vbCr & "CANCEL to keep old stock quantities.", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, " SET STOCK QUANTITY ")
        presetsales = MsgBox("When copying Sales set to copy as below" & vbCr & "YES to overwrite to new Sales quantity." & vbCr & "NO to keep old Sales quantities.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " SET SALES ")

        For Each Q In Me.fileListBx1.SelectedIndices
            FILENAME = Me.fileListBx1.Items(Q).ToString
            FILENAME = BCaseF(Mid(FILENAME, 1, Len(FILENAME) - 4), 0, 0)
            FILENAME = BCaseF(FILENAME, 0, 0)

            FileOpen(2, NetPath & FILENAME & ".Pbr", OpenMode.Random, , OpenShare.LockReadWrite, partln)
            partarayENDI = Format((LOF(2) / partln), "0")
            FileClose(2)
            FileOpen(2, NetPath & TOFILENAME & ".Pbr", OpenMode.Random, , OpenShare.LockReadWrite, partln)
            copyarayENDI = Format((LOF(2) / partln), "0")
            FileClose(2)

            ReDim partcopy0(partarayENDI + copyarayENDI + 10)

            Me.Cursor = Cursors.WaitCursor
            LOADpartFile(TOFILENAME & ".Pbr", copyarayENDI, partln)
            oneinfo = New System.IO.FileInfo(NetPath & TOFILENAME & taxyear & ".Pbs")
            If oneinfo.Exists = False Then
                MsgBox("Starting new sales file", MsgBoxStyle.Information)
                resetsalesFile(TOFILENAME & ".Pbr", TOFILENAME & taxyear & ".Pbs", 0, 0, saleLn)
            End If
            oneinfo = Nothing
            For I = 1 To copyarayENDI
                partcopy0(I) = part0(I)
            Next
            If copyarayENDI > 1 Then Call ArraySort(partcopy0, 1, 1, copyarayENDI)

            Me.Cursor = Cursors.WaitCursor
            LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
            ' copypart reads each source part from parttemp0 by index J, so the loaded source list
            ' is kept here and sorted in the same way as the target.
            parttemp0 = part0
            If partarayENDI > 1 Then Call ArraySort(parttemp0, 1, 1, partarayENDI)
            twoinfo = New System.IO.FileInfo(NetPath & FILENAME & taxyear & ".Pbs")
            If twoinfo.Exists = False Then
                MsgBox("Starting new sales file", MsgBoxStyle.Information)
                resetsalesFile(FILENAME & ".Pbr", FILENAME & taxyear & ".Pbs", 0, 0, saleLn)
            End If
            twoinfo = Nothing
            ' H is where the target scan starts for the next source part. Both lists are sorted,
            ' so a match or insert point for a later part number is not before the last one found.
            H = 1
            Me.Cursor = Cursors.Default
            ' The form is disabled while DoEvents runs inside the loop, so clicks cannot start a
            ' second copy partway through.
            Me.Enabled = False
            For J = 1 To partarayENDI
                I = I + 1
                If I > 10 Then
                    countlabel.Text = J.ToString
                    I = 0
                    System.Windows.Forms.Application.DoEvents()
                End If
                ' Source records with a blank part number are skipped and never copied.
                If Trim(parttemp0(J).partnum0) = "" Then Continue For
                ' An empty target has nothing to match, so every part is appended.
                If copyarayENDI = 0 Then
                    copypart(0)
                    Continue For
                End If
                For P = H To copyarayENDI
                    ' A match needs the same part number, name and catalog number, all compared
                    ' without regard to case or surrounding spaces. A record with the same number
                    ' but a different name or catalog number does not match, so the scan keeps
                    ' going.
                    If UCase(Trim(partcopy0(P).partnum0)) = UCase(Trim(parttemp0(J).partnum0)) Then
                        If UCase(Trim(partcopy0(P).partname0)) = UCase(Trim(parttemp0(J).partname0)) And UCase(Trim(partcopy0(P).catalogNum0)) = UCase(Trim(parttemp0(J).catalogNum0)) Then
                            'part was found so copy info
                            copypart(P)
                            H = P
                            Exit For
                        End If
                    End If
                    ' Once the target part number passes the source one, the source part is not in
                    ' the target. Example: target A, C, E and source B: at C the test holds, B is
                    ' appended and H goes back to 1.
                    If UCase(Trim(partcopy0(P).partnum0)) > UCase(Trim(parttemp0(J).partnum0)) Then
                        'part not found in Copy to file so add to end
                        copypart(0)
                        H = P - 1
                        Exit For
                    End If
                    ' Reaching the last target record without a match or a larger number means the
                    ' part sorts after everything in the target. It is appended, and the next scan
                    ' restarts at 1.
                    If P = copyarayENDI Then
                        copypart(0)
                        H = 1
                        Exit For
                    End If

                Next
            Next
        Next
        Me.Enabled = True
        ' After the loop J is one past the last source count, so J - 1 shows how many records the
        ' last source file had.
        countlabel.Text = Str(J - 1)
        MsgBox("File copy all done", MsgBoxStyle.Exclamation, " COPY FILE ")


    End Sub

    ''' <summary>
    ''' Writes one source part, parttemp0(J), into the target. When recnum is above 0, it updates
    ''' that target record. When recnum is 0, it appends a new record at the end.
    ''' </summary>
    Private Sub copypart(ByVal recnum As Integer)
        ' Any run-time error in this routine is passed over and execution carries on with the next
        ' statement.
        On Error Resume Next
        Dim saleENDI As Integer
        'add part part from File 0

        partcopy0(0).Stock0 = "0"
        ' partcopy0(0) has its stock set to "0" just above, so with recnum 0 the add and keep
        ' modes below read zero as the target stock.
        partrec0 = parttemp0(J)
        ' Example: target stock 5 and source stock 3 give 3 for Yes, 8 for No and 5 for Cancel. A
        ' new part (recnum 0) gives 3, 3 and 0.
        If presetcopy = 6 Then
            temptot = Val(partrec0.Stock0)
        End If
        If presetcopy = 7 Then
            temptot = Val(partcopy0(recnum).Stock0) + Val(partrec0.Stock0)
        End If
        If presetcopy = 2 Then
            temptot = Val(partcopy0(recnum).Stock0)
        End If

        If recnum > 0 Then
            ' Stock is stored as a fixed 8-character field. The number is padded with spaces and
            ' cut to 8 characters, so 8 becomes "8" followed by seven spaces.
            partrec0.Stock0 = Mid(Trim(Str(temptot)) & "        ", 1, 8)
            ' The target keeps its own record number, documents and build values, so only the part
            ' details and stock come from the source. Storing the record back in partcopy0 keeps
            ' the in-memory list in line with the file.
            partrec0.recordNum0 = partcopy0(recnum).recordNum0
            partrec0.Documents0 = partcopy0(recnum).Documents0
            partrec0.Build0 = partcopy0(recnum).Build0
            partcopy0(recnum) = partrec0
            saveone(TOFILENAME & ".Pbr", 0, Val(partrec0.recordNum0), 1, partln)
            If presetsales = 6 Then
                ' Sales are carried over for three tax years: taxyear, taxyear - 1 and taxyear -
                ' 2. Each load must stay directly before its save, and a save runs only when its
                ' load found records, so a year whose source sales file is missing or cannot be
                ' read keeps the target's own history.
                loadone(FILENAME & taxyear & ".Pbs", saleENDI, Val(parttemp0(J).recordNum0), 8, saleLn)
                If saleENDI > 0 Then saveone(TOFILENAME & taxyear & ".Pbs", 0, Val(partcopy0(recnum).recordNum0), 8, saleLn)
                loadone(FILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", saleENDI, Val(parttemp0(J).recordNum0), 8, saleLn)
                If saleENDI > 0 Then saveone(TOFILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", 0, Val(partcopy0(recnum).recordNum0), 8, saleLn)
                loadone(FILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", saleENDI, Val(parttemp0(J).recordNum0), 8, saleLn)
                If saleENDI > 0 Then saveone(TOFILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", 0, Val(partcopy0(recnum).recordNum0), 8, saleLn)
            End If
        Else
            ' The new record goes one past the current end of the target, and the larger count
            ' becomes its record number.
            copyarayENDI = copyarayENDI + 1
            partrec0.Stock0 = Mid(Trim(Str(temptot)) & "        ", 1, 8)
            partrec0.Documents0 = "0"
            partrec0.Build0 = "0"
            ' The source record number is saved before recordNum0 is overwritten, because the
            ' sales loads below must read the source's sales record.
            loadnum = Val(partrec0.recordNum0)
            partrec0.recordNum0 = Format((copyarayENDI), "####0")
            saveone(TOFILENAME & ".Pbr", 0, copyarayENDI, 1, partln)
            If presetsales = 6 Then
                loadone(FILENAME & taxyear & ".Pbs", saleENDI, loadnum, 8, saleLn)
                If saleENDI > 0 Then saveone(TOFILENAME & taxyear & ".Pbs", 0, copyarayENDI, 8, saleLn)
                loadone(FILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", saleENDI, loadnum, 8, saleLn)
                If saleENDI > 0 Then saveone(TOFILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", 0, copyarayENDI, 8, saleLn)
                loadone(FILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", saleENDI, loadnum, 8, saleLn)
                If saleENDI > 0 Then saveone(TOFILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", 0, copyarayENDI, 8, saleLn)
            Else
                'clear sales to zero for update
                For K = 0 To 12
                    ' Months 0 to 12 are each set to a 12-character zero padded with spaces. This
                    ' runs before the three saves, so a new target part with no copied sales
                    ' starts with zero sales for all three tax years.
                    salefileRec0.salesmonth0(K).partcost0 = "0" + Space(11)
                    salefileRec0.salesmonth0(K).partSoldEx0 = "0" + Space(11)
                    salefileRec0.salesmonth0(K).partsold0 = "0" + Space(11)
                    salefileRec0.salesmonth0(K).partsoldQut0 = "0" + Space(11)
                Next
                saveone(TOFILENAME & taxyear & ".Pbs", 0, copyarayENDI, 8, saleLn)
                saveone(TOFILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", 0, copyarayENDI, 8, saleLn)
                saveone(TOFILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", 0, copyarayENDI, 8, saleLn)

            End If
        End If

    End Sub

End Class
