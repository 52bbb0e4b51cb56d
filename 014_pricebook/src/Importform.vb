' Parts are imported by a layout: a saved .phi layout is picked in FileListBox1, read by loadone
' into importsetup0, and copied into the form's boxes by loadsettings. savesettings and saveone
' write the boxes back the same way. loadListBut hands the chosen file, the field count and the
' separator to Loadimportfields, and the virtual fieldsList shows fieldlist one field per row so
' the column numbers can be matched to part fields. ImportBut copies the stock file to a .Pbu
' backup and then calls Loadimportdata, after which CNT holds the number of parts added.
' MakeImportrec builds partrec0 from the current line in fielddata, using the column numbers typed
' in the boxes.
Imports System.IO
''' <summary>
''' Imports parts from a CSV or TXT file into the stock file FILENAME (the one highlighted in
''' priceform's list): each part field takes the column number set against it or its default;
''' layouts are kept as NAME.phi. New parts are appended with zeroed records in the sales files;
''' countbox shows the count.
''' </summary>
Partial Public Class Importform
    Inherits System.Windows.Forms.Form

    Dim currentdirectory, myDocumentsPath As String
    Dim newfile As String
    ''' <summary>
    ''' delimit holds the character code of the separator that is passed to the loaders: 9 for tab,
    ''' 44 for comma.
    ''' </summary>
    Dim delimit, listindex As Integer
    ''' <summary>
    ''' j1 counts the records made since the last progress update in MakeImportrec. It is only reset
    ''' when it reaches 50, so the count carries over from one import to the next.
    ''' </summary>
    Dim j1 As Integer

    Private Sub Importform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each control in mainPanel shows its Tag in helpbox on hover, and text boxes also show it
        ' on focus. Only mainPanel's text boxes get the Enter and arrow-key navigation; Panel1's
        ' boxes get the help alone.
        For Each c As Control In mainPanel.Controls
            AddHandler c.MouseEnter, AddressOf Importform_MouseEnter
            If TypeOf c Is TextBox Then AddHandler c.Enter, AddressOf Importform_MouseEnter : AddHandler c.KeyDown, AddressOf RecBox_KeyDown
        Next
        For Each c As Control In Panel1.Controls
            AddHandler c.MouseEnter, AddressOf Importform_MouseEnter
            If TypeOf c Is TextBox Then AddHandler c.Enter, AddressOf Importform_MouseEnter
        Next
    End Sub

    ''' <summary>
    ''' Each time it shows: the stock file highlighted in priceform becomes FILENAME, and the
    ''' saved layouts are listed.
    ''' </summary>
    Private Sub Importform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Dim temp As String = Trim(priceform.fileListBx1.Text)
        ' FILENAME keeps its earlier value when nothing is highlighted. Otherwise the last four
        ' characters, the extension, are cut, so "Tools.Pbr" gives "Tools".
        If priceform.fileListBx1.SelectedIndex <> -1 And temp <> "" Then FILENAME = Mid(temp, 1, Len(temp) - 4)
        stockLabel.Text = FILENAME & ".Pbr"
        Me.Text = "Stock - Import Parts - " & bizName
        FileListBox1.Visible = False
        ' The layout list stays hidden until FindBut shows it over the disabled mainPanel.
        FillList(FileListBox1, NetPath, "*.phi")
    End Sub

    ''' <summary>
    ''' Back to priceform, with part0 loaded again from FILENAME as imported.
    ''' </summary>
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click, texitbut.Click
        Me.Cursor = Cursors.Default
        ' Reloading the stock file lets priceform's part array include any parts appended by the
        ' import.
        If Trim(FILENAME) <> "" Then LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
        Me.Hide()
        priceform.Show()
    End Sub

    Private Sub FindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindBut.Click
        If FileListBox1.Items.Count = 0 Then
            MsgBox("No Import files have been saved. So just type in a Name for a New file.", , "No Files")
            Exit Sub
        End If
        mainPanel.Enabled = False
        FileListBox1.Visible = True
        FileListBox1.BringToFront()
    End Sub

    Private Sub FileListBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FileListBox1.MouseDoubleClick
        If FileListBox1.SelectedIndex = -1 Then Exit Sub
        ' The layout name is the list entry without its extension, so "Supplier.phi" gives
        ' "Supplier".
        bwNameBox.Text = FileListBox1.Text.Substring(0, FileListBox1.Text.LastIndexOf("."))
        mainPanel.Enabled = True
        FileListBox1.Visible = False
        ' The order is needed: the layout record is read first, loadsettings then fills the boxes,
        ' and the field list is loaded last, because loadListBut reads its file, count and
        ' separator from those boxes.
        loadone(Trim(bwNameBox.Text) + ".phi", 0, 1, 24, importLN)
        loadsettings()
        loadListBut_Click(sender, e)
    End Sub

    Private Sub BrowseBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBut.Click
        currentdirectory = CurDir() + "/"
        myDocumentsPath = NetPath
        If Trim(myDocumentsPath) = "" Then myDocumentsPath = currentdirectory
        OpenFileDialog1.InitialDirectory = myDocumentsPath
        ' Cleared so that a cancelled dialog leaves newfile blank and the sub leaves at the blank
        ' check without changing FromFileBox.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Text Data (*.csv *.txt )|*.csv;*.txt|All files (*.*)|*.*"
        OpenFileDialog1.ShowDialog()
        newfile = OpenFileDialog1.FileName
        ' The file dialog can move the current directory, so it is put back.
        ChDir(currentdirectory)
        If Trim(newfile) = "" Then Exit Sub
        FromFileBox.Text = Trim(newfile)
        noFileLabel.Visible = False
        Me.Activate()
    End Sub

    Private Sub Importform_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A control without a Tag leaves the previous help text in place.
        If CType(sender, Control).Tag IsNot Nothing Then helpbox.Text = CType(sender, Control).Tag
    End Sub

    ''' <summary>
    ''' The name, field count and file are needed before the list, a save or an import.
    ''' </summary>
    Private Function CheckSetups() As Boolean
        If Trim(bwNameBox.Text) = "" Then
            Beep()
            MsgBox("A Conversion File Name has not been entered", MsgBoxStyle.Critical)
            Return False
        End If
        ' Val gives 0 for a blank or non-numeric box, so either one fails this check.
        If Val(FieldsBox.Text) < 1 Then
            Beep()
            MsgBox("Number of fields has not been entered", MsgBoxStyle.Critical)
            Return False
        End If
        If Trim(FromFileBox.Text) = "" Then
            Beep()
            MsgBox("A file to import has not been Selected", MsgBoxStyle.Critical)
            Return False
        End If
        Return True
    End Function

    Private Sub loadListBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadListBut.Click
        partnumRecBox.Focus()
        If Not CheckSetups() Then Exit Sub
        ' The tab option gives character code 9; otherwise the separator is the comma's code, 44,
        ' the same value that ImportBut uses.
        If TabOpt.Checked = True Then delimit = 9 Else delimit = Asc(",")
        Loadimportfields(Trim(FromFileBox.Text), I, Val(FieldsBox.Text), delimit)
        ' Resizing the virtual list makes it ask again for every row, so the newly loaded fields
        ' are shown.
        resetlistall()
    End Sub

    Private Sub savebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebut.Click
        If Not CheckSetups() Then Exit Sub
        savesettings()
        saveone(Trim(bwNameBox.Text) + ".phi", 0, 1, 24, importLN)
        FillList(FileListBox1, NetPath, "*.phi")
    End Sub

    Public Sub resetlistall()
        fieldsList.BeginUpdate()
        ' One row per expected field. Rows past the end of fieldlist show only their number.
        fieldsList.VirtualListSize = Val(FieldsBox.Text)
        fieldsList.EndUpdate()
    End Sub

    Private Sub fieldsList_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles fieldsList.RetrieveVirtualItem
        Dim text As String = ""
        ' fieldlist is 1-based, so row index 0 shows field 1, as "1 - " followed by fieldlist(1).
        If fieldlist IsNot Nothing AndAlso e.ItemIndex + 1 <= UBound(fieldlist) Then text = fieldlist(e.ItemIndex + 1)
        e.Item = New ListViewItem((e.ItemIndex + 1) & " - " & text)
        e.Item.ForeColor = RGB(0, 64, 0)
        ' The first field of each part after the first is drawn in blue.
        If Mid(text, 1, 4) = "CR -" Then e.Item.ForeColor = Color.Blue
        ' Rows alternate between two pale backgrounds by field number, so fields 2, 4, 6 share one
        ' shade.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(239, 250, 218)
        Else
            e.Item.BackColor = Color.FromArgb(255, 250, 240)
        End If
    End Sub

    ''' <summary>
    ''' The column of box in the current import line (fielddata is 1-based); "" when the box
    ''' holds no column.
    ''' </summary>
    Private Function Col(ByVal box As TextBox) As String
        ' A box holding "3" returns fielddata(3) trimmed. A blank box, "0", or a number past the
        ' last column of this line returns "".
        If Val(box.Text) < 1 Or Val(box.Text) > UBound(fielddata) Then Return ""
        Return Trim(fielddata(Val(box.Text)))
    End Function

    ''' <summary>
    ''' A column, else the default box's text.
    ''' </summary>
    Private Function ColDf(ByVal box As TextBox, ByVal df As TextBox) As String
        ' Any column number above zero wins, even when that column is empty in the line. The
        ' default is used only when the box has no number; for example, a blank groupRecBox with
        ' groupDfBox "HARDWARE" gives "HARDWARE".
        If Val(box.Text) > 0 Then Return Col(box)
        Return Trim(df.Text)
    End Function

    ''' <summary>
    ''' Makes partrec0 from the current import line: prices lose a "$", the cost is the buy price
    ''' when it has no column, and the part is date stamped. Text is padded to its width, as an
    ''' empty field would be written as NULs.
    ''' </summary>
    Sub MakeImportrec(rcnum As Integer)
        clearpart(partrec0)
        With partrec0
            ' PadRight only pads: a value longer than the width is not cut here.
            .partnum0 = UCase(Col(partnumRecBox)).PadRight(15)
            .partname0 = Trim(Col(descRecBox) & " " & Col(descRecBox2)).PadRight(45)
            .catalogNum0 = Col(catalogRecBox).PadRight(20)
            .groupNam0 = UCase(ColDf(groupRecBox, groupDfBox)).PadRight(15)
            ' The "$" is removed before Val, and Trim strips the leading space that Str puts
            ' before a positive number, so "$12.50" becomes "12.5".
            .buy0 = Trim(Str(Val(Replace(Col(buyRecBox), "$", ""))))
            ' With no cost column, the cost is the buy price just worked out.
            If Val(costRecBox.Text) > 0 Then .cost0 = Trim(Str(Val(Replace(Col(costRecBox), "$", "")))) Else .cost0 = .buy0
            .wholeSale0 = Trim(Str(Val(Replace(Col(wholeRecBox), "$", ""))))
            .Bulk0 = Trim(Str(Val(Replace(Col(bulkRecBox), "$", ""))))
            .Trade0 = Trim(Str(Val(Replace(Col(tradeRecBox), "$", ""))))
            .Retail0 = Trim(Str(Val(Replace(Col(retailRecBox), "$", ""))))
            .Stock0 = Trim(Str(Val(Col(stockRecBox))))
            .tax0 = Trim(Str(Val(ColDf(taxRecBox, taxDfBox))))
            .PerPack0 = Trim(Str(Val(ColDf(packRecBox, packDfBox))))
            ' A pack count below one, including a blank or zero default, is stored as 1.
            If Val(.PerPack0) < 1 Then .PerPack0 = "1"
            .NormHeld0 = Trim(Str(Val(ColDf(heldRecBox, heldDfBox))))
            .ReOrderAt0 = Trim(Str(Val(Col(reorderRecBox))))
            .SuppAct0 = Trim(Str(Val(ColDf(suppRecBox, suppDfBox))))
            .categoryNum0 = Trim(Str(Val(ColDf(catRecBox, catDfBox))))
            ' Categories run from 101 to 150.
            If Val(.categoryNum0) < 101 Or Val(.categoryNum0) > 150 Then .categoryNum0 = "101"
            .bin0 = Col(binRecBox).PadRight(6)
            .partpict0 = Col(pictRecBox).PadRight(35)
            .partnote0 = Trim(Col(NoteRecBox1) & " " & Col(NoteRecBox2)).PadRight(50)
            ' The stamp is the month and the last two digits of the year, as MM-YY.
            .PartDate0 = Format(Month(Now), "00") & "-" & Mid(Trim(Str(Year(Now))), 3, 2)
        End With
        ' Every 50 parts the count is shown and the form repaints.
        j1 += 1
        ' Updating the count only every 50 parts keeps the repaint from slowing the import, while
        ' DoEvents keeps the window responsive.
        If j1 = 50 Then
            countbox.Text = rcnum.ToString
            Application.DoEvents()
            j1 = 0
        End If
    End Sub

    ''' <summary>
    ''' All checks run before any file is touched. The stock file is copied to FILENAME.Pbu first
    ''' for Undo Import.
    ''' </summary>
    Private Sub ImportBut_Click(sender As System.Object, e As System.EventArgs) Handles ImportBut.Click
        If Not CheckSetups() Then Exit Sub
        ' Parts are keyed by part number, so the import cannot run without its column.
        If Val(partnumRecBox.Text) < 1 Then
            Beep()
            MsgBox("Part Number field Number has not been entered", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The stock file must exist under NetPath, because it is both the target and the source of
        ' the backup.
        If Trim(FILENAME) = "" Or Not File.Exists(NetPath & FILENAME & ".Pbr") Then
            MsgBox("No Stock File was selected from list! ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("New Parts will be added to " & FILENAME & " is this Ok? ", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Just Checking") = MsgBoxResult.Cancel Then Exit Sub
        If MsgBox("Do You Wish To Save Settings", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            savesettings()
            saveone(Trim(bwNameBox.Text) + ".phi", 0, 1, 24, importLN)
            FillList(FileListBox1, NetPath, "*.phi")
        End If
        ' The form is disabled while the loader runs, so no second import or exit can start, and
        ' recordPanel shows the running count.
        Enabled = False
        recordPanel.Visible = True
        countbox.Text = "0"
        ' The backup overwrites any earlier .Pbu, so Undo Import goes back only to the state
        ' before the most recent import.
        File.Copy(NetPath & FILENAME & ".Pbr", NetPath & FILENAME & ".Pbu", True)
        If TabOpt.Checked Then delimit = 9 Else delimit = 44
        Loadimportdata(Trim(FromFileBox.Text), FILENAME & ".Pbr", CNT, Val(FieldsBox.Text), delimit)
        ' After Loadimportdata returns, CNT is read as the number of parts added.
        countbox.Text = CNT.ToString
        MsgBox(CNT.ToString & " Parts have been Imported into " & FILENAME & "! ", MsgBoxStyle.OkOnly)
        Enabled = True
        Cursor = Cursors.Default
        recordPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Puts back the stock file as it was before the last import.
    ''' </summary>
    Private Sub undoButton_Click(sender As System.Object, e As System.EventArgs) Handles UndoButton.Click
        If File.Exists(NetPath & FILENAME & ".Pbu") Then
            ' The .Pbu copy is kept, so the undo can be repeated. FILENAME must still name the
            ' stock file that was imported into.
            File.Copy(NetPath & FILENAME & ".Pbu", NetPath & FILENAME & ".Pbr", True)
            MsgBox("Your " & FILENAME & " Undo Import has been done.", MsgBoxStyle.Information, " ")
        Else
            MsgBox("No Undo File was found for " & FILENAME & ".", MsgBoxStyle.Critical, " ")
        End If
    End Sub

    Private Sub CrCk_CheckedChanged(sender As Object, e As EventArgs) Handles CrCk.CheckedChanged
        ' Use CR: 99 fields, so each line of the file is one part.
        If CrCk.Checked Then FieldsBox.Text = "99"
    End Sub

    Private Sub tmaxbut_Click(sender As System.Object, e As System.EventArgs) Handles tmaxbut.Click
        ' The max button sets a fixed size rather than maximizing the window.
        Height = 698
        Width = 850
    End Sub

    Private Sub Tminbut_Click(sender As System.Object, e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub helpBut_Click(sender As System.Object, e As System.EventArgs) Handles helpBut.Click
        loadhelp("stimport.htm")
    End Sub

    Private Sub Importform_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' SuppressKeyPress keeps Escape and F1 from also reaching the focused control.
        If e.KeyData = Keys.Escape Then exitbut_Click(sender, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(sender, e) : e.SuppressKeyPress = True
    End Sub

    Private Sub RecBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter and Down move to the next box, Up to the one before.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            ' The arguments mean forward, tab stops only, nested controls included, and wrap
            ' around at the ends of the tab order.
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub bwNameBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bwNameBox.Leave
        ' A layout name is kept without its .phi ending; savebut adds it.
        If LCase(Microsoft.VisualBasic.Right(Trim(bwNameBox.Text), 4)) = ".phi" Then bwNameBox.Text = Mid(Trim(bwNameBox.Text), 1, Len(Trim(bwNameBox.Text)) - 4)
    End Sub

    ''' <summary>
    ''' The form's boxes into importsetup0.
    ''' </summary>
    Private Sub savesettings()
        With importsetup0
            .fields0 = Trim(FieldsBox.Text)
            .csvFile0 = Trim(FromFileBox.Text)
            ' Only the comma option is stored. loadsettings treats "0" as tab.
            If commaOpt.Checked Then .comma0 = "1" Else .comma0 = "0"
            .partnumRec0 = Trim(partnumRecBox.Text)
            .descRec0 = Trim(descRecBox.Text)
            .descRec20 = Trim(descRecBox2.Text)
            .catalogRec0 = Trim(catalogRecBox.Text)
            .buyRec0 = Trim(buyRecBox.Text)
            .costRec0 = Trim(costRecBox.Text)
            .wholeRec0 = Trim(wholeRecBox.Text)
            .bulkRec0 = Trim(bulkRecBox.Text)
            .tradeRec0 = Trim(tradeRecBox.Text)
            .retailRec0 = Trim(retailRecBox.Text)
            .stockRec0 = Trim(stockRecBox.Text)
            .groupRec0 = Trim(groupRecBox.Text)
            .groupDf0 = Trim(groupDfBox.Text)
            .taxRec0 = Trim(taxRecBox.Text)
            .taxDf0 = Trim(taxDfBox.Text)
            .packRec0 = Trim(packRecBox.Text)
            .packDf0 = Trim(packDfBox.Text)
            .heldRec0 = Trim(heldRecBox.Text)
            .heldDf0 = Trim(heldDfBox.Text)
            .reorderRec0 = Trim(reorderRecBox.Text)
            .suppRec0 = Trim(suppRecBox.Text)
            .suppDf0 = Trim(suppDfBox.Text)
            .catRec0 = Trim(catRecBox.Text)
            .catDf0 = Trim(catDfBox.Text)
            .binRec0 = Trim(binRecBox.Text)
            .pictRec0 = Trim(pictRecBox.Text)
            .NoteRec10 = Trim(NoteRecBox1.Text)
            .NoteRec20 = Trim(NoteRecBox2.Text)
        End With
    End Sub

    ''' <summary>
    ''' The reverse of savesettings.
    ''' </summary>
    Private Sub loadsettings()
        With importsetup0
            FieldsBox.Text = Trim(.fields0)
            ' Setting CrCk here raises its CheckedChanged, which writes "99" into FieldsBox again;
            ' this only happens when the count is already 99.
            CrCk.Checked = (Val(FieldsBox.Text) = 99)
            FromFileBox.Text = Trim(.csvFile0)
            ' A blank comma0 reads as 0 and selects tab. A value other than 0 or 1 leaves both
            ' options unchecked.
            commaOpt.Checked = Val(.comma0) = 1
            TabOpt.Checked = Val(.comma0) = 0
            partnumRecBox.Text = Trim(.partnumRec0)
            descRecBox.Text = Trim(.descRec0)
            descRecBox2.Text = Trim(.descRec20)
            catalogRecBox.Text = Trim(.catalogRec0)
            buyRecBox.Text = Trim(.buyRec0)
            costRecBox.Text = Trim(.costRec0)
            wholeRecBox.Text = Trim(.wholeRec0)
            bulkRecBox.Text = Trim(.bulkRec0)
            tradeRecBox.Text = Trim(.tradeRec0)
            retailRecBox.Text = Trim(.retailRec0)
            stockRecBox.Text = Trim(.stockRec0)
            groupRecBox.Text = Trim(.groupRec0)
            groupDfBox.Text = Trim(.groupDf0)
            taxRecBox.Text = Trim(.taxRec0)
            taxDfBox.Text = Trim(.taxDf0)
            packRecBox.Text = Trim(.packRec0)
            packDfBox.Text = Trim(.packDf0)
            heldRecBox.Text = Trim(.heldRec0)
            heldDfBox.Text = Trim(.heldDf0)
            reorderRecBox.Text = Trim(.reorderRec0)
            suppRecBox.Text = Trim(.suppRec0)
            suppDfBox.Text = Trim(.suppDf0)
            catRecBox.Text = Trim(.catRec0)
            catDfBox.Text = Trim(.catDf0)
            binRecBox.Text = Trim(.binRec0)
            pictRecBox.Text = Trim(.pictRec0)
            NoteRecBox1.Text = Trim(.NoteRec10)
            NoteRecBox2.Text = Trim(.NoteRec20)
        End With
    End Sub

End Class
