Imports System.IO

Partial Public Class priceform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The start: company folder from Util.fil, settings, the licence check, PIN 6, this
    ''' computer's StkSetup file, letterhead, tax year, suppliers and the stock file lists.
    ''' </summary>
    Private Sub priceform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' D is only a placeholder argument for Printing.PUP below.
        Dim D As String = ""
        ' Sizes the sales record to 13 months (0 to 12), the shape loadone and saveone read and
        ' write as typ 8.
        ReDim salefileRec0.salesmonth0(12)
        ' Reads record 1 of Util.fil from the working folder, because NetPath is not known yet; a
        ' missing file leaves Utilfile0 as it was.
        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Trim(Utilfile0.ComputerNum0)
        ' A blank company number gives Val 0 and is treated as company 1.
        If Val(Utilfile0.CompanyNum0) = 0 Then Utilfile0.CompanyNum0 = "1"
        If tagCompany = 0 Then
            ' For example, CompanyNum0 "3" takes Bpath30 and Bname30. A number outside 1 to 10
            ' leaves NetPath and bizName unchanged. LoadNetPath ends the program if the folder
            ' lacks catnames.fil and the user answers No.
            If Val(Utilfile0.CompanyNum0) = 1 Then LoadNetPath(Trim(Utilfile0.Bpath10)) : bizName = Trim(Utilfile0.Bname10)
            If Val(Utilfile0.CompanyNum0) = 2 Then LoadNetPath(Trim(Utilfile0.Bpath20)) : bizName = Trim(Utilfile0.Bname20)
            If Val(Utilfile0.CompanyNum0) = 3 Then LoadNetPath(Trim(Utilfile0.Bpath30)) : bizName = Trim(Utilfile0.Bname30)
            If Val(Utilfile0.CompanyNum0) = 4 Then LoadNetPath(Trim(Utilfile0.Bpath40)) : bizName = Trim(Utilfile0.Bname40)
            If Val(Utilfile0.CompanyNum0) = 5 Then LoadNetPath(Trim(Utilfile0.Bpath50)) : bizName = Trim(Utilfile0.Bname50)
            If Val(Utilfile0.CompanyNum0) = 6 Then LoadNetPath(Trim(Utilfile0.Bpath60)) : bizName = Trim(Utilfile0.Bname60)
            If Val(Utilfile0.CompanyNum0) = 7 Then LoadNetPath(Trim(Utilfile0.Bpath70)) : bizName = Trim(Utilfile0.Bname70)
            If Val(Utilfile0.CompanyNum0) = 8 Then LoadNetPath(Trim(Utilfile0.Bpath80)) : bizName = Trim(Utilfile0.Bname80)
            If Val(Utilfile0.CompanyNum0) = 9 Then LoadNetPath(Trim(Utilfile0.Bpath90)) : bizName = Trim(Utilfile0.Bname90)
            If Val(Utilfile0.CompanyNum0) = 10 Then LoadNetPath(Trim(Utilfile0.Bpath100)) : bizName = Trim(Utilfile0.Bname100)
            tagCompany = 1
        End If
        Me.Text = "Stock - " & bizName
        biznamelabel.Text = bizName
        ' The memo company defaults to the current company. memoPath is only set here; it gets
        ' none of LoadNetPath's folder check.
        If Val(Utilfile0.memoCompanyNum0) = 0 Then Utilfile0.memoCompanyNum0 = Utilfile0.CompanyNum0
        If Val(Utilfile0.memoCompanyNum0) = 1 Then memoPath = Trim(Utilfile0.Bpath10)
        If Val(Utilfile0.memoCompanyNum0) = 2 Then memoPath = Trim(Utilfile0.Bpath20)
        If Val(Utilfile0.memoCompanyNum0) = 3 Then memoPath = Trim(Utilfile0.Bpath30)
        If Val(Utilfile0.memoCompanyNum0) = 4 Then memoPath = Trim(Utilfile0.Bpath40)
        If Val(Utilfile0.memoCompanyNum0) = 5 Then memoPath = Trim(Utilfile0.Bpath50)
        If Val(Utilfile0.memoCompanyNum0) = 6 Then memoPath = Trim(Utilfile0.Bpath60)
        If Val(Utilfile0.memoCompanyNum0) = 7 Then memoPath = Trim(Utilfile0.Bpath70)
        If Val(Utilfile0.memoCompanyNum0) = 8 Then memoPath = Trim(Utilfile0.Bpath80)
        If Val(Utilfile0.memoCompanyNum0) = 9 Then memoPath = Trim(Utilfile0.Bpath90)
        If Val(Utilfile0.memoCompanyNum0) = 10 Then memoPath = Trim(Utilfile0.Bpath100)

        ' This and every later loadone are relative to NetPath, so they need the company folder
        ' chosen above.
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' An unset fixed-length field reads back as NULs, so both a blank serial and one starting
        ' with NUL become "Trial".
        If Trim(Utilfile0.serialNum0) = vbNullString Or Mid(Utilfile0.serialNum0, 1, 1) = vbNullChar Then
            Utilfile0.serialNum0 = "Trial"
        End If
        Printing.PUP(Mid(Utilfile0.serialNum0, 1, 3), D, 4)

        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' A nonzero pinPrice0 asks for PIN 6. If the dialog leaves password at 0, End stops the
        ' whole program.
        If Val(pinSetup0.pinPrice0) <> 0 Then
            PasswordForm.Label2.Text = "Price Book Pin"
            password = 6
            PasswordForm.ShowDialog()
            If password = 0 Then End
        End If

        ' On the first run on this computer, the shared StkSetup.fil is copied to a per-computer
        ' file. If neither file exists, loadone finds nothing and CompSetup0 keeps its old values.
        If Not File.Exists(NetPath & "StkSetup" & computer & ".fil") And File.Exists(NetPath & "StkSetup.fil") Then
            FileCopy(NetPath & "StkSetup.fil", NetPath & "StkSetup" & computer & ".fil")
        End If
        loadone("StkSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ' A box is ticked only for an exact "1". Four options come from AllSetup0; the hot key
        ' option comes from this computer's CompSetup0.
        chDatePriceCk.Checked = (AllSetup0.chDatePrice0 = "1")
        chDateQTYCk.Checked = (AllSetup0.chDateQTY0 = "1")
        nonStockCk.Checked = (AllSetup0.nonStockList0 = "1")
        notheldCk.Checked = (AllSetup0.notheldList0 = "1")
        hotkeyCk.Checked = (CompSetup0.showHkey0 = "1")
        ' loaddate must follow the AllSetup0 load because it reads startmonth0. With start month 7
        ' and today in month 8, lastmonth is 6 and 8 > 6, so taxyear is the next calendar year.
        LOADHEAD()
        loaddate()
        botdatepan.Text = dateday0 & "/" & datemonth0 & "/" & dateyear0 & "  Tax year " & taxyear
        ' Fills custaray0(1 To custendi) with the suppliers.
        Loadcust("Snamedata.bw3", custendi, custln)
        FillList(fileListBx1, NetPath, "*.Pbr")
        FillList(FiletoBox1, NetPath, "*.Pbr")
    End Sub

    ''' <summary>
    ''' Refills the file lists when the form shows again (after listForm or Importform).
    ''' </summary>
    Private Sub priceform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The event also fires when the form hides, and before a company folder is set; both cases
        ' skip the refill.
        If Not Me.Visible Or NetPath = "" Then Exit Sub
        Dim keep As String = fileListBx1.Text
        FillList(fileListBx1, NetPath, "*.Pbr")
        FillList(FiletoBox1, NetPath, "*.Pbr")
        ' Reselects the previous file by exact name. If that file has gone, FindStringExact
        ' returns -1 and the selection clears.
        If keep <> "" Then fileListBx1.SelectedIndex = fileListBx1.FindStringExact(keep)
    End Sub

    ''' <summary>
    ''' The group lists take the groups of the file setupBut has loaded.
    ''' </summary>
    Private Sub asetupPanel_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles asetupPanel.VisibleChanged
        If Not asetupPanel.Visible Then Exit Sub
        optGrpCombo.Items.Clear()
        groupComboBox.Items.Clear()
        ' part0 holds whichever stock file was loaded last, so the groups follow that file.
        For n As Integer = 1 To partarayENDI
            Dim grp As String = UCase(Trim(part0(n).groupNam0))
            ' Names are upper-cased, so "Tools" and "tools" merge. The duplicate check looks only
            ' at optGrpCombo, but both combos get the same items in the same order.
            If grp <> "" And Not optGrpCombo.Items.Contains(grp) Then optGrpCombo.Items.Add(grp) : groupComboBox.Items.Add(grp)
        Next
    End Sub

    ''' <summary>
    ''' Back to the stock file list: the main panel shows and the other panels close.
    ''' </summary>
    Private Sub mainbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainbut.Click, setupOkBut.Click, copyExitBut.Click
        ' Shared by the main, setup OK and copy exit buttons.
        asetupPanel.Visible = False
        acopypanel.Visible = False
        newfilepanel.Visible = False
        MarkPanel.Visible = False
        exportPanel.Visible = False
        amainpanel.Visible = True
        amainpanel.Enabled = True
        asetupPanel.Enabled = True
        buttonPanel.Enabled = True
        fileListBx1.Visible = True
        amainpanel.BringToFront()
    End Sub

    Private Sub ageBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ageBut.Click
        amainpanel.Visible = True
        asetupPanel.Visible = False
        acopypanel.Visible = True
        acopypanel.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the highlighted stock file in listForm: selectOpt 0 (price list), 2 (receive stock).
    ''' </summary>
    Private Sub Selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Selectbut.Click
        OpenList(0)
    End Sub

    Private Sub AddStockBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddStockBut.Click
        OpenList(2)
    End Sub

    Private Sub OpenList(ByVal opt As Integer)
        If fileListBx1.SelectedItems.Count > 1 Then MsgBox("More than One stock file was selected please select only One! ", MsgBoxStyle.Exclamation, "Selected File") : Exit Sub
        If fileListBx1.SelectedIndex = -1 Or Trim(fileListBx1.Text) = "" Then MsgBox(" No Stock File was selected from list! ", MsgBoxStyle.Exclamation) : Exit Sub
        Dim temp As String = Trim(fileListBx1.Text)
        ' Strips the four-character extension and capitalises words. For example, "hardware.Pbr"
        ' (length 12) gives Mid 1 to 8 "hardware", then "Hardware".
        FILENAME = BCaseF(Mid(temp, 1, Len(temp) - 4), 0, 0)
        Me.Cursor = Cursors.WaitCursor
        ' Fills part0 and partarayENDI, which listForm and the group lists use.
        LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
        ' Creates this tax year's sales file if it is missing, with one zeroed 13-month record per
        ' part (at least one).
        If Not File.Exists(NetPath & FILENAME & taxyear & ".Pbs") Then
            resetsalesFile(FILENAME & ".Pbr", FILENAME & taxyear & ".Pbs", 0, 0, saleLn)
        End If
        Me.Cursor = Cursors.Default
        ' selectOpt and listtype are set before listForm shows, so it can read them. When this
        ' form shows again, VisibleChanged refills the file lists.
        selectOpt = opt
        listtype = 1
        listForm.Show()
        Hide()
    End Sub
End Class
