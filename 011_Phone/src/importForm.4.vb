Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO
Partial Public Class Importform
    Inherits System.Windows.Forms.Form

    Private Sub Importform_Load(sender As Object, e As EventArgs)
        ' Fixes the file picker and record panel at set positions; the picker stays hidden until
        ' FindBut is clicked.
        Text = CurDir() & "\" & " Phone Book - " & PhModule.bizName
        mainPanel.Dock = DockStyle.Fill
        FileListBox1.Visible = False
        ' Lists only saved layouts with the .phi extension, which is the extension savebut_Click
        ' writes.
        fileFillList(FileListBox1, NetPath, "*.phi", 0)
        FileListBox1.Top = 98
        FileListBox1.Left = 57
        recordPanel.Top = 220
        recordPanel.Left = 174
    End Sub
    ''' <summary>
    ''' Shows the customer form before hiding this one, then stops its timer and re-runs its load
    ''' and visibility handlers so it rebuilds its state.
    ''' </summary>
    Private Sub exitbut_Click(sender As Object, e As EventArgs) Handles exitbut.Click
        Cursor = Cursors.Default
        custForm.Show()
        Me.Hide()
        custForm.Timer1.Enabled = False
        custForm.custForm_Load(sender, e)
        custForm.custForm_VisibleChanged(sender, e)
    End Sub
    Private Sub texitbut_Click(sender As Object, e As EventArgs)
        exitbut_Click(sender, e)
    End Sub
    Private Sub FindBut_Click(sender As Object, e As EventArgs) Handles FindBut.Click
        ' With saved layouts present, the main panel is disabled while the picker is open, so the
        ' picker is the only active control.
        If FileListBox1.Items.Count = 0 Then
            MsgBox("No Import files have been saved. So just type in a Name for a New file.",, "No Files")
        Else
            mainPanel.Enabled = False
            FileListBox1.Visible = True
        End If
    End Sub
    Private Sub bwNameBox_Enter(sender As Object, e As EventArgs) Handles FindBut.MouseEnter, FindBut.Enter, FieldsBox.Enter, FromFileBox.Enter,
        bwNameBox.MouseEnter, bwNameBox.Enter
        ' Shows the help text stored in the sender's Tag. The value is read late-bound through
        ' Object.
        helpbox.Text = CType(sender, Object).tag
    End Sub

    Private Sub loadListBut_Click(sender As Object, e As EventArgs) Handles loadListBut.Click
        nameRecBox.Focus()
        If Trim(bwNameBox.Text) = "" Then
            Beep()
            MsgBox("A Conversion File Name has not been entered", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        End If
        ' Val yields 0 for non-numeric text, so entries such as "abc" are rejected here.
        If Val(FieldsBox.Text) < 1 Then
            Beep()
            MsgBox("Number of fields has not been entered", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        End If
        If Trim(FromFileBox.Text) = "" Then
            Beep()
            MsgBox("A file to import has not been Selected", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        End If
        ' Delimiter is a character code: 9 is tab and 44 is comma.
        If TabOpt.Checked Then
            delimit = 9
        Else
            delimit = 44
        End If
        Loadimportfields(Trim(FromFileBox.Text), I, Val(FieldsBox.Text), delimit)
        resetlistall()
    End Sub

    ''' <summary>
    ''' Needs the same three inputs as loading before it writes the layout.
    ''' </summary>
    Private Sub savebut_Click(sender As Object, e As EventArgs) Handles savebut.Click
        If Trim(bwNameBox.Text) = "" Then
            Beep()
            MsgBox("A Conversion File Name has not been entered", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        End If
        If Val(FieldsBox.Text) < 1 Then
            Beep()
            MsgBox("Number of fields has not been entered", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        End If
        If Trim(FromFileBox.Text) = "" Then
            Beep()
            MsgBox("A file to import has not been Selected", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        End If
        savesettings()
        ' Appends .phi so the saved layout appears in the picker list next time.
        saveone(Trim(bwNameBox.Text) & ".phi", 0, 1, 24, importLN)
    End Sub

    Private Sub fieldsList_RetrieveVirtualItem(ByVal sender As Object,
    ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles fieldsList.RetrieveVirtualItem
        ' ItemIndex starts at 0 but fieldlist is read from 1. For example, row 0 shows "1 - "
        ' followed by fieldlist(1).
        e.Item = New ListViewItem(e.ItemIndex + 1 & " - " & fieldlist(e.ItemIndex + 1))
        e.Item.ForeColor = RGB(0, 64, 0)
        ' Blue for "CR -" fields replaces the default green.
        If Mid(fieldlist(e.ItemIndex + 1), 1, 4) = "CR -" Then e.Item.ForeColor = Color.Blue
        ' Rows shown with an even number get a green tint and odd ones a cream tint, giving
        ' alternating stripes.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(239, 250, 218)
        Else
            e.Item.BackColor = Color.FromArgb(255, 250, 240) ' 255,250,240
        End If
    End Sub
    Private Sub loadsettings()
        FieldsBox.Text = Trim(importsetup0.fields0)
        ' A stored field count of 99 ticks CrCk.
        If Val(FieldsBox.Text) = 99 Then
            CrCk.Checked = True
        Else
            CrCk.Checked = False
        End If
        FromFileBox.Text = Trim(importsetup0.csvFile0)
        ' comma0 of 1 selects comma and 0 selects tab. Any other value leaves both options
        ' unchecked.
        commaOpt.Checked = Val(importsetup0.comma0) = 1
        TabOpt.Checked = Val(importsetup0.comma0) = 0
        ' Only "1" means customer. Any other value selects supplier.
        If importsetup0.CustomerCk0 = "1" Then
            AddcustomerOpt.Checked = True
        Else
            AddSupplierOpt.Checked = True
        End If
        nameRecBox.Text = Trim(importsetup0.nameRec0)
        firstRecBox.Text = Trim(importsetup0.firstRec0)
        contactRecBox.Text = Trim(importsetup0.contactRec0)
        Add1RecBox.Text = Trim(importsetup0.Add1Rec0)
        City1RecBox.Text = Trim(importsetup0.City1Rec0)
        City1RecBox2.Text = Trim(importsetup0.city1Rec20)
        post1RecBox.Text = Trim(importsetup0.Post1Rec0)

        If Val(importsetup0.post1Ck0) = 1 Then
            Post1Ck.Checked = True
        Else
            Post1Ck.Checked = False
        End If
        ' Only "0" selects Add1. Any other value selects Add2.
        If importsetup0.ADDTAG0 = "0" Then
            Add1Opt.Checked = True
        Else
            Add2Opt.Checked = True
        End If

        Add2RecBox.Text = Trim(importsetup0.Add2Rec0)
        City2RecBox.Text = Trim(importsetup0.City2Rec0)
        City2RecBox2.Text = Trim(importsetup0.city2Rec20)
        Post2RecBox.Text = Trim(importsetup0.Post2Rec0)

        If Val(importsetup0.post2Ck0) = 1 Then
            Post2Ck.Checked = True
        Else
            Post2Ck.Checked = False
        End If
        PhRecBox.Text = Trim(importsetup0.PhRec0)
        FaxRecBox.Text = Trim(importsetup0.FaxRec0)
        MobRecBox.Text = Trim(importsetup0.MobRec0)
        EmailRecBox.Text = Trim(importsetup0.EmailRec0)
        AbnRecbox.Text = Trim(importsetup0.AbnRec0)
        LastInvRecBox.Text = Trim(importsetup0.LastInvRec0)
        LinkActRecBox.Text = Trim(importsetup0.LinkActRec0)

        KeepPointsRecBox.Text = Trim(importsetup0.KeepPointsRec0)
        KeepPointsDfBox.Text = Trim(importsetup0.KeepPointsDf0)
        TermRecBox.Text = Trim(importsetup0.TermsRec0)
        TermDfBox.Text = Trim(importsetup0.TermsDf0)
        AgeRecBox.Text = Trim(importsetup0.AgeRec0)
        AgeDfBox.Text = Trim(importsetup0.AgeDf0)
        ' The age default must be D or M, and anything else is replaced by D.
        If Trim(AgeDfBox.Text) <> "D" And Trim(AgeDfBox.Text) <> "M" Then AgeDfBox.Text = "D"

        DiscountRecBox.Text = Trim(importsetup0.RateRec0)
        DiscountDfBox.Text = Trim(importsetup0.RateDf0)
        ' A default is kept only when InStr finds it at position 2 or later, so a single W, B, T
        ' or R, or a run of them such as "BT", passes. The leading space makes a match at position
        ' 1 fail, and every other value becomes R.
        If InStr(" WBTR", Trim(DiscountDfBox.Text)) < 2 Then DiscountDfBox.Text = "R"
        ServiceRecBox.Text = Trim(importsetup0.ServiceRec0)
        ServiceDfBox.Text = Trim(importsetup0.ServiceDf0)
        codeRecBox.Text = Trim(importsetup0.CodeRec0)
        codeDfBox.Text = Trim(importsetup0.CodeDf0)
        SpareRecBox.Text = Trim(importsetup0.SpareRec0)
        SpareDfBox.Text = Trim(importsetup0.SpareDf0)
        NoteRecBox1.Text = Trim(importsetup0.NoteRec10)
        NoteRecBox2.Text = Trim(importsetup0.NoteRec20)
        NoteRecBox3.Text = Trim(importsetup0.NoteRec30)
        NoteRecBox4.Text = Trim(importsetup0.NoteRec40)
        memoRecBox.Text = Trim(importsetup0.memoRec0)
        memoDfBox.Text = Trim(importsetup0.memoDf0)
    End Sub

End Class
