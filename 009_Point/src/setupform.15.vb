Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reverse of loadsetups: the boxes and ticks go back into invSetup, posSetup, AllSetup and pinSetup.
    ''' </summary>
    Sub savesetups()
        ' With On Error Resume Next, a failing assignment just moves on to the next line, so one
        ' bad box does not stop the rest from being stored or the four files from being written.
        On Error Resume Next
        ' A box with no book in it (a first start's setups have none) saves book A, as InvBookBox_Leave does.
        If Trim(InvBookBox.Text) = "" Or InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", UCase(InvBookBox.Text)) = 0 Then InvBookBox.Text = "A"
        posCompSetup0.ivprefix0 = InvBookBox.Text
        ' Every tick is stored as the text "1" or "0". The print code reads these back with Val or
        ' a string compare, as listForm does with printLhead0, printBox0 and blueBox0.
        If AutoTaxRateCk.Checked Then posCompSetup0.autotax0 = "1" Else posCompSetup0.autotax0 = "0"
        If FiveCentCk.Checked Then posCompSetup0.round0 = "1" Else posCompSetup0.round0 = "0"
        If allto5CentCk.Checked Then posCompSetup0.allto5cent0 = "1" Else posCompSetup0.allto5cent0 = "0"
        If FourDecCk.Checked Then posCompSetup0.Calc4Dec0 = "1" Else posCompSetup0.Calc4Dec0 = "0"
        If SoundCk.Checked Then posCompSetup0.Isoundoff0 = "1" Else posCompSetup0.Isoundoff0 = "0"
        If OrderCk.Checked Then posCompSetup0.AskOrderNo0 = "1" Else posCompSetup0.AskOrderNo0 = "0"
        If OrderOnlyUnpaidCk.Checked Then posCompSetup0.OrderOnlyUnpaid0 = "1" Else posCompSetup0.OrderOnlyUnpaid0 = "0"
        If askChequeCk.Checked Then posCompSetup0.AskchequeNo0 = "1" Else posCompSetup0.AskchequeNo0 = "0"
        If showCostCk.Checked Then posCompSetup0.showcost0 = "1" Else posCompSetup0.showcost0 = "0"
        If AllToInvCk.Checked Then posCompSetup0.AllToInvoicing0 = "1" Else posCompSetup0.AllToInvoicing0 = "0"
        If term7daysCk.Checked Then posCompSetup0.MustHave8days0 = "1" Else posCompSetup0.MustHave8days0 = "0"
        If AddAndPhCk.Checked Then posCompSetup0.AddAndPhSet0 = "1" Else posCompSetup0.AddAndPhSet0 = "0"
        If LineDiscShowCk.Checked Then posCompSetup0.LineDiscountShow0 = "1" Else posCompSetup0.LineDiscountShow0 = "0"
        If SignCk.Checked Then posCompSetup0.Sign40 = "1" Else posCompSetup0.Sign40 = "0"
        ' Text boxes go in exactly as typed, with no trimming or range check, so a blank box
        ' stores an empty string.
        posCompSetup0.ScrNo0 = scrNoBox.Text
        posCompSetup0.invnote10 = noteBox1.Text
        posCompSetup0.invnote20 = noteBox2.Text
        posCompSetup0.notPaidNote0 = notpaidBox.Text
        posCompSetup0.LaybuyNote0 = LaybuyBox.Text
        posCompSetup0.paidNote0 = PaidBox.Text
        If ArchivesCK.Checked Then posCompSetup0.KeepArchives0 = "1" Else posCompSetup0.KeepArchives0 = "0"
        If ArchLockCk.Checked Then posCompSetup0.ArchPinLock0 = "1" Else posCompSetup0.ArchPinLock0 = "0"
        posCompSetup0.SBPrefix0 = sbPreBox.Text
        posCompSetup0.SBPartStart0 = SBPartStartBox.Text
        posCompSetup0.SBPartEnd0 = SBPartEndBox.Text
        posCompSetup0.SBPriceStart0 = SBPriceStartBox.Text
        posCompSetup0.SBPriceEnd0 = SBPriceEndBox.Text
        If printInvCk.Checked Then posCompSetup0.Alwaysprint0 = "1" Else posCompSetup0.Alwaysprint0 = "0"
        ' These three flags choose whether the invoice layouts draw the letterhead and the boxes,
        ' and whether the boxes are drawn in blue.
        If LHeadChk.Checked Then posCompSetup0.printLhead0 = "1" Else posCompSetup0.printLhead0 = "0"
        If boxsChk.Checked Then posCompSetup0.printBox0 = "1" Else posCompSetup0.printBox0 = "0"
        If BlueChk.Checked Then posCompSetup0.blueBox0 = "1" Else posCompSetup0.blueBox0 = "0"
        If taxpriceCk.Checked Then posCompSetup0.PrintTaxPrice0 = "1" Else posCompSetup0.PrintTaxPrice0 = "0"
        If RetailCk.Checked Then posCompSetup0.Printretail0 = "1" Else posCompSetup0.Printretail0 = "0"
        If discountChk.Checked Then posCompSetup0.Prtdiscount0 = "1" Else posCompSetup0.Prtdiscount0 = "0"
        If ExtaxTotCk.Checked Then posCompSetup0.printExTax0 = "1" Else posCompSetup0.printExTax0 = "0"
        If UnitWithTaxCk.Checked Then posCompSetup0.printunitwithTax0 = "1" Else posCompSetup0.printunitwithTax0 = "0"
        If buildAskCk.Checked Then posCompSetup0.buildAskQty0 = "1" Else posCompSetup0.buildAskQty0 = "0"
        If NoPartCk.Checked Then posCompSetup0.printNoPart0 = "1" Else posCompSetup0.printNoPart0 = "0"
        If IndentCk.Checked Then posCompSetup0.ColumnPart0 = "1" Else posCompSetup0.ColumnPart0 = "0"
        If LineAmtCk.Checked Then posCompSetup0.AskAmounts0 = "1" Else posCompSetup0.AskAmounts0 = "0"
        If InvStatementCk.Checked Then posCompSetup0.InvStatement0 = "1" Else posCompSetup0.InvStatement0 = "0"
        ' The alignment offsets are kept as raw text from the boxes.
        posCompSetup0.TOPaline0 = alinetopbox.Text
        posCompSetup0.LEFTaline0 = alineleftbox.Text
        posCompSetup0.InvLayout0 = InvFormBox.Text
        If I2xCk.Checked Then posCompSetup0.IxTwo0 = "1" Else posCompSetup0.IxTwo0 = "0"
        If LayBy2xCk.Checked Then posCompSetup0.Printlaybyx20 = "1" Else posCompSetup0.Printlaybyx20 = "0"
        If ActPrint2xCk.Checked Then posCompSetup0.PrintAccountx20 = "1" Else posCompSetup0.PrintAccountx20 = "0"
        If AlwaysPrintActCk.Checked Then posCompSetup0.AlwaysPrintAccount0 = "1" Else posCompSetup0.AlwaysPrintAccount0 = "0"
        If prnCondCk.Checked Then posCompSetup0.condPrn0 = "1" Else posCompSetup0.condPrn0 = "0"
        If CondPaidCk.Checked Then posCompSetup0.condPaid0 = "1" Else posCompSetup0.condPaid0 = "0"
        If priceLockCk.Checked Then posCompSetup0.pricePinLock0 = "1" Else posCompSetup0.pricePinLock0 = "0"
        If EditLockCk.Checked Then posCompSetup0.editPinLock0 = "1" Else posCompSetup0.editPinLock0 = "0"
        If DisLockCk.Checked Then posCompSetup0.dissPinLock0 = "1" Else posCompSetup0.dissPinLock0 = "0"
        If hotlockCk.Checked Then posCompSetup0.hotPinLock0 = "1" Else posCompSetup0.hotPinLock0 = "0"
        If TotLockCk.Checked Then posCompSetup0.totPinLock0 = "1" Else posCompSetup0.totPinLock0 = "0"
        If DocketPrnCk.Checked Then posCompSetup0.IDockPrint0 = "1" Else posCompSetup0.IDockPrint0 = "0"
        ' The baud rate is the combo or box text as shown, not a number.
        posCompSetup0.IDocketBaud0 = PBaudRate.Text
        If CuterCk.Checked Then posCompSetup0.IDCuter0 = "1" Else posCompSetup0.IDCuter0 = "0"
        If smallreceiptCk.Checked Then posCompSetup0.smallreceipt0 = "1" Else posCompSetup0.smallreceipt0 = "0"
        If CashDrawCK.Checked Then posCompSetup0.IDrawPrint0 = "1" Else posCompSetup0.IDrawPrint0 = "0"
        posCompSetup0.IDrawBaud0 = DBaudRate.Text
        If DrawStopCk.Checked Then posCompSetup0.StopDrawCards0 = "1" Else posCompSetup0.StopDrawCards0 = "0"
        If poleOnCk.Checked Then posCompSetup0.poleOn0 = "1" Else posCompSetup0.poleOn0 = "0"
        posCompSetup0.polePort0 = PolePortCombo.Text
        posCompSetup0.poleBaud0 = PoleRateCombo.Text
        If PoleItemCk.Checked Then posCompSetup0.itemsOnPole0 = "1" Else posCompSetup0.itemsOnPole0 = "0"
        posCompSetup0.poleMess0 = PoleMessBox.Text
        ' poleType0 is "1" only for this tick; every other case stores "0".
        If poleCD5520Ck.Checked Then posCompSetup0.poleType0 = "1" Else posCompSetup0.poleType0 = "0"
        If DaysTakeCk.Checked Then posCompSetup0.KeepDaysTakings0 = "1" Else posCompSetup0.KeepDaysTakings0 = "0"
        posCompSetup0.EmailDefault0 = EmailDefault.Text
        ' The first tick is tested first, so with both ticked the value is "1". The second tick
        ' alone gives "2", and neither gives "0".
        If StarCk.Checked Then posCompSetup0.IDocketBrand0 = "1" Else If CitizenCk.Checked Then posCompSetup0.IDocketBrand0 = "2" Else posCompSetup0.IDocketBrand0 = "0"
        ' Any spelling of "Windows driver" is stored as "WD". Any other port is trimmed and
        ' upper-cased, so " com1 " becomes "COM1".
        If UCase(Trim(PComport.Text)) = "WINDOWS DRIVER" Then posCompSetup0.IDocketPort0 = "WD" Else posCompSetup0.IDocketPort0 = UCase(Trim(PComport.Text))
        ' Same three-way pattern: the first option gives "1", the second "2", and anything else
        ' "0".
        If paidOnlyopt.Checked Then posCompSetup0.IusePrinterOpt0 = "1" Else If ask2printopt.Checked Then posCompSetup0.IusePrinterOpt0 = "2" Else posCompSetup0.IusePrinterOpt0 = "0"
        posCompSetup0.DocketWD0 = chrBox.Text : posCompSetup0.docLines0 = linesBox.Text : posCompSetup0.IDPictSize0 = pictureBox.Text
        ' As with the docket port, "Printer socket" in any case becomes "PS" and other text is
        ' stored trimmed and upper-cased.
        If UCase(Trim(DrawPort.Text)) = "PRINTER SOCKET" Then posCompSetup0.IDrawPort0 = "PS" Else posCompSetup0.IDrawPort0 = UCase(Trim(DrawPort.Text))
        ' LogInvCK wins over BothLogCk, giving "1"; BothLogCk alone gives "2".
        If LogInvCK.Checked Then posCompSetup0.logByInv0 = "1" Else If BothLogCk.Checked Then posCompSetup0.logByInv0 = "2" Else posCompSetup0.logByInv0 = "0"
        If chkbutOptCk.Checked Then posCompSetup0.chkbutOpt0 = "1" Else posCompSetup0.chkbutOpt0 = "0"
        If laybyCk.Checked Then posCompSetup0.hidelayby0 = "1" Else posCompSetup0.hidelayby0 = "0"
        If qcashCk.Checked Then posCompSetup0.QCashCk0 = "1" Else posCompSetup0.QCashCk0 = "0"
        If cashoutCk.Checked Then posCompSetup0.CashOutCk0 = "1" Else posCompSetup0.CashOutCk0 = "0"
        ' CF follows the Calc4Dec0 value just stored above, so it must come after that line.
        ' "0.00##" prints 1.5 as "1.50" and 1.2345 as "1.2345", while "0.00" always gives two
        ' places.
        If Val(posCompSetup0.Calc4Dec0) = 1 Then CF = "0.00##" Else CF = "0.00"
        ' The invoice setup takes the same book prefix, so both files agree when they are written
        ' below.
        ivCompSetup0.ivprefix0 = posCompSetup0.ivprefix0
        ' The following values go into AllSetup0, which is saved under a name without the computer
        ' suffix.
        AllSetup0.taxdefault0 = defaultTaxBox.Text
        If AllTillsAsOneChk.Checked Then AllSetup0.AllDaytake0 = "1" Else AllSetup0.AllDaytake0 = "0"
        AllSetup0.PointsPerDoll0 = PointsBox.Text
        AllSetup0.custCardPre0 = custPreBox.Text
        ' This one is inverted: a ticked GstCk stores "0".
        If GstCk.Checked Then AllSetup0.TaxBeforMarkup0 = "0" Else AllSetup0.TaxBeforMarkup0 = "1"
        If keyOnCk.Checked Then pinSetup0.keysOn0 = "1" Else pinSetup0.keysOn0 = "0"
        If autokeyCk.Checked Then pinSetup0.autoKeys0 = "1" Else pinSetup0.autoKeys0 = "0"
        ' All four records are written only after every field is set. Three file names carry the
        ' computer suffix, while AllSetup.fil has none.
        saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    ''' <summary>Prints text centred in width, starting at x + margin.</summary>
    Sub centrePrint(ByVal e As Object, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal margin As Integer)
        ' x + margin + (width - text width) / 2. With x 100, margin 5, width 200 and a text 80
        ' wide, printing starts at 100 + 5 + 60 = 165.
        PrintText(e, text, x + margin + CInt((width - TextWidth(e, text)) / 2), y)
    End Sub

    Private Sub showPanel(ByVal panel As Panel)
        ' All five panels are hidden first, so only the chosen one is left visible, whichever was
        ' showing before.
        mainpanel.Visible = False : setupPanel.Visible = False : invsetupPanel.Visible = False : takSetPanel.Visible = False : TotalPanel.Visible = False
        ' BringToFront puts the chosen panel at the top of the z-order.
        panel.Visible = True
        panel.BringToFront()
    End Sub

    Private Sub mainbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.Click
        showPanel(mainpanel)
    End Sub

    Private Sub setupBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles setupBut.Click
        showPanel(setupPanel)
    End Sub

    Private Sub invSetupBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles invSetupBut.Click
        showPanel(invsetupPanel)
    End Sub

    Private Sub takSetBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles takSetBut.Click
        showPanel(takSetPanel)
    End Sub

    Private Sub totalBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalBut.Click
        showPanel(TotalPanel)
    End Sub

    ''' <summary>
    ''' Every panel's OK button saves all settings, not just that panel's, and then leaves the same
    ''' way the title-bar exit does.
    ''' </summary>
    Private Sub okBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click, okBut.Click, okBut1.Click, Button17.Click, ExittotBut.Click
        savesetups()
        texitbut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The four load-last buttons all run the same loadsetups, so any of them refills every panel's
    ''' boxes.
    ''' </summary>
    Private Sub loadLastBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles loadLastBut.Click, loadLastBut1.Click, loadlast3but.Click, Button8.Click
        loadsetups()
    End Sub

    Private Sub PrintSetBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintSetBut.Click, PrintSetBut1.Click, printset3but.Click, Button9.Click
        ' All four printer buttons open the same PrintDocument1 setup.
        Printing.PrinterSetup(PrintDocument1, True)
    End Sub

    Private Sub LheadBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LheadBut.Click, lettHeadBut.Click, lhead3but.Click, Button10.Click
        loadprogram("designer.exe")
    End Sub

    Private Sub BookUpbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BookUpbut.Click
        ' bookDnBut backwards: "4" gives "3", "A" gives "9", "B" gives "A".
        Dim code As Integer = Asc(UCase(posCompSetup0.ivprefix0))
        ' Codes 49 to 57 are "1" to "9" and 66 to 90 are "B" to "Z"; these step down by one. "A"
        ' (65) goes to "9", and anything else, "0" included, wraps to "Z". The full cycle is Z..A,
        ' 9..0, then Z.
        If (code > 48 And code < 58) Or (code > 65 And code < 91) Then
            posCompSetup0.ivprefix0 = Chr(code - 1)
        ElseIf code = 65 Then
            posCompSetup0.ivprefix0 = "9"
        Else
            posCompSetup0.ivprefix0 = "Z"
        End If
        ' The new book takes effect at once: Pre switches, that book's invtop file is loaded, and
        ' the box shows the new letter.
        Pre = Trim(posCompSetup0.ivprefix0)
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        InvBookBox.Text = Trim(posCompSetup0.ivprefix0)
        ' posSetup is written straight away, unlike the other settings, which wait for savesetups.
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("posSetup.htm")
    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Hide keeps this form and its boxes for the next showing, and control returns to
        ' pointForm.
        Hide()
        pointForm.Show()
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' One button toggles between maximized and normal.
        If WindowState = FormWindowState.Maximized Then WindowState = FormWindowState.Normal Else WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub NoPartCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoPartCk.CheckedChanged
        ' Ticking NoPartCk clears and locks IndentCk. Unticking only unlocks it and does not tick
        ' it again.
        If NoPartCk.Checked Then IndentCk.Checked = False : IndentCk.Enabled = False Else IndentCk.Enabled = True
    End Sub

    Private Sub helpTag_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActPrint2xCk.MouseEnter, AlwaysPrintActCh.MouseEnter, ArchivesCK.MouseEnter, AutoTaxRateCk.MouseEnter, BackPrnBut.Enter, BackPrnBut.MouseEnter, BlueChk.MouseEnter, Button10.MouseEnter, Button8.MouseEnter, Button9.MouseEnter, CondPaidCk.MouseEnter, CondishBut.Enter, CondishBut.MouseEnter, DayFileList1.Enter, DayFileList1.MouseEnter, ExittotBut.Enter, ExittotBut.MouseEnter, ExtaxTotCk.MouseEnter, FiveCentCk.MouseEnter, FourDecCk.MouseEnter, GstCk.MouseEnter, I2xCk.MouseEnter, IndentCk.MouseEnter, InvBookBox.Enter, InvBookBox.MouseEnter, InvFormBox.Enter, InvFormBox.MouseEnter, InvStatementCk.MouseEnter, LHeadChk.MouseEnter, Label48.MouseEnter, LayBy2xCk.MouseEnter, LaybuyBox.MouseEnter, LheadBut.Enter, LheadBut.MouseEnter, LineAmtCk.MouseEnter, NoPartCk.MouseEnter, PaidBox.MouseEnter, PictureBox2.MouseEnter, PictureBox3.MouseEnter, PictureBox4.MouseEnter, PictureBox5.MouseEnter, PointsBox.Enter, PointsBox.MouseEnter, PrintSetBut.Enter, PrintSetBut.MouseEnter, PrintSetBut1.Enter, PrintSetBut1.MouseEnter, RetailCk.MouseEnter, SBPartEndBox.MouseEnter, SBPartStartBox.MouseEnter, SBPriceEndBox.MouseEnter, SBPriceStartBox.MouseEnter, SoundCk.MouseEnter, Tminbut.MouseEnter, TotalPanel.MouseEnter, UnitWithTaxCk.MouseEnter, alineleftbox.Enter, alineleftbox.MouseEnter, alinetopbox.Enter, alinetopbox.MouseEnter, allto5CentCk.MouseEnter, boxsChk.MouseEnter, buildAskCk.MouseEnter, helpbox.MouseEnter, invSetupBut.Enter, invSetupBut.MouseEnter, invsetupPanel.MouseEnter, lettHeadBut.Enter, lettHeadBut.MouseEnter, loadLastBut.Enter, loadLastBut.MouseEnter, loadLastBut1.Enter, loadLastBut1.MouseEnter, mainbut.Enter, mainbut.MouseEnter, mainpanel.MouseEnter, noteBox1.MouseEnter, noteBox2.MouseEnter, notpaidBox.MouseEnter, okBut.Enter, okBut.MouseEnter, okBut1.Enter, okBut1.MouseEnter, printInvCk.MouseEnter, prnCondCk.MouseEnter, sbPreBox.MouseEnter, setupBut.Enter, setupBut.MouseEnter, setupPanel.MouseEnter, taxpriceCk.MouseEnter, tmaxbut.MouseEnter, totalBut.Enter, totalBut.MouseEnter
        ' The sender is read late-bound for its Tag. A control with no Tag leaves the help box
        ' blank.
        helpbox.Text = sender.tag
    End Sub

End Class
End Namespace
