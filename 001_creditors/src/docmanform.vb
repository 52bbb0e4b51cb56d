''' <summary>
''' The documents of one record (shared: 011, 012 and 013 link this file). The list holds the
''' entries of NP docman/docman.fil whose owner is the text after "For " in listNameLabel (blank:
''' the company's general documents); each entry's file is a copy kept in NP docman/. It reads the
''' program's NetPath and saveone.
''' </summary>
Public Class docmanform

    Public Structure docrec
        <VBFixedString(60)> Dim owner0 As String
        <VBFixedString(100)> Dim file0 As String
        <VBFixedString(60)> Dim des0 As String
        <VBFixedString(10)> Dim date0 As String
    End Structure
    Public Const docln As Integer = 230
    Public Docrec0 As docrec
    ''' <summary>0: Exit hides the form and goes back to the caller.</summary>
    Public returnform As Integer

    Private ReadOnly Property DocOwner() As String
        Get
            Dim t As String = Trim(listNameLabel.Text)
            If UCase(Microsoft.VisualBasic.Left(t, 4)) = "FOR " Then t = Trim(Mid(t, 5))
            Return t
        End Get
    End Property

    Private Sub docmanform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then LoadList()
    End Sub

    ''' <summary>Reads docman.fil and lists this owner's entries, the record number in each row's Tag.</summary>
    Public Sub LoadList()
        docList.Items.Clear()
        Dim f As String = NetPath & "docman/docman.fil"
        If Not IO.File.Exists(f) Then Exit Sub
        Dim fn As Integer = FreeFile()
        FileOpen(fn, f, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, docln)
        Dim n As Integer = 1
        Dim r As New docrec
        Do While (n - 1) * docln < LOF(fn)
            FileGet(fn, r, n)
            If Trim(r.file0) <> "" And Trim(r.owner0) = DocOwner Then
                Dim it As New ListViewItem(Trim(r.des0))
                it.SubItems.Add(Trim(r.file0))
                it.SubItems.Add(Trim(r.date0))
                it.Tag = n
                docList.Items.Add(it)
            End If
            n += 1
        Loop
        FileClose(fn)
    End Sub

    Private Sub addbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addbut.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        AddDocument(OpenFileDialog1.FileName, desBox.Text)
    End Sub

    ''' <summary>
    ''' Copies source into docman/ (a name already there gets a number) and writes the entry to the
    ''' first blank record of docman.fil. Returns the record number.
    ''' </summary>
    Public Function AddDocument(ByVal source As String, ByVal des As String) As Integer
        Dim dir As String = NetPath & "docman/"
        If Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
        Dim name As String = IO.Path.GetFileName(source)
        Dim c As Integer = 0
        Do While IO.File.Exists(dir & name)
            c += 1
            name = IO.Path.GetFileNameWithoutExtension(source) & "(" & c & ")" & IO.Path.GetExtension(source)
        Loop
        IO.File.Copy(source, dir & name)
        Dim n As Integer = 1
        If IO.File.Exists(dir & "docman.fil") Then
            Dim fn As Integer = FreeFile()
            Dim r As New docrec
            FileOpen(fn, dir & "docman.fil", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, docln)
            Do While (n - 1) * docln < LOF(fn)
                FileGet(fn, r, n)
                If Trim(r.file0) = "" Then Exit Do
                n += 1
            Loop
            FileClose(fn)
        End If
        If Trim(des) = "" Then des = name
        ' A blank owner (the menu's documents) is written as spaces: Mono writes "" as NULs.
        Docrec0.owner0 = DocOwner & " "
        Docrec0.file0 = name
        Docrec0.des0 = des
        Docrec0.date0 = Format(Now, "dd/MM/yyyy")
        saveone("docman/docman.fil", 0, n, 16, docln)
        desBox.Text = ""
        LoadList()
        Return n
    End Function

    Private Sub openbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles openbut.Click, docList.DoubleClick
        If docList.SelectedItems.Count = 0 Then Beep() : Exit Sub
        Try
            Process.Start(IO.Path.GetFullPath(NetPath & "docman/" & docList.SelectedItems(0).SubItems(1).Text))
        Catch ex As Exception
            MsgBox("The document could not be opened: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub removebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles removebut.Click
        If docList.SelectedItems.Count = 0 Then Beep() : Exit Sub
        If MsgBox("Remove " & docList.SelectedItems(0).Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then RemoveDocument(CInt(docList.SelectedItems(0).Tag))
    End Sub

    ''' <summary>Blanks entry n of docman.fil and deletes its copy.</summary>
    Public Sub RemoveDocument(ByVal n As Integer)
        Dim r As New docrec
        Dim fn As Integer = FreeFile()
        FileOpen(fn, NetPath & "docman/docman.fil", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, docln)
        FileGet(fn, r, n)
        FileClose(fn)
        If Trim(r.file0) <> "" AndAlso IO.File.Exists(NetPath & "docman/" & Trim(r.file0)) Then IO.File.Delete(NetPath & "docman/" & Trim(r.file0))
        Docrec0 = New docrec With {.owner0 = " ", .file0 = " ", .des0 = " ", .date0 = " "}
        saveone("docman/docman.fil", 0, n, 16, docln)
        LoadList()
    End Sub

    Private Sub exitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' Shown modal, a DialogResult ends ShowDialog (Mono needs it); shown modeless, it hides.
        If Me.Modal Then Me.DialogResult = DialogResult.Cancel Else Me.Hide()
    End Sub

End Class
