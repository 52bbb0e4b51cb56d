Partial Class employForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.sumeryPanel.SuspendLayout()
        Me.groupFormPanel.SuspendLayout()
        Me.layoutPanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        ' DoPayPanel's run totals rows that have no property blocks: caption at x 47, value at x 200, above the super row.
        Dim y As Integer = 57
        For Each r In {New Object() {Label22, Labelhours, "Standard Hours"}, New Object() {Label19, Labelx1_5, "Overtime Hours"}, New Object() {Label24, Labelx2, "Total Hours"},
                       New Object() {Label26, LabelBase, "Total Base Wages"}, New Object() {Label29, LabelLoad, "Total Holiday Loading"}, New Object() {Label36, LabelSuper, "Total Super Contribution"}}
            r(0).SetBounds(47, If(r(1) Is LabelSuper, 195, y), 150, 22) : r(0).Text = r(2) : r(0).BackColor = System.Drawing.Color.Transparent
            If r(1) IsNot LabelSuper Then r(1).SetBounds(200, y, 118, 22) : r(1).BackColor = System.Drawing.Color.Honeydew
            y += 26
        Next
        Me.payExitBut.SetBounds(334, 273, 121, 57) : Me.payExitBut.Text = "Exit"
        '
        'sumeryPanel
        '
        Me.sumeryPanel.Controls.Add(Me.ButNat1005)
        Me.sumeryPanel.Controls.Add(Me.alltablebut)
        Me.sumeryPanel.Controls.Add(Me.ButNat1013)
        Me.sumeryPanel.Controls.Add(Me.nat4466but)
        Me.sumeryPanel.Controls.Add(Me.WorkingHolBut)
        Me.sumeryPanel.Controls.Add(Me.Label98)
        Me.sumeryPanel.Controls.Add(Me.Button1)
        Me.sumeryPanel.Controls.Add(Me.Label64)
        Me.sumeryPanel.Controls.Add(Me.Label62)
        Me.sumeryPanel.Controls.Add(Me.Label66)
        Me.sumeryPanel.Controls.Add(Me.clearBut2)
        Me.sumeryPanel.Controls.Add(Me.clearBut1)
        Me.sumeryPanel.Controls.Add(Me.OTrate1Amt)
        Me.sumeryPanel.Controls.Add(Me.Label81)
        Me.sumeryPanel.Controls.Add(Me.rate3Amt)
        Me.sumeryPanel.Controls.Add(Me.Label83)
        Me.sumeryPanel.Controls.Add(Me.rate2Amt)
        Me.sumeryPanel.Controls.Add(Me.Label77)
        Me.sumeryPanel.Controls.Add(Me.rate1Amt)
        Me.sumeryPanel.Controls.Add(Me.Label73)
        Me.sumeryPanel.Controls.Add(Me.OTrate2)
        Me.sumeryPanel.Controls.Add(Me.OTrate1)
        Me.sumeryPanel.Controls.Add(Me.rate3)
        Me.sumeryPanel.Controls.Add(Me.rate2)
        Me.sumeryPanel.Controls.Add(Me.rate1)
        Me.sumeryPanel.Controls.Add(Me.BFTallowTot)
        Me.sumeryPanel.Controls.Add(Me.Label104)
        Me.sumeryPanel.Controls.Add(Me.BFTdeductTot)
        Me.sumeryPanel.Controls.Add(Me.Label102)
        Me.sumeryPanel.Controls.Add(Me.OTrate2hrs)
        Me.sumeryPanel.Controls.Add(Me.OTrate2Amt)
        Me.sumeryPanel.Controls.Add(Me.OTrate1hrs)
        Me.sumeryPanel.Controls.Add(Me.rate3hrs)
        Me.sumeryPanel.Controls.Add(Me.rate2hrs)
        Me.sumeryPanel.Controls.Add(Me.rate1hrs)
        Me.sumeryPanel.Controls.Add(Me.Label100)
        Me.sumeryPanel.Controls.Add(Me.Label71)
        Me.sumeryPanel.Controls.Add(Me.Label75)
        Me.sumeryPanel.Controls.Add(Me.Label79)
        Me.sumeryPanel.Controls.Add(Me.BeforeSuper)
        Me.sumeryPanel.Controls.Add(Me.Label91)
        Me.sumeryPanel.Controls.Add(Me.paymemobox)
        Me.sumeryPanel.Controls.Add(Me.Label69)
        Me.sumeryPanel.Controls.Add(Me.showMemoCk)
        Me.sumeryPanel.Controls.Add(Me.rdoacrueBox)
        Me.sumeryPanel.Controls.Add(Me.Label115)
        Me.sumeryPanel.Controls.Add(Me.taxtotbut)
        Me.sumeryPanel.Controls.Add(Me.tottaxBox)
        Me.sumeryPanel.Controls.Add(Me.Label67)
        Me.sumeryPanel.Controls.Add(Me.Label82)
        Me.sumeryPanel.Controls.Add(Me.Label93)
        Me.sumeryPanel.Controls.Add(Me.Label116)
        Me.sumeryPanel.Controls.Add(Me.Label117)
        Me.sumeryPanel.Controls.Add(Me.Label118)
        Me.sumeryPanel.Controls.Add(Me.Label119)
        Me.sumeryPanel.Controls.Add(Me.Label120)
        Me.sumeryPanel.Controls.Add(Me.Label121)
        Me.sumeryPanel.Controls.Add(Me.Label122)
        Me.sumeryPanel.Controls.Add(Me.Label123)
        Me.sumeryPanel.Controls.Add(Me.Label124)
        Me.sumeryPanel.Controls.Add(Me.Label125)
        Me.sumeryPanel.Controls.Add(Me.Label126)
        Me.sumeryPanel.Controls.Add(Me.Label127)
        Me.sumeryPanel.Controls.Add(Me.Label128)
        Me.sumeryPanel.Controls.Add(Me.Label129)
        Me.sumeryPanel.Controls.Add(Me.Label131)
        Me.sumeryPanel.Controls.Add(Me.Label130)
        Me.sumeryPanel.Controls.Add(Me.Label132)
        Me.sumeryPanel.Controls.Add(Me.Label113)
        Me.sumeryPanel.Controls.Add(Me.holidayRDOoffBox)
        Me.sumeryPanel.Controls.Add(Me.Label133)
        Me.sumeryPanel.Controls.Add(Me.LabelTotTax)
        Me.sumeryPanel.Controls.Add(Me.Label65)
        Me.sumeryPanel.Controls.Add(Me.LabelWageTotTop)
        Me.sumeryPanel.Controls.Add(Me.LabelSupperCon)
        Me.sumeryPanel.Controls.Add(Me.Label68)
        Me.sumeryPanel.Controls.Add(Me.LabelDeductions)
        Me.sumeryPanel.Controls.Add(Me.Label70)
        Me.sumeryPanel.Controls.Add(Me.LabelOtherTax)
        Me.sumeryPanel.Controls.Add(Me.Label72)
        Me.sumeryPanel.Controls.Add(Me.LabelMedicare)
        Me.sumeryPanel.Controls.Add(Me.Label74)
        Me.sumeryPanel.Controls.Add(Me.LabelWIncTax)
        Me.sumeryPanel.Controls.Add(Me.Label76)
        Me.sumeryPanel.Controls.Add(Me.LabelTaxInc)
        Me.sumeryPanel.Controls.Add(Me.Label78)
        Me.sumeryPanel.Controls.Add(Me.LabelAllowances)
        Me.sumeryPanel.Controls.Add(Me.Label80)
        Me.sumeryPanel.Controls.Add(Me.LabelBaseW)
        Me.sumeryPanel.Controls.Add(Me.baseWLabel)
        Me.sumeryPanel.Controls.Add(Me.LabelHolLoading)
        Me.sumeryPanel.Controls.Add(Me.Label84)
        Me.sumeryPanel.Controls.Add(Me.TagSaveBut)
        Me.sumeryPanel.Controls.Add(Me.Label85)
        Me.sumeryPanel.Controls.Add(Me.Label86)
        Me.sumeryPanel.Controls.Add(Me.Label87)
        Me.sumeryPanel.Controls.Add(Me.Label88)
        Me.sumeryPanel.Controls.Add(Me.LabelLumpTax)
        Me.sumeryPanel.Controls.Add(Me.Label94)
        Me.sumeryPanel.Controls.Add(Me.LabelLumpSum)
        Me.sumeryPanel.Controls.Add(Me.Label96)
        Me.sumeryPanel.Controls.Add(Me.LabelInHand)
        Me.sumeryPanel.Controls.Add(Me.Label63)
        Me.sumeryPanel.Controls.Add(Me.LabelGrossLessSup)
        Me.sumeryPanel.Controls.Add(Me.Label90)
        Me.sumeryPanel.Controls.Add(Me.AfterSuper)
        Me.sumeryPanel.Controls.Add(Me.Label92)
        Me.sumeryPanel.Controls.Add(Me.TextBoxsuper)
        Me.sumeryPanel.Controls.Add(Me.TextBoxTax)
        Me.sumeryPanel.Controls.Add(Me.LabelgrossCost)
        Me.sumeryPanel.Controls.Add(Me.but1004)
        Me.sumeryPanel.Controls.Add(Me.terminationBut)
        Me.sumeryPanel.Controls.Add(Me.Label89)
        Me.sumeryPanel.BackColor = System.Drawing.Color.Honeydew
        Me.sumeryPanel.Visible = False
        Me.sumeryPanel.Location = New System.Drawing.Point(54, 20)
        Me.sumeryPanel.Name = "sumeryPanel"
        Me.sumeryPanel.Size = New System.Drawing.Size(900, 644)
        Me.sumeryPanel.TabIndex = 0
        '
        'ButNat1005
        '
        Me.ButNat1005.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ButNat1005.Location = New System.Drawing.Point(763, 45)
        Me.ButNat1005.Name = "ButNat1005"
        Me.ButNat1005.Size = New System.Drawing.Size(118, 59)
        Me.ButNat1005.TabIndex = 0
        Me.ButNat1005.Tag = "Click see ATO weekly tax table NAT1005"
        Me.ButNat1005.Text = "Tax Table NAT1005 Weekly"
        '
        'alltablebut
        '
        Me.alltablebut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.alltablebut.Location = New System.Drawing.Point(763, 108)
        Me.alltablebut.Name = "alltablebut"
        Me.alltablebut.Size = New System.Drawing.Size(118, 59)
        Me.alltablebut.TabIndex = 1
        Me.alltablebut.Tag = "Click see all ATO tax tables"
        Me.alltablebut.Text = "All ATO Tax Tables"
        '
        'ButNat1013
        '
        Me.ButNat1013.Location = New System.Drawing.Point(763, 171)
        Me.ButNat1013.Name = "ButNat1013"
        Me.ButNat1013.Size = New System.Drawing.Size(118, 59)
        Me.ButNat1013.TabIndex = 2
        '
        'nat4466but
        '
        Me.nat4466but.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.nat4466but.Location = New System.Drawing.Point(763, 320)
        Me.nat4466but.Name = "nat4466but"
        Me.nat4466but.Size = New System.Drawing.Size(118, 59)
        Me.nat4466but.TabIndex = 3
        Me.nat4466but.Tag = "Click see ATO tax table NAT4466"
        Me.nat4466but.Text = "Tax Table NAT4466"
        '
        'WorkingHolBut
        '
        Me.WorkingHolBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.WorkingHolBut.Location = New System.Drawing.Point(763, 383)
        Me.WorkingHolBut.Name = "WorkingHolBut"
        Me.WorkingHolBut.Size = New System.Drawing.Size(118, 59)
        Me.WorkingHolBut.TabIndex = 4
        Me.WorkingHolBut.Tag = "Click see ATO tax table for working holiday makers"
        Me.WorkingHolBut.Text = "Tax Table Working Holiday"
        '
        'groupFormPanel
        '
        Me.groupFormPanel.Controls.Add(Me.Label46)
        Me.groupFormPanel.Controls.Add(Me.Label48)
        Me.groupFormPanel.Controls.Add(Me.yearCombo)
        Me.groupFormPanel.Controls.Add(Me.Label49)
        Me.groupFormPanel.Controls.Add(Me.GroupPrintbut)
        Me.groupFormPanel.Controls.Add(Me.statmentBut)
        Me.groupFormPanel.Controls.Add(Me.Label50)
        Me.groupFormPanel.Controls.Add(Me.Label51)
        Me.groupFormPanel.Controls.Add(Me.Label52)
        Me.groupFormPanel.Controls.Add(Me.exitGroupBut)
        Me.groupFormPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.groupFormPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.groupFormPanel.Visible = False
        Me.groupFormPanel.Location = New System.Drawing.Point(300, 100)
        Me.groupFormPanel.Name = "groupFormPanel"
        Me.groupFormPanel.Size = New System.Drawing.Size(400, 220)
        Me.groupFormPanel.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(8, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(380, 20)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "END OF YEAR PAYMENT SUMMARIES"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(8, 40)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(120, 16)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "Tax Year"
        '
        'yearCombo
        '
        Me.yearCombo.Location = New System.Drawing.Point(130, 37)
        Me.yearCombo.Name = "yearCombo"
        Me.yearCombo.Size = New System.Drawing.Size(90, 21)
        Me.yearCombo.TabIndex = 2
        Me.yearCombo.Tag = "Tax year of the summaries"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(230, 40)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(160, 16)
        Me.Label49.TabIndex = 3
        Me.Label49.Text = "(year ending 30 June)"
        '
        'GroupPrintbut
        '
        Me.GroupPrintbut.Location = New System.Drawing.Point(8, 70)
        Me.GroupPrintbut.Name = "GroupPrintbut"
        Me.GroupPrintbut.Size = New System.Drawing.Size(185, 40)
        Me.GroupPrintbut.TabIndex = 4
        Me.GroupPrintbut.Tag = "Print the payment summary of each listed employee"
        Me.GroupPrintbut.Text = "&Payment Summaries"
        '
        'statmentBut
        '
        Me.statmentBut.Location = New System.Drawing.Point(203, 70)
        Me.statmentBut.Name = "statmentBut"
        Me.statmentBut.Size = New System.Drawing.Size(185, 40)
        Me.statmentBut.TabIndex = 5
        Me.statmentBut.Tag = "Print one statement of the year totals of the listed employees"
        Me.statmentBut.Text = "&Statement"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(8, 118)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(380, 16)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "Selected employees only when some are selected."
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(8, 138)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(380, 16)
        Me.Label51.TabIndex = 7
        Me.Label51.Text = ""
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(8, 158)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(380, 16)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = ""
        '
        'exitGroupBut
        '
        Me.exitGroupBut.Location = New System.Drawing.Point(8, 178)
        Me.exitGroupBut.Name = "exitGroupBut"
        Me.exitGroupBut.Size = New System.Drawing.Size(380, 30)
        Me.exitGroupBut.TabIndex = 9
        Me.exitGroupBut.Tag = "Close without printing"
        Me.exitGroupBut.Text = "E&xit"
        '
        'layoutPanel
        '
        Me.layoutPanel.Controls.Add(Me.Label32)
        Me.layoutPanel.Controls.Add(Me.Label53)
        Me.layoutPanel.Controls.Add(Me.alinetopbox)
        Me.layoutPanel.Controls.Add(Me.Label54)
        Me.layoutPanel.Controls.Add(Me.alineleftbox)
        Me.layoutPanel.Controls.Add(Me.Label33)
        Me.layoutPanel.Controls.Add(Me.copysBox)
        Me.layoutPanel.Controls.Add(Me.alineCkBox)
        Me.layoutPanel.Controls.Add(Me.PrintOnBlankBut)
        Me.layoutPanel.Controls.Add(Me.PrintOnFromBut)
        Me.layoutPanel.Controls.Add(Me.Label58)
        Me.layoutPanel.Controls.Add(Me.Label59)
        Me.layoutPanel.Controls.Add(Me.Label60)
        Me.layoutPanel.Controls.Add(Me.Label61)
        Me.layoutPanel.Controls.Add(Me.exitprintlayBut)
        Me.layoutPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.layoutPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.layoutPanel.Visible = False
        Me.layoutPanel.Location = New System.Drawing.Point(363, 200)
        Me.layoutPanel.Name = "layoutPanel"
        Me.layoutPanel.Size = New System.Drawing.Size(300, 240)
        Me.layoutPanel.TabIndex = 2
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(280, 20)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "PRINT LAYOUT"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(8, 38)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(150, 16)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "Top Offset (mm)"
        '
        'alinetopbox
        '
        Me.alinetopbox.Location = New System.Drawing.Point(170, 35)
        Me.alinetopbox.Name = "alinetopbox"
        Me.alinetopbox.Size = New System.Drawing.Size(60, 20)
        Me.alinetopbox.TabIndex = 2
        Me.alinetopbox.Tag = "Move the printing down"
        Me.alinetopbox.Text = ""
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(8, 64)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 16)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "Left Offset (mm)"
        '
        'alineleftbox
        '
        Me.alineleftbox.Location = New System.Drawing.Point(170, 61)
        Me.alineleftbox.Name = "alineleftbox"
        Me.alineleftbox.Size = New System.Drawing.Size(60, 20)
        Me.alineleftbox.TabIndex = 4
        Me.alineleftbox.Tag = "Move the printing right"
        Me.alineleftbox.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 90)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 16)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "Copies"
        '
        'copysBox
        '
        Me.copysBox.Location = New System.Drawing.Point(170, 87)
        Me.copysBox.Name = "copysBox"
        Me.copysBox.Size = New System.Drawing.Size(60, 20)
        Me.copysBox.TabIndex = 6
        Me.copysBox.Tag = "Number of copies"
        Me.copysBox.Text = ""
        '
        'alineCkBox
        '
        Me.alineCkBox.Location = New System.Drawing.Point(8, 112)
        Me.alineCkBox.Name = "alineCkBox"
        Me.alineCkBox.Size = New System.Drawing.Size(280, 20)
        Me.alineCkBox.TabIndex = 7
        Me.alineCkBox.Text = "Print an alignment page first"
        '
        'PrintOnBlankBut
        '
        Me.PrintOnBlankBut.Location = New System.Drawing.Point(8, 138)
        Me.PrintOnBlankBut.Name = "PrintOnBlankBut"
        Me.PrintOnBlankBut.Size = New System.Drawing.Size(135, 40)
        Me.PrintOnBlankBut.TabIndex = 8
        Me.PrintOnBlankBut.Tag = "Print on blank paper"
        Me.PrintOnBlankBut.Text = "Print on &Blank"
        '
        'PrintOnFromBut
        '
        Me.PrintOnFromBut.Location = New System.Drawing.Point(153, 138)
        Me.PrintOnFromBut.Name = "PrintOnFromBut"
        Me.PrintOnFromBut.Size = New System.Drawing.Size(135, 40)
        Me.PrintOnFromBut.TabIndex = 9
        Me.PrintOnFromBut.Tag = "Print on the printed form"
        Me.PrintOnFromBut.Text = "Print on &Form"
        '
        'Label58
        '
        Me.Label58.Visible = False
        Me.Label58.Location = New System.Drawing.Point(8, 182)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(2, 2)
        Me.Label58.TabIndex = 10
        '
        'Label59
        '
        Me.Label59.Visible = False
        Me.Label59.Location = New System.Drawing.Point(8, 182)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(2, 2)
        Me.Label59.TabIndex = 11
        '
        'Label60
        '
        Me.Label60.Visible = False
        Me.Label60.Location = New System.Drawing.Point(8, 182)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(2, 2)
        Me.Label60.TabIndex = 12
        '
        'Label61
        '
        Me.Label61.Visible = False
        Me.Label61.Location = New System.Drawing.Point(8, 182)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(2, 2)
        Me.Label61.TabIndex = 13
        '
        'exitprintlayBut
        '
        Me.exitprintlayBut.Location = New System.Drawing.Point(8, 192)
        Me.exitprintlayBut.Name = "exitprintlayBut"
        Me.exitprintlayBut.Size = New System.Drawing.Size(280, 32)
        Me.exitprintlayBut.TabIndex = 14
        Me.exitprintlayBut.Tag = "Close without printing"
        Me.exitprintlayBut.Text = "E&xit"
        '
        'scrollPanel
        '
        Me.scrollPanel.Controls.Add(Me.openBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.LeftBut)
        Me.scrollPanel.Controls.Add(Me.RighBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.BackColor = System.Drawing.Color.LightGray
        Me.scrollPanel.Visible = False
        Me.scrollPanel.Location = New System.Drawing.Point(950, 54)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(50, 306)
        Me.scrollPanel.TabIndex = 3
        '
        'openBut
        '
        Me.openBut.Location = New System.Drawing.Point(2, 2)
        Me.openBut.Name = "openBut"
        Me.openBut.Size = New System.Drawing.Size(46, 31)
        Me.openBut.TabIndex = 0
        Me.openBut.Text = "x"
        '
        'PTopBut
        '
        Me.PTopBut.Location = New System.Drawing.Point(2, 35)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(46, 31)
        Me.PTopBut.TabIndex = 1
        Me.PTopBut.Text = "Top"
        '
        'PUpBut
        '
        Me.PUpBut.Location = New System.Drawing.Point(2, 68)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(46, 31)
        Me.PUpBut.TabIndex = 2
        Me.PUpBut.Text = "PgUp"
        '
        'upBut
        '
        Me.upBut.Location = New System.Drawing.Point(2, 101)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(46, 31)
        Me.upBut.TabIndex = 3
        Me.upBut.Text = "Up"
        '
        'LeftBut
        '
        Me.LeftBut.Location = New System.Drawing.Point(2, 134)
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Size = New System.Drawing.Size(46, 31)
        Me.LeftBut.TabIndex = 4
        Me.LeftBut.Text = "<"
        '
        'RighBut
        '
        Me.RighBut.Location = New System.Drawing.Point(2, 167)
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Size = New System.Drawing.Size(46, 31)
        Me.RighBut.TabIndex = 5
        Me.RighBut.Text = ">"
        '
        'DnBut
        '
        Me.DnBut.Location = New System.Drawing.Point(2, 200)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(46, 31)
        Me.DnBut.TabIndex = 6
        Me.DnBut.Text = "Dn"
        '
        'PDnBut
        '
        Me.PDnBut.Location = New System.Drawing.Point(2, 233)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(46, 31)
        Me.PDnBut.TabIndex = 7
        Me.PDnBut.Text = "PgDn"
        '
        'PBotBut
        '
        Me.PBotBut.Location = New System.Drawing.Point(2, 266)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(46, 31)
        Me.PBotBut.TabIndex = 8
        Me.PBotBut.Text = "End"
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "wages"
        Me.scrollPanel.ResumeLayout(False)
        Me.layoutPanel.ResumeLayout(False)
        Me.groupFormPanel.ResumeLayout(False)
        Me.sumeryPanel.ResumeLayout(False)

    End Sub
End Class
