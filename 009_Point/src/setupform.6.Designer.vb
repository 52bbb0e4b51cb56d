Namespace Point
Partial Class setupform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
        Me.FontCombo.Location = New System.Drawing.Point(445, 244)
        Me.FontCombo.Name = "FontCombo"
        Me.FontCombo.Size = New System.Drawing.Size(173, 25)
        Me.FontCombo.TabIndex = 176
        Me.FontCombo.Tag = "Select the Std. Font for A4 Invoice print outs."
        Me.fontLabel.AutoSize = True
        Me.fontLabel.BackColor = System.Drawing.Color.Transparent
        Me.fontLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fontLabel.Location = New System.Drawing.Point(445, 228)
        Me.fontLabel.Name = "fontLabel"
        Me.fontLabel.Size = New System.Drawing.Size(166, 15)
        Me.fontLabel.TabIndex = 177
        Me.fontLabel.Text = "Invoice A4 Form Printout Font"
        '
        'CondPaidCk
        '
        Me.CondPaidCk.BackColor = System.Drawing.Color.White
        Me.CondPaidCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CondPaidCk.Location = New System.Drawing.Point(415, 489)
        Me.CondPaidCk.Name = "CondPaidCk"
        Me.CondPaidCk.Size = New System.Drawing.Size(156, 29)
        Me.CondPaidCk.TabIndex = 163
        Me.CondPaidCk.Tag = "Tick to not Print Conditions of Sales if paid in full"
        Me.CondPaidCk.Text = "Don't Print Conditions if Paid in full."
        Me.CondPaidCk.UseCompatibleTextRendering = True
        Me.CondPaidCk.UseVisualStyleBackColor = False
        '
        'prnCondCk
        '
        Me.prnCondCk.BackColor = System.Drawing.Color.White
        Me.prnCondCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnCondCk.Location = New System.Drawing.Point(414, 455)
        Me.prnCondCk.Name = "prnCondCk"
        Me.prnCondCk.Size = New System.Drawing.Size(156, 36)
        Me.prnCondCk.TabIndex = 162
        Me.prnCondCk.Tag = "Tick to Print Conditions of Sales on Invoice layouts 0,1,2,3. Conditions wil prin" & _
    "t after items on Forms 0,1,3. "
        Me.prnCondCk.Text = "Print Conditions of Sale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " on bottom of all forms."
        Me.prnCondCk.UseCompatibleTextRendering = True
        Me.prnCondCk.UseVisualStyleBackColor = False
        '
        'discountChk
        '
        Me.discountChk.AutoSize = True
        Me.discountChk.BackColor = System.Drawing.Color.Transparent
        Me.discountChk.Enabled = False
        Me.discountChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discountChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.discountChk.Location = New System.Drawing.Point(267, 117)
        Me.discountChk.Name = "discountChk"
        Me.discountChk.Size = New System.Drawing.Size(154, 19)
        Me.discountChk.TabIndex = 161
        Me.discountChk.Tag = "Tick to print item Discount Percentage in column"
        Me.discountChk.Text = "Show Discount off retail"
        Me.discountChk.UseVisualStyleBackColor = False
        '
        'AlwaysPrintActCh
        '
        Me.AlwaysPrintActCh.AutoSize = True
        Me.AlwaysPrintActCh.BackColor = System.Drawing.Color.Transparent
        Me.AlwaysPrintActCh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlwaysPrintActCh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AlwaysPrintActCh.Location = New System.Drawing.Point(30, 44)
        Me.AlwaysPrintActCh.Name = "AlwaysPrintActCh"
        Me.AlwaysPrintActCh.Size = New System.Drawing.Size(237, 19)
        Me.AlwaysPrintActCh.TabIndex = 1
        Me.AlwaysPrintActCh.Tag = "Tick to Always Print not paid Account Invoice when finalising the Invoice."
        Me.AlwaysPrintActCh.Text = "Always Print Not Paid Account Invoices."
        Me.AlwaysPrintActCh.UseVisualStyleBackColor = False
        '
        'ActPrint2xCk
        '
        Me.ActPrint2xCk.BackColor = System.Drawing.Color.Transparent
        Me.ActPrint2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActPrint2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ActPrint2xCk.Location = New System.Drawing.Point(447, 197)
        Me.ActPrint2xCk.Name = "ActPrint2xCk"
        Me.ActPrint2xCk.Size = New System.Drawing.Size(232, 22)
        Me.ActPrint2xCk.TabIndex = 19
        Me.ActPrint2xCk.Tag = "Tick to print On Account Invoices 2 times only when 'Print 2 times' is unticked a" & _
    "bove."
        Me.ActPrint2xCk.Text = "Print On Account Invoices 2 times only."
        Me.ActPrint2xCk.UseVisualStyleBackColor = False
        '
        'buildAskCk
        '
        Me.buildAskCk.AutoSize = True
        Me.buildAskCk.BackColor = System.Drawing.Color.Transparent
        Me.buildAskCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buildAskCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.buildAskCk.Location = New System.Drawing.Point(30, 258)
        Me.buildAskCk.Name = "buildAskCk"
        Me.buildAskCk.Size = New System.Drawing.Size(342, 19)
        Me.buildAskCk.TabIndex = 10
        Me.buildAskCk.Tag = "Tick to: Do not ask to Reduse  build items stock Qty. when invoicing items with b" & _
    "uild lists."
        Me.buildAskCk.Text = "Do not ask to reduse build items stock Qty. when invoicing."
        Me.buildAskCk.UseVisualStyleBackColor = False
        '
        'UnitWithTaxCk
        '
        Me.UnitWithTaxCk.AutoSize = True
        Me.UnitWithTaxCk.BackColor = System.Drawing.Color.Transparent
        Me.UnitWithTaxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitWithTaxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UnitWithTaxCk.Location = New System.Drawing.Point(30, 165)
        Me.UnitWithTaxCk.Name = "UnitWithTaxCk"
        Me.UnitWithTaxCk.Size = New System.Drawing.Size(281, 19)
        Me.UnitWithTaxCk.TabIndex = 6
        Me.UnitWithTaxCk.Tag = "Tick to Show Line Item Unit prices with tax amount on Printout."
        Me.UnitWithTaxCk.Text = "Show Line Item Unit prices with tax on Printout."
        Me.UnitWithTaxCk.UseVisualStyleBackColor = False
        '
        'printInvCk
        '
        Me.printInvCk.AutoSize = True
        Me.printInvCk.BackColor = System.Drawing.Color.Transparent
        Me.printInvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printInvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.printInvCk.Location = New System.Drawing.Point(30, 18)
        Me.printInvCk.Name = "printInvCk"
        Me.printInvCk.Size = New System.Drawing.Size(271, 20)
        Me.printInvCk.TabIndex = 0
        Me.printInvCk.Tag = "Tick to always print the Invoice when finalised. "
        Me.printInvCk.Text = "Always Print Invoice when finalised."
        Me.printInvCk.UseVisualStyleBackColor = False
        '
        'LayBy2xCk
        '
        Me.LayBy2xCk.BackColor = System.Drawing.Color.Transparent
        Me.LayBy2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayBy2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LayBy2xCk.Location = New System.Drawing.Point(447, 174)
        Me.LayBy2xCk.Name = "LayBy2xCk"
        Me.LayBy2xCk.Size = New System.Drawing.Size(191, 24)
        Me.LayBy2xCk.TabIndex = 18
        Me.LayBy2xCk.Tag = "Tick to print Layby 2 times only when 'Print 2 times' is unticked above."
        Me.LayBy2xCk.Text = "Print Layby 2 times only."
        Me.LayBy2xCk.UseVisualStyleBackColor = False
        '
        'taxpriceCk
        '
        Me.taxpriceCk.BackColor = System.Drawing.Color.Transparent
        Me.taxpriceCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.taxpriceCk.Location = New System.Drawing.Point(30, 93)
        Me.taxpriceCk.Name = "taxpriceCk"
        Me.taxpriceCk.Size = New System.Drawing.Size(403, 19)
        Me.taxpriceCk.TabIndex = 3
        Me.taxpriceCk.Tag = "Tick to print tax as an amount not as a percentage.  If tax amount can be greater" & _
    " than 999.99 then untick. (Unticked is standard) "
        Me.taxpriceCk.Text = "Print Tax Price - Not Percentage.  Untick if tax is > 999.99"
        Me.taxpriceCk.UseVisualStyleBackColor = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(151, 528)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(389, 15)
        Me.Label57.TabIndex = 149
        Me.Label57.Text = "NOTE : Payment options are set from within the Letter Head Designer. "
        '
        'BackPrnBut
        '
        Me.BackPrnBut.BackColor = System.Drawing.Color.Transparent
        Me.BackPrnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BackPrnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.BackPrnBut.FlatAppearance.BorderSize = 0
        Me.BackPrnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.BackPrnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.BackPrnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BackPrnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackPrnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackPrnBut.Image = CType(resources.GetObject("BackPrnBut.Image"), System.Drawing.Image)
        Me.BackPrnBut.Location = New System.Drawing.Point(788, 195)
        Me.BackPrnBut.Name = "BackPrnBut"
        Me.BackPrnBut.Size = New System.Drawing.Size(107, 70)
        Me.BackPrnBut.TabIndex = 24
        Me.BackPrnBut.Tag = "Click to Print Conditions of sales on the back of Invoices."
        Me.BackPrnBut.Text = "Print &Back of Page"
        Me.BackPrnBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BackPrnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BackPrnBut.UseVisualStyleBackColor = False
        '
        'CondishBut
        '
        Me.CondishBut.BackColor = System.Drawing.Color.Transparent
        Me.CondishBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CondishBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.CondishBut.FlatAppearance.BorderSize = 0
        Me.CondishBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.CondishBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.CondishBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CondishBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CondishBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CondishBut.Image = CType(resources.GetObject("CondishBut.Image"), System.Drawing.Image)
        Me.CondishBut.Location = New System.Drawing.Point(788, 111)
        Me.CondishBut.Name = "CondishBut"
        Me.CondishBut.Size = New System.Drawing.Size(107, 70)
        Me.CondishBut.TabIndex = 25
        Me.CondishBut.Tag = "Click to Input conditions of sales."
        Me.CondishBut.Text = "&Conditions of Sales"
        Me.CondishBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CondishBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CondishBut.UseVisualStyleBackColor = False
        '
        'loadLastBut1
        '
        Me.loadLastBut1.BackColor = System.Drawing.Color.Transparent
        Me.loadLastBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadLastBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.loadLastBut1.FlatAppearance.BorderSize = 0
        Me.loadLastBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.loadLastBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.loadLastBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadLastBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadLastBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.loadLastBut1.Image = CType(resources.GetObject("loadLastBut1.Image"), System.Drawing.Image)
        Me.loadLastBut1.Location = New System.Drawing.Point(788, 27)
        Me.loadLastBut1.Name = "loadLastBut1"
        Me.loadLastBut1.Size = New System.Drawing.Size(107, 70)
        Me.loadLastBut1.TabIndex = 26
        Me.loadLastBut1.Tag = "Click to Load the last saved settings, "
        Me.loadLastBut1.Text = "Load Last Saved Settings"
        Me.loadLastBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loadLastBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadLastBut1.UseVisualStyleBackColor = False
        '
        'PrintSetBut1
        '
        Me.PrintSetBut1.BackColor = System.Drawing.Color.Transparent
        Me.PrintSetBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PrintSetBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PrintSetBut1.FlatAppearance.BorderSize = 0
        Me.PrintSetBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.PrintSetBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.PrintSetBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintSetBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintSetBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrintSetBut1.Image = CType(resources.GetObject("PrintSetBut1.Image"), System.Drawing.Image)
        Me.PrintSetBut1.Location = New System.Drawing.Point(788, 363)
        Me.PrintSetBut1.Name = "PrintSetBut1"
        Me.PrintSetBut1.Size = New System.Drawing.Size(107, 70)
        Me.PrintSetBut1.TabIndex = 22
        Me.PrintSetBut1.Tag = "Click to Select the printer and it's setting."
        Me.PrintSetBut1.Text = "Pri&nter Setup"
        Me.PrintSetBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintSetBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintSetBut1.UseVisualStyleBackColor = False
        '
        'okBut1
        '
        Me.okBut1.BackColor = System.Drawing.Color.Transparent
        Me.okBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.okBut1.FlatAppearance.BorderSize = 0
        Me.okBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.okBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.okBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.okBut1.Image = CType(resources.GetObject("okBut1.Image"), System.Drawing.Image)
        Me.okBut1.Location = New System.Drawing.Point(788, 451)
        Me.okBut1.Name = "okBut1"
        Me.okBut1.Size = New System.Drawing.Size(107, 70)
        Me.okBut1.TabIndex = 21
        Me.okBut1.Tag = "Click to return to main screen and save. "
        Me.okBut1.Text = "&Save Return"
        Me.okBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okBut1.UseVisualStyleBackColor = False
        '
        'InvStatementCk
        '
        Me.InvStatementCk.AutoSize = True
        Me.InvStatementCk.BackColor = System.Drawing.Color.Transparent
        Me.InvStatementCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvStatementCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InvStatementCk.Location = New System.Drawing.Point(30, 69)
        Me.InvStatementCk.Name = "InvStatementCk"
        Me.InvStatementCk.Size = New System.Drawing.Size(388, 19)
        Me.InvStatementCk.TabIndex = 2
        Me.InvStatementCk.Tag = "Tick to Print "" Invoice / Statement "" on Invoices as No Statement will be sent.  "
        Me.InvStatementCk.Text = "Print ""Invoice / Statement"" on Invoices as no Statement will be sent."
        Me.InvStatementCk.UseVisualStyleBackColor = False
        '
        'IndentCk
        '
        Me.IndentCk.AutoSize = True
        Me.IndentCk.BackColor = System.Drawing.Color.Transparent
        Me.IndentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IndentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.IndentCk.Location = New System.Drawing.Point(30, 211)
        Me.IndentCk.Name = "IndentCk"
        Me.IndentCk.Size = New System.Drawing.Size(293, 19)
        Me.IndentCk.TabIndex = 8
        Me.IndentCk.Tag = "Tick to Indent the description to make Part number look like it has its own column" & _
    "."
        Me.IndentCk.Text = "Put part numbers in column ( Indent Description )"
        Me.IndentCk.UseVisualStyleBackColor = False
        '
        'LineAmtCk
        '
        Me.LineAmtCk.AutoSize = True
        Me.LineAmtCk.BackColor = System.Drawing.Color.Transparent
        Me.LineAmtCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineAmtCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LineAmtCk.Location = New System.Drawing.Point(30, 234)
        Me.LineAmtCk.Name = "LineAmtCk"
        Me.LineAmtCk.Size = New System.Drawing.Size(235, 19)
        Me.LineAmtCk.TabIndex = 9
        Me.LineAmtCk.Tag = "Tick to ask if you wish to print the each Item's  amounts on the form. "
        Me.LineAmtCk.Text = "Ask before printing Line Item amounts."
        Me.LineAmtCk.UseVisualStyleBackColor = False
        '
        'NoPartCk
        '
        Me.NoPartCk.BackColor = System.Drawing.Color.Transparent
        Me.NoPartCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPartCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NoPartCk.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NoPartCk.Location = New System.Drawing.Point(30, 181)
        Me.NoPartCk.Name = "NoPartCk"
        Me.NoPartCk.Size = New System.Drawing.Size(217, 34)
        Me.NoPartCk.TabIndex = 7
        Me.NoPartCk.Tag = "Tick to stop Part numbers from printing on Forms."
        Me.NoPartCk.Text = "Dont Print Part Numbers on Forms."
        Me.NoPartCk.UseVisualStyleBackColor = False
        '
        'ExtaxTotCk
        '
        Me.ExtaxTotCk.BackColor = System.Drawing.Color.Transparent
        Me.ExtaxTotCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtaxTotCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExtaxTotCk.Location = New System.Drawing.Point(30, 137)
        Me.ExtaxTotCk.Name = "ExtaxTotCk"
        Me.ExtaxTotCk.Size = New System.Drawing.Size(261, 28)
        Me.ExtaxTotCk.TabIndex = 5
        Me.ExtaxTotCk.Tag = "Tick to Show Line Item Totals as  a Extax amount on Printout."
        Me.ExtaxTotCk.Text = "Show Line Item Totals as Extax on Printout."
        Me.ExtaxTotCk.UseVisualStyleBackColor = False
        '
        'I2xCk
        '
        Me.I2xCk.AutoSize = True
        Me.I2xCk.BackColor = System.Drawing.Color.Transparent
        Me.I2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.I2xCk.Location = New System.Drawing.Point(661, 152)
        Me.I2xCk.Name = "I2xCk"
        Me.I2xCk.Size = New System.Drawing.Size(97, 19)
        Me.I2xCk.TabIndex = 17
        Me.I2xCk.Tag = "Tick to print out 2 copies when this form type is used."
        Me.I2xCk.Text = "Print 2 times."
        Me.I2xCk.UseVisualStyleBackColor = False
        '
        'RetailCk
        '
        Me.RetailCk.AutoSize = True
        Me.RetailCk.BackColor = System.Drawing.Color.Transparent
        Me.RetailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetailCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RetailCk.Location = New System.Drawing.Point(30, 117)
        Me.RetailCk.Name = "RetailCk"
        Me.RetailCk.Size = New System.Drawing.Size(236, 19)
        Me.RetailCk.TabIndex = 4
        Me.RetailCk.Tag = "Tick to Show Retail Prices on forms with Customer with ( Wholesale, Bulk && Trade " & _
    ") discounts."
        Me.RetailCk.Text = "Show Retail Column ( Rates W,B,T ) or"
        Me.RetailCk.UseVisualStyleBackColor = False
        '
        'InvFormBox
        '
        Me.InvFormBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvFormBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InvFormBox.Location = New System.Drawing.Point(624, 149)
        Me.InvFormBox.MaxLength = 1
        Me.InvFormBox.Name = "InvFormBox"
        Me.InvFormBox.Size = New System.Drawing.Size(31, 21)
        Me.InvFormBox.TabIndex = 16
        Me.InvFormBox.Tag = "Enter the number of the form below you wish to use for Invoicing."
        Me.InvFormBox.Text = "1"
        Me.InvFormBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(444, 151)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(170, 15)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "Invoice, Layby form layout .....="
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Enabled = False
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(615, 297)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 27)
        Me.Label28.TabIndex = 56
        Me.Label28.Text = " 3 "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Enabled = False
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(427, 297)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 27)
        Me.Label25.TabIndex = 55
        Me.Label25.Text = " 2 "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Enabled = False
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(238, 297)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 27)
        Me.Label24.TabIndex = 54
        Me.Label24.Text = " 1 "
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Enabled = False
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(50, 297)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 27)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = " 0 "
        '
        'alineleftbox
        '
        Me.alineleftbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alineleftbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.alineleftbox.Location = New System.Drawing.Point(446, 122)
        Me.alineleftbox.Name = "alineleftbox"
        Me.alineleftbox.Size = New System.Drawing.Size(38, 21)
        Me.alineleftbox.TabIndex = 15
        Me.alineleftbox.Tag = "Click to enter number of mm to print from the Left of the page for the start of p" & _
    "rinting "
        Me.alineleftbox.Text = "0"
        Me.alineleftbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'alinetopbox
        '
        Me.alinetopbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alinetopbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.alinetopbox.Location = New System.Drawing.Point(446, 94)
        Me.alinetopbox.Name = "alinetopbox"
        Me.alinetopbox.Size = New System.Drawing.Size(38, 21)
        Me.alinetopbox.TabIndex = 14
        Me.alinetopbox.Tag = "Click to enter number of mm to print from the top of the page for the start of pr" & _
    "inting "
        Me.alinetopbox.Text = "0"
        Me.alinetopbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(483, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 15)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "mm  Alignment to start Printing from Left of page."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(483, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(273, 15)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "mm  Alignment to start Printing from Top of page."
        '
        'LheadBut
        '
        Me.LheadBut.BackColor = System.Drawing.Color.Transparent
        Me.LheadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LheadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LheadBut.FlatAppearance.BorderSize = 0
        Me.LheadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.LheadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.LheadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LheadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LheadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LheadBut.Image = CType(resources.GetObject("LheadBut.Image"), System.Drawing.Image)
        Me.LheadBut.Location = New System.Drawing.Point(788, 279)
        Me.LheadBut.Name = "LheadBut"
        Me.LheadBut.Size = New System.Drawing.Size(107, 70)
        Me.LheadBut.TabIndex = 23
        Me.LheadBut.Tag = "Click to show  and edit your letter head."
        Me.LheadBut.Text = "Letter Head"
        Me.LheadBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LheadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LheadBut.UseVisualStyleBackColor = False
        '
        'BlueChk
        '
        Me.BlueChk.BackColor = System.Drawing.Color.Transparent
        Me.BlueChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlueChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BlueChk.Location = New System.Drawing.Point(447, 66)
        Me.BlueChk.Name = "BlueChk"
        Me.BlueChk.Size = New System.Drawing.Size(152, 24)
        Me.BlueChk.TabIndex = 13
        Me.BlueChk.Tag = "Tick to print boxes in blue instead of black"
        Me.BlueChk.Text = "Print Boxes in Blue. "
        Me.BlueChk.UseVisualStyleBackColor = False
        '
        'boxsChk
        '
        Me.boxsChk.AutoSize = True
        Me.boxsChk.BackColor = System.Drawing.Color.Transparent
        Me.boxsChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxsChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.boxsChk.Location = New System.Drawing.Point(447, 45)
        Me.boxsChk.Name = "boxsChk"
        Me.boxsChk.Size = New System.Drawing.Size(183, 19)
        Me.boxsChk.TabIndex = 12
        Me.boxsChk.Tag = "Tick to print boxes if using plain white paper and not pre-printed forms"
        Me.boxsChk.Text = "Print Boxes on Plain Paper --"
        Me.boxsChk.UseVisualStyleBackColor = False
        '
        'LHeadChk
        '
        Me.LHeadChk.AutoSize = True
        Me.LHeadChk.BackColor = System.Drawing.Color.Transparent
        Me.LHeadChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHeadChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LHeadChk.Location = New System.Drawing.Point(447, 21)
        Me.LHeadChk.Name = "LHeadChk"
        Me.LHeadChk.Size = New System.Drawing.Size(192, 19)
        Me.LHeadChk.TabIndex = 11
        Me.LHeadChk.Tag = "Tick to print the Letter Head on the Form Print outs. if you are not using your ow" & _
    "n pre-printed Letter Heads"
        Me.LHeadChk.Text = "Print Letter Head on all Forms."
        Me.LHeadChk.UseVisualStyleBackColor = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(407, 288)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox5.TabIndex = 38
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Tag = "Invoice layout samples"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(218, 288)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox4.TabIndex = 36
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "Invoice layout samples"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(596, 288)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "Invoice layout samples"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(29, 288)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox2.TabIndex = 33
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "Invoice layout samples"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(564, 2)
        Me.Label18.TabIndex = 31
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.Location = New System.Drawing.Point(922, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(2, 563)
        Me.Label19.TabIndex = 30
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label20.Location = New System.Drawing.Point(2, 563)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(922, 2)
        Me.Label20.TabIndex = 29
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(743, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(194, 2)
        Me.Label21.TabIndex = 26
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(2, 565)
        Me.Label22.TabIndex = 25
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(19, 150)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(18, 24)
        Me.Label85.TabIndex = 151
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(19, 197)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(18, 23)
        Me.Label86.TabIndex = 152
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = Global.My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.Label47)
        Me.botpanel.Controls.Add(Me.Label16)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 647)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(934, 38)
        Me.botpanel.TabIndex = 10
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(834, 11)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(81, 18)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Computer 00"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(934, 1)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Label16"
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(13, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(811, 18)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Sample Software  0400000000    info@pos-vendor.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'topbarPanel
        '
        Me.topbarPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbarPanel.BackgroundImage = Global.My.Resources.Resources.butbarB3
        Me.topbarPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topbarPanel.Controls.Add(Me.topbutpanel)
        Me.topbarPanel.Controls.Add(Me.biznamelabel)
        Me.topbarPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topbarPanel.Location = New System.Drawing.Point(0, 0)
        Me.topbarPanel.Name = "topbarPanel"
        Me.topbarPanel.Size = New System.Drawing.Size(934, 48)
        Me.topbarPanel.TabIndex = 57
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(806, 9)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(116, 28)
        Me.topbutpanel.TabIndex = 55
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = CType(resources.GetObject("helpBut.BackgroundImage"), System.Drawing.Image)
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 22
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to view help files."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = Global.My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(59, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 21
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re-size window."
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = Global.My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(88, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 19
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit Creditors"
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"), System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(30, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 20
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimize to toolbar."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'biznamelabel
        '
        Me.biznamelabel.BackColor = System.Drawing.Color.Transparent
        Me.biznamelabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.biznamelabel.Font = New System.Drawing.Font("Buxton Sketch", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.biznamelabel.ForeColor = System.Drawing.Color.Indigo
        Me.biznamelabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.biznamelabel.Location = New System.Drawing.Point(0, 0)
        Me.biznamelabel.Margin = New System.Windows.Forms.Padding(0)
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.biznamelabel.Size = New System.Drawing.Size(934, 44)
        Me.biznamelabel.TabIndex = 6
        Me.biznamelabel.Text = "Point  of  Sale  Setups    "
        Me.biznamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'setupform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(934, 685)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.setupPanel)
        Me.Controls.Add(Me.invsetupPanel)
        Me.Controls.Add(Me.TotalPanel)
        Me.Controls.Add(Me.takSetPanel)
        Me.Controls.Add(Me.notePanel)
        Me.Controls.Add(Me.conNotepanel)
        Me.Controls.Add(Me.botpanel)
        Me.Controls.Add(Me.TabbutPanel)
        Me.Controls.Add(Me.topbarPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(1950, 724)
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "setupform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "942, 724"
        Me.Text = "Form1"
        Me.TabbutPanel.ResumeLayout(False)
        Me.conNotepanel.ResumeLayout(False)
        Me.conNotepanel.PerformLayout()
        Me.notePanel.ResumeLayout(False)
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        Me.dayPanel.ResumeLayout(False)
        Me.dayPanel.PerformLayout()
        Me.setupPanel.ResumeLayout(False)
        Me.setupPanel.PerformLayout()
        Me.TotalPanel.ResumeLayout(False)
        Me.TotalPanel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.takSetPanel.ResumeLayout(False)
        Me.takSetPanel.PerformLayout()
        Me.invsetupPanel.ResumeLayout(False)
        Me.invsetupPanel.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.botpanel.ResumeLayout(False)
        Me.topbarPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
