' Sets up the main ledger form when it loads and when it is shown, and returns the display to the
' main panel. The Load handler reads the utility and setup files, picks the active company's data
' path and name from a slot number, optionally asks for a password, loads category, name, date,
' bank and deposit data, then checks the regional date format before handing off to mainbut_Click.
' mainbut_Click shows the main panel and either the month or the year selection frame, chosen by
' MonYearselect, which Load sets to 0. VisibleChanged refreshes the long-date panel and date
' labels each time the form appears.
Imports Microsoft.Win32
Imports System.Globalization
Imports RareFind.DigitalDocumentCreation
Imports System.Security.Permissions
Namespace Ledger
Partial Public Class abkform
    Inherits System.Windows.Forms.Form


    Private Sub abkform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Only a form that has just become visible is refreshed; hiding it jumps straight to the
        ' end.
        If Me.Visible = 0 Then GoTo outsub
        botdatepan.Text = Format(Now(), "Long Date")
        datelabelset()
outsub:
    End Sub

    Private Sub abkform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A narrow screen only produces a warning; the fixed form size below is applied either
        ' way.
        If Screen.PrimaryScreen.WorkingArea.Size.Width < 1000 Then
            MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal)
        End If
        Me.Height = 666
        Me.Width = 732
        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Trim(Utilfile0.ComputerNum0)
        ' tagCompany makes the company selection run once, so later loads keep the chosen path and
        ' name. A zero or non-numeric CompanyNum0 becomes "1"; for example "" gives Val 0, so slot
        ' 1's Bpath10 and Bname10 are used. A value outside 1 to 10 matches no line and leaves the
        ' path and name unchanged.
        If tagCompany = 0 Then
            If Val(Utilfile0.CompanyNum0) = 0 Then Utilfile0.CompanyNum0 = "1"
            If Val(Utilfile0.CompanyNum0) = 1 Then loadnetpath(Trim(Utilfile0.Bpath10)) : bizName = Trim(Utilfile0.Bname10)
            If Val(Utilfile0.CompanyNum0) = 2 Then loadnetpath(Trim(Utilfile0.Bpath20)) : bizName = Trim(Utilfile0.Bname20)
            If Val(Utilfile0.CompanyNum0) = 3 Then loadnetpath(Trim(Utilfile0.Bpath30)) : bizName = Trim(Utilfile0.Bname30)
            If Val(Utilfile0.CompanyNum0) = 4 Then loadnetpath(Trim(Utilfile0.Bpath40)) : bizName = Trim(Utilfile0.Bname40)
            If Val(Utilfile0.CompanyNum0) = 5 Then loadnetpath(Trim(Utilfile0.Bpath50)) : bizName = Trim(Utilfile0.Bname50)
            If Val(Utilfile0.CompanyNum0) = 6 Then loadnetpath(Trim(Utilfile0.Bpath60)) : bizName = Trim(Utilfile0.Bname60)
            If Val(Utilfile0.CompanyNum0) = 7 Then loadnetpath(Trim(Utilfile0.Bpath70)) : bizName = Trim(Utilfile0.Bname70)
            If Val(Utilfile0.CompanyNum0) = 8 Then loadnetpath(Trim(Utilfile0.Bpath80)) : bizName = Trim(Utilfile0.Bname80)
            If Val(Utilfile0.CompanyNum0) = 9 Then loadnetpath(Trim(Utilfile0.Bpath90)) : bizName = Trim(Utilfile0.Bname90)
            If Val(Utilfile0.CompanyNum0) = 10 Then loadnetpath(Trim(Utilfile0.Bpath100)) : bizName = Trim(Utilfile0.Bname100)
            tagCompany = 1
        End If
        Me.Text = CurDir() + "\ Ledger - " + bizName

        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' A blank serial, or one starting with a null character, is replaced by "Trial" before its
        ' first three characters are passed to PUP.
        If Trim(Utilfile0.serialNum0) = "" Or Mid(Utilfile0.serialNum0, 1, 1) = Chr(0) Then Utilfile0.serialNum0 = "Trial"
        PUP(Mid(Utilfile0.serialNum0, 1, 3), D, 4)
        ' This computer's pin setup is read and then saved under the shared pinSetup.fil name, so
        ' that file ends up holding this computer's values.
        loadone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        saveone("pinSetup.fil", 0, 1, 26, pinsetupln)

        banklist.Visible = 0
        aMainpanel.Visible = 1 : aBankpanel.Visible = 0 : aReportPanel.Visible = 0 : aSetuppanel.Visible = 0

        aMainpanel.Dock = DockStyle.Fill
        datefram.Top = 112 : datefram.Left = 274
        YearFram.Visible = False : YearFram.Top = 112 : YearFram.Left = 274

        banklist.Top = 288 : banklist.Left = 29

        Label17.ForeColor = mainbut.ForeColor : Label18.ForeColor = mainbut.ForeColor 'Labels
        YearFram.BackColor = RGB(232, 204, 140) : datefram.BackColor = RGB(251, 231, 168)

        group0(1) = "General" : group0(2) = "Sales" : group0(3) = "Capital" : group0(4) = "Other" : group0(5) = "Taxes"
        ' Clears the statement dates in slots 1 to 40; slot 0 is left as is.
        For I = 1 To 40 : statementDateAray(I) = "" : Next I

        LOADHEAD()

        ' From here on, errors are skipped so that a missing invoice setup file does not stop the
        ' load.
        On Error Resume Next

        loadone("invSetup" + computer + ".fil", 0, 1, 7, compsetupln)

        loadone("invSetup" + computer + ".fil", 0, 1, 7, compsetupln)

        If Trim(CompSetup0.ivprelist0) = "" Then CompSetup0.ivprelist0 = " "
        ' A prefix list whose first character falls outside codes 48 to 122 counts as not set up.
        ' The blank-to-space step above ensures Mid returns a space (code 32) here.
        If Asc(Mid(CompSetup0.ivprelist0, 1, 1)) < 48 Or Asc(Mid(CompSetup0.ivprelist0, 1, 1)) > 122 Then
            MsgBox("NO Invoices Books have been setup to read unpaid totals " + Chr(13) + "Please enter Book Prefix's on Setup screen.", MsgBoxStyle.Critical)
        End If
        If Trim(CompSetup0.ivprelist0) = "" Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        prefixBox.Text = Trim(CompSetup0.ivprelist0)
        ' A zero pin value skips the password dialog. Otherwise the dialog must leave password
        ' non-zero, or the application ends.
        If Val(Trim(pinSetup0.pinLedger0)) = 0 Then GoTo nolednameinput
        password = 10
        PasswordForm.ShowDialog()
        If password = 0 Then End
