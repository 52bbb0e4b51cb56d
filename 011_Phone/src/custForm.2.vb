' Opens the phone book form: the load handler reads the utility file to choose the active
' company's data path and business name, loads shared setup, category names, user names and both
' customer and supplier record files into arrays sized to fit, asks for a PIN when one is set, and
' applies per-computer phone and invoice settings to the search checkboxes, letter font, greeting
' and points fields. Each time the form becomes visible, the VisibleChanged handler sizes the
' window, reloads records if the files have grown, refreshes field labels and the recent-customer
' and recent-supplier lists, then calls resetlistall. resetlistall sorts the working array and
' sizes the virtual list, and RetrieveVirtualItem builds each row on demand from that same 1-based
' array. The methods share module-level state such as custtemparay0, custtempendi, custlistnum and
' custrecnum.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.IO

Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    Sub custForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.BringToFront()
        ' The designer height and width are kept in Ht and wt so VisibleChanged can restore this
        ' size when the window is not maximized or stretched.
        Ht = Height : wt = Width
        ' This is only a warning; loading continues on small screens.
        If Screen.PrimaryScreen.WorkingArea.Size.Width < 1000 Then
            MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
        End If

        Dim count As Integer
        Dim size As Integer

        ' Util.fil must be read first, because its company number and path fields decide where
        ' every later file is loaded from.
        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Trim(utilfile0.ComputerNum0)
        ' A zero or non-numeric company number falls back to company 1, so an empty field gives
        ' Val 0 and becomes "1".
        If Val(utilfile0.CompanyNum0) = 0 Then
            utilfile0.CompanyNum0 = "1"
        End If
        ' tagCompany is set after the first pass, so later loads keep the chosen net path and
        ' business name. A company number outside 1 to 10 leaves both unchanged but still sets the
        ' flag.
        If tagCompany = 0 Then

            If Val(utilfile0.CompanyNum0) = 1 Then LoadNetPath(Trim(Utilfile0.Bpath10)) : bizName = Trim(Utilfile0.Bname10)
            If Val(utilfile0.CompanyNum0) = 2 Then LoadNetPath(Trim(Utilfile0.Bpath20)) : bizName = Trim(Utilfile0.Bname20)
            If Val(utilfile0.CompanyNum0) = 3 Then LoadNetPath(Trim(Utilfile0.Bpath30)) : bizName = Trim(Utilfile0.Bname30)
            If Val(utilfile0.CompanyNum0) = 4 Then LoadNetPath(Trim(Utilfile0.Bpath40)) : bizName = Trim(Utilfile0.Bname40)
            If Val(utilfile0.CompanyNum0) = 5 Then LoadNetPath(Trim(Utilfile0.Bpath50)) : bizName = Trim(Utilfile0.Bname50)
            If Val(utilfile0.CompanyNum0) = 6 Then LoadNetPath(Trim(Utilfile0.Bpath60)) : bizName = Trim(Utilfile0.Bname60)
            If Val(utilfile0.CompanyNum0) = 7 Then LoadNetPath(Trim(Utilfile0.Bpath70)) : bizName = Trim(Utilfile0.Bname70)
            If Val(utilfile0.CompanyNum0) = 8 Then LoadNetPath(Trim(Utilfile0.Bpath80)) : bizName = Trim(Utilfile0.Bname80)
            If Val(utilfile0.CompanyNum0) = 9 Then LoadNetPath(Trim(Utilfile0.Bpath90)) : bizName = Trim(Utilfile0.Bname90)
            If Val(utilfile0.CompanyNum0) = 10 Then LoadNetPath(Trim(Utilfile0.Bpath100)) : bizName = Trim(Utilfile0.Bname100)
            tagCompany = 1

        End If
        Me.Text = CurDir() & "\ Phone Book - " & bizName

        ' The memo company defaults to the current company, so memoPath, used for the user names
        ' file, follows the same path slot unless set separately.
        If Val(utilfile0.memoCompanyNum0) = 0 Then utilfile0.memoCompanyNum0 = utilfile0.CompanyNum0
        If Val(utilfile0.memoCompanyNum0) = 1 Then memoPath = Trim(Utilfile0.Bpath10)
        If Val(utilfile0.memoCompanyNum0) = 2 Then memoPath = Trim(Utilfile0.Bpath20)
        If Val(utilfile0.memoCompanyNum0) = 3 Then memoPath = Trim(Utilfile0.Bpath30)
        If Val(utilfile0.memoCompanyNum0) = 4 Then memoPath = Trim(Utilfile0.Bpath40)
        If Val(utilfile0.memoCompanyNum0) = 5 Then memoPath = Trim(Utilfile0.Bpath50)
        If Val(utilfile0.memoCompanyNum0) = 6 Then memoPath = Trim(Utilfile0.Bpath60)
        If Val(utilfile0.memoCompanyNum0) = 7 Then memoPath = Trim(Utilfile0.Bpath70)
        If Val(utilfile0.memoCompanyNum0) = 8 Then memoPath = Trim(Utilfile0.Bpath80)
        If Val(utilfile0.memoCompanyNum0) = 9 Then memoPath = Trim(Utilfile0.Bpath90)
        If Val(utilfile0.memoCompanyNum0) = 10 Then memoPath = Trim(Utilfile0.Bpath100)

        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' A blank serial, or one starting with a null character, is treated as "Trial"; only its
        ' first three characters are passed to PUP.
        If Trim(Utilfile0.serialNum0) = vbNullString Or Mid(Utilfile0.serialNum0, 1, 1) = vbNullChar Then
            Utilfile0.serialNum0 = "Trial"
        End If

        Printing.PUP(Mid(Utilfile0.serialNum0, 1, 3), D, 4)
        LOADHEAD()
        loaddate()
        LOADFile("catnames.fil", 150, 2, catln)
        LOADFile(memoPath & "UserName6.fil", 0, 4, Userln)

        ' count is read back after each call as that file's record count, and the two counts are
        ' added to size the arrays.
        loadone("Anamedata.bw3", count, 0, 0, custln)
        size = count
        loadone("Snamedata.bw3", count, 0, 0, custln)
        size = size + count

        ' Both arrays get 500 spare slots; for example, 1200 customers plus 300 suppliers gives an
        ' upper bound of 2000.
        ReDim custaray0(size + 500)
        ReDim custtemparay0(size + 500)
        ' custendi starts at 0, so the first Loadcust fills from the start and the second appends
        ' supplier records after the customers.
        custendi = 0
        Loadcust("Anamedata.bw3", custendi, custln)
        Loadcust("Snamedata.bw3", custendi, custln)

        ' Record number 1 becomes the record that resetlistall tries to select first.
        custrecnum = 1

        ' From here to the end of Load, errors are ignored, so a missing or unreadable settings
        ' file does not stop the form opening.
        On Error Resume Next

        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

        Application.DoEvents()

        ' A nonzero PIN flag shows the password dialog in mode 4; if the dialog leaves password at
        ' 0, End closes the whole application.
        If Val(pinSetup0.pinPhone0) <> 0 Then

            PasswordForm.Label2.Text = "Bizz Wizz Phone Book Pin"

            password = 4
            PasswordForm.ShowDialog()
            If password = 0 Then

                End
            End If
            Me.Activate()
            Me.BringToFront()

        End If

        If pinSetup0.scrollbut0 = "1" Then

            ScrollPanel.Visible = True
            openSBarBut.Visible = False
        End If

        ' The per-computer phone settings file is created from the PhSetup.fil template the first
        ' time this computer opens the form, and read directly after that.
        Dim ff As New FileInfo(NetPath & "PhSetup" & computer & ".fil")

        If Not ff.Exists() Then
            MsgBox("Starting new settings file", MsgBoxStyle.SystemModal)
            loadone("PhSetup.fil", 0, 1, 7, compsetupln)
            saveone("PhSetup" & computer & ".fil", 0, 1, 7, compsetupln)
            ff = Nothing

        Else
            loadone("PhSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        End If
        ' The invoice settings follow the same pattern, using the invSetup.fil template.
        Dim g As New FileInfo(NetPath & "invSetup" & computer & ".fil")

        If Not g.Exists() Then
            MsgBox("Starting new settings file", MsgBoxStyle.SystemModal)
            loadone("invSetup.fil", 0, 1, 8, ivcompsetupln)
            saveone("invSetup" & computer & ".fil", 0, 1, 8, ivcompsetupln)
            g = Nothing

        Else
            loadone("invSetup" & computer & ".fil", 0, 1, 8, ivcompsetupln)
        End If

        ' Each stored search flag checks its box only when it is exactly "1"; any other value
        ' clears it.
        If CompSetup0.findFirstName0 = "1" Then
            FirstCk.Checked = True
        Else
            firstck.Checked = False
        End If
        If CompSetup0.findName0 = "1" Then
            NameCk.Checked = True
        Else
            Nameck.Checked = False
        End If
        If CompSetup0.findAddress0 = "1" Then
            AddCk.Checked = True
        Else
            AddCk.Checked = False
        End If
        If CompSetup0.findCity0 = "1" Then
            cityCk.Checked = True
        Else
            cityck.Checked = False
        End If
        If CompSetup0.findPostCode0 = "1" Then
            PostCk.Checked = True
        Else
            PostCk.Checked = False
        End If
        If CompSetup0.findPhone0 = "1" Then
            PhCk.Checked = True
        Else
            phck.Checked = False
        End If
        If CompSetup0.findContact0 = "1" Then
            ContactCk.Checked = True
        Else
            contactck.Checked = False
        End If
        If CompSetup0.findSpare0 = "1" Then
            SpareCk.Checked = True
        Else
            spareck.Checked = False
        End If
        If CompSetup0.findCode0 = "1" Then
            CodeCk.Checked = True
        Else
            CodeCk.Checked = False
        End If
        If CompSetup0.findmob0 = "1" Then
            MobCk.Checked = True
        Else
            MobCk.Checked = False
        End If
        If CompSetup0.findemail0 = "1" Then
            EmailCk.Checked = True
        Else
            emailck.Checked = False
        End If

        If CompSetup0.findnote0 = "1" Then
            noteCk.Checked = True
        Else
            noteCk.Checked = False
        End If

        If CompSetup0.findother0 = "1" Then
            otherCk.Checked = True
        Else
            otherCk.Checked = False
        End If

        ' The pop-up panels are placed at fixed positions on the form.
        notePanel.Top = 243
        notePanel.Left = 363
        findPanel.Top = 157
        findPanel.Left = 250
        newivpanel.Top = 140
        newIvPanel.Left = 260
        LetterPanel.Top = 100
        LetterPanel.Left = 260
        Partfindpanel.Top = 243
        Partfindpanel.Left = 330

        PrefixpartfindBox.Text = ivCompSetup0.ivprelist0

        ' Due and overDue are reset to two-element arrays.
        ReDim Due(1)
        ReDim overDue(1)

        ' The letter font is rebuilt from the saved name and size, and the style is worked out
        ' from the flags: bold only gives Bold, bold with italic gives Bold Or Italic, italic only
        ' gives Italic, and neither keeps Regular.
        If Trim(CompSetup0.fontLettName0) <> vbNullString Then
            fontTextBox.Text = Trim(CompSetup0.fontLettName0)
            fontTextBox.Font = New Font(fontTextBox.Text, CInt(Val(CompSetup0.lettfontsize0)), FontStyle.Regular)
            If Val(CompSetup0.lettfontBold0) = 1 Then

                fontTextBox.Font = New Font(fontTextBox.Text, CInt(Val(CompSetup0.lettfontsize0)), fontTextBox.Font.Style Or FontStyle.Bold)
                If Val(CompSetup0.lettfontItalic0) = 1 Then

                    fontTextBox.Font = New Font(fontTextBox.Text, CInt(Val(CompSetup0.lettfontsize0)), FontStyle.Bold Or FontStyle.Italic)
                End If
            End If
            If Val(CompSetup0.lettfontItalic0) = 1 And Val(CompSetup0.lettfontBold0) = 0 Then

                fontTextBox.Font = New Font(fontTextBox.Text, CInt(Val(CompSetup0.lettfontsize0)), FontStyle.Italic)
            End If

        End If

        If CompSetup0.LettLandscape0 = "1" Then
            landscapeCk.Checked = True
        Else
            landscapeCk.Checked = False
        End If

        LettTopPosBox.Text = Trim(CompSetup0.letTOPaline0)
        lettLeftPosBox.Text = Trim(CompSetup0.letLEFTaline0)
        If CompSetup0.showGreet0 = "1" Then
            greetCk.Checked = True
        Else
            greetCk.Checked = False
        End If
        greetwordBox.Text = Trim(CompSetup0.greetWord0)
        greetnameBox.Text = Trim(CompSetup0.greetName0)

        If CompSetup0.showPoints0 = "1" Then
            showpointsCk.Checked = True
        Else
            showpointsCk.Checked = False
        End If

        PointsOverBox.Text = Trim(CompSetup0.StartPoints0)
        PerdollarBox.Text = Trim(CompSetup0.PointsPerDoll0)
        PointMessBox.Text = Trim(CompSetup0.Pointsmessage0)
        ' The font name is written again here, even when it is blank and the block above was
        ' skipped.
        fontTextBox.Text = Trim(CompSetup0.fontLettName0)
        ' The contacts text file sits in the company's net path by default.
        filebox.Text = NetPath & "Contacts.Txt"

    End Sub


    Public Sub custForm_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged

        ' The refresh runs only when the form becomes visible, not when it is hidden.
        If Not Me.Visible Then Exit Sub

        Dim count As Integer
        Dim size As Integer
        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' The form is centred vertically; for example, a working height of 900 and Ht of 700 gives
        ' a top of 100. On screens under 780 high it is pinned to 5.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5

        ' MaxList0 maximizes the window. Maxheight0 stretches it to the working height minus 20
        ' and keeps the saved width. Otherwise the saved size is restored, centred.
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized

        Else
            If pinSetup0.Maxheight0 = "1" Then
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt
            Else
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt

            End If
        End If

        ' The arrays are rebuilt only when the files now hold more than custendi + 2 records and
        ' subfind is 0. For example, with custendi at 1500, a total of 1503 reloads and 1502 does
        ' not.
        loadone("Anamedata.bw3", size, 0, 0, custln)
        count = size
        loadone("Snamedata.bw3", size, 0, 0, custln)
        count = count + size

        If count > custendi + 2 And subfind = 0 Then

            ReDim custaray0(count + 500)
            ReDim custtemparay0(count + 500)
            custendi = 0
            Loadcust("Anamedata.bw3", custendi, custln)
            Loadcust("Snamedata.bw3", custendi, custln)

        End If

        loadone("AllSetup.fil", 0, 1, 6, SUln)

        ' Blank names for the code and spare fields get default labels, and these are saved back
        ' to AllSetup.fil so they persist.
        If Trim(AllSetup0.InvCodeName0) = "" Then
            AllSetup0.InvCodeName0 = "     Code Field"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        If Trim(AllSetup0.InvSpareName0) = "" Then
            AllSetup0.InvSpareName0 = "    Spare field"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        CodeLabel.Text = Trim(allsetup0.InvCodeName0)
        spareLabel.Text = Trim(allsetup0.InvSpareName0)

        listPanel.Visible = True
        ' The list panel stays disabled while it refreshes, blocking input until it is enabled
        ' again near the end.
        listPanel.Enabled = False

        totalPanel.Visible = True
        ListPanel.Visible = True

        CountLabel.Text = Str(custtempendi)

        ' List types 2 and 3 disable the select-all, last-invoice and letter buttons; all other
        ' types enable them.
        If custlisttype = 2 Or custlisttype = 3 Then
            selectAllBut.Enabled = False
            LastInvBut.Enabled = False
            letterbut.Enabled = False

        Else
            selectAllBut.Enabled = True
            LastInvBut.Enabled = True
            letterbut.Enabled = True
        End If

        ' finddatasub runs first, and resetlistall then sorts and shows whatever custtemparay0 and
        ' custtempendi hold afterwards.
        finddatasub()
        resetlistall()

        ' The recent lists are filled only when they hold fewer than two items, reading 20 entries
        ' from this computer's recent-customer and recent-supplier files.
        If recentcList.Items.Count < 2 Then
            recentcList.Items.Clear()
            For I = 1 To 20
                loadone("recentCust" & computer & ".bw1", 20, I, 32, 35)
                recentcList.Items.Add(rcb0.recentcust0 & " ")
            Next
        End If

        If recentsList.Items.Count < 2 Then
            recentsList.Items.Clear()
            For I = 1 To 20
                loadone("recentSupp" & computer & ".bw1", 20, I, 33, 35)
                recentsList.Items.Add(rsb0.recentsupp0 & " ")
            Next
        End If

        listPanel.Enabled = True
        custlist.Focus()

        ' Timer1 starts only after the lists are ready.
        Timer1.Enabled = True

    End Sub


    ''' <summary>
    ''' Sorts the working array, finds the current record in it and selects that row in the virtual
    ''' list view.
    ''' </summary>
    Public Sub resetlistall()
        'listbox to start from current button settings

        Dim C As Array
        ' Errors are skipped, so, for example, an empty list makes the selection of row 0 fail
        ' silently instead of stopping.
        On Error Resume Next


        ' An unset or out-of-range position falls back to the first row.
        If custlistnum = 0 Or custlistnum > custtempendi Then custlistnum = 1

        custlist.BeginUpdate()
        ' The array is sorted only over slots 1 to custtempendi, so slot 0 is never used; it is
        ' passed through an Array variable and assigned back after sorting.
        If custtempendi > 1 Then
            C = custtemparay0
            ArraySort(C, csort, 1, custtempendi)
            custtemparay0 = C
        End If
        ' Both the number and the account type must match, so with custrecnum 42 and credORcust 0
        ' the customer 42 row is chosen rather than a supplier 42. If nothing matches, custlistnum
        ' keeps its earlier value.
        For I = 1 To custtempendi

            If custrecnum = Val(custtemparay0(I).custnum0) And Val(custtemparay0(I).ActType0) = credORcust Then
                custlistnum = I
                Exit For
            End If
        Next

        ' Setting the virtual size makes the list view ask RetrieveVirtualItem for each visible
        ' row.
        custlist.VirtualListSize = custtempendi

        ' The array is 1-based and the list view is 0-based, so row n sits at index n - 1.
        custlistindex = custlistnum - 1
        ' MultiSelect is turned off while selecting, so only this one row ends up selected, and is
        ' turned back on afterwards.
        custlist.MultiSelect = False

        custlist.Items.Item(custlistindex).Focused = True

        custlist.Items.Item(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.MultiSelect = True

        custlist.EndUpdate()
        CountLabel.Text = Str(custtempendi)
        custlist.Select()

    End Sub

    ''' <summary>
    ''' Builds the list row for e.ItemIndex from array slot e.ItemIndex + 1.
    ''' </summary>
    Private Sub custlist_RetrieveVirtualItem(sender As Object, e As RetrieveVirtualItemEventArgs) Handles custlist.RetrieveVirtualItem

        e.Item = New ListViewItem(Format(Val(custtemparay0(e.ItemIndex + 1).custnum0), "0"))

        ' Records with account type 0 are shown in dark red and all others in dark green.
        If Val(custtemparay0(e.ItemIndex + 1).ActType0) = 0 Then

            e.Item.ForeColor = RGB(96, 0, 0)
        Else

            e.Item.ForeColor = RGB(0, 64, 0)
        End If

        ' Rows alternate between white and a tint: cream normally, or pink while CUSTfindList is
        ' nonzero.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)

        Else
            If CUSTfindList = 0 Then
                e.Item.BackColor = Color.FromArgb(250, 245, 220)

            Else
                e.Item.BackColor = Color.FromArgb(255, 225, 225)
            End If

        End If

        ' Deactivated records get a purple background, which overrides the alternating colour.
        If Val(custtemparay0(e.ItemIndex + 1).deActive0) = 1 Then
            e.Item.BackColor = RGB(243, 215, 255)
        End If

        ' A link value above 1 marks the name with "#"; otherwise two spaces keep the names
        ' aligned.
        If Val(custtemparay0(e.ItemIndex + 1).LINK0) > 1 Then
            e.Item.SubItems.Add("# " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))

        Else
            e.Item.SubItems.Add("  " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))
        End If


        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).add0) & " " & Trim(custtemparay0(e.ItemIndex + 1).city0) & " " & Trim(custtemparay0(e.ItemIndex + 1).post0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).Dadd0) & " " & Trim(custtemparay0(e.ItemIndex + 1).Dcity0) & " " & Trim(custtemparay0(e.ItemIndex + 1).Dpost0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).email0))
        e.Item.SubItems.Add(Format(Val(custtemparay0(e.ItemIndex + 1).pointBAL0), "0"))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).rate0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).term0) & Trim(custtemparay0(e.ItemIndex + 1).md0))
        ' The row's 1-based position in the sorted list is shown as its own column.
        e.Item.SubItems.Add(Str(e.ItemIndex + 1))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).spare0))
    End Sub

End Class
