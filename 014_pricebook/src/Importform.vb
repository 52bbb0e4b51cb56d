Imports System.IO
''' <summary>
''' Imports parts from a CSV or TXT file into a stock file: each Partrec field takes the column
''' set against it (0 = not imported); layouts are kept as NAME.phi. New parts are appended to
''' the stock file with zeroed records in its sales files; countbox counts them.
''' </summary>
Public Class Importform
    Public Shared ReadOnly fieldNames() As String = {"partnum0", "partname0", "catalogNum0", "groupNam0", "buy0", "cost0", "tax0", "wholeSale0", "Bulk0", "Trade0", "Retail0", "Stock0", "PerPack0", "NormHeld0", "ReOrderAt0", "SuppAct0", "categoryNum0", "bin0", "partnote0"}

    Private Sub Importform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        FillList(FileListBox1, NetPath, "*.Pbr")
        FillList(layoutList, NetPath, "*.phi")
        If FileListBox1.Items.Count > 0 And FileListBox1.SelectedIndex = -1 Then FileListBox1.SelectedIndex = Math.Max(FileListBox1.FindStringExact(priceform.fileListBx1.Text), 0)
        If fieldsGrid.Rows.Count = 0 Then
            For Each f As String In fieldNames
                fieldsGrid.Rows.Add(f, "0")
            Next
        End If
    End Sub

    Private Sub BrowseBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBut.Click
        OpenFileDialog1.Filter = "Text Data (*.txt;*.csv)|*.txt;*.csv|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then filebox.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Saves the column of each field as NAME.phi (one "field=column" line each).
    ''' </summary>
    Private Sub savebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebut.Click
        If Trim(layoutBox.Text) = "" Then Beep() : layoutBox.Focus() : Exit Sub
        Dim text As String = "fields=" & Val(fieldcountBox.Text).ToString & vbCrLf
        For Each r As DataGridViewRow In fieldsGrid.Rows
            text &= r.Cells(0).Value & "=" & Val(r.Cells(1).Value).ToString & vbCrLf
        Next
        File.WriteAllText(NetPath & UCase(Trim(layoutBox.Text)) & ".phi", text)
        FillList(layoutList, NetPath, "*.phi")
    End Sub

    Private Sub layoutList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles layoutList.DoubleClick
        If layoutList.SelectedIndex = -1 Then Exit Sub
        layoutBox.Text = Path.GetFileNameWithoutExtension(layoutList.Text)
        For Each l As String In File.ReadAllLines(NetPath & layoutList.Text)
            Dim kv() As String = Split(l, "=")
            If kv.Length <> 2 Then Continue For
            If kv(0) = "fields" Then fieldcountBox.Text = kv(1)
            For Each r As DataGridViewRow In fieldsGrid.Rows
                If r.Cells(0).Value = kv(0) Then r.Cells(1).Value = kv(1)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Appends a part for each line of the file (after the header line when headck is ticked).
    ''' </summary>
    Private Sub ImportBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportBut.Click
        If FileListBox1.SelectedIndex = -1 Then MsgBox("No stock file was selected", MsgBoxStyle.Critical) : Exit Sub
        If Not File.Exists(filebox.Text) Then MsgBox("The file to import was not found", MsgBoxStyle.Critical) : Exit Sub
        Dim target As String = Mid(FileListBox1.Text, 1, Len(FileListBox1.Text) - 4)
        Dim delim As Char = IIf(TabOpt.Checked, vbTab, ",")
        Dim endi As Integer
        loadone(target & ".Pbr", endi, 1, 0, partln)
        Dim lines() As String = File.ReadAllLines(filebox.Text)
        Dim count As Integer = 0
        For n As Integer = IIf(headck.Checked, 1, 0) To lines.Length - 1
            If Trim(lines(n)) = "" Then Continue For
            Dim cells() As String = Split(lines(n), delim)
            If Val(fieldcountBox.Text) > 0 And cells.Length <> Val(fieldcountBox.Text) Then Continue For
            clearpart(partrec0)
            Dim p As ValueType = partrec0
            For Each r As DataGridViewRow In fieldsGrid.Rows
                Dim c As Integer = CInt(Val(r.Cells(1).Value))
                If c > 0 And c <= cells.Length Then
                    Dim v As String = Trim(cells(c - 1).Trim(Chr(34)))
                    If CStr(r.Cells(0).Value) = "partnum0" Then v = UCase(v)
                    GetType(Partrec).GetField(CStr(r.Cells(0).Value)).SetValue(p, v)
                End If
            Next
            partrec0 = CType(p, Partrec)
            If Trim(partrec0.partnum0) = "" Then Continue For
            endi = endi + 1
            partrec0.recordNum0 = endi.ToString
            saveone(target & ".Pbr", 0, endi, 1, partln)
            ReDim salefileRec0.salesmonth0(12)
            For m As Integer = 0 To 12
                salefileRec0.salesmonth0(m).partcost0 = "0" : salefileRec0.salesmonth0(m).partSoldEx0 = "0"
                salefileRec0.salesmonth0(m).partsold0 = "0" : salefileRec0.salesmonth0(m).partsoldQut0 = "0"
            Next
            For y As Integer = 0 To 2
                Dim sales As String = target & Trim(Str(Val(taxyear) - y)) & ".Pbs"
                If y = 0 Or File.Exists(NetPath & sales) Then saveone(sales, 0, endi, 8, saleLn)
            Next
            count = count + 1
            countbox.Text = count.ToString
        Next
        MsgBox(count.ToString & " parts were imported into " & target, MsgBoxStyle.Information)
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        Me.Hide()
        priceform.Show()
    End Sub
End Class
