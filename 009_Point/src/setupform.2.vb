' Fills the setup form's controls from three settings records and repairs out-of-range values
' before passing each record on to saveone. The invoice and POS records use file names built with
' the computer value, so each value of computer gets its own pair of names, while AllSetup.fil has
' one name for every computer. Each record goes through the same steps: loadone is called with row
' arguments 0 and 1, fields are checked and shown in the controls, then saveone is called with the
' two arguments swapped. The invoice record is handled before posSetup is read, so its prefix
' fallback sees whatever posCompSetup0 held beforehand. On Error Resume Next lets a failing
' statement be skipped so the rest of the form still loads.
Imports System.Drawing.Printing
Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Sub loadsetups()
        ' Asc raises an error on an empty string and Or does not short-circuit, so a blank field
        ' can make a check below fail; this line keeps the method running past such failures.
        On Error Resume Next
        Dim filename As String = "invSetup" & computer & ".fil"
        Dim fromR As Integer = 0
        Dim toR As Integer = 1
        loadone(filename, fromR, toR, 7, compsetupln)
        ' A prefix list that is blank or starts with character code 0 takes the POS prefix. That
        ' field has not been read from posSetup yet at this point, so the value comes from
        ' whatever posCompSetup0 already holds.
        If Trim(ivCompSetup0.ivprelist0) = "" Or Asc(ivCompSetup0.ivprelist0) = 0 Then ivCompSetup0.ivprelist0 = posCompSetup0.ivprefix0
        ' Second fallback: if the POS prefix was blank too, the list becomes "A".
        If Trim(ivCompSetup0.ivprelist0) = "" Or Asc(ivCompSetup0.ivprelist0) = 0 Then ivCompSetup0.ivprelist0 = "A"
        filename = "invSetup" & computer & ".fil"
        toR = 0
        fromR = 1
        ' The row arguments are swapped from the loadone call, and any prefix repair above is made
        ' before this call.
        saveone(filename, toR, fromR, 7, compsetupln)


        filename = "posSetup" & computer & ".fil"
        fromR = 0
        toR = 1
        loadone(filename, fromR, toR, 17, posCompSetupln)

        ' The first character, upper-cased, must have a code from 48 to 90, which spans the
        ' digits, a few symbols and the capital letters. For example, "a" becomes code 65 and is
        ' kept, while "#" is code 35 and is replaced by the invoice prefix.
        If Asc(UCase(posCompSetup0.ivprefix0)) < 48 Or Asc(UCase(posCompSetup0.ivprefix0)) > 90 Then posCompSetup0.ivprefix0 = ivCompSetup0.ivprefix0
        InvBookBox.Text = Trim(posCompSetup0.ivprefix0)
        ' No stock file name means Parts; it is saved with the repaired values below.
        If Trim(posCompSetup0.PartFileName0) = "" Or Asc(posCompSetup0.PartFileName0 & " ") = 0 Then posCompSetup0.PartFileName0 = "Parts"

        If Val(posCompSetup0.autotax0) = 1 Then AutoTaxRateCk.Checked = True Else AutoTaxRateCk.Checked = False
        If Val(posCompSetup0.round0) = 1 Then FiveCentCk.Checked = True Else FiveCentCk.Checked = False
        If Val(posCompSetup0.allto5cent0) = 1 Then allto5CentCk.Checked = True Else allto5CentCk.Checked = False
        ' CF is set to a format string as well as the box. With "0.00##", 1.23456 shows as
        ' "1.2346"; with "0.00" it shows as "1.23".
        If Val(posCompSetup0.Calc4Dec0) = 1 Then FourDecCk.Checked = True : CF = "0.00##" Else FourDecCk.Checked = False : CF = "0.00"
        If Val(posCompSetup0.Isoundoff0) = 1 Then SoundCk.Checked = True Else SoundCk.Checked = False
        If Val(posCompSetup0.AskOrderNo0) = 1 Then OrderCk.Checked = True Else OrderCk.Checked = False
        If Val(posCompSetup0.OrderOnlyUnpaid0) = 1 Then OrderOnlyUnpaidCk.Checked = True Else OrderOnlyUnpaidCk.Checked = False
        If Val(posCompSetup0.AskchequeNo0) = 1 Then askChequeCk.Checked = True Else askChequeCk.Checked = False
        If Val(posCompSetup0.showcost0) = 1 Then showCostCk.Checked = True Else showCostCk.Checked = False
        ' When everything goes to invoicing, the "both logs" option is disabled.
        If Val(posCompSetup0.AllToInvoicing0) = 1 Then AllToInvCk.Checked = True : BothLogCk.Enabled = False Else AllToInvCk.Checked = False : BothLogCk.Enabled = True

        If Val(posCompSetup0.MustHave8days0) = 1 Then term7daysCk.Checked = True Else term7daysCk.Checked = False
        If Val(posCompSetup0.AddAndPhSet0) = 1 Then AddAndPhCk.Checked = True Else AddAndPhCk.Checked = False
        If Val(posCompSetup0.LineDiscountShow0) = 1 Then LineDiscShowCk.Checked = True Else LineDiscShowCk.Checked = False
        If Val(posCompSetup0.Sign40) = 1 Then SignCk.Checked = True Else SignCk.Checked = False

        ' The box shows the stored value after the repair below. With two screens and a stored 3,
        ' the box shows 1 and "1" is saved.
        If Val(posCompSetup0.ScrNo0) > Screen.AllScreens.Length Then posCompSetup0.ScrNo0 = "1"
        ' Val gives 0 for a blank or non-numeric value, so those also become "1".
        If Val(posCompSetup0.ScrNo0) = 0 Then posCompSetup0.ScrNo0 = "1"
        scrNoBox.Text = Val(posCompSetup0.ScrNo0).ToString

        noteBox1.Text = Trim(posCompSetup0.invnote10)
        noteBox2.Text = Trim(posCompSetup0.invnote20)
        notpaidBox.Text = Trim(posCompSetup0.notPaidNote0)
        LaybuyBox.Text = Trim(posCompSetup0.LaybuyNote0)
        PaidBox.Text = Trim(posCompSetup0.paidNote0)
        If Val(posCompSetup0.KeepArchives0) = 1 Then ArchivesCK.Checked = True Else ArchivesCK.Checked = False
        If Val(posCompSetup0.ArchPinLock0) = 1 Then ArchLockCk.Checked = True Else ArchLockCk.Checked = False

        sbPreBox.Text = Trim(posCompSetup0.SBPrefix0)
        ' Val turns a blank or non-numeric field into 0, so each of these four boxes shows "0"
        ' rather than being empty.
        SBPartStartBox.Text = Val(posCompSetup0.SBPartStart0).ToString
        SBPartEndBox.Text = Val(posCompSetup0.SBPartEnd0).ToString
        SBPriceStartBox.Text = Val(posCompSetup0.SBPriceStart0).ToString
        SBPriceEndBox.Text = Val(posCompSetup0.SBPriceEnd0).ToString

        ' One stored flag drives both print checkboxes together.
        If Val(posCompSetup0.Alwaysprint0) = 1 Then printInvCk.Checked = True : PrintCk.Checked = True Else printInvCk.Checked = False : PrintCk.Checked = False
        If Val(posCompSetup0.printLhead0) = 1 Then LHeadChk.Checked = True Else LHeadChk.Checked = False
        If Val(posCompSetup0.printBox0) = 1 Then boxsChk.Checked = True Else boxsChk.Checked = False
        If Val(posCompSetup0.blueBox0) = 1 Then BlueChk.Checked = True Else BlueChk.Checked = False
        If Val(posCompSetup0.PrintTaxPrice0) = 1 Then taxpriceCk.Checked = True Else taxpriceCk.Checked = False
        If Val(posCompSetup0.Printretail0) = 1 Then RetailCk.Checked = True Else RetailCk.Checked = False
        If Val(posCompSetup0.Prtdiscount0) = 1 Then discountChk.Checked = True Else discountChk.Checked = False
        If Val(posCompSetup0.printExTax0) = 1 Then ExtaxTotCk.Checked = True Else ExtaxTotCk.Checked = False
        If Val(posCompSetup0.printunitwithTax0) = 1 Then UnitWithTaxCk.Checked = True Else UnitWithTaxCk.Checked = False
        If Val(posCompSetup0.buildAskQty0) = 1 Then buildAskCk.Checked = True Else buildAskCk.Checked = False
        If Val(posCompSetup0.printNoPart0) = 1 Then NoPartCk.Checked = True Else NoPartCk.Checked = False
        If Val(posCompSetup0.ColumnPart0) = 1 Then IndentCk.Checked = True Else IndentCk.Checked = False
        ' No-part printing overrides the indent option by clearing and disabling it. ColumnPart0
        ' itself is not changed.
        If NoPartCk.Checked = True Then IndentCk.Checked = False : IndentCk.Enabled = False Else IndentCk.Enabled = True
        If Val(posCompSetup0.AskAmounts0) = 1 Then LineAmtCk.Checked = True Else LineAmtCk.Checked = False
        If Val(posCompSetup0.InvStatement0) = 1 Then InvStatementCk.Checked = True Else InvStatementCk.Checked = False
        alinetopbox.Text = Trim(posCompSetup0.TOPaline0)
        alineleftbox.Text = Trim(posCompSetup0.LEFTaline0)
        InvFormBox.Text = Trim(posCompSetup0.InvLayout0)
        If Val(posCompSetup0.IxTwo0) = 1 Then I2xCk.Checked = True Else I2xCk.Checked = False
        ' Checked is a Boolean, so comparing it to 0 tests for False. The double-print options are
        ' only loaded and enabled when I2xCk is off.
        If I2xCk.Checked = 0 Then
            LayBy2xCk.Enabled = True : ActPrint2xCk.Enabled = True
            If Val(posCompSetup0.Printlaybyx20) = 1 Then LayBy2xCk.Checked = True Else LayBy2xCk.Checked = False
            If Val(posCompSetup0.PrintAccountx20) = 1 Then ActPrint2xCk.Checked = True Else ActPrint2xCk.Checked = False
        Else
            ' When I2xCk is on, both stored flags are set to "0". The saveone call at the end of
            ' the POS section therefore receives them cleared.
            LayBy2xCk.Enabled = False : posCompSetup0.Printlaybyx20 = "0" : LayBy2xCk.Checked = False : ActPrint2xCk.Enabled = False : posCompSetup0.PrintAccountx20 = "0" : ActPrint2xCk.Checked = False
        End If
        ' Unlike the Val tests, this line needs the field to equal "1" exactly. Val(" 1") is 1,
        ' but " 1" = "1" is False.
        If posCompSetup0.AlwaysPrintAccount0 = "1" Then AlwaysPrintActCk.Checked = True Else AlwaysPrintActCk.Checked = False
        If Val(posCompSetup0.condPrn0) = 1 Then prnCondCk.Checked = True Else prnCondCk.Checked = False
        If Val(posCompSetup0.condPaid0) = 1 Then CondPaidCk.Checked = True Else CondPaidCk.Checked = False

        If posCompSetup0.pricePinLock0 = "1" Then priceLockCk.Checked = True Else priceLockCk.Checked = False
        If posCompSetup0.editPinLock0 = "1" Then EditLockCk.Checked = True Else EditLockCk.Checked = False
        If posCompSetup0.dissPinLock0 = "1" Then DisLockCk.Checked = True Else DisLockCk.Checked = False
        If posCompSetup0.hotPinLock0 = "1" Then hotlockCk.Checked = True Else hotlockCk.Checked = False
        If posCompSetup0.totPinLock0 = "1" Then TotLockCk.Checked = True Else TotLockCk.Checked = False

        If Val(posCompSetup0.IDockPrint0) = 1 Then DocketPrnCk.Checked = True Else DocketPrnCk.Checked = False
        ' Epson is set first as the default. Brand 1 picks Star and brand 2 picks Citizen; any
        ' other value leaves Epson checked.
        epsonCk.Checked = True
        If Val(posCompSetup0.IDocketBrand0) = 1 Then StarCk.Checked = True
        If Val(posCompSetup0.IDocketBrand0) = 2 Then CitizenCk.Checked = True
        ' This match is case-sensitive, so "wd" falls into the Else branch. The LPT test below
        ' upper-cases the port first.
        If Mid(Trim(posCompSetup0.IDocketPort0), 1, 2) = "WD" Then
            PComport.Text = "Windows Driver"
            PBaudRate.Enabled = False
        Else
            ' A port that is not a Windows driver clears docketName0 to a single space, and that
            ' value is then passed to saveone.
            posCompSetup0.docketName0 = " "
            PComport.Text = Trim(posCompSetup0.IDocketPort0)
            If Mid(UCase(Trim(posCompSetup0.IDocketPort0)), 1, 3) = "LPT" Then PBaudRate.Enabled = False Else PBaudRate.Enabled = True
        End If
        PBaudRate.Text = Trim(posCompSetup0.IDocketBaud0)
        If posCompSetup0.IDCuter0 = "1" Then CuterCk.Checked = True Else CuterCk.Checked = False

        If posCompSetup0.smallreceipt0 = "1" Then smallreceiptCk.Checked = True Else smallreceiptCk.Checked = False

        allPrintopt.Checked = True
        ' Same default-then-override pattern: 1 means paid only, 2 means ask, and anything else
        ' leaves all-print checked.
        If Val(posCompSetup0.IusePrinterOpt0) = 1 Then paidOnlyopt.Checked = True
        If Val(posCompSetup0.IusePrinterOpt0) = 2 Then ask2printopt.Checked = True
        ' The docket width is kept to 30 to 42 characters, and anything else becomes 40. Like
        ' the screen number, the box shows the repaired value.
        If Val(posCompSetup0.DocketWD0) < 30 Or Val(posCompSetup0.DocketWD0) > 42 Then posCompSetup0.DocketWD0 = "40"
        chrBox.Text = posCompSetup0.DocketWD0 : linesBox.Text = Trim(posCompSetup0.docLines0) : pictureBox.Text = Trim(posCompSetup0.IDPictSize0)
        If posCompSetup0.IDrawPrint0 = "1" Then CashDrawCK.Checked = True Else CashDrawCK.Checked = False
        ' "PS" shows as Printer Socket with the baud box off. Any other port is shown as stored,
        ' and the baud box is disabled only for an LPT port.
        If Trim(posCompSetup0.IDrawPort0) = "PS" Then DrawPort.Text = "Printer Socket" : DBaudRate.Enabled = False Else DrawPort.Text = Trim(posCompSetup0.IDrawPort0) : If Mid(UCase(Trim(DrawPort.Text)), 1, 3) = "LPT" Then DBaudRate.Enabled = False Else DBaudRate.Enabled = True

        DBaudRate.Text = Trim(posCompSetup0.IDrawBaud0)
        If Val(posCompSetup0.StopDrawCards0) = 1 Then DrawStopCk.Checked = True Else DrawStopCk.Checked = False

        If posCompSetup0.poleOn0 = "1" Then poleOnCk.Checked = True Else poleOnCk.Checked = False
        PolePortCombo.Text = Trim(posCompSetup0.polePort0)
        PoleRateCombo.Text = Trim(posCompSetup0.poleBaud0)
        If Val(posCompSetup0.itemsOnPole0) = 1 Then PoleItemCk.Checked = True Else PoleItemCk.Checked = False
        PoleMessBox.Text = posCompSetup0.poleMess0

        ' Pole type 1 selects the CD5520 box; every other value, including blank, selects Epson.
        If Val(posCompSetup0.poleType0) = 1 Then poleCD5520Ck.Checked = True Else poleEpsonCk.Checked = True

        ' Blank or non-numeric gives Val 0, so daily logging is chosen. Values other than 0, 1 or
        ' 2 check none of the three boxes.
        If Val(posCompSetup0.logByInv0) = 0 Then logDayCk.Checked = True
        If Val(posCompSetup0.logByInv0) = 1 Then LogInvCK.Checked = True
        If Val(posCompSetup0.logByInv0) = 2 Then BothLogCk.Checked = True

        If Val(posCompSetup0.KeepDaysTakings0) = 1 Then DaysTakeCk.Checked = True Else DaysTakeCk.Checked = False
        chkbutOptCk.Checked = (posCompSetup0.chkbutOpt0 = "1") : laybyCk.Checked = (posCompSetup0.hidelayby0 = "1")
        qcashCk.Checked = (posCompSetup0.QCashCk0 = "1") : cashoutCk.Checked = (posCompSetup0.CashOutCk0 = "1")
        ' Per-invoice logging disables the daily log button.
        If LogInvCK.Checked = True Then LogDaybut.Enabled = False Else LogDaybut.Enabled = True

        ' A default address with an inner space is replaced by pinSetup0's address.
        If InStr(Trim(posCompSetup0.EmailDefault0), " ") > 0 Then posCompSetup0.EmailDefault0 = Trim(pinSetup0.EmailAdd0)
        ' A non-blank address with no "@" is also replaced, for example "sales". A blank address
        ' stays blank.
        If InStr(Trim(posCompSetup0.EmailDefault0), "@") = 0 And Len(Trim(posCompSetup0.EmailDefault0)) > 0 Then posCompSetup0.EmailDefault0 = Trim(pinSetup0.EmailAdd0)

        EmailDefault.Text = Trim(posCompSetup0.EmailDefault0)

        filename = "posSetup" & computer & ".fil"
        toR = 0
        fromR = 1
        ' The POS record is passed to saveone only after all of its repairs above: prefix, part
        ' file name, screen number, double-print flags, docket name, docket width and email.
        saveone(filename, toR, fromR, 17, posCompSetupln)


        ' These two pinSetup0 values are only displayed. No saveone call in this method writes
        ' that record.
        If pinSetup0.keysOn0 = "1" Then keyOnCk.Checked = True Else keyOnCk.Checked = False
        If pinSetup0.autoKeys0 = "1" Then autokeyCk.Checked = True Else autokeyCk.Checked = False

        filename = "AllSetup.fil"
        fromR = 0
        toR = 1
        ' AllSetup.fil has no computer suffix, so this record is not kept per computer.
        loadone(filename, fromR, toR, 6, SUln)
        defaultTaxBox.Text = Val(AllSetup0.taxdefault0).ToString
        ' The checkbox is the inverse of the stored flag: it is checked when TaxBeforMarkup0 is 0.
        If Val(AllSetup0.TaxBeforMarkup0) = 0 Then GstCk.Checked = True Else GstCk.Checked = False

        ' A value under 100, including blank, becomes "3000". No control shows this field here,
        ' but the repaired value reaches saveone below.
        If Val(AllSetup0.InvPerBook0) < 100 Then AllSetup0.InvPerBook0 = "3000"
        If Val(AllSetup0.AllDaytake0) = 1 Then AllTillsAsOneChk.Checked = True Else AllTillsAsOneChk.Checked = False
        PointsBox.Text = AllSetup0.PointsPerDoll0
        custPreBox.Text = Trim(AllSetup0.custCardPre0)
        ' In WinForms, "&" makes the next character the access key, so this box answers to Alt+1,
        ' and its label copies the same text. A blank card name leaves both texts as they were.
        If Trim(AllSetup0.card1name0) <> "" Then card1ck.Text = "&1 " & Trim(AllSetup0.card1name0) : paylabel1.Text = card1ck.Text
        If Trim(AllSetup0.card2name0) <> "" Then card2Ck.Text = "&2 " & Trim(AllSetup0.card2name0) : paylabel2.Text = card2Ck.Text
        If Trim(AllSetup0.card3name0) <> "" Then Card3Ck.Text = "&3 " & Trim(AllSetup0.card3name0) : paylabel3.Text = Card3Ck.Text
        If Trim(AllSetup0.card4name0) <> "" Then card4Ck.Text = "&4 " & Trim(AllSetup0.card4name0) : paylabel4.Text = card4Ck.Text
        If Trim(AllSetup0.card5name0) <> "" Then Card5Ck.Text = "&5 " & Trim(AllSetup0.card5name0) : paylabel5.Text = Card5Ck.Text
        filename = "AllSetup.fil"
        toR = 0
        fromR = 1
        saveone(filename, toR, fromR, 6, SUln)

    End Sub

End Class
End Namespace
