' The form starts up by reading shared utility and setup files, choosing the active company's data
' path and name, asking for a PIN when one is set, and copying the creditor settings record
' CompSetup0 into the setup panel's controls. Each time it becomes visible it refreshes the date
' text, calls loaddate, TaxYearSet and LOADrecFile, and rebuilds the aged view if that panel is
' open. mainbut_Click copies the controls back into CompSetup0 and saves them to the per-computer
' file, so it relies on Load having first read that record and the computer number that names the
' file.
Imports System.IO
Partial Public Class credform
    Inherits System.Windows.Forms.Form

    Private Sub credform_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also raises VisibleChanged, so leaving here limits the refresh to the
        ' moment the form is shown.
        If Me.Visible = False Then Exit Sub
        botdatepan.Text = Format(Now, "Long Date")
        Call loaddate()
        Call TaxYearSet()
        Call LOADrecFile("credrec.led", recENDI, RCln)
        ' Re-running the age button handler redraws the aged view from the records just reloaded,
        ' so it does not show stale figures.
        If agePanel.Visible = True Then Call ageBut_Click(sender, e)
    End Sub

    Private Sub credform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CA As FileInfo
        Dim Resolutionn As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' The flags are an OK button (0), an information icon (64) and system modal (4096). This
        ' is only a warning, and loading carries on.
        If Resolutionn.Size.Width < 1000 Then MsgBox("Screen Size is set too Small For GarroNex!  Minimum size is 1024 x 768 Pixels", 0 + 64 + 4096)
        Me.Height = Ht
        Me.Width = wt
        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' This centres the form vertically. A working height of 900 with Ht 700 gives topp 100. On
        ' screens under 780 high, topp is pinned at 5. mainbut_Click uses topp again.
        topp = CInt((Hgt - Ht) / 2)
        If Hgt < 780 Then topp = 5
        amainpanel.Visible = True
        amainpanel.Dock = DockStyle.Fill
        setupPanel.Dock = DockStyle.Fill
        agePanel.Dock = DockStyle.Fill
        agePanel.Visible = False
        setupPanel.Visible = False
        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Trim(Utilfile0.ComputerNum0)
        ' tagCompany makes the company path get chosen only once, because it is set to 1 at the
        ' end. A company number of 0, which Val also returns for non-numeric text, becomes company
        ' 1. A number outside 1 to 10 leaves NetPath as it was.
        If tagCompany = 0 Then
            If Val(Utilfile0.CompanyNum0) = 0 Then Utilfile0.CompanyNum0 = "1"
            If Val(Utilfile0.CompanyNum0) = 1 Then
                LoadNetPath(Trim(Utilfile0.Bpath10))
                bizName = Trim(Utilfile0.Bname10)
            End If
            If Val(Utilfile0.CompanyNum0) = 2 Then
                LoadNetPath(Trim(Utilfile0.Bpath20))
                bizName = Trim(Utilfile0.Bname20)
            End If
            If Val(Utilfile0.CompanyNum0) = 3 Then
                LoadNetPath(Trim(Utilfile0.Bpath30))
                bizName = Trim(Utilfile0.Bname30)
            End If
            If Val(Utilfile0.CompanyNum0) = 4 Then
                LoadNetPath(Trim(Utilfile0.Bpath40))
                bizName = Trim(Utilfile0.Bname40)
            End If
            If Val(Utilfile0.CompanyNum0) = 5 Then
                LoadNetPath(Trim(Utilfile0.Bpath50))
                bizName = Trim(Utilfile0.Bname50)
            End If
            If Val(Utilfile0.CompanyNum0) = 6 Then
                LoadNetPath(Trim(Utilfile0.Bpath60))
                bizName = Trim(Utilfile0.Bname60)
            End If
            If Val(Utilfile0.CompanyNum0) = 7 Then
                LoadNetPath(Trim(Utilfile0.Bpath70))
                bizName = Trim(Utilfile0.Bname70)
            End If
            If Val(Utilfile0.CompanyNum0) = 8 Then
                LoadNetPath(Trim(Utilfile0.Bpath80))
                bizName = Trim(Utilfile0.Bname80)
            End If
            If Val(Utilfile0.CompanyNum0) = 9 Then
                LoadNetPath(Trim(Utilfile0.Bpath90))
                bizName = Trim(Utilfile0.Bname90)
            End If
            If Val(Utilfile0.CompanyNum0) = 10 Then
                LoadNetPath(Trim(Utilfile0.Bpath100))
                bizName = Trim(Utilfile0.Bname100)
            End If
            ' When no path was set, data files are looked for in the current directory.
            If Trim(NetPath) = "" Then NetPath = CurDir() + "/"
            tagCompany = 1
        End If

        ' A blank or zero memo company takes the main company's number and is saved straight back.
        ' A number outside 1 to 10 then leaves memoPath unchanged.
        If Val(Utilfile0.memoCompanyNum0) = 0 Then
            Utilfile0.memoCompanyNum0 = Utilfile0.CompanyNum0
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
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

        Me.Text = CurDir() + "\ Creditors - " + bizName
        ' An empty serial, or one filled with NUL characters from a fresh record, is treated as
        ' "Trial".
        If Trim(Utilfile0.serialNum0) = "" Or Mid(Utilfile0.serialNum0, 1, 1) = Chr(0) Then Utilfile0.serialNum0 = "Trial"
        Dim decry As String = ""
        PUP(Mid(Utilfile0.serialNum0, 1, 3), decry, 4)
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        group0(1) = "General"
        group0(2) = "Sales"
        group0(3) = "Capital"
        group0(4) = "Other"
        group0(5) = "Taxes"
        ' Each computer has its own PIN file, named with the computer number read above.
        loadone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        ' Text found in notused0 is moved into smtpPassword0, and the field is blanked to 12
        ' spaces and saved, so this move happens only once.
        If Len(Trim(pinSetup0.notused0)) > 0 Then
            pinSetup0.smtpPassword0 = Trim(pinSetup0.notused0)
            pinSetup0.notused0 = Space(12)
            saveone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        End If
        Call LOADHEAD()
        LOADFile("catnames.fil", 150, 2, catln)
        ' If this computer has no settings file yet, one is seeded from the shared CrdSetup.fil
        ' and saved under the computer's name. After that, each machine keeps its own setup.
        CA = New FileInfo(NetPath + "CrdSetup" + computer + ".fil")
        If CA.Exists = False Then
            MsgBox("Starting new settings file Please check Setups", 4096)
            loadone("CrdSetup.fil", 0, 1, 7, compsetupln)
            saveone("CrdSetup" + computer + ".fil", 0, 1, 7, compsetupln)
            CA = Nothing
        Else
            loadone("CrdSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        End If
        Me.Show()
        PasswordForm.namLabel.Text = ""
        ' A creditors PIN takes precedence, and the ledger PIN is asked for only when no creditors
        ' PIN is set. password is set to 10 for the ledger or 8 for creditors before the dialog,
        ' and if it is 0 afterwards the whole application ends.
        If Val(pinSetup0.pinCredit0) = 0 Then
            If Val(pinSetup0.pinLedger0) <> 0 Then
                PasswordForm.Label2.Text = "Ledger Pin"
                password = 10
                PasswordForm.ShowDialog()
                If password = 0 Then End
            End If
        Else
            If Val(pinSetup0.pinCredit0) <> 0 Then
                password = 8
                PasswordForm.Label2.Text = "Creditors Pin number"
                PasswordForm.ShowDialog()
                If password = 0 Then End
            End If
        End If
        Call loaddate()
        ' Dialog1 appears when either a creditors or a wages PIN is set.
        If Val(pinSetup0.pinCredit0) <> 0 Or Val(pinSetup0.pinwages0) <> 0 Then Dialog1.ShowDialog()
        Me.BringToFront()
        alinetopbox.Text = CompSetup0.TOPaline0
        alineleftbox.Text = CompSetup0.LEFTaline0
        noteBox1.Text = Trim(CompSetup0.crednote10)
        noteBox2.Text = Trim(CompSetup0.crednote20)
        ' Flags are stored as "1" for on. Any other value, including blank, leaves the box
        ' unchecked.
        If Val(CompSetup0.useOutlook0) = 1 Then emailChk.Checked = True Else emailChk.Checked = False
        If Val(CompSetup0.printLheadcred0) = 1 Then LHeadChk.Checked = True Else LHeadChk.Checked = False
        If Val(CompSetup0.printboxcred0) = 1 Then boxsChk.Checked = True Else boxsChk.Checked = False
        If Val(CompSetup0.Blueboxcred0) = 1 Then BlueChk.Checked = True Else BlueChk.Checked = False
        If Val(CompSetup0.PrintDescription0) = 1 Then PrintdisCk.Checked = True Else PrintdisCk.Checked = False
        If Val(CompSetup0.PayTotWageAsOne0) = 1 Then PayTotWageCk.Checked = True Else PayTotWageCk.Checked = False
        If Val(CompSetup0.ABAfileType0) = 1 Then abatypeCk.Checked = True Else abatypeCk.Checked = False
        ' A blank font is replaced by Times New Roman before it reaches the combo.
        If Trim(CompSetup0.PrintFont0) = "" Then CompSetup0.PrintFont0 = "Times New Roman"
        FontCombo.Text = Trim(CompSetup0.PrintFont0)
        ' RemitType values 0 to 3 select one of four option buttons. Any other value leaves the
        ' buttons as they were.
        If Val(CompSetup0.RemitType0) = 0 Then StdOpt.Checked = True
        If Val(CompSetup0.RemitType0) = 1 Then CutOpt.Checked = True
        If Val(CompSetup0.RemitType0) = 2 Then SmallOpt.Checked = True
        If Val(CompSetup0.RemitType0) = 3 Then longOpt.Checked = True
        ' Customer records are loaded, and the current record index starts at the first one.
        Loadcust("Snamedata.bw3", custendi, custln)
        custrecnum = 1
    End Sub

    Private Sub mainbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainbut.Click
        ' Settings are written back only when leaving the setup panel. Each text is trimmed and
        ' given one trailing space, so an empty box is stored as a single space.
        If setupPanel.Visible = True Then
            CompSetup0.TOPaline0 = Trim(alinetopbox.Text) + " "
            CompSetup0.LEFTaline0 = Trim(alineleftbox.Text) + " "
            CompSetup0.crednote10 = Trim(noteBox1.Text) + " "
            CompSetup0.crednote20 = Trim(noteBox2.Text) + " "
            If emailChk.Checked = True Then CompSetup0.useOutlook0 = "1" Else CompSetup0.useOutlook0 = "0"
            If LHeadChk.Checked = True Then CompSetup0.printLheadcred0 = "1" Else CompSetup0.printLheadcred0 = "0"
            If boxsChk.Checked = True Then CompSetup0.printboxcred0 = "1" Else CompSetup0.printboxcred0 = "0"
            If BlueChk.Checked = True Then CompSetup0.Blueboxcred0 = "1" Else CompSetup0.Blueboxcred0 = "0"
            If PrintdisCk.Checked = True Then CompSetup0.PrintDescription0 = "1" Else CompSetup0.PrintDescription0 = "0"
            If PayTotWageCk.Checked = True Then CompSetup0.PayTotWageAsOne0 = "1" Else CompSetup0.PayTotWageAsOne0 = "0"
            If abatypeCk.Checked = True Then CompSetup0.ABAfileType0 = "1" Else CompSetup0.ABAfileType0 = "0"
            ' If no option is checked, RemitType keeps its previous value.
            If StdOpt.Checked = True Then CompSetup0.RemitType0 = "0"
            If CutOpt.Checked = True Then CompSetup0.RemitType0 = "1"
            If SmallOpt.Checked = True Then CompSetup0.RemitType0 = "2"
            If longOpt.Checked = True Then CompSetup0.RemitType0 = "3"
            saveone("CrdSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        End If
        ' The size and the top position computed in Load are restored.
        Me.Top = topp
        Me.Height = Ht
        Me.Width = wt

        ' Whichever panel was open, the form returns to the main panel with the find label hidden.
        findLabel.Visible = False
        amainpanel.Visible = True
        agePanel.Visible = False
        setupPanel.Visible = False
    End Sub

End Class