nolednameinput:
        Me.Activate() : Me.BringToFront()

        loadfile("catnames.fil", 150, 2, catln)

        nameXinput("LedName.bw1", Xnameendi, xnLN)
        loaddate()
        MonYearselect = 0
        TaxYearSet()

        ' When NoStock0 is "1", the stock total in slot 41 is forced to "0".
        If AllSetup0.NoStock0 = "1" Then start0(41) = "0" : stocktotBox.Text = "0" Else stocktotBox.Text = start0(41)

        Call loadbanklist()
        Call datelabelset()
        loadone(datemonth0 + datedash0 + dateyear0 + ".LG3", H, 0, 0, RCln)
        Label17.Text = "Select Month or Year to Load.    " + H.ToString


        ' banknum is padded to two digits, so 3 becomes "03" and the deposit file is taxyear +
        ' "DL03.led".
        Rub = Format(banknum, "#00")
        loadfile(taxyear + "DL" + Trim(Rub) + ".led", deposENDI, 7, depln)
        ' The year file is reloaded only when the tax year differs from the year already loaded.
        If Val(taxyear) <> loadedyear Then loadedyear = Val(taxyear) : loadYearFile()

        If Val(AllSetup0.gstaccrual0) = 1 Then Accrualck.Checked = True Else Accrualck.Checked = False
        taxbox.Text = Trim(AllSetup0.taxdefault0)

        monthUpDown.Value = firstmonth
        TalineBox.Text = Trim(CompSetup0.TOPaline0)
        LalineBox.Text = Trim(CompSetup0.LEFTaline0)

        If Utilfile0.windowsXP0 = "1" Then banklist.GridLines = 0 Else banklist.GridLines = 1

        fileFillList(viewform.fileListBox, NetPath, "*.Pbr", 0)

        ' If "30/12/2016" cannot be parsed day-first, control jumps to datee. If it parses, the
        ' region name is checked as well.
        On Error GoTo datee
        Dim gdate As Date
        gdate = CDate("30/12/2016")
        If RegionInfo.CurrentRegion.Name <> "AU" Then
            If MsgBox("DANGER your country Setting are not set to 'Australia' please change in Windows 'Control Panel' under 'Region and language' settings before you use this program !! " + Chr(13) + " CONTINUE ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "DANGER APPLICATION WILL NOT WORK RIGHT") = MsgBoxResult.No Then End
        End If
        mainbut_Click(sender, e)
        Exit Sub
datee:
        ' After a Yes answer, Resume Next carries on with the region check and then opens the main
        ' panel.
        If MsgBox("DANGER your country Setting are not set to 'Australia' please change in Windows 'Control Panel' under 'Region and language' settings before you use this program !! " + Chr(13) + " CONTINUE ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "DANGER APPLICATION WILL NOT WORK RIGHT") = MsgBoxResult.No Then End
        Resume Next
    End Sub
    Public Sub mainbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.Click
        banklist.Visible = 0
        Me.BackColor = mainbut.BackColor
        Label17.ForeColor = mainbut.ForeColor : Label18.ForeColor = mainbut.ForeColor 'Labels
        ' MonYearselect 0 shows the month frame, and any other value shows the year frame. Both
        ' frames share one position, so only one of them is shown at a time.
        If MonYearselect = 0 Then
            datefram.Visible = True : datefram.BringToFront() : YearFram.Visible = False
        Else
            datefram.Visible = False : YearFram.Visible = True : YearFram.BringToFront()
        End If
        aMainpanel.Visible = 1 : aBankpanel.Visible = 0 : aReportPanel.Visible = 0 : aSetuppanel.Visible = 0
        aMainpanel.Dock = DockStyle.Fill
        datefram.Top = 112 : datefram.Left = 274 : YearFram.Top = 112 : YearFram.Left = 274
        YearFram.BackColor = RGB(232, 204, 140) : YearFram.ForeColor = RGB(241, 221, 158) : datefram.ForeColor = RGB(222, 183, 92) : datefram.BackColor = RGB(244, 224, 161)
        date_Paint()
    End Sub

End Class

End Namespace
