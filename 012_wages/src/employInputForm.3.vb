' Fills an employee entry form and its virtual list of pay adjustments from the shared employee,
' memo and adjustment records. Load runs once and sets the panel layout, the date formats and the
' three bank pickers. Each time the form becomes visible, the visibility handler copies every
' field of employrec0 into the controls and works out the weekly wage total. It then rebuilds the
' adjustment list through LOAD_ADJUSTMENT_LIST and resetlistall. The list stores no rows itself:
' RetrieveVirtualItem builds each row on demand from the Adjline0 array, so that array must be
' loaded before the list is sized.
Partial Public Class employInputForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private Sub employinputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Wages - " & bizName
        mainpanel.Dock = DockStyle.Fill
        mainpanel.Visible = True
        adjustPanel.Dock = DockStyle.Fill
        adjustPanel.Visible = False
        CredPanel.Top = 142
        LastPayDatebox.CustomFormat = "dd/MM/yyyy"
        DOBBox.CustomFormat = "dd/MM/yyyy"
        StartDatebox.CustomFormat = "dd/MM/yyyy"
        PaidToDate.CustomFormat = "dd/MM/yyyy"
        StopDate.CustomFormat = "dd-MM-yyyy"
        ' Each entry is the bank number, " -" and the bank name padded or cut to exactly 20
        ' characters, so a short name such as "Credit" gives "3 -Credit" followed by 14 spaces.
        ' Entry index 0 is bank 1, which is why the bank numbers are reduced by one when a bank is
        ' selected further down. The count check stops the lists being filled again when they
        ' already hold entries.
        If BankCombo.Items.Count < 5 Then
            For I = 1 To 40
                BankCombo.Items.Add(I.ToString & " -" & Mid$(bank0(I).bankname0 & Space(20), 1, 20))
                BankCombo2.Items.Add(I.ToString & " -" & Mid$(bank0(I).bankname0 & Space(20), 1, 20))
                SuperBankcombo.Items.Add(I.ToString & " -" & Mid$(bank0(I).bankname0 & Space(20), 1, 20))
            Next
        End If
        mediPanel.Top = 108
        mediPanel.Left = 284
    End Sub

    Private Sub employinputform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also raises this event, so only the showing of the form reloads the
        ' fields.
        If Me.Visible = False Then Exit Sub
        loaddate()
        mainpanel.Visible = True
        adjustPanel.Visible = False
        Labelnote.Visible = False
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' From here on, a failing step is skipped and loading continues. A bad stored date at
        ' CDate leaves today's date shown, and an out-of-range combo index leaves that control
        ' holding its previous value.
        On Error Resume Next
        paymentPanel.Visible = True
        taxtypOldIndex = -1
        salyOldIndex = -1
        If employNEW = 1 Then
            topLabel.Text = "Add New Employee No. " & employrecnum
            MemoCk.Checked = False
            ' A new employee starts with a memo of 256 spaces. Its first character is the flag
            ' slot read as "*" when the record is edited.
            memo0.TextMemo0 = Space(256)
            memoBox.Text = " "
            namebox.Text = ""
        Else
            topLabel.Text = "Change Employee No. " & employrecnum
            ' The trailing space keeps the memo at least one character long before its first
            ' character is tested. That character is the "*" flag for MemoCk, and the text from
            ' position 2 onward is the note shown in memoBox.
            memo0.TextMemo0 = Trim(memo0.TextMemo0) & " "
            namebox.Text = Trim(employrec0.name0)
            If Mid$(memo0.TextMemo0, 1, 1) = "*" Then MemoCk.Checked = True Else MemoCk.Checked = False
            memoBox.Text = Trim(Mid$(memo0.TextMemo0, 2, 255))
        End If
        Label11.Text = "Wage Payment Account " & Trim(employrec0.WageCredActNo0)
        Label14.Text = "Super Contribution Account " & Trim(employrec0.superCredActNo0)
        StartDatebox.Text = Trim(employrec0.DateEmploy0)
        StartDatebox.Refresh()
        TaxfileBox.Text = Trim(employrec0.taxfileno0)
        contatorABNBox.Text = Trim(employrec0.contratorABN0)
        If employrec0.notax0 = "1" Then noIncTaxCk.Checked = True Else noIncTaxCk.Checked = False
        If employrec0.addsuperOT0 = "1" Then addsuperOTck.Checked = True Else addsuperOTck.Checked = False
        sexBox.Text = Trim(employrec0.sex0)
        Firstbox.Text = Trim(employrec0.first0)
        DOBBox.Text = Trim(employrec0.datebirth0)
        DOBBox.Refresh()
        MidNamebox.Text = Trim(employrec0.middle0)
        If Val(employrec0.spouse0) = 1 Then SpouseBoxCk.Checked = True Else SpouseBoxCk.Checked = False
        SpousenamBox.Text = Trim(employrec0.spousename0)
        Addressbox1.Text = Trim(employrec0.add0)
        citybox1.Text = Trim(employrec0.city0)
        Statebox.Text = Trim(employrec0.State0)
        Pcodebox1.Text = Trim(employrec0.post0)
        phbox.Text = Trim(employrec0.ph0)
        Faxbox.Text = Trim(employrec0.fax0)
        mobBox.Text = Trim(employrec0.MOB0)
        EmailBox.Text = Trim(employrec0.email0)
        ' The email button turns green only when the stored address contains "@".
        If InStr(EmailBox.Text, "@") > 0 Then Emailbut.BackColor = Color.LawnGreen Else Emailbut.BackColor = Color.Transparent
        jobTitleBox.Text = Trim(employrec0.jobtitle0)
        childrenBox.Text = Val(employrec0.children0).ToString
        Tierbox.Text = Val(employrec0.MedTier0).ToString
        ' The combo indexes come straight from the stored numbers. Val turns a blank or
        ' non-numeric field into 0, which selects the first entry.
        wageCombo.SelectedIndex = Val(employrec0.payterm0)
        medcareCombo.SelectedIndex = Val(employrec0.medicare0)
        payTypeCombo.SelectedIndex = Val(employrec0.salarytype0)
        ' Pay type index 1 forces both overtime hour fields to 0 and locks them. The stored
        ' overtime hours are then skipped at the check further down, so overtime adds nothing to
        ' the total.
        If payTypeCombo.SelectedIndex = 1 Then
            HourOvT1Box.Text = "0"
            HourOvT2Box.Text = "0"
            HourOvT1Box.Enabled = False
            HourOvT2Box.Enabled = False
        End If
        rdoTypeCombo.SelectedIndex = Val(employrec0.Rdotype0)
        If employrec0.medicarelevy0 = "1" Then clamMedCk.Checked = True Else clamMedCk.Checked = False
        If clamMedCk.Checked Then Medibut.BackColor = Color.Violet Else Medibut.BackColor = Color.Transparent
        If Val(employrec0.doc0) = 0 Then docCk.Checked = False : Docbut.BackColor = Color.Transparent Else docCk.Checked = True : Docbut.BackColor = Color.DeepSkyBlue
        ' Setting today's date first means a stored date that CDate cannot read leaves today in
        ' the picker rather than a previous employee's date.
        LastPayDatebox.Value = Today
        LastPayDatebox.Value = CDate(Trim(employrec0.datelastpay0))
        LastPayDatebox.Refresh()
        PaidToDate.Value = Today
        PaidToDate.Value = CDate(Trim(employrec0.PaidToDate0))
        PaidToDate.Refresh()
        ' The paid-to date is never shown earlier than the last pay date.
        If LastPayDatebox.Value > PaidToDate.Value Then PaidToDate.Value = LastPayDatebox.Value
        HourRatebox1.Text = Trim(employrec0.StdHourRate10)
        HourRatebox2.Text = Trim(employrec0.StdHourRate20)
        HourRatebox3.Text = Trim(employrec0.StdHourRate30)
        overTimeRate1box.Text = Trim(employrec0.overTimeRate10)
        overTimeRate2box.Text = Trim(employrec0.overTimeRate20)
        HoursStd1Box.Text = Trim(employrec0.HoursNormWork10)
        HoursStd2Box.Text = Trim(employrec0.HoursNormWork20)
        HoursStd3Box.Text = Trim(employrec0.HoursNormWork30)
        If payTypeCombo.SelectedIndex <> 1 Then
            HourOvT1Box.Text = Trim(employrec0.HoursOvertime10)
            HourOvT2Box.Text = Trim(employrec0.HoursOvertime20)
        End If
        RdoPerweekBox.Text = Trim(employrec0.RdoPerweek0)
        Dim mytot As Decimal = 0.0
        ' RDO types 1 to 3 take the RDO hours per week off the first standard hours before pricing
        ' them. For example, a rate of 20 with 38 standard hours and 4 RDO hours gives 20 × 34 =
        ' 680 for that line. The other two standard lines and the two overtime lines are added
        ' unchanged.
        If rdoTypeCombo.SelectedIndex > 0 And rdoTypeCombo.SelectedIndex < 4 Then
            mytot = Val(HourRatebox1.Text) * (Val(HoursStd1Box.Text) - Val(RdoPerweekBox.Text))
            mytot += CDec(Val(HourRatebox2.Text) * Val(HoursStd2Box.Text))
            mytot += CDec(Val(HourRatebox3.Text) * Val(HoursStd3Box.Text))
            mytot += CDec(Val(overTimeRate1box.Text) * Val(HourOvT1Box.Text))
            mytot += CDec(Val(overTimeRate2box.Text) * Val(HourOvT2Box.Text))
            ' The format shows at least two and at most four decimals, so 680 shows as "680.00"
            ' and 12.3456 stays "12.3456".
            weekTotBox.Text = Format(mytot, "0.00##")
            Label30.Text = "Wage-RDO Total $"
        Else
            ' Any other RDO type prices all of the first standard hours. The rest of the sum
            ' matches the branch above.
            mytot = Val(HourRatebox1.Text) * Val(HoursStd1Box.Text)
            mytot += CDec(Val(HourRatebox2.Text) * Val(HoursStd2Box.Text))
            mytot += CDec(Val(HourRatebox3.Text) * Val(HoursStd3Box.Text))
            mytot += CDec(Val(overTimeRate1box.Text) * Val(HourOvT1Box.Text))
            mytot += CDec(Val(overTimeRate2box.Text) * Val(HourOvT2Box.Text))
            weekTotBox.Text = Format(mytot, "0.00##")
            Label30.Text = "Wage Total $"
        End If
        RdoDueBox.Text = Trim(employrec0.RdoDue0)
        holiBox.Text = Trim(employrec0.YearHoliDays0)
        holiDueBox.Text = Trim(employrec0.HoliDaysDue0)
        levLoadBox.Text = Trim(employrec0.LevLoading0)
        Sickbox.Text = Trim(employrec0.YearSickDays0)
        sickDueBox.Text = Trim(employrec0.SickDaysDue0)
        lsldueBox.Text = Trim(employrec0.LSLDaysDue0)
        lslBox.Text = Trim(employrec0.LSLYear0)
        AnnualFBTbox.Text = Trim(employrec0.AnnualFBT0)
        If Val(employrec0.FBTexTax0) = 1 Then FBTextCK.Checked = True Else FBTextCK.Checked = False
        HPDayBox.Text = Trim(employrec0.HoursPerDay0)
        If Val(employrec0.taxfreeths0) = 1 Then TaxFreeCk.Checked = True Else TaxFreeCk.Checked = False
        If Val(employrec0.student0) = 1 Then studentck.Checked = True Else studentck.Checked = False
        If Val(employrec0.notResident0) > 0 Then NotAusResCk.Checked = True Else NotAusResCk.Checked = False

        TaxCodeCombo.SelectedIndex = Val(employrec0.TAXindex0)
        ' Tax codes above index 5 disable the Medicare button.
        If Val(employrec0.TAXindex0) > 5 Then Medibut.Enabled = False Else Medibut.Enabled = True
        If Val(employrec0.sick10Chk0) = 1 Then sick10Chk.Checked = True Else sick10Chk.Checked = False
        If Val(employrec0.super0) = 1 Then SuperCk.Checked = True Else SuperCk.Checked = False
        ' Bank numbers are stored counting from 1. A blank or zero value is written back into the
        ' record as "1" before the combo is set to the number minus one.
        If Val(employrec0.wagebankNo0) = 0 Then employrec0.wagebankNo0 = "1"
        BankCombo.SelectedIndex = Val(employrec0.wagebankNo0) - 1
        If Val(employrec0.superbankNo0) = 0 Then employrec0.superbankNo0 = "1"
        SuperBankcombo.SelectedIndex = Val(employrec0.superbankNo0) - 1
        bsbReferBox.Text = Trim(employrec0.PayRefer0)
        TaxScaleBox.Text = Trim(employrec0.taxScale0)
        superCatBox.Text = Trim(employrec0.superCatNo0)
        wageCatBox.Text = Val(employrec0.wagesCatNo0).ToString
        SuperBankRefBox.Text = Trim(employrec0.superPayRefer0)
        TaxoffsetBx.Text = Val(employrec0.taxoffsetamt0).ToString
        rateBox.Text = Trim(employrec0.KlmRate0)
        If employrec0.Orate1CalcHolidays0 = "1" Then rate1CalcCk.Checked = True Else rate1CalcCk.Checked = False
        If employrec0.Orate2CalcHolidays0 = "1" Then rate2CalcCk.Checked = True Else rate2CalcCk.Checked = False
        If employrec0.rate2Calcsuper0 = "1" Then std2SuperCk.Checked = True Else std2SuperCk.Checked = False
        If employrec0.rate3Calcsuper0 = "1" Then std3SuperCk.Checked = True Else std3SuperCk.Checked = False
        If employrec0.rate2CalcHols0 = "1" Then Calc2HolsCk.Checked = True Else Calc2HolsCk.Checked = False
        If employrec0.rate3CalcHols0 = "1" Then Calc3HolsCk.Checked = True Else Calc3HolsCk.Checked = False
        OvTName1Box.Text = Trim(employrec0.OvTimeName10)
        OvTName2Box.Text = Trim(employrec0.OvTimeName20)
        StdName2Box.Text = Trim(employrec0.StdTimeName20)
        StdName3Box.Text = Trim(employrec0.StdTimeName30)
        On Error Resume Next
        PictureText.Text = Trim(employrec0.PictName0)
        ' A blank picture name shows the built-in employee image. Any other name is loaded from
        ' the Pictures folder under NetPath into both picture boxes. A failing load is passed over
        ' by the error handling above.
        If Trim(PictureText.Text) = "" Then
            PictureBox2.Image = My.Resources.employ1
            PictureBox2.ImageLocation = ""
            PictureBox1.Image = My.Resources.employ1
            PictureBox1.ImageLocation = ""
        Else
            PictureBox2.ImageLocation = NetPath & "Pictures/" & Trim(PictureText.Text)
            PictureBox1.ImageLocation = NetPath & "Pictures/" & Trim(PictureText.Text)
        End If
        PictureBox2.Load()
        PictureBox1.Load()
        LOAD_ADJUSTMENT_LIST()
        paymentPanel.Visible = False
        ' The super panel can only be edited while the super checkbox is ticked.
        superPanel.Enabled = SuperCk.Checked
        adjustmentList.Visible = True
        listButPanel.Visible = True
        adjeditpanel.Visible = False
        namebox.Select()
    End Sub

    Public Sub LOAD_ADJUSTMENT_LIST()
        ' The adjustment lines are loaded from the list data held in the employee record.
        ' resetlistall then sizes the virtual list to match.
        loadAdjlist(employrec0.listdata0)
        adjustmentList.Height = 430
        adjustmentList.Visible = True
        listButPanel.Visible = True
        adjeditpanel.Visible = False
        resetlistall()
    End Sub

    Public Sub resetlistall()
        ' An empty list leaves the selected position at 0, so the index becomes -1. The item,
        ' selection and scroll calls that follow then fail and are skipped.
        On Error Resume Next
        If adjustmentListnum = 0 Or adjustmentListnum > employtempendi Then adjustmentListnum = 1
        adjustmentList.BeginUpdate()
        ' When records exist but none is current, the first record becomes current.
        If AdjRecnum = 0 And adjustEndi > 0 Then AdjRecnum = 1
        ' Records run from 1 to adjustEndi. They are only passed to ArraySort when there are two
        ' or more.
        If adjustEndi > 1 Then ArraySort(Adjline0, Adjsort, 1, adjustEndi)
        adjustmentListnum = AdjRecnum
        ' The virtual size equals the record count. List index i always shows record i + 1, which
        ' is why the index here is the record number minus one.
        adjustmentList.VirtualListSize = adjustEndi
        adjustmentListindex = adjustmentListnum - 1
        adjustmentList.MultiSelect = False

        adjustmentList.Items(adjustmentListindex).Focused = True
        adjustmentList.Items(adjustmentListindex).Selected = True
        adjustmentList.EnsureVisible(adjustmentListindex)
        adjustmentList.EndUpdate()
        adjustmentList.Focus()
    End Sub

    Private Sub adjustmentList_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles adjustmentList.RetrieveVirtualItem
        ' List row i shows Adjline0(i + 1), so the first column is the record number. Str puts a
        ' leading space before it.
        e.Item = New ListViewItem(Str(e.ItemIndex + 1))
        Dim mytk As String
        ' Deductions (type 0) are drawn in dark green and allowances (type 1) in dark red. Types
        ' above 1 are treated as deleted and drawn in silver.
        Select Case Val(Adjline0(e.ItemIndex + 1).AdjustType0)
            Case 0
                e.Item.ForeColor = RGB(0, 96, 0)
            Case 1
                e.Item.ForeColor = RGB(96, 0, 0)
            Case Is > 1
                e.Item.ForeColor = Color.Silver
        End Select
        ' A deactivated line gets a pink background. Active lines alternate white for even record
        ' numbers and cream for odd ones.
        If Val(Adjline0(e.ItemIndex + 1).Deactivate0) = 1 Then
            e.Item.BackColor = Color.FromArgb(255, 225, 225)
        Else
            If (e.ItemIndex + 1) Mod 2 = 0 Then
                e.Item.BackColor = Color.FromArgb(255, 255, 255)
            Else
                e.Item.BackColor = Color.FromArgb(250, 245, 220)
            End If
        End If
        mytk = " "
        ' A Deactivate0 value of 0 shows "Yes" and 1 shows "Not". Any other value leaves the
        ' column blank.
        Select Case Val(Adjline0(e.ItemIndex + 1).Deactivate0)
            Case 0
                mytk = "Yes"
            Case 1
                mytk = "Not"
        End Select
        e.Item.SubItems.Add(mytk)
        mytk = " "
        Select Case Val(Adjline0(e.ItemIndex + 1).AdjustType0)
            Case 0
                mytk = "Deduction"
            Case 1
                mytk = "Allowance"
            Case Is > 1
                mytk = "*Deleted*"
        End Select
        e.Item.SubItems.Add(mytk)
        ' The description column joins the record code and the description with a hyphen.
        e.Item.SubItems.Add(Trim(Adjline0(e.ItemIndex + 1).reccord0) & "-" & Trim(Adjline0(e.ItemIndex + 1).DesAdjust0))


        ' The amount column adds a unit to the cost. A value of 0 shows dollars per pay, 1 shows
        ' percent per pay, 2 or 3 shows per hour and 4 shows per quantity.
        Select Case Val(Adjline0(e.ItemIndex + 1).calcBy0)
            Case 0
                mytk = " $ per Pay "
            Case 1
                mytk = "% per Pay"
            Case 2, 3
                mytk = " per Hr."
            Case 4
                mytk = " per Qty"
        End Select
        e.Item.SubItems.Add(Trim(Adjline0(e.ItemIndex + 1).cost0) & mytk)
    End Sub

#End Region

End Class
