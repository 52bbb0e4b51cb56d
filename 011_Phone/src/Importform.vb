' Sets up an import profile for a comma- or tab-delimited text file and shows that file's fields
' in a list. Load fills a hidden list with the saved .phi profile names from NetPath. FindBut
' shows that list and locks mainPanel. A double-click unlocks it, loads the chosen profile through
' loadone and loadsettings, then rebuilds the field list through loadListBut_Click. The load and
' save buttons check the same three inputs first, and saving calls savesettings before saveone.
' The virtual fieldsList draws its rows on demand from the 1-based fieldlist, and its row count
' comes from FieldsBox.
Partial Public Class Importform
    Inherits System.Windows.Forms.Form

    Friend WithEvents nameRecBox As System.Windows.Forms.TextBox
    Friend WithEvents recordPanel As System.Windows.Forms.Panel
    Friend WithEvents fieldsList As System.Windows.Forms.ListView
    Friend WithEvents noFileLabel As System.Windows.Forms.Label
    Friend WithEvents FindBut As System.Windows.Forms.Button
    Friend WithEvents FieldsBox As System.Windows.Forms.TextBox
    Friend WithEvents loadListBut As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents FromFileBox As System.Windows.Forms.TextBox
    Friend WithEvents bwNameBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseBut As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TabOpt As System.Windows.Forms.RadioButton
    Friend WithEvents commaOpt As System.Windows.Forms.RadioButton
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ImportBut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents savebut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents AddSupplierOpt As System.Windows.Forms.RadioButton
    Friend WithEvents AddcustomerOpt As System.Windows.Forms.RadioButton
    Friend WithEvents UndoButton As System.Windows.Forms.Button
    Friend WithEvents CrCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FileListBox1 As System.Windows.Forms.ListBox

    ''' <summary>
    ''' currentdirectory holds the working folder so BrowseBut can restore it after the dialog;
    ''' myDocumentsPath is the folder the dialog opens in.
    ''' </summary>
    Dim currentdirectory, myDocumentsPath As String
    Dim newfile As String
    ''' <summary>
    ''' delimit holds the character code of the separator passed to Loadimportfields; listindex is
    ''' the row resetlistall scrolls into view.
    ''' </summary>
    Dim delimit, listindex As Integer

    Private Sub Importform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = CurDir() & "\ Phone Book - " & bizName
        mainPanel.Dock = DockStyle.Fill

        FileListBox1.Visible = False
        ' Profile names are listed here while the list stays hidden; FindBut reveals it.
        fileFillList(FileListBox1, NetPath, "*.phi", 0)
        FileListBox1.Top = 98
        FileListBox1.Left = 57


        recordPanel.Top = 220
        recordPanel.Left = 174

    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click

        Me.Cursor = Cursors.Default

        ' Besides showing custForm, this stops its timer and runs its Load and VisibleChanged
        ' handlers directly so it refreshes on return.
        custForm.Show()
        Me.Hide()
        custForm.Timer1.Enabled = False
        custForm.custForm_Load(sender, e)
        custForm.custForm_VisibleChanged(sender, e)

    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        exitbut_Click(sender, e)
    End Sub

    Private Sub FindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindBut.Click
        If FileListBox1.Items.Count = 0 Then
            MsgBox("No Import files have been saved. So just type in a Name for a New file.", , "No Files")
            Exit Sub
        Else

            ' mainPanel stays disabled until a double-click in the list enables it again.
            mainPanel.Enabled = False

            FileListBox1.Visible = True
        End If

    End Sub
    Private Sub FileListBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FileListBox1.MouseDoubleClick
        ' A selection with no "." makes LastIndexOf return -1 and Substring fail; the error is
        ' skipped and the remaining steps still run. "Acme.phi" becomes "Acme".
        On Error Resume Next

        bwNameBox.Text = FileListBox1.Text.Substring(0, FileListBox1.Text.LastIndexOf("."))

        mainPanel.Enabled = True

        FileListBox1.Visible = False

        ' Loading runs first so that loadListBut_Click, called last, checks and reads the boxes
        ' afterwards.
        Dim FName = Trim(bwNameBox.Text) + ".phi"

        loadone(FName, 0, 1, 24, importLN)
        loadsettings()
        loadListBut_Click(sender, e)

        Exit Sub

    End Sub

    Private Sub BrowseBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBut.Click
        On Error Resume Next

        ' The open dialog can change the working folder, so the folder is saved here and restored
        ' with ChDir after the dialog.
        currentdirectory = CurDir() + "/"
        ' Fallback order is NetPath, then the current folder, then My Documents.
        If Trim(NetPath) = "" Then
            myDocumentsPath = CurDir() + "/"
        Else
            myDocumentsPath = NetPath
        End If

        If Trim(myDocumentsPath) = "" Then
            myDocumentsPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If

        OpenFileDialog1.InitialDirectory = myDocumentsPath
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Text Data (*.csv *.txt )|*.csv;*.txt|All files (*.*)|*.*"


        OpenFileDialog1.ShowDialog()
        newfile = OpenFileDialog1.FileName
        ChDir(currentdirectory)
        ' A cancelled dialog returns "", LastIndexOf gives -1, and Substring(0) is "", so the sub
        ' exits and FromFileBox keeps its text.
        If newfile.Substring(newfile.LastIndexOf("/") + 1) = "" Then

            Exit Sub
        End If
        FromFileBox.Text = Trim(newfile)


        noFileLabel.Visible = False
        Me.Activate()
        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' This one handler serves several controls and shows the Tag text of the control being entered
    ''' in helpbox.
    ''' </summary>
    Private Sub bwNameBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindBut.Enter, bwNameBox.MouseEnter, FindBut.MouseEnter, bwNameBox.Enter, FieldsBox.Enter, FromFileBox.Enter
        helpbox.Text = sender.tag

    End Sub
    Private Sub loadListBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadListBut.Click

        nameRecBox.Focus()
        If Trim(bwNameBox.Text) = "" Then
            Beep()
            MsgBox("A Conversion File Name has not been entered", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Val reads leading digits only: "12" gives 12, while "" or "abc" gives 0, which fails the
        ' check.
        If Val(FieldsBox.Text) < 1 Then
            Beep()
            MsgBox("Number of fields has not been entered", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Trim(FromFileBox.Text) = "" Then
            Beep()
            MsgBox("A file to import has not been Selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' 9 is the tab character code; Asc(",") is 44.
        If TabOpt.Checked = True Then
            delimit = 9
        Else
            delimit = Asc(",")
        End If
        Loadimportfields(Trim(FromFileBox.Text), I, Val(FieldsBox.Text), delimit)

        ' After the fields load, resetlistall sizes the virtual list to match.
        resetlistall()

    End Sub
    Private Sub savebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebut.Click

        ' These are the same checks as in loadListBut_Click, so an incomplete profile is never
        ' saved.
        If Trim(bwNameBox.Text) = "" Then
            Beep()
            MsgBox("A Conversion File Name has not been entered", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Val(FieldsBox.Text) < 1 Then
            Beep()
            MsgBox("Number of fields has not been entered", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Trim(FromFileBox.Text) = "" Then
            Beep()
            MsgBox("A file to import has not been Selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        savesettings()

        Dim SaveName = Trim(bwNameBox.Text) + ".phi"

        ' The arguments 0, 1, 24 and importLN match the loadone call, so a saved profile loads
        ' back the same way.
        saveone(SaveName, 0, 1, 24, importLN)

    End Sub
    ''' <summary>
    ''' In virtual mode the row count is all this sets, and RetrieveVirtualItem builds each row. On
    ''' Error Resume Next skips a failure from EnsureVisible or a bad size.
    ''' </summary>
    Public Sub resetlistall()
        On Error Resume Next

        fieldsList.BeginUpdate()
        fieldsList.VirtualListSize = Val(FieldsBox.Text)
        fieldsList.MultiSelect = False
        fieldsList.EnsureVisible(listindex)
        fieldsList.EndUpdate()
    End Sub
    Private Sub fieldsList_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles fieldsList.RetrieveVirtualItem

        ' ItemIndex starts at 0 but fieldlist is read from 1, so row 0 shows "1 - " followed by
        ' fieldlist(1).
        e.Item = New ListViewItem((e.ItemIndex + 1) & " - " & fieldlist(e.ItemIndex + 1))

        e.Item.ForeColor = Color.FromArgb(0, 64, 0)

        ' Entries starting with "CR -" are drawn in blue; all others stay dark green.
        If Mid(fieldlist(e.ItemIndex + 1), 1, 4) = "CR -" Then
            e.Item.ForeColor = Color.Blue
        End If
        ' Rows are shaded by their 1-based number: even rows light green, odd rows cream.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(239, 250, 218)
        Else
            e.Item.BackColor = Color.FromArgb(255, 250, 240)
        End If

    End Sub


End Class
